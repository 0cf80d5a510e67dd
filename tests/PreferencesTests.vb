Imports isScript

Public Class PreferencesTests

    ''' <summary>
    ''' Loads the settings XML, replaces the text of the named element under Data and saves it.
    ''' SelectSingleNode gives Nothing for an absent element, so the assignment then throws.
    ''' </summary>
    Private Shared Sub WriteSetting(name As String, value As String)
        Dim doc As New Xml.XmlDocument()
        doc.Load(Main.settingsxml0)
        doc.SelectSingleNode("Data/" & name).InnerText = value
        doc.Save(Main.settingsxml0)
    End Sub

    ''' <summary>
    ''' Returns the text of every AppName element in settingsxml1, in document order.
    ''' </summary>
    Private Shared Function AppNames() As String()
        Return XDocument.Load(Main.settingsxml1).Descendants("AppName").Select(Function(name) name.Value).ToArray()
    End Function

    <Fact>
    Public Sub LoadShowsTheSettingsAndCloseSavesThemEncryptingThePassword()
        ' These values are written before Preferences opens, so its load picks them up. Set22 is
        ' stored encrypted and must show decrypted in PassBoxF1.
        WriteSetting("Set05", "1")
        WriteSetting("Set11", "Acme & Co")
        WriteSetting("Set22", Prefs.EncryptText("old pw"))
        Raise(Main, "PreferencesToolStripMenuItem_Click")
        Try
            Assert.False(Main.Enabled)
            Assert.True(Prefs.CheckBox02.Checked)
            Assert.Equal("Acme & Co", Prefs.CompanyBoxF1.Text)
            Assert.Equal("old pw", Prefs.PassBoxF1.Text)
            Prefs.CheckBox01.Checked = True
            Prefs.CompanyBoxF1.Text = "NewCo"
            Prefs.SetupBoxF1.Text = ""
            Prefs.PassBoxF1.Text = "new pw"
        Finally
            Raise(Prefs, "OKButton1_Click")
        End Try

        Assert.True(Main.Enabled)
        ' The emptied SetupBoxF1 is saved as "0" in Set14.
        Assert.Equal({"1", "NewCo", "0"}, {Setting("Set01"), Setting("Set11"), Setting("Set14")})
        For n As Integer = 1 To 23
            Assert.NotEqual("", Setting("Set" & n.ToString("00")))
        Next
        ' The password is stored encrypted, and DecryptText must turn it back into the typed text.
        Assert.NotEqual("new pw", Setting("Set22"))
        Assert.Equal("new pw", Prefs.DecryptText(Setting("Set22")))
        ' The module fields change too, not only the file.
        Assert.Equal({"1", "NewCo", "0"}, {Settings.set001, Settings.set011, Settings.set014})
    End Sub

    <Fact>
    Public Sub AddEditAndDeleteRewriteTheApplicationList()
        Raise(Main, "PreferencesToolStripMenuItem_Click")
        Try
            Prefs.TabControl1.SelectedTab = Prefs.TabPage3
            Prefs.ListView1.Items.Clear()
            Prefs.AddBoxF1.Text = "Gamma"
            Raise(Prefs, "AddButton1_Click")
            Assert.Equal({"Gamma"}, AppNames())

            Prefs.AddBoxF1.Text = "GAMMA"
            ' A name differing only in case counts as a duplicate. A modal box appears, which
            ' WhileModal's non-null result shows, and the list stays as it was.
            Assert.NotNull(WhileModal(Sub() Raise(Prefs, "AddButton1_Click"), Sub(box) box.Close()))
            Assert.Equal({"Gamma"}, AppNames())

            Prefs.ListView1.Items(0).Selected = True
            Prefs.AddBoxF1.Text = "Delta"
            ' Edit renames the selected entry to AddBoxF1's text. Delete then removes it, leaving
            ' no AppName elements.
            Raise(Prefs, "EditButton1_Click")
            Assert.Equal({"Delta"}, AppNames())
            Raise(Prefs, "DeleteButton1_Click")
            Assert.Empty(AppNames())
        Finally
            Raise(Prefs, "OKButton1_Click")
        End Try
    End Sub

End Class
