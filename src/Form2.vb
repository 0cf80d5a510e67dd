''' <summary>
''' Shows the installer script that Form1's script button generates into TextBox1.
''' </summary>
Public Class Form2
    Inherits System.Windows.Forms.Form

    Friend WithEvents TextBox1 As System.Windows.Forms.TextBox

    Public Sub New()
        TextBox1 = New System.Windows.Forms.TextBox()
        TextBox1.Multiline = True
        TextBox1.ScrollBars = ScrollBars.Both
        TextBox1.WordWrap = False
        TextBox1.Dock = DockStyle.Fill
        Controls.Add(TextBox1)
        ClientSize = New Size(640, 480)
        Text = "Script"
    End Sub

    ' Form20 tells Form1 that this window is open, so a new script reuses it.
    Private Sub Form2_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Form1.Form20 = True
    End Sub

    Private Sub Form2_FormClosed(sender As Object, e As FormClosedEventArgs) Handles Me.FormClosed
        Form1.Form20 = False
    End Sub

End Class
