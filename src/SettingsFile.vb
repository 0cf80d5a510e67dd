Imports System.IO
Imports System.Xml

''' <summary>
''' Creates the settings file that Settings reads, xSave rewrites, and the window handlers update.
''' </summary>
Module SettingsFile

    ''' <summary>
    ''' Points Form1.settingsxml0 at settings.xml in the application folder and writes that file
    ''' with its defaults when it does not exist yet. An existing file is left as it is.
    ''' </summary>
    Public Sub CreateSettings()
        Form1.settingsxml0 = Path.GetFullPath(Environment.GetFolderPath(Environment.SpecialFolder.ApplicationData) & "\" & Form1.CompanyFolder & "\" & Form1.AppFolder & "\settings.xml")
        If File.Exists(Form1.settingsxml0) Then Exit Sub
        Dim writer As New XmlTextWriter(Form1.settingsxml0, System.Text.Encoding.UTF8)
        With writer
            .Formatting = Formatting.Indented
            .WriteStartDocument()
            .WriteStartElement("Data")
            ' 360 and 240 are the position Form1_Move falls back to; the size is the designer's.
            .WriteElementString("WinLeft", "360")
            .WriteElementString("WinTop", "240")
            .WriteElementString("WinWidth", CStr(Form1.Width))
            .WriteElementString("WinHeight", CStr(Form1.Height))
            ' "0" is read as "not set" by every SetNN.
            For i As Integer = 1 To 39
                .WriteElementString("Set" & Format(i, "00"), "0")
            Next
            .WriteEndElement()
            .WriteEndDocument()
            .Close()
        End With
    End Sub

End Module
