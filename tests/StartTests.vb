Public Class StartTests

    <Fact>
    Public Sub LoadWritesDefaultSettingsAndListsTheApplications()
        If Directory.Exists(AppFolder) Then Directory.Delete(AppFolder, True)
        Directory.CreateDirectory(AppFolder)
        File.WriteAllText(Path.Combine(AppFolder, "Apps.xml"), "<Apps><Names><AppName>Alpha</AppName></Names><Names><AppName>B&amp;C</AppName></Names></Apps>")

        Dim form As isScript.Form1 = Global.isScript.My.MyProject.Forms.Form1
        form.ComboBox1.Items.Clear()
        Raise(form, "Form1_Load")

        Dim settings As String = Path.Combine(AppFolder, "settings.xml")
        Assert.Equal(settings, form.settingsxml0)
        Dim doc As New Xml.XmlDocument()
        doc.Load(settings)
        Assert.Equal("360", doc.SelectSingleNode("Data/WinLeft").InnerText)
        Assert.Equal("0", doc.SelectSingleNode("Data/Set39").InnerText)
        Assert.Equal("Setup", form.SetupBoxF1.Text)
        Assert.Equal("http://", form.URLBoxF1.Text)
        Assert.Equal(Environment.GetFolderPath(Environment.SpecialFolder.Desktop), form.OutputBoxF1.Text)
        Assert.Equal(New Object() {"Alpha", "B&C"}, form.ComboBox1.Items.Cast(Of Object)().ToArray())
    End Sub

End Class
