' On first show, opens a file path given on the command line and shows a message if opening
' throws.
Imports System.IO

Partial Public Class Form1
    Inherits System.Windows.Forms.Form

    Private Sub Form1_Shown(sender As Object, e As EventArgs) Handles Me.Shown
        Try
            Dim f As String = Command()

            If f <> "" Then
                ' All double quotes are stripped, so a quoted path with spaces arrives bare.
                DocOpen2(Replace(f, Chr(34), ""))
            End If

        Catch ex As Exception
            MsgBox("An error occurred while trying to open the selected file.")
        End Try
    End Sub

End Class
