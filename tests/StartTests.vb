Public Class StartTests

    <Fact>
    Public Sub LoadWritesDefaultSettingsAndListsTheApplications()
        If Directory.Exists(AppFolder) Then Directory.Delete(AppFolder, True)
        Directory.CreateDirectory(AppFolder)
        File.WriteAllText(Path.Combine(AppFolder, "Apps.xml"), "<Apps><Names><AppName>Alpha</AppName></Names><Names><AppName>B&amp;C</AppName></Names></Apps>")

        Dim form As isScript.Form1 = Global.isScript.My.MyProject.Forms.Form1
        form.ComboBox1.Items.Clear()
        Raise(form, "Form1_Load")

        Assert.Equal(Path.Combine(AppFolder, "settings.xml"), form.settingsxml0)
        Assert.Equal({"360", "0"}, {Setting("WinLeft"), Setting("Set39")})
        Assert.Equal("Setup", form.SetupBoxF1.Text)
        Assert.Equal("http://", form.URLBoxF1.Text)
        Assert.Equal(Environment.GetFolderPath(Environment.SpecialFolder.Desktop), form.OutputBoxF1.Text)
        Assert.Equal(New Object() {"Alpha", "B&C"}, form.ComboBox1.Items.Cast(Of Object)().ToArray())
    End Sub

End Class
