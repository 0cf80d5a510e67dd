<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Preferences1
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Preferences1))
        Me.TableLayoutPanel1 = New System.Windows.Forms.TableLayoutPanel()
        Me.RestartButton1 = New System.Windows.Forms.Button()
        Me.OKButton1 = New System.Windows.Forms.Button()
        Me.CheckBox01 = New System.Windows.Forms.CheckBox()
        Me.TabControl1 = New System.Windows.Forms.TabControl()
        Me.TabPage1 = New System.Windows.Forms.TabPage()
        Me.CheckBox07 = New System.Windows.Forms.CheckBox()
        Me.CheckBox06 = New System.Windows.Forms.CheckBox()
        Me.CheckBox05 = New System.Windows.Forms.CheckBox()
        Me.CheckBox04 = New System.Windows.Forms.CheckBox()
        Me.CheckBox03 = New System.Windows.Forms.CheckBox()
        Me.CheckBox02 = New System.Windows.Forms.CheckBox()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.DesktopButton1 = New System.Windows.Forms.Button()
        Me.OpenButton1 = New System.Windows.Forms.Button()
        Me.PathBox1 = New System.Windows.Forms.TextBox()
        Me.ContextMenuStrip1 = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.UndoToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem()
        Me.RedoToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator3 = New System.Windows.Forms.ToolStripSeparator()
        Me.CutToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem()
        Me.CopyToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem()
        Me.PasteToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator5 = New System.Windows.Forms.ToolStripSeparator()
        Me.SelectAllToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.TabPage4 = New System.Windows.Forms.TabPage()
        Me.CheckBox8 = New System.Windows.Forms.CheckBox()
        Me.CheckBox7 = New System.Windows.Forms.CheckBox()
        Me.CheckBox6 = New System.Windows.Forms.CheckBox()
        Me.CheckBox5 = New System.Windows.Forms.CheckBox()
        Me.CheckBox4 = New System.Windows.Forms.CheckBox()
        Me.CheckBox3 = New System.Windows.Forms.CheckBox()
        Me.TextBox1 = New System.Windows.Forms.TextBox()
        Me.SetupBoxF1 = New FocusedTBox.FocusedTexBox()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.LicenseBoxF1 = New FocusedTBox.FocusedTexBox()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.URLBoxF1 = New FocusedTBox.FocusedTexBox()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.CompanyBoxF1 = New FocusedTBox.FocusedTexBox()
        Me.TabPage3 = New System.Windows.Forms.TabPage()
        Me.ListView1 = New System.Windows.Forms.ListView()
        Me.ColumnHeader1 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.EditButton1 = New System.Windows.Forms.Button()
        Me.AddButton1 = New System.Windows.Forms.Button()
        Me.AddBoxF1 = New FocusedTBox.FocusedTexBox()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.DeleteButton1 = New System.Windows.Forms.Button()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.TabPage5 = New System.Windows.Forms.TabPage()
        Me.TextBox2 = New System.Windows.Forms.TextBox()
        Me.ProfileBoxF1 = New FocusedTBox.FocusedTexBox()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.CheckBox1 = New System.Windows.Forms.CheckBox()
        Me.PassBoxF1 = New FocusedTBox.FocusedTexBox()
        Me.Label12 = New System.Windows.Forms.Label()
        Me.Label13 = New System.Windows.Forms.Label()
        Me.KeyBoxF1 = New FocusedTBox.FocusedTexBox()
        Me.TabPage2 = New System.Windows.Forms.TabPage()
        Me.ShowButton2 = New System.Windows.Forms.Button()
        Me.AppPath1 = New System.Windows.Forms.TextBox()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.ShowButton1 = New System.Windows.Forms.Button()
        Me.SystemPath1 = New System.Windows.Forms.TextBox()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.GroupBoxB1 = New System.Windows.Forms.GroupBox()
        Me.RadioButtonB4 = New System.Windows.Forms.RadioButton()
        Me.RadioButtonB3 = New System.Windows.Forms.RadioButton()
        Me.RadioButtonB2 = New System.Windows.Forms.RadioButton()
        Me.RadioButtonB1 = New System.Windows.Forms.RadioButton()
        Me.GroupBoxB2 = New System.Windows.Forms.GroupBox()
        Me.DeskopButton2 = New System.Windows.Forms.Button()
        Me.SelectButtonB1 = New System.Windows.Forms.Button()
        Me.PathBoxB1 = New System.Windows.Forms.TextBox()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.MenuStrip1 = New System.Windows.Forms.MenuStrip()
        Me.FileToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.QuitToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.EditToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.UndoToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.RedoToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator2 = New System.Windows.Forms.ToolStripSeparator()
        Me.CutToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.CopyToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.PasteToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator1 = New System.Windows.Forms.ToolStripSeparator()
        Me.SelectAllToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.MenuItemsT1 = New System.Windows.Forms.Timer(Me.components)
        Me.OpacityT1 = New System.Windows.Forms.Timer(Me.components)
        Me.Label19 = New System.Windows.Forms.Label()
        Me.TUndoT1 = New System.Windows.Forms.Timer(Me.components)
        Me.MenuItemsT2 = New System.Windows.Forms.Timer(Me.components)
        Me.ListViewL1 = New System.Windows.Forms.Timer(Me.components)
        Me.TableLayoutPanel1.SuspendLayout()
        Me.TabControl1.SuspendLayout()
        Me.TabPage1.SuspendLayout()
        Me.GroupBox1.SuspendLayout()
        Me.ContextMenuStrip1.SuspendLayout()
        Me.TabPage4.SuspendLayout()
        Me.TabPage3.SuspendLayout()
        Me.TabPage5.SuspendLayout()
        Me.TabPage2.SuspendLayout()
        Me.GroupBoxB1.SuspendLayout()
        Me.GroupBoxB2.SuspendLayout()
        Me.MenuStrip1.SuspendLayout()
        Me.SuspendLayout()
        '
        'TableLayoutPanel1
        '
        Me.TableLayoutPanel1.ColumnCount = 3
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 45.0!))
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 10.0!))
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 45.0!))
        Me.TableLayoutPanel1.Controls.Add(Me.RestartButton1, 2, 0)
        Me.TableLayoutPanel1.Controls.Add(Me.OKButton1, 0, 0)
        Me.TableLayoutPanel1.Location = New System.Drawing.Point(27, 404)
        Me.TableLayoutPanel1.Name = "TableLayoutPanel1"
        Me.TableLayoutPanel1.RowCount = 1
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.TableLayoutPanel1.Size = New System.Drawing.Size(540, 29)
        Me.TableLayoutPanel1.TabIndex = 0
        '
        'RestartButton1
        '
        Me.RestartButton1.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.RestartButton1.Location = New System.Drawing.Point(300, 3)
        Me.RestartButton1.Name = "RestartButton1"
        Me.RestartButton1.Size = New System.Drawing.Size(70, 23)
        Me.RestartButton1.TabIndex = 101
        Me.RestartButton1.Text = "Restart"
        Me.ToolTip1.SetToolTip(Me.RestartButton1, "Click to close Preferences and restart the application after saving changes")
        '
        'OKButton1
        '
        Me.OKButton1.Anchor = System.Windows.Forms.AnchorStyles.Right
        Me.OKButton1.Location = New System.Drawing.Point(170, 3)
        Me.OKButton1.Name = "OKButton1"
        Me.OKButton1.Size = New System.Drawing.Size(70, 23)
        Me.OKButton1.TabIndex = 100
        Me.OKButton1.Text = "Close"
        Me.ToolTip1.SetToolTip(Me.OKButton1, "Click to close Preferences after saving changes and continue")
        '
        'CheckBox01
        '
        Me.CheckBox01.AutoSize = True
        Me.CheckBox01.Location = New System.Drawing.Point(20, 20)
        Me.CheckBox01.Name = "CheckBox01"
        Me.CheckBox01.Size = New System.Drawing.Size(305, 17)
        Me.CheckBox01.TabIndex = 1
        Me.CheckBox01.Text = "Don't prompt me for confirmation when accessing web sites"
        Me.CheckBox01.UseVisualStyleBackColor = True
        '
        'TabControl1
        '
        Me.TabControl1.Controls.Add(Me.TabPage1)
        Me.TabControl1.Controls.Add(Me.TabPage4)
        Me.TabControl1.Controls.Add(Me.TabPage3)
        Me.TabControl1.Controls.Add(Me.TabPage5)
        Me.TabControl1.Controls.Add(Me.TabPage2)
        Me.TabControl1.Location = New System.Drawing.Point(7, 30)
        Me.TabControl1.Name = "TabControl1"
        Me.TabControl1.SelectedIndex = 0
        Me.TabControl1.Size = New System.Drawing.Size(580, 355)
        Me.TabControl1.TabIndex = 3
        '
        'TabPage1
        '
        Me.TabPage1.Controls.Add(Me.CheckBox07)
        Me.TabPage1.Controls.Add(Me.CheckBox06)
        Me.TabPage1.Controls.Add(Me.CheckBox05)
        Me.TabPage1.Controls.Add(Me.CheckBox04)
        Me.TabPage1.Controls.Add(Me.CheckBox03)
        Me.TabPage1.Controls.Add(Me.CheckBox02)
        Me.TabPage1.Controls.Add(Me.CheckBox01)
        Me.TabPage1.Controls.Add(Me.GroupBox1)
        Me.TabPage1.Location = New System.Drawing.Point(4, 22)
        Me.TabPage1.Name = "TabPage1"
        Me.TabPage1.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage1.Size = New System.Drawing.Size(572, 329)
        Me.TabPage1.TabIndex = 0
        Me.TabPage1.Text = "Settings 1"
        Me.TabPage1.UseVisualStyleBackColor = True
        '
        'CheckBox07
        '
        Me.CheckBox07.AutoSize = True
        Me.CheckBox07.Location = New System.Drawing.Point(20, 170)
        Me.CheckBox07.Name = "CheckBox07"
        Me.CheckBox07.Size = New System.Drawing.Size(344, 17)
        Me.CheckBox07.TabIndex = 7
        Me.CheckBox07.Text = "Apply 1st extension to internal name as application name is updated"
        Me.CheckBox07.UseVisualStyleBackColor = True
        '
        'CheckBox06
        '
        Me.CheckBox06.AutoSize = True
        Me.CheckBox06.Location = New System.Drawing.Point(20, 145)
        Me.CheckBox06.Name = "CheckBox06"
        Me.CheckBox06.Size = New System.Drawing.Size(177, 17)
        Me.CheckBox06.TabIndex = 6
        Me.CheckBox06.Text = "Clear file type field after insertion"
        Me.CheckBox06.UseVisualStyleBackColor = True
        '
        'CheckBox05
        '
        Me.CheckBox05.AutoSize = True
        Me.CheckBox05.Location = New System.Drawing.Point(20, 120)
        Me.CheckBox05.Name = "CheckBox05"
        Me.CheckBox05.Size = New System.Drawing.Size(134, 17)
        Me.CheckBox05.TabIndex = 5
        Me.CheckBox05.Text = "Enable File association"
        Me.CheckBox05.UseVisualStyleBackColor = True
        '
        'CheckBox04
        '
        Me.CheckBox04.AutoSize = True
        Me.CheckBox04.Location = New System.Drawing.Point(20, 95)
        Me.CheckBox04.Name = "CheckBox04"
        Me.CheckBox04.Size = New System.Drawing.Size(127, 17)
        Me.CheckBox04.TabIndex = 4
        Me.CheckBox04.Text = "Enable Digital signing"
        Me.CheckBox04.UseVisualStyleBackColor = True
        '
        'CheckBox03
        '
        Me.CheckBox03.AutoSize = True
        Me.CheckBox03.Location = New System.Drawing.Point(20, 70)
        Me.CheckBox03.Name = "CheckBox03"
        Me.CheckBox03.Size = New System.Drawing.Size(216, 17)
        Me.CheckBox03.TabIndex = 3
        Me.CheckBox03.Text = "Clear the name field after adding a name"
        Me.CheckBox03.UseVisualStyleBackColor = True
        '
        'CheckBox02
        '
        Me.CheckBox02.AutoSize = True
        Me.CheckBox02.Location = New System.Drawing.Point(20, 45)
        Me.CheckBox02.Name = "CheckBox02"
        Me.CheckBox02.Size = New System.Drawing.Size(143, 17)
        Me.CheckBox02.TabIndex = 2
        Me.CheckBox02.Text = "Sort application name list"
        Me.CheckBox02.UseVisualStyleBackColor = True
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.DesktopButton1)
        Me.GroupBox1.Controls.Add(Me.OpenButton1)
        Me.GroupBox1.Controls.Add(Me.PathBox1)
        Me.GroupBox1.Controls.Add(Me.Label3)
        Me.GroupBox1.Location = New System.Drawing.Point(20, 210)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(532, 90)
        Me.GroupBox1.TabIndex = 9
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "Default open folder"
        '
        'DesktopButton1
        '
        Me.DesktopButton1.Location = New System.Drawing.Point(100, 50)
        Me.DesktopButton1.Name = "DesktopButton1"
        Me.DesktopButton1.Size = New System.Drawing.Size(70, 23)
        Me.DesktopButton1.TabIndex = 31
        Me.DesktopButton1.Text = "Desktop"
        Me.DesktopButton1.UseVisualStyleBackColor = True
        '
        'OpenButton1
        '
        Me.OpenButton1.Location = New System.Drawing.Point(430, 50)
        Me.OpenButton1.Name = "OpenButton1"
        Me.OpenButton1.Size = New System.Drawing.Size(70, 23)
        Me.OpenButton1.TabIndex = 32
        Me.OpenButton1.Text = "Select"
        Me.OpenButton1.UseVisualStyleBackColor = True
        '
        'PathBox1
        '
        Me.PathBox1.ContextMenuStrip = Me.ContextMenuStrip1
        Me.PathBox1.Location = New System.Drawing.Point(100, 25)
        Me.PathBox1.Name = "PathBox1"
        Me.PathBox1.ReadOnly = True
        Me.PathBox1.Size = New System.Drawing.Size(400, 20)
        Me.PathBox1.TabIndex = 30
        '
        'ContextMenuStrip1
        '
        Me.ContextMenuStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.UndoToolStripMenuItem1, Me.RedoToolStripMenuItem1, Me.ToolStripSeparator3, Me.CutToolStripMenuItem1, Me.CopyToolStripMenuItem1, Me.PasteToolStripMenuItem1, Me.ToolStripSeparator5, Me.SelectAllToolStripMenuItem1})
        Me.ContextMenuStrip1.Name = "ContextMenuStrip1"
        Me.ContextMenuStrip1.Size = New System.Drawing.Size(163, 148)
        '
        'UndoToolStripMenuItem1
        '
        Me.UndoToolStripMenuItem1.Enabled = False
        Me.UndoToolStripMenuItem1.Image = My.Resources.Resources.Edit_UndoHS
        Me.UndoToolStripMenuItem1.Name = "UndoToolStripMenuItem1"
        Me.UndoToolStripMenuItem1.ShortcutKeys = CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.Z), System.Windows.Forms.Keys)
        Me.UndoToolStripMenuItem1.Size = New System.Drawing.Size(162, 22)
        Me.UndoToolStripMenuItem1.Text = "Undo"
        '
        'RedoToolStripMenuItem1
        '
        Me.RedoToolStripMenuItem1.Enabled = False
        Me.RedoToolStripMenuItem1.Image = My.Resources.Resources.Edit_RedoHS
        Me.RedoToolStripMenuItem1.Name = "RedoToolStripMenuItem1"
        Me.RedoToolStripMenuItem1.ShortcutKeys = CType(((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.Shift) _
                    Or System.Windows.Forms.Keys.Z), System.Windows.Forms.Keys)
        Me.RedoToolStripMenuItem1.Size = New System.Drawing.Size(162, 22)
        Me.RedoToolStripMenuItem1.Text = "Redo"
        '
        'ToolStripSeparator3
        '
        Me.ToolStripSeparator3.Name = "ToolStripSeparator3"
        Me.ToolStripSeparator3.Size = New System.Drawing.Size(159, 6)
        '
        'CutToolStripMenuItem1
        '
        Me.CutToolStripMenuItem1.Image = My.Resources.Resources.CutHS
        Me.CutToolStripMenuItem1.Name = "CutToolStripMenuItem1"
        Me.CutToolStripMenuItem1.ShortcutKeys = CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.X), System.Windows.Forms.Keys)
        Me.CutToolStripMenuItem1.Size = New System.Drawing.Size(162, 22)
        Me.CutToolStripMenuItem1.Text = "Cut"
        '
        'CopyToolStripMenuItem1
        '
        Me.CopyToolStripMenuItem1.Image = My.Resources.Resources.CopyHS
        Me.CopyToolStripMenuItem1.Name = "CopyToolStripMenuItem1"
        Me.CopyToolStripMenuItem1.ShortcutKeys = CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.C), System.Windows.Forms.Keys)
        Me.CopyToolStripMenuItem1.Size = New System.Drawing.Size(162, 22)
        Me.CopyToolStripMenuItem1.Text = "Copy"
        '
        'PasteToolStripMenuItem1
        '
        Me.PasteToolStripMenuItem1.Image = My.Resources.Resources.PasteHS
        Me.PasteToolStripMenuItem1.Name = "PasteToolStripMenuItem1"
        Me.PasteToolStripMenuItem1.ShortcutKeys = CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.V), System.Windows.Forms.Keys)
        Me.PasteToolStripMenuItem1.Size = New System.Drawing.Size(162, 22)
        Me.PasteToolStripMenuItem1.Text = "Paste"
        '
        'ToolStripSeparator5
        '
        Me.ToolStripSeparator5.Name = "ToolStripSeparator5"
        Me.ToolStripSeparator5.Size = New System.Drawing.Size(159, 6)
        '
        'SelectAllToolStripMenuItem1
        '
        Me.SelectAllToolStripMenuItem1.Name = "SelectAllToolStripMenuItem1"
        Me.SelectAllToolStripMenuItem1.ShortcutKeys = CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.A), System.Windows.Forms.Keys)
        Me.SelectAllToolStripMenuItem1.Size = New System.Drawing.Size(162, 22)
        Me.SelectAllToolStripMenuItem1.Text = "Select All"
        '
        'Label3
        '
        Me.Label3.Location = New System.Drawing.Point(20, 25)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(80, 20)
        Me.Label3.TabIndex = 0
        Me.Label3.Text = "Folder path: "
        Me.Label3.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'TabPage4
        '
        Me.TabPage4.Controls.Add(Me.CheckBox8)
        Me.TabPage4.Controls.Add(Me.CheckBox7)
        Me.TabPage4.Controls.Add(Me.CheckBox6)
        Me.TabPage4.Controls.Add(Me.CheckBox5)
        Me.TabPage4.Controls.Add(Me.CheckBox4)
        Me.TabPage4.Controls.Add(Me.CheckBox3)
        Me.TabPage4.Controls.Add(Me.TextBox1)
        Me.TabPage4.Controls.Add(Me.SetupBoxF1)
        Me.TabPage4.Controls.Add(Me.Label9)
        Me.TabPage4.Controls.Add(Me.LicenseBoxF1)
        Me.TabPage4.Controls.Add(Me.Label7)
        Me.TabPage4.Controls.Add(Me.URLBoxF1)
        Me.TabPage4.Controls.Add(Me.Label10)
        Me.TabPage4.Controls.Add(Me.Label11)
        Me.TabPage4.Controls.Add(Me.CompanyBoxF1)
        Me.TabPage4.Location = New System.Drawing.Point(4, 22)
        Me.TabPage4.Name = "TabPage4"
        Me.TabPage4.Size = New System.Drawing.Size(572, 329)
        Me.TabPage4.TabIndex = 3
        Me.TabPage4.Text = "Settings 2"
        Me.TabPage4.UseVisualStyleBackColor = True
        '
        'CheckBox8
        '
        Me.CheckBox8.AutoSize = True
        Me.CheckBox8.Location = New System.Drawing.Point(20, 290)
        Me.CheckBox8.Name = "CheckBox8"
        Me.CheckBox8.Size = New System.Drawing.Size(239, 17)
        Me.CheckBox8.TabIndex = 56
        Me.CheckBox8.Text = "Allow the user to create a Quick Launch icon"
        Me.CheckBox8.UseVisualStyleBackColor = True
        '
        'CheckBox7
        '
        Me.CheckBox7.AutoSize = True
        Me.CheckBox7.Location = New System.Drawing.Point(20, 265)
        Me.CheckBox7.Name = "CheckBox7"
        Me.CheckBox7.Size = New System.Drawing.Size(210, 17)
        Me.CheckBox7.TabIndex = 55
        Me.CheckBox7.Text = "Allow the user to create a desktop icon"
        Me.CheckBox7.UseVisualStyleBackColor = True
        '
        'CheckBox6
        '
        Me.CheckBox6.AutoSize = True
        Me.CheckBox6.Enabled = False
        Me.CheckBox6.Location = New System.Drawing.Point(20, 240)
        Me.CheckBox6.Name = "CheckBox6"
        Me.CheckBox6.Size = New System.Drawing.Size(265, 17)
        Me.CheckBox6.TabIndex = 54
        Me.CheckBox6.Text = "Allow the user to disable Start Menu folder creation"
        Me.CheckBox6.UseVisualStyleBackColor = True
        '
        'CheckBox5
        '
        Me.CheckBox5.AutoSize = True
        Me.CheckBox5.Location = New System.Drawing.Point(20, 215)
        Me.CheckBox5.Name = "CheckBox5"
        Me.CheckBox5.Size = New System.Drawing.Size(274, 17)
        Me.CheckBox5.TabIndex = 53
        Me.CheckBox5.Text = "Allow the user to change the Start Menu folder name"
        Me.CheckBox5.UseVisualStyleBackColor = True
        '
        'CheckBox4
        '
        Me.CheckBox4.AutoSize = True
        Me.CheckBox4.Location = New System.Drawing.Point(20, 190)
        Me.CheckBox4.Name = "CheckBox4"
        Me.CheckBox4.Size = New System.Drawing.Size(313, 17)
        Me.CheckBox4.TabIndex = 52
        Me.CheckBox4.Text = "Allow the user to start the application after Setup has finished"
        Me.CheckBox4.UseVisualStyleBackColor = True
        '
        'CheckBox3
        '
        Me.CheckBox3.AutoSize = True
        Me.CheckBox3.Location = New System.Drawing.Point(20, 165)
        Me.CheckBox3.Name = "CheckBox3"
        Me.CheckBox3.Size = New System.Drawing.Size(244, 17)
        Me.CheckBox3.TabIndex = 51
        Me.CheckBox3.Text = "Allow the user to change the application folder"
        Me.CheckBox3.UseVisualStyleBackColor = True
        '
        'TextBox1
        '
        Me.TextBox1.Location = New System.Drawing.Point(326, 3)
        Me.TextBox1.Name = "TextBox1"
        Me.TextBox1.Size = New System.Drawing.Size(100, 20)
        Me.TextBox1.TabIndex = 1
        Me.TextBox1.Visible = False
        '
        'SetupBoxF1
        '
        Me.SetupBoxF1.ContextMenuStrip = Me.ContextMenuStrip1
        Me.SetupBoxF1.EnterFocusColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.SetupBoxF1.Location = New System.Drawing.Point(120, 95)
        Me.SetupBoxF1.Mandatory = False
        Me.SetupBoxF1.MandatoryColor = System.Drawing.Color.Empty
        Me.SetupBoxF1.Name = "SetupBoxF1"
        Me.SetupBoxF1.NumbersOnly = False
        Me.SetupBoxF1.Size = New System.Drawing.Size(120, 20)
        Me.SetupBoxF1.TabIndex = 40
        '
        'Label9
        '
        Me.Label9.Location = New System.Drawing.Point(20, 95)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(100, 20)
        Me.Label9.TabIndex = 0
        Me.Label9.Text = "Setup name: "
        Me.Label9.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'LicenseBoxF1
        '
        Me.LicenseBoxF1.AllowDrop = True
        Me.LicenseBoxF1.ContextMenuStrip = Me.ContextMenuStrip1
        Me.LicenseBoxF1.EnterFocusColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.LicenseBoxF1.Location = New System.Drawing.Point(120, 70)
        Me.LicenseBoxF1.Mandatory = False
        Me.LicenseBoxF1.MandatoryColor = System.Drawing.Color.Empty
        Me.LicenseBoxF1.Name = "LicenseBoxF1"
        Me.LicenseBoxF1.NumbersOnly = False
        Me.LicenseBoxF1.Size = New System.Drawing.Size(340, 20)
        Me.LicenseBoxF1.TabIndex = 30
        '
        'Label7
        '
        Me.Label7.Location = New System.Drawing.Point(20, 70)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(100, 20)
        Me.Label7.TabIndex = 0
        Me.Label7.Text = "License file: "
        Me.Label7.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'URLBoxF1
        '
        Me.URLBoxF1.ContextMenuStrip = Me.ContextMenuStrip1
        Me.URLBoxF1.EnterFocusColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.URLBoxF1.Location = New System.Drawing.Point(120, 45)
        Me.URLBoxF1.Mandatory = False
        Me.URLBoxF1.MandatoryColor = System.Drawing.Color.Empty
        Me.URLBoxF1.Name = "URLBoxF1"
        Me.URLBoxF1.NumbersOnly = False
        Me.URLBoxF1.Size = New System.Drawing.Size(340, 20)
        Me.URLBoxF1.TabIndex = 20
        '
        'Label10
        '
        Me.Label10.Location = New System.Drawing.Point(20, 45)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(100, 20)
        Me.Label10.TabIndex = 0
        Me.Label10.Text = "Application URL: "
        Me.Label10.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label11
        '
        Me.Label11.Location = New System.Drawing.Point(20, 20)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(100, 20)
        Me.Label11.TabIndex = 0
        Me.Label11.Text = "Company name: "
        Me.Label11.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'CompanyBoxF1
        '
        Me.CompanyBoxF1.BackColor = System.Drawing.Color.White
        Me.CompanyBoxF1.ContextMenuStrip = Me.ContextMenuStrip1
        Me.CompanyBoxF1.EnterFocusColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.CompanyBoxF1.Location = New System.Drawing.Point(120, 20)
        Me.CompanyBoxF1.Mandatory = False
        Me.CompanyBoxF1.MandatoryColor = System.Drawing.Color.Empty
        Me.CompanyBoxF1.Name = "CompanyBoxF1"
        Me.CompanyBoxF1.NumbersOnly = False
        Me.CompanyBoxF1.Size = New System.Drawing.Size(200, 20)
        Me.CompanyBoxF1.TabIndex = 10
        '
        'TabPage3
        '
        Me.TabPage3.Controls.Add(Me.ListView1)
        Me.TabPage3.Controls.Add(Me.EditButton1)
        Me.TabPage3.Controls.Add(Me.AddButton1)
        Me.TabPage3.Controls.Add(Me.AddBoxF1)
        Me.TabPage3.Controls.Add(Me.Label8)
        Me.TabPage3.Controls.Add(Me.DeleteButton1)
        Me.TabPage3.Controls.Add(Me.Label5)
        Me.TabPage3.Location = New System.Drawing.Point(4, 22)
        Me.TabPage3.Name = "TabPage3"
        Me.TabPage3.Size = New System.Drawing.Size(572, 329)
        Me.TabPage3.TabIndex = 2
        Me.TabPage3.Text = "Applications"
        Me.TabPage3.UseVisualStyleBackColor = True
        '
        'ListView1
        '
        Me.ListView1.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.ColumnHeader1})
        Me.ListView1.HeaderStyle = System.Windows.Forms.ColumnHeaderStyle.Nonclickable
        Me.ListView1.HideSelection = False
        Me.ListView1.Location = New System.Drawing.Point(130, 20)
        Me.ListView1.MultiSelect = False
        Me.ListView1.Name = "ListView1"
        Me.ListView1.Size = New System.Drawing.Size(250, 251)
        Me.ListView1.TabIndex = 10
        Me.ListView1.UseCompatibleStateImageBehavior = False
        Me.ListView1.View = System.Windows.Forms.View.Details
        '
        'ColumnHeader1
        '
        Me.ColumnHeader1.Text = "Application names"
        Me.ColumnHeader1.Width = 224
        '
        'EditButton1
        '
        Me.EditButton1.BackColor = System.Drawing.SystemColors.Control
        Me.EditButton1.Enabled = False
        Me.EditButton1.ForeColor = System.Drawing.Color.LightGray
        Me.EditButton1.Location = New System.Drawing.Point(470, 278)
        Me.EditButton1.Name = "EditButton1"
        Me.EditButton1.Size = New System.Drawing.Size(70, 23)
        Me.EditButton1.TabIndex = 22
        Me.EditButton1.Text = "Edit"
        Me.EditButton1.UseVisualStyleBackColor = True
        '
        'AddButton1
        '
        Me.AddButton1.BackColor = System.Drawing.SystemColors.Control
        Me.AddButton1.Enabled = False
        Me.AddButton1.ForeColor = System.Drawing.Color.LightGray
        Me.AddButton1.Location = New System.Drawing.Point(390, 278)
        Me.AddButton1.Name = "AddButton1"
        Me.AddButton1.Size = New System.Drawing.Size(70, 23)
        Me.AddButton1.TabIndex = 21
        Me.AddButton1.Text = "Add"
        Me.AddButton1.UseVisualStyleBackColor = True
        '
        'AddBoxF1
        '
        Me.AddBoxF1.EnterFocusColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.AddBoxF1.Location = New System.Drawing.Point(130, 280)
        Me.AddBoxF1.Mandatory = False
        Me.AddBoxF1.MandatoryColor = System.Drawing.Color.Empty
        Me.AddBoxF1.Name = "AddBoxF1"
        Me.AddBoxF1.NumbersOnly = False
        Me.AddBoxF1.Size = New System.Drawing.Size(250, 20)
        Me.AddBoxF1.TabIndex = 20
        '
        'Label8
        '
        Me.Label8.Location = New System.Drawing.Point(20, 280)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(110, 20)
        Me.Label8.TabIndex = 251
        Me.Label8.Text = "New application: "
        Me.Label8.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'DeleteButton1
        '
        Me.DeleteButton1.BackColor = System.Drawing.SystemColors.Control
        Me.DeleteButton1.Enabled = False
        Me.DeleteButton1.ForeColor = System.Drawing.Color.LightGray
        Me.DeleteButton1.Location = New System.Drawing.Point(390, 20)
        Me.DeleteButton1.Name = "DeleteButton1"
        Me.DeleteButton1.Size = New System.Drawing.Size(70, 23)
        Me.DeleteButton1.TabIndex = 11
        Me.DeleteButton1.Text = "Delete"
        Me.DeleteButton1.UseVisualStyleBackColor = True
        '
        'Label5
        '
        Me.Label5.Location = New System.Drawing.Point(20, 20)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(110, 20)
        Me.Label5.TabIndex = 1
        Me.Label5.Text = "Application names: "
        Me.Label5.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'TabPage5
        '
        Me.TabPage5.Controls.Add(Me.TextBox2)
        Me.TabPage5.Controls.Add(Me.ProfileBoxF1)
        Me.TabPage5.Controls.Add(Me.Label6)
        Me.TabPage5.Controls.Add(Me.CheckBox1)
        Me.TabPage5.Controls.Add(Me.PassBoxF1)
        Me.TabPage5.Controls.Add(Me.Label12)
        Me.TabPage5.Controls.Add(Me.Label13)
        Me.TabPage5.Controls.Add(Me.KeyBoxF1)
        Me.TabPage5.Location = New System.Drawing.Point(4, 22)
        Me.TabPage5.Name = "TabPage5"
        Me.TabPage5.Size = New System.Drawing.Size(572, 329)
        Me.TabPage5.TabIndex = 4
        Me.TabPage5.Text = "Signing"
        Me.TabPage5.UseVisualStyleBackColor = True
        '
        'TextBox2
        '
        Me.TextBox2.Location = New System.Drawing.Point(416, 3)
        Me.TextBox2.Name = "TextBox2"
        Me.TextBox2.Size = New System.Drawing.Size(100, 20)
        Me.TextBox2.TabIndex = 1
        Me.TextBox2.Visible = False
        '
        'ProfileBoxF1
        '
        Me.ProfileBoxF1.ContextMenuStrip = Me.ContextMenuStrip1
        Me.ProfileBoxF1.EnterFocusColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.ProfileBoxF1.Location = New System.Drawing.Point(120, 70)
        Me.ProfileBoxF1.Mandatory = False
        Me.ProfileBoxF1.MandatoryColor = System.Drawing.Color.Empty
        Me.ProfileBoxF1.Name = "ProfileBoxF1"
        Me.ProfileBoxF1.NumbersOnly = False
        Me.ProfileBoxF1.Size = New System.Drawing.Size(200, 20)
        Me.ProfileBoxF1.TabIndex = 30
        '
        'Label6
        '
        Me.Label6.Location = New System.Drawing.Point(20, 70)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(100, 20)
        Me.Label6.TabIndex = 22
        Me.Label6.Text = "Profile name: "
        Me.Label6.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'CheckBox1
        '
        Me.CheckBox1.AutoSize = True
        Me.CheckBox1.Checked = True
        Me.CheckBox1.CheckState = System.Windows.Forms.CheckState.Checked
        Me.CheckBox1.Location = New System.Drawing.Point(330, 46)
        Me.CheckBox1.Name = "CheckBox1"
        Me.CheckBox1.Size = New System.Drawing.Size(60, 17)
        Me.CheckBox1.TabIndex = 21
        Me.CheckBox1.Text = "Protect"
        Me.CheckBox1.UseVisualStyleBackColor = True
        '
        'PassBoxF1
        '
        Me.PassBoxF1.ContextMenuStrip = Me.ContextMenuStrip1
        Me.PassBoxF1.EnterFocusColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.PassBoxF1.Location = New System.Drawing.Point(120, 45)
        Me.PassBoxF1.Mandatory = False
        Me.PassBoxF1.MandatoryColor = System.Drawing.Color.Empty
        Me.PassBoxF1.Name = "PassBoxF1"
        Me.PassBoxF1.NumbersOnly = False
        Me.PassBoxF1.Size = New System.Drawing.Size(200, 20)
        Me.PassBoxF1.TabIndex = 20
        Me.PassBoxF1.UseSystemPasswordChar = True
        '
        'Label12
        '
        Me.Label12.Location = New System.Drawing.Point(20, 45)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(100, 20)
        Me.Label12.TabIndex = 0
        Me.Label12.Text = "Encrption key: "
        Me.Label12.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label13
        '
        Me.Label13.Location = New System.Drawing.Point(20, 20)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(100, 20)
        Me.Label13.TabIndex = 0
        Me.Label13.Text = "Private key path: "
        Me.Label13.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'KeyBoxF1
        '
        Me.KeyBoxF1.AllowDrop = True
        Me.KeyBoxF1.BackColor = System.Drawing.Color.White
        Me.KeyBoxF1.ContextMenuStrip = Me.ContextMenuStrip1
        Me.KeyBoxF1.EnterFocusColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.KeyBoxF1.Location = New System.Drawing.Point(120, 20)
        Me.KeyBoxF1.Mandatory = False
        Me.KeyBoxF1.MandatoryColor = System.Drawing.Color.Empty
        Me.KeyBoxF1.Name = "KeyBoxF1"
        Me.KeyBoxF1.NumbersOnly = False
        Me.KeyBoxF1.Size = New System.Drawing.Size(420, 20)
        Me.KeyBoxF1.TabIndex = 10
        '
        'TabPage2
        '
        Me.TabPage2.Controls.Add(Me.ShowButton2)
        Me.TabPage2.Controls.Add(Me.AppPath1)
        Me.TabPage2.Controls.Add(Me.Label1)
        Me.TabPage2.Controls.Add(Me.ShowButton1)
        Me.TabPage2.Controls.Add(Me.SystemPath1)
        Me.TabPage2.Controls.Add(Me.Label2)
        Me.TabPage2.Location = New System.Drawing.Point(4, 22)
        Me.TabPage2.Name = "TabPage2"
        Me.TabPage2.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage2.Size = New System.Drawing.Size(572, 329)
        Me.TabPage2.TabIndex = 1
        Me.TabPage2.Text = "System"
        Me.TabPage2.UseVisualStyleBackColor = True
        '
        'ShowButton2
        '
        Me.ShowButton2.Location = New System.Drawing.Point(130, 115)
        Me.ShowButton2.Name = "ShowButton2"
        Me.ShowButton2.Size = New System.Drawing.Size(70, 23)
        Me.ShowButton2.TabIndex = 21
        Me.ShowButton2.Text = "Show"
        Me.ShowButton2.UseVisualStyleBackColor = True
        '
        'AppPath1
        '
        Me.AppPath1.ContextMenuStrip = Me.ContextMenuStrip1
        Me.AppPath1.Location = New System.Drawing.Point(130, 90)
        Me.AppPath1.Name = "AppPath1"
        Me.AppPath1.ReadOnly = True
        Me.AppPath1.Size = New System.Drawing.Size(410, 20)
        Me.AppPath1.TabIndex = 20
        '
        'Label1
        '
        Me.Label1.Location = New System.Drawing.Point(20, 90)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(110, 20)
        Me.Label1.TabIndex = 0
        Me.Label1.Text = "Application folder: "
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'ShowButton1
        '
        Me.ShowButton1.Location = New System.Drawing.Point(130, 45)
        Me.ShowButton1.Name = "ShowButton1"
        Me.ShowButton1.Size = New System.Drawing.Size(70, 23)
        Me.ShowButton1.TabIndex = 11
        Me.ShowButton1.Text = "Show"
        Me.ShowButton1.UseVisualStyleBackColor = True
        '
        'SystemPath1
        '
        Me.SystemPath1.ContextMenuStrip = Me.ContextMenuStrip1
        Me.SystemPath1.Location = New System.Drawing.Point(130, 20)
        Me.SystemPath1.Name = "SystemPath1"
        Me.SystemPath1.ReadOnly = True
        Me.SystemPath1.Size = New System.Drawing.Size(410, 20)
        Me.SystemPath1.TabIndex = 10
        '
        'Label2
        '
        Me.Label2.Location = New System.Drawing.Point(20, 20)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(110, 20)
        Me.Label2.TabIndex = 0
        Me.Label2.Text = "System folder: "
        Me.Label2.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'GroupBoxB1
        '
        Me.GroupBoxB1.Controls.Add(Me.RadioButtonB4)
        Me.GroupBoxB1.Controls.Add(Me.RadioButtonB3)
        Me.GroupBoxB1.Controls.Add(Me.RadioButtonB2)
        Me.GroupBoxB1.Controls.Add(Me.RadioButtonB1)
        Me.GroupBoxB1.Location = New System.Drawing.Point(27, 740)
        Me.GroupBoxB1.Name = "GroupBoxB1"
        Me.GroupBoxB1.Size = New System.Drawing.Size(530, 60)
        Me.GroupBoxB1.TabIndex = 11
        Me.GroupBoxB1.TabStop = False
        Me.GroupBoxB1.Text = "Export format"
        '
        'RadioButtonB4
        '
        Me.RadioButtonB4.AutoSize = True
        Me.RadioButtonB4.Location = New System.Drawing.Point(235, 25)
        Me.RadioButtonB4.Name = "RadioButtonB4"
        Me.RadioButtonB4.Size = New System.Drawing.Size(47, 17)
        Me.RadioButtonB4.TabIndex = 44
        Me.RadioButtonB4.TabStop = True
        Me.RadioButtonB4.Text = "TIFF"
        Me.RadioButtonB4.UseVisualStyleBackColor = True
        '
        'RadioButtonB3
        '
        Me.RadioButtonB3.AutoSize = True
        Me.RadioButtonB3.Location = New System.Drawing.Point(165, 25)
        Me.RadioButtonB3.Name = "RadioButtonB3"
        Me.RadioButtonB3.Size = New System.Drawing.Size(48, 17)
        Me.RadioButtonB3.TabIndex = 43
        Me.RadioButtonB3.TabStop = True
        Me.RadioButtonB3.Text = "PNG"
        Me.RadioButtonB3.UseVisualStyleBackColor = True
        '
        'RadioButtonB2
        '
        Me.RadioButtonB2.AutoSize = True
        Me.RadioButtonB2.Location = New System.Drawing.Point(95, 25)
        Me.RadioButtonB2.Name = "RadioButtonB2"
        Me.RadioButtonB2.Size = New System.Drawing.Size(52, 17)
        Me.RadioButtonB2.TabIndex = 42
        Me.RadioButtonB2.TabStop = True
        Me.RadioButtonB2.Text = "JPEG"
        Me.RadioButtonB2.UseVisualStyleBackColor = True
        '
        'RadioButtonB1
        '
        Me.RadioButtonB1.AutoSize = True
        Me.RadioButtonB1.Location = New System.Drawing.Point(25, 25)
        Me.RadioButtonB1.Name = "RadioButtonB1"
        Me.RadioButtonB1.Size = New System.Drawing.Size(48, 17)
        Me.RadioButtonB1.TabIndex = 41
        Me.RadioButtonB1.TabStop = True
        Me.RadioButtonB1.Text = "BMP"
        Me.RadioButtonB1.UseVisualStyleBackColor = True
        '
        'GroupBoxB2
        '
        Me.GroupBoxB2.Controls.Add(Me.DeskopButton2)
        Me.GroupBoxB2.Controls.Add(Me.SelectButtonB1)
        Me.GroupBoxB2.Controls.Add(Me.PathBoxB1)
        Me.GroupBoxB2.Controls.Add(Me.Label4)
        Me.GroupBoxB2.Location = New System.Drawing.Point(27, 826)
        Me.GroupBoxB2.Name = "GroupBoxB2"
        Me.GroupBoxB2.Size = New System.Drawing.Size(532, 90)
        Me.GroupBoxB2.TabIndex = 10
        Me.GroupBoxB2.TabStop = False
        Me.GroupBoxB2.Text = "Export file and default folder"
        '
        'DeskopButton2
        '
        Me.DeskopButton2.Location = New System.Drawing.Point(100, 50)
        Me.DeskopButton2.Name = "DeskopButton2"
        Me.DeskopButton2.Size = New System.Drawing.Size(70, 23)
        Me.DeskopButton2.TabIndex = 46
        Me.DeskopButton2.Text = "Desktop"
        Me.DeskopButton2.UseVisualStyleBackColor = True
        '
        'SelectButtonB1
        '
        Me.SelectButtonB1.Location = New System.Drawing.Point(430, 50)
        Me.SelectButtonB1.Name = "SelectButtonB1"
        Me.SelectButtonB1.Size = New System.Drawing.Size(70, 23)
        Me.SelectButtonB1.TabIndex = 47
        Me.SelectButtonB1.Text = "Select"
        Me.SelectButtonB1.UseVisualStyleBackColor = True
        '
        'PathBoxB1
        '
        Me.PathBoxB1.ContextMenuStrip = Me.ContextMenuStrip1
        Me.PathBoxB1.Location = New System.Drawing.Point(100, 25)
        Me.PathBoxB1.Name = "PathBoxB1"
        Me.PathBoxB1.ReadOnly = True
        Me.PathBoxB1.Size = New System.Drawing.Size(400, 20)
        Me.PathBoxB1.TabIndex = 45
        '
        'Label4
        '
        Me.Label4.Location = New System.Drawing.Point(20, 25)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(80, 20)
        Me.Label4.TabIndex = 0
        Me.Label4.Text = "Folder path: "
        Me.Label4.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'MenuStrip1
        '
        Me.MenuStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.FileToolStripMenuItem, Me.EditToolStripMenuItem})
        Me.MenuStrip1.Location = New System.Drawing.Point(0, 0)
        Me.MenuStrip1.Name = "MenuStrip1"
        Me.MenuStrip1.Size = New System.Drawing.Size(594, 24)
        Me.MenuStrip1.TabIndex = 5
        Me.MenuStrip1.Text = "MenuStrip1"
        '
        'FileToolStripMenuItem
        '
        Me.FileToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.QuitToolStripMenuItem})
        Me.FileToolStripMenuItem.Name = "FileToolStripMenuItem"
        Me.FileToolStripMenuItem.Size = New System.Drawing.Size(35, 20)
        Me.FileToolStripMenuItem.Text = "&File"
        '
        'QuitToolStripMenuItem
        '
        Me.QuitToolStripMenuItem.Name = "QuitToolStripMenuItem"
        Me.QuitToolStripMenuItem.ShortcutKeys = CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.Q), System.Windows.Forms.Keys)
        Me.QuitToolStripMenuItem.Size = New System.Drawing.Size(127, 22)
        Me.QuitToolStripMenuItem.Text = "E&xit"
        '
        'EditToolStripMenuItem
        '
        Me.EditToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.UndoToolStripMenuItem, Me.RedoToolStripMenuItem, Me.ToolStripSeparator2, Me.CutToolStripMenuItem, Me.CopyToolStripMenuItem, Me.PasteToolStripMenuItem, Me.ToolStripSeparator1, Me.SelectAllToolStripMenuItem})
        Me.EditToolStripMenuItem.Name = "EditToolStripMenuItem"
        Me.EditToolStripMenuItem.Size = New System.Drawing.Size(37, 20)
        Me.EditToolStripMenuItem.Text = "&Edit"
        '
        'UndoToolStripMenuItem
        '
        Me.UndoToolStripMenuItem.Enabled = False
        Me.UndoToolStripMenuItem.Image = My.Resources.Resources.Edit_UndoHS
        Me.UndoToolStripMenuItem.Name = "UndoToolStripMenuItem"
        Me.UndoToolStripMenuItem.ShortcutKeys = CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.Z), System.Windows.Forms.Keys)
        Me.UndoToolStripMenuItem.Size = New System.Drawing.Size(162, 22)
        Me.UndoToolStripMenuItem.Text = "&Undo"
        '
        'RedoToolStripMenuItem
        '
        Me.RedoToolStripMenuItem.Enabled = False
        Me.RedoToolStripMenuItem.Image = My.Resources.Resources.Edit_RedoHS
        Me.RedoToolStripMenuItem.Name = "RedoToolStripMenuItem"
        Me.RedoToolStripMenuItem.ShortcutKeys = CType(((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.Shift) _
                    Or System.Windows.Forms.Keys.Z), System.Windows.Forms.Keys)
        Me.RedoToolStripMenuItem.Size = New System.Drawing.Size(162, 22)
        Me.RedoToolStripMenuItem.Text = "&Redo"
        '
        'ToolStripSeparator2
        '
        Me.ToolStripSeparator2.Name = "ToolStripSeparator2"
        Me.ToolStripSeparator2.Size = New System.Drawing.Size(159, 6)
        '
        'CutToolStripMenuItem
        '
        Me.CutToolStripMenuItem.Image = My.Resources.Resources.CutHS
        Me.CutToolStripMenuItem.Name = "CutToolStripMenuItem"
        Me.CutToolStripMenuItem.ShortcutKeys = CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.X), System.Windows.Forms.Keys)
        Me.CutToolStripMenuItem.Size = New System.Drawing.Size(162, 22)
        Me.CutToolStripMenuItem.Text = "Cu&t"
        '
        'CopyToolStripMenuItem
        '
        Me.CopyToolStripMenuItem.Image = My.Resources.Resources.CopyHS
        Me.CopyToolStripMenuItem.Name = "CopyToolStripMenuItem"
        Me.CopyToolStripMenuItem.ShortcutKeys = CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.C), System.Windows.Forms.Keys)
        Me.CopyToolStripMenuItem.Size = New System.Drawing.Size(162, 22)
        Me.CopyToolStripMenuItem.Text = "&Copy"
        '
        'PasteToolStripMenuItem
        '
        Me.PasteToolStripMenuItem.Image = My.Resources.Resources.PasteHS
        Me.PasteToolStripMenuItem.Name = "PasteToolStripMenuItem"
        Me.PasteToolStripMenuItem.ShortcutKeys = CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.V), System.Windows.Forms.Keys)
        Me.PasteToolStripMenuItem.Size = New System.Drawing.Size(162, 22)
        Me.PasteToolStripMenuItem.Text = "&Paste"
        '
        'ToolStripSeparator1
        '
        Me.ToolStripSeparator1.Name = "ToolStripSeparator1"
        Me.ToolStripSeparator1.Size = New System.Drawing.Size(159, 6)
        '
        'SelectAllToolStripMenuItem
        '
        Me.SelectAllToolStripMenuItem.Name = "SelectAllToolStripMenuItem"
        Me.SelectAllToolStripMenuItem.ShortcutKeys = CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.A), System.Windows.Forms.Keys)
        Me.SelectAllToolStripMenuItem.Size = New System.Drawing.Size(162, 22)
        Me.SelectAllToolStripMenuItem.Text = "Select &All"
        '
        'MenuItemsT1
        '
        Me.MenuItemsT1.Enabled = True
        '
        'OpacityT1
        '
        Me.OpacityT1.Enabled = True
        Me.OpacityT1.Interval = 50
        '
        'Label19
        '
        Me.Label19.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label19.Location = New System.Drawing.Point(7, 385)
        Me.Label19.Name = "Label19"
        Me.Label19.Size = New System.Drawing.Size(580, 18)
        Me.Label19.TabIndex = 13
        Me.Label19.Text = "Some changes may take effect after a restart"
        Me.Label19.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'TUndoT1
        '
        Me.TUndoT1.Enabled = True
        Me.TUndoT1.Interval = 250
        '
        'MenuItemsT2
        '
        Me.MenuItemsT2.Enabled = True
        '
        'ListViewL1
        '
        Me.ListViewL1.Enabled = True
        '
        'Preferences1
        '
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.None
        Me.ClientSize = New System.Drawing.Size(594, 455)
        Me.Controls.Add(Me.Label19)
        Me.Controls.Add(Me.GroupBoxB2)
        Me.Controls.Add(Me.GroupBoxB1)
        Me.Controls.Add(Me.MenuStrip1)
        Me.Controls.Add(Me.TabControl1)
        Me.Controls.Add(Me.TableLayoutPanel1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "Preferences1"
        Me.Opacity = 0R
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "Preferences1"
        Me.TableLayoutPanel1.ResumeLayout(False)
        Me.TabControl1.ResumeLayout(False)
        Me.TabPage1.ResumeLayout(False)
        Me.TabPage1.PerformLayout()
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        Me.ContextMenuStrip1.ResumeLayout(False)
        Me.TabPage4.ResumeLayout(False)
        Me.TabPage4.PerformLayout()
        Me.TabPage3.ResumeLayout(False)
        Me.TabPage3.PerformLayout()
        Me.TabPage5.ResumeLayout(False)
        Me.TabPage5.PerformLayout()
        Me.TabPage2.ResumeLayout(False)
        Me.TabPage2.PerformLayout()
        Me.GroupBoxB1.ResumeLayout(False)
        Me.GroupBoxB1.PerformLayout()
        Me.GroupBoxB2.ResumeLayout(False)
        Me.GroupBoxB2.PerformLayout()
        Me.MenuStrip1.ResumeLayout(False)
        Me.MenuStrip1.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents TableLayoutPanel1 As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents OKButton1 As System.Windows.Forms.Button
    Friend WithEvents CheckBox01 As System.Windows.Forms.CheckBox
    Friend WithEvents TabControl1 As System.Windows.Forms.TabControl
    Friend WithEvents TabPage1 As System.Windows.Forms.TabPage
    Friend WithEvents TabPage2 As System.Windows.Forms.TabPage
    Friend WithEvents ToolTip1 As System.Windows.Forms.ToolTip
    Friend WithEvents SystemPath1 As System.Windows.Forms.TextBox
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents ShowButton1 As System.Windows.Forms.Button
    Friend WithEvents MenuStrip1 As System.Windows.Forms.MenuStrip
    Friend WithEvents FileToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents QuitToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents EditToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents UndoToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator2 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents CutToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents CopyToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents PasteToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents SelectAllToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents MenuItemsT1 As System.Windows.Forms.Timer
    Friend WithEvents ContextMenuStrip1 As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents UndoToolStripMenuItem1 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents RedoToolStripMenuItem1 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator3 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents CutToolStripMenuItem1 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents CopyToolStripMenuItem1 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents PasteToolStripMenuItem1 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator5 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents SelectAllToolStripMenuItem1 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents CheckBox03 As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBox02 As System.Windows.Forms.CheckBox
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents OpenButton1 As System.Windows.Forms.Button
    Friend WithEvents PathBox1 As System.Windows.Forms.TextBox
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents TabPage3 As System.Windows.Forms.TabPage
    Friend WithEvents GroupBoxB1 As System.Windows.Forms.GroupBox
    Friend WithEvents RadioButtonB4 As System.Windows.Forms.RadioButton
    Friend WithEvents RadioButtonB3 As System.Windows.Forms.RadioButton
    Friend WithEvents RadioButtonB2 As System.Windows.Forms.RadioButton
    Friend WithEvents RadioButtonB1 As System.Windows.Forms.RadioButton
    Friend WithEvents GroupBoxB2 As System.Windows.Forms.GroupBox
    Friend WithEvents SelectButtonB1 As System.Windows.Forms.Button
    Friend WithEvents PathBoxB1 As System.Windows.Forms.TextBox
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents OpacityT1 As System.Windows.Forms.Timer
    Friend WithEvents Label19 As System.Windows.Forms.Label
    Friend WithEvents CheckBox07 As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBox06 As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBox05 As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBox04 As System.Windows.Forms.CheckBox
    Friend WithEvents DesktopButton1 As System.Windows.Forms.Button
    Friend WithEvents DeskopButton2 As System.Windows.Forms.Button
    Friend WithEvents RestartButton1 As System.Windows.Forms.Button
    Friend WithEvents ToolStripSeparator1 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents RedoToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents TUndoT1 As System.Windows.Forms.Timer
    Friend WithEvents ShowButton2 As System.Windows.Forms.Button
    Friend WithEvents AppPath1 As System.Windows.Forms.TextBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents DeleteButton1 As System.Windows.Forms.Button
    Friend WithEvents AddButton1 As System.Windows.Forms.Button
    Friend WithEvents AddBoxF1 As FocusedTBox.FocusedTexBox
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents TabPage4 As System.Windows.Forms.TabPage
    Friend WithEvents SetupBoxF1 As FocusedTBox.FocusedTexBox
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents LicenseBoxF1 As FocusedTBox.FocusedTexBox
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents URLBoxF1 As FocusedTBox.FocusedTexBox
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents CompanyBoxF1 As FocusedTBox.FocusedTexBox
    Friend WithEvents TextBox1 As System.Windows.Forms.TextBox
    Friend WithEvents EditButton1 As System.Windows.Forms.Button
    Friend WithEvents MenuItemsT2 As System.Windows.Forms.Timer
    Friend WithEvents ListView1 As System.Windows.Forms.ListView
    Friend WithEvents ColumnHeader1 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ListViewL1 As System.Windows.Forms.Timer
    Friend WithEvents CheckBox8 As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBox7 As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBox6 As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBox5 As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBox4 As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBox3 As System.Windows.Forms.CheckBox
    Friend WithEvents TabPage5 As System.Windows.Forms.TabPage
    Friend WithEvents PassBoxF1 As FocusedTBox.FocusedTexBox
    Friend WithEvents Label12 As System.Windows.Forms.Label
    Friend WithEvents Label13 As System.Windows.Forms.Label
    Friend WithEvents KeyBoxF1 As FocusedTBox.FocusedTexBox
    Friend WithEvents CheckBox1 As System.Windows.Forms.CheckBox
    Friend WithEvents ProfileBoxF1 As FocusedTBox.FocusedTexBox
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents TextBox2 As System.Windows.Forms.TextBox
End Class
