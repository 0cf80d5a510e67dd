Imports System.Reflection
Imports isScript

' One default Form1 serves every test, as it serves the running program, so the tests run one at a time.
<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

''' <summary>
''' Joins the tests to the program as it runs: the default instances Form1 and Preferences1, their
''' own (private) handlers, and a temporary settings folder in place of the user's.
''' </summary>
Module TestForms

    Public ReadOnly ConfigHome As String = MakeConfigHome()

    Private Function MakeConfigHome() As String
        Dim folder As String = Path.Combine(Path.GetTempPath(), "isScript.Tests." & Guid.NewGuid().ToString("N"))
        Directory.CreateDirectory(folder)
        Environment.SetEnvironmentVariable("XDG_CONFIG_HOME", folder)
        Return folder
    End Function

    ''' <summary>The settings folder of the program: ConfigHome/BelteZo/isScript.</summary>
    Public ReadOnly Property AppFolder As String
        Get
            Return Path.Combine(ConfigHome, "BelteZo", "isScript")
        End Get
    End Property

    Private Loaded As Boolean

    ''' <summary>
    ''' The program's main window, shown once (its Load and Shown run). Shown opens the test host's
    ''' own arguments as a project file, and the box that says they are none is closed.
    ''' </summary>
    Public ReadOnly Property Main As Form1
        Get
            Dim form As Form1 = Global.isScript.My.MyProject.Forms.Form1
            If Not Loaded And ConfigHome <> "" Then
                Loaded = True
                WhileModal(Sub() form.Show(), Sub(box) box.Close())
            End If
            Return form
        End Get
    End Property

    Public ReadOnly Property Prefs As Preferences1
        Get
            Return Global.isScript.My.MyProject.Forms.Preferences1
        End Get
    End Property

    ''' <summary>Runs a form's own event handler, as the event would.</summary>
    Public Sub Raise(form As Object, handler As String, Optional e As EventArgs = Nothing)
        form.GetType().GetMethod(handler, BindingFlags.Instance Or BindingFlags.NonPublic Or BindingFlags.Public).Invoke(form, New Object() {form, If(e, EventArgs.Empty)})
    End Sub

    ''' <summary>
    ''' Runs action, which opens modal windows (dialogs or message boxes) one after another, and
    ''' hands each window to the next answer while it is open; an answer must close its window.
    ''' Returns the first window's caption, or Nothing when none opened.
    ''' </summary>
    Public Function WhileModal(action As Action, ParamArray answers() As Action(Of Form)) As String
        Dim caption As String = Nothing
        Dim answered As New List(Of Form)
        Dim timer As New Timer() With {.Interval = 50}
        AddHandler timer.Tick, Sub()
                                   For Each open As Form In Application.OpenForms
                                       If open.Modal And Not answered.Contains(open) Then
                                           If caption Is Nothing Then caption = open.Text
                                           answered.Add(open)
                                           If answered.Count = answers.Length Then timer.Stop()
                                           answers(answered.Count - 1)(open)
                                           Exit For
                                       End If
                                   Next
                               End Sub
        timer.Start()
        action()
        timer.Dispose()
        Return caption
    End Function

    ''' <summary>
    ''' File > Open, choosing file in the program's own file dialog, then closing the given number
    ''' of message boxes that follow.
    ''' </summary>
    Public Sub OpenWithDialog(file As String, Optional boxes As Integer = 0)
        Dim answers As New List(Of Action(Of Form)) From {
            Sub(dialog)
                dialog.Controls.OfType(Of ComboBox)().First(Function(box) box.Text = "").Text = file
                dialog.Controls.OfType(Of Button)().First(Function(button) button.Text = "Open").PerformClick()
            End Sub}
        For i As Integer = 1 To boxes
            answers.Add(Sub(box) box.Close())
        Next
        WhileModal(Sub() Raise(Main, "OpenToolStripMenuItem_Click"), answers.ToArray())
    End Sub

    ''' <summary>A new empty folder for a test's own files.</summary>
    Public Function NewFolder() As String
        Dim folder As String = Path.Combine(ConfigHome, Guid.NewGuid().ToString("N"))
        Directory.CreateDirectory(folder)
        Return folder
    End Function

    ''' <summary>Writes a file in folder and returns its path.</summary>
    Public Function NewFile(folder As String, name As String) As String
        Dim file As String = Path.Combine(folder, name)
        IO.File.WriteAllText(file, name)
        Return file
    End Function

    ''' <summary>The captions of a list's items.</summary>
    Public Function Items(list As ListView) As String()
        Return list.Items.Cast(Of ListViewItem)().Select(Function(item) item.Text).ToArray()
    End Function

    ''' <summary>Reads one element of the program's settings.xml.</summary>
    Public Function Setting(name As String) As String
        Dim doc As New Xml.XmlDocument()
        doc.Load(Path.Combine(AppFolder, "settings.xml"))
        Return doc.SelectSingleNode("Data/" & name).InnerText
    End Function

End Module
