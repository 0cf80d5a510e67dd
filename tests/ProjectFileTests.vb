Imports System.Xml.Serialization
Imports isScript

Public Class ProjectFileTests

    Private Shared Function Project(list1 As String, list2 As String) As Form1.isScript
        Return New Form1.isScript With {
            .aArchitecture = "1", .aName = "MyApp", .aVersion = "2.1", .aCompany = "Co", .aDirectory = "Co/MyApp",
            .aUrl = "http://example.org/a.php", .aLicense = "lic.txt", .aOutput = "out", .aSetup = "SetupMyApp",
            .aExecutive = "MyApp.exe", .aList1 = list1, .aCheck3 = "1", .aCheck4 = "0", .aCheck5 = "1",
            .aCheck6 = "1", .aCheck7 = "0", .aCheck8 = "1", .aLanguage = "1,0,1", .aSigning = "1",
            .aDescription = "Signed app", .aAssociation = "1", .aInternal = "MyApp.Doc", .aList2 = list2}
    End Function

    Private Shared Function Write(project As Form1.isScript) As String
        Dim file As String = Path.Combine(NewFolder(), "project.isc")
        Using stream As New FileStream(file, FileMode.Create)
            Call New XmlSerializer(GetType(Form1.isScript())).Serialize(stream, New Form1.isScript() {project})
        End Using
        Return file
    End Function

    Private Shared Function Read(file As String) As Form1.isScript
        Using stream As New FileStream(file, FileMode.Open)
            Return CType(New XmlSerializer(GetType(Form1.isScript())).Deserialize(stream), Form1.isScript())(0)
        End Using
    End Function

    Private Shared Function SaveEnabled() As Boolean
        Raise(Main, "MenuItemsT2_Tick")
        Return Main.SaveToolStripMenuItem.Enabled
    End Function

    <Fact>
    Public Sub OpenFromTheCommandLineFillsTheForm()
        Dim f As Form1 = Main
        f.CheckedListBox1.SetItemChecked(1, True)
        f.DocOpen2(Write(Project("a.dll,b.dll", "abc")))

        Assert.True(f.RadioButton1b.Checked)
        Assert.Equal({"MyApp", "2.1", "Co", "Co/MyApp", "http://example.org/a.php", "lic.txt", "out", "SetupMyApp", "MyApp.exe", "Signed app", "MyApp.Doc"},
                     {f.ComboBox1.Text, f.VersionBoxF1.Text, f.CompanyBoxF1.Text, f.DirectoryBoxF1.Text, f.URLBoxF1.Text, f.LicenseBoxF1.Text, f.OutputBoxF1.Text, f.SetupBoxF1.Text, f.ExeBoxF1.Text, f.DescrBoxF1.Text, f.iNameBoxF1.Text})
        Assert.Equal({True, False, True, True, False, True}, {f.CheckBox3.Checked, f.CheckBox4.Checked, f.CheckBox5.Checked, f.CheckBox6.Checked, f.CheckBox7.Checked, f.CheckBox8.Checked})
        Assert.Equal({True, False, True}, {f.CheckedListBox1.GetItemChecked(0), f.CheckedListBox1.GetItemChecked(1), f.CheckedListBox1.GetItemChecked(2)})
        Assert.True(f.CheckBox9.Checked)
        Assert.True(f.CheckBox11.Checked)
        Assert.Equal({"a.dll", "b.dll"}, Items(f.ListView1))
        Assert.Equal({"abc"}, Items(f.ListView2))
        Assert.True(SaveEnabled())
    End Sub

    <Fact>
    Public Sub NewEmptiesTheBoxesAndListsOnly()
        Dim f As Form1 = Main
        f.DocOpen2(Write(Project("a.dll", "abc,def")))

        Raise(f, "NewToolStripMenuItem_Click")

        For Each box As TextBox In {f.VersionBoxF1, f.CompanyBoxF1, f.DirectoryBoxF1, f.URLBoxF1, f.LicenseBoxF1, f.ExeBoxF1, f.OutputBoxF1, f.SetupBoxF1, f.DescrBoxF1, f.iNameBoxF1}
            Assert.Equal("", box.Text)
        Next
        Assert.Empty(Items(f.ListView1))
        Assert.Empty(Items(f.ListView2))
        Assert.True(f.CheckBox3.Checked And f.CheckBox9.Checked And f.RadioButton1b.Checked And f.CheckedListBox1.GetItemChecked(2))
    End Sub

    <Fact>
    Public Sub SaveWritesTheFormThatOpenReadsBack()
        Dim f As Form1 = Main
        Dim file As String = Write(Project("a.dll", "0"))
        Raise(f, "DeselectButton1_Click")
        f.DocOpen2(file)
        f.ListView1.Items.Clear()
        f.ListView2.Items.Add("abc")
        f.ListView2.Items.Add("def")
        f.RadioButton1a.Checked = True
        f.CheckBox4.Checked = True
        f.CheckedListBox1.SetItemChecked(1, True)

        Raise(f, "SaveToolStripMenuItem_Click")

        Dim saved As Form1.isScript = Read(file)
        Assert.Equal("0", saved.aList1)
        Assert.Equal("abc,def", saved.aList2)
        Assert.Equal("0", saved.aArchitecture)
        Assert.Equal("1", saved.aCheck4)
        Assert.StartsWith("1,1,1,0,", saved.aLanguage)
        Raise(f, "NewToolStripMenuItem_Click")
        f.RadioButton1b.Checked = True
        f.CheckBox4.Checked = False
        f.DocOpen2(file)
        Assert.True(f.RadioButton1a.Checked And f.CheckBox4.Checked)
        Assert.Equal("MyApp", f.ComboBox1.Text)
        Assert.Empty(Items(f.ListView1))
        Assert.Equal({"abc", "def"}, Items(f.ListView2))
    End Sub

    <Fact>
    Public Sub OpeningAOneFileProjectReplacesTheListsAndLeavesTheFileFree()
        Dim f As Form1 = Main
        OpenWithDialog(Write(Project("a.dll,b.dll", "abc,def")))
        Dim file As String = Write(Project("c.dll", "xyz"))

        OpenWithDialog(file)

        Assert.Equal({"c.dll"}, Items(f.ListView1))
        Assert.Equal({"xyz"}, Items(f.ListView2))
        f.ComboBox1.Text = "Saved"
        Dim box As String = WhileModal(Sub() Raise(f, "SaveToolStripMenuItem_Click"), Sub(message) message.Close())
        Assert.Null(box)
        Assert.Equal("Saved", Read(file).aName)
    End Sub

    <Fact>
    Public Sub AProjectThatCannotBeReadStaysFreeAndSaveWithNoFileDoesNotSaySaved()
        Dim f As Form1 = Main
        Dim file As String = NewFile(NewFolder(), "broken.isc")
        f.ToolStripStatusLabel1.Text = ""
        OpenWithDialog(file, 1)
        IO.File.WriteAllText(file, "rewritten")

        Dim box As String = WhileModal(Sub() Raise(f, "SaveToolStripMenuItem_Click"), Sub(message) message.Close())
        Assert.NotNull(box)
        Assert.NotEqual("Saved...  ", f.ToolStripStatusLabel1.Text)
    End Sub

End Class
