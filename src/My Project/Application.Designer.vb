Namespace My

    ''' <summary>
    ''' The Visual Basic application framework starts the program with the default instance of
    ''' Form1 as its main window, the instance that the modules and the other forms read.
    ''' </summary>
    Partial Friend Class MyApplication

        Public Sub New()
            MyBase.New(Global.Microsoft.VisualBasic.ApplicationServices.AuthenticationMode.Windows)
            Me.IsSingleInstance = False
            Me.EnableVisualStyles = True
            Me.ShutdownStyle = Global.Microsoft.VisualBasic.ApplicationServices.ShutdownMode.AfterMainFormCloses
        End Sub

        Protected Overrides Sub OnCreateMainForm()
            Me.MainForm = Global.isScript.Form1
        End Sub

    End Class

End Namespace
