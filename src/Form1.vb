' Defines the fields of the main window and its disposal logic. The controls are declared
' WithEvents, so `Handles` clauses elsewhere in the class attach to them. There are menus, tool
' strips, timers, labels, check boxes, list views and several FocusedTexBox inputs. Public fields
' hold identity strings for the application, two settings strings, and groups of Boolean and
' Integer values for this form and four numbered forms. The constructor calls InitializeComponent
' before anything else can use the controls, and Dispose releases the designer's component
' container before the base form disposes itself.
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class Form1
    Inherits System.Windows.Forms.Form

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' Each control field is WithEvents, so assigning a different object to it moves every
    ''' `Handles` binding to the new object. Setting a field to Nothing detaches those handlers,
    ''' which is why these fields are assigned once during initialization and then left alone.
    ''' </summary>
    Friend WithEvents MenuStrip1 As System.Windows.Forms.MenuStrip
    Friend WithEvents HelpToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents MyAppsWebsiteToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents UsersGuideToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents VersionHistoryToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents SupportToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator1 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents PreferencesToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents AboutMyAppToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    ''' <summary>
    ''' This and the other System.Windows.Forms.Timer fields raise Tick on the UI thread, so their
    ''' handlers can touch controls directly. A Tick only runs while the message loop is pumping, so
    ''' a long handler delays every other timer and UI event.
    ''' </summary>
    Friend WithEvents MenuItemsT1 As System.Windows.Forms.Timer
    Friend WithEvents ContextMenuStrip1 As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents UndoToolStripMenuItem1 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator3 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents CutToolStripMenuItem1 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents CopyToolStripMenuItem1 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents PasteToolStripMenuItem1 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents SelectAllToolStripMenuItem1 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator5 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents OpacityT1 As System.Windows.Forms.Timer
    Friend WithEvents FileToolStripMenuItem1 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents NewToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents OpenToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents toolStripSeparator As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents SaveToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents SaveAsToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator2 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents ExitToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents EditToolStripMenuItem1 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents UndoToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents RedoToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents toolStripSeparator10 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents CutToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents CopyToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents PasteToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents toolStripSeparator11 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents SelectAllToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents MenuItemsT2 As System.Windows.Forms.Timer
    Friend WithEvents ToolTip1 As System.Windows.Forms.ToolTip
    Friend WithEvents RedoToolStripMenuItem1 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents TUndoT1 As System.Windows.Forms.Timer
    Friend WithEvents ToolStrip1 As System.Windows.Forms.ToolStrip
    Friend WithEvents ToolStripLabel1 As System.Windows.Forms.ToolStripLabel
    Friend WithEvents ToolStripButton1 As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripLabel2 As System.Windows.Forms.ToolStripLabel
    Friend WithEvents UpdatesToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents DownloadUpdatesToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator4 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents Label1 As System.Windows.Forms.Label
    ''' <summary>
    ''' Several inputs on the form use FocusedTexBox instead of a plain TextBox. Code that reads or
    ''' clears them must use this declared type, not assume a standard TextBox.
    ''' </summary>
    Friend WithEvents CompanyBoxF1 As FocusedTBox.FocusedTexBox
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents RadioButton1a As System.Windows.Forms.RadioButton
    Friend WithEvents RadioButton1b As System.Windows.Forms.RadioButton
    Friend WithEvents ComboBox1 As System.Windows.Forms.ComboBox
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents DirectoryBoxF1 As FocusedTBox.FocusedTexBox
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents CheckBox1 As System.Windows.Forms.CheckBox
    Friend WithEvents URLBoxF1 As FocusedTBox.FocusedTexBox
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents LicenseBoxF1 As FocusedTBox.FocusedTexBox
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents OutputBoxF1 As FocusedTBox.FocusedTexBox
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents SetupBoxF1 As FocusedTBox.FocusedTexBox
    Friend WithEvents CheckBox2 As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBox3 As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBox4 As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBox6 As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBox5 As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBox7 As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBox8 As System.Windows.Forms.CheckBox
    Friend WithEvents ToolStripButton2 As System.Windows.Forms.ToolStripButton
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox
    Friend WithEvents ValidT1 As System.Windows.Forms.Timer
    Friend WithEvents VLabel2 As System.Windows.Forms.Label
    Friend WithEvents VLabel3 As System.Windows.Forms.Label
    Friend WithEvents VLabel4 As System.Windows.Forms.Label
    Friend WithEvents VLabel1 As System.Windows.Forms.Label
    Friend WithEvents VLabel5 As System.Windows.Forms.Label
    Friend WithEvents ExeBoxF1 As FocusedTBox.FocusedTexBox
    Friend WithEvents VLabel6 As System.Windows.Forms.Label
    Friend WithEvents VersionBoxF1 As FocusedTBox.FocusedTexBox
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents VLabel7 As System.Windows.Forms.Label
    Friend WithEvents VLabel8 As System.Windows.Forms.Label
    Friend WithEvents DeselectButton1 As System.Windows.Forms.Button
    Friend WithEvents SelectButton1 As System.Windows.Forms.Button
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents CheckedListBox1 As System.Windows.Forms.CheckedListBox
    Friend WithEvents VLabel9 As System.Windows.Forms.Label
    Friend WithEvents SetButton1 As System.Windows.Forms.Button
    Friend WithEvents Label12 As System.Windows.Forms.Label
    Friend WithEvents CheckBox10 As System.Windows.Forms.CheckBox
    Friend WithEvents DescrBoxF1 As FocusedTBox.FocusedTexBox
    Friend WithEvents CheckBox9 As System.Windows.Forms.CheckBox
    Friend WithEvents VLabel10 As System.Windows.Forms.Label
    Friend WithEvents FTypesBoxF1 As FocusedTBox.FocusedTexBox
    Friend WithEvents Label14 As System.Windows.Forms.Label
    Friend WithEvents CheckBox11 As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBox12 As System.Windows.Forms.CheckBox
    Friend WithEvents iNameBoxF1 As FocusedTBox.FocusedTexBox
    Friend WithEvents VLabel12 As System.Windows.Forms.Label
    Friend WithEvents VLabel11 As System.Windows.Forms.Label
    Friend WithEvents ListView2 As System.Windows.Forms.ListView
    Friend WithEvents AddButton1 As System.Windows.Forms.Button
    Friend WithEvents ContextMenuStrip2 As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents RemoveToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ListView1 As System.Windows.Forms.ListView
    Friend WithEvents ColumnHeader1 As System.Windows.Forms.ColumnHeader
    Friend WithEvents LayoutT1 As System.Windows.Forms.Timer
    Friend WithEvents ContextMenuStrip3 As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents RemoveToolStripMenuItem1 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator6 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents LowercaseToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents UppercaseToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents RemoveAllToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents RemoveAllToolStripMenuItem1 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents FTypesBoxF2 As FocusedTBox.FocusedTexBox
    Friend WithEvents AddButton2 As System.Windows.Forms.Button
    Friend WithEvents ToolStripButton3 As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripLabel3 As System.Windows.Forms.ToolStripLabel
    Friend WithEvents StatusStrip1 As System.Windows.Forms.StatusStrip
    Friend WithEvents ToolStripStatusLabel1 As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents StatusT1 As System.Windows.Forms.Timer
    Friend WithEvents LayoutT2 As System.Windows.Forms.Timer

    ''' <summary>
    ''' These public strings are plain instance fields set by initializers, not constants. Other
    ''' forms can read or overwrite them at run time through a reference to this form.
    ''' </summary>
    Public CompanyFolder As String = "BelteZo"
    Public AppFolder As String = "isScript"
    Public AppTitle As String = "isScript"
    Public AppVersion As String = "1.0.0"
    Public AppCopyright As String = "2012 © BelteZo"
    ''' <summary>
    ''' AppDescription starts empty, unlike the other identity fields, which all start with
    ''' non-empty text.
    ''' </summary>
    Public AppDescription As String = ""

    ''' <summary>
    ''' Neither settings string has an initializer, so both are Nothing until some code assigns
    ''' them. Callers must check for Nothing before calling string methods on them.
    ''' </summary>
    Public settingsxml0 As String
    Public settingsxml1 As String

    ''' <summary>
    ''' These three Booleans start as False, the VB default for an uninitialized Boolean field.
    ''' </summary>
    Public FormB0 As Boolean
    Public FormS0 As Boolean
    Public FormP0 As Boolean
    ''' <summary>
    ''' The next group shows the pattern every numbered group repeats: a Boolean followed by four
    ''' Integers.
    ''' </summary>
    Public FormPL As Integer = 0
    Public FormPT As Integer = 0
    Public FormPW As Integer = 0
    ''' <summary>
    ''' FormPH has no initializer, but an Integer field still starts at 0. All four Integers in this
    ''' group begin equal, and the same holds for the H field of every later group.
    ''' </summary>
    Public FormPH As Integer

    ''' <summary>
    ''' The groups for Form2 through Form5 repeat the Boolean-plus-four-Integers layout. Code that
    ''' saves or restores one group should treat all five groups the same way.
    ''' </summary>
    Public Form20 As Boolean
    Public Form2L As Integer = 0
    Public Form2T As Integer = 0
    Public Form2W As Integer = 0
    Public Form2H As Integer

    Public Form30 As Boolean
    Public Form3L As Integer = 0
    Public Form3T As Integer = 0
    Public Form3W As Integer = 0
    Public Form3H As Integer

    Public Form40 As Boolean
    Public Form4L As Integer = 0
    Public Form4T As Integer = 0
    Public Form4W As Integer = 0
    Public Form4H As Integer

    Public Form50 As Boolean
    Public Form5L As Integer = 0
    Public Form5T As Integer = 0
    Public Form5W As Integer = 0
    Public Form5H As Integer

    ''' <summary>
    ''' xfile starts as an empty string rather than Nothing, so a comparison or concatenation on it
    ''' cannot raise a null reference error before it is first assigned. Because it is declared with
    ''' Dim at class level, it is Private to Form1.
    ''' </summary>
    Dim xfile As String = ""
    ''' <summary>
    ''' LV2Count is a private counter that starts at 0 and is shared across all methods of this
    ''' class. Any code that adds to or clears the related list view has to keep it in step by hand.
    ''' </summary>
    Dim LV2Count As Integer = 0

    ''' <summary>
    ''' InitializeComponent must run first in the constructor. Until it runs, every WithEvents field
    ''' above is Nothing, and touching a control would throw.
    ''' </summary>
    Public Sub New()
        InitializeComponent()
    End Sub

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' The Try/Finally guarantees that MyBase.Dispose runs even if disposing the component
        ' container throws. Without it, the form's window handle and base resources could be left
        ' undisposed.
        Try
            ' disposing is True only for an explicit Dispose call. On a finalizer call it is
            ' False, and managed objects such as the container are not touched. The Nothing check
            ' covers a form whose container was never created.
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            ' The base Form.Dispose is passed the same flag, so it follows the same
            ' managed-versus-finalizer split as the code above.
            MyBase.Dispose(disposing)
        End Try
    End Sub

End Class
