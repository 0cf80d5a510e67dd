Imports System.Reflection
Imports isScript

' One default Form1 serves every test, as it serves the running program, so the tests run one at a time.
<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

''' <summary>
''' Joins the tests to the program as it runs: the default instance Form1, its own (private)
''' handlers, and a temporary settings folder in place of the user's.
''' </summary>
Module TestForms

    Public ReadOnly ConfigHome As String = MakeConfigHome()

    Private Function MakeConfigHome() As String
        Dim folder As String = Path.Combine(Path.GetTempPath(), "isScript.Tests." & Guid.NewGuid().ToString("N"))
        Directory.CreateDirectory(folder)
        Environment.SetEnvironmentVariable("XDG_CONFIG_HOME", folder)
        Return folder
    End Function

    ''' <summary>The settings folder of the program: ConfigHome\BelteZo\isScript.</summary>
    Public ReadOnly Property AppFolder As String
        Get
            Return Path.Combine(ConfigHome, "BelteZo", "isScript")
        End Get
    End Property

    Public ReadOnly Property Main As Form1
        Get
            Dim unused As String = ConfigHome
            Return Global.isScript.My.MyProject.Forms.Form1
        End Get
    End Property

    ''' <summary>Runs a form's own event handler, as the event would.</summary>
    Public Sub Raise(form As Object, handler As String, Optional e As EventArgs = Nothing)
        form.GetType().GetMethod(handler, BindingFlags.Instance Or BindingFlags.NonPublic Or BindingFlags.Public).Invoke(form, New Object() {form, If(e, EventArgs.Empty)})
    End Sub

End Module
