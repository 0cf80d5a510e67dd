Imports System.Globalization

Namespace Global.RStart1

    ''' <summary>
    ''' Starts a program again once this process has ended, as Preferences1's Restart button needs.
    ''' </summary>
    Public Class Restart

        ''' <summary>
        ''' Starts the program at path after delay milliseconds, from a shell process of its own, so
        ''' the caller can end first and the new copy does not count it as running.
        ''' </summary>
        Public Shared Sub Start(ByVal delay As Integer, ByVal path As String)
            Dim seconds As String = (delay / 1000).ToString(CultureInfo.InvariantCulture)
            Dim info As ProcessStartInfo
            If Environment.OSVersion.Platform = PlatformID.Unix Then
                ' Mono runs a managed program through the mono command.
                info = New ProcessStartInfo("/bin/sh", "-c ""sleep " & seconds & "; exec mono '" & path.Replace("'", "'\''") & "'""")
            Else
                info = New ProcessStartInfo("powershell.exe", "-NoProfile -WindowStyle Hidden -Command ""Start-Sleep -Seconds " & seconds & "; Start-Process '" & path.Replace("'", "''") & "'""")
                info.CreateNoWindow = True
            End If
            info.UseShellExecute = False
            Process.Start(info)
        End Sub

    End Class

End Namespace
