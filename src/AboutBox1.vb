''' <summary>
''' Help > About: the program's title, version, copyright and description.
''' </summary>
Public Class AboutBox1
    Inherits System.Windows.Forms.Form

    Friend WithEvents InfoLabel1 As System.Windows.Forms.Label
    Friend WithEvents OKButton1 As System.Windows.Forms.Button

    ''' <summary>
    ''' The dialog is built in code rather than by a designer. OKButton1 has DialogResult.OK and is
    ''' also the AcceptButton, so either clicking it or pressing Enter closes the box when it is
    ''' shown modally. With Manual start position, the form opens at whatever its Location is when
    ''' it is shown.
    ''' </summary>
    Public Sub New()
        InfoLabel1 = New System.Windows.Forms.Label()
        InfoLabel1.Location = New Point(12, 12)
        InfoLabel1.Size = New Size(296, 90)
        OKButton1 = New System.Windows.Forms.Button()
        OKButton1.Text = "OK"
        OKButton1.Location = New Point(233, 110)
        OKButton1.DialogResult = DialogResult.OK
        Controls.Add(InfoLabel1)
        Controls.Add(OKButton1)
        AcceptButton = OKButton1
        ClientSize = New Size(320, 145)
        FormBorderStyle = FormBorderStyle.FixedDialog
        MaximizeBox = False
        MinimizeBox = False
        ShowInTaskbar = False
        StartPosition = FormStartPosition.Manual
    End Sub

    ''' <summary>
    ''' The caption and text are read from Form1 each time the form loads, so they reflect Form1's
    ''' values at that moment.
    ''' </summary>
    Private Sub AboutBox1_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Text = "About " & Form1.AppTitle
        InfoLabel1.Text = Form1.AppTitle & vbCrLf & "Version " & Form1.AppVersion & vbCrLf & Form1.AppCopyright & vbCrLf & vbCrLf & Form1.AppDescription
    End Sub

End Class
