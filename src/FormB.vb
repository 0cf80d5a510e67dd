''' <summary>
''' Help > Updates. A plain window: it contacts no server.
''' </summary>
Public Class FormB
    Inherits System.Windows.Forms.Form

    ' FormB0 tells Form1 that this window is open, so Form1 closes it on exit.
    Private Sub FormB_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Form1.FormB0 = True
    End Sub

    Private Sub FormB_FormClosed(sender As Object, e As FormClosedEventArgs) Handles Me.FormClosed
        Form1.FormB0 = False
    End Sub

End Class
