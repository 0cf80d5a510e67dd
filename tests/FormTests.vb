Imports isScript

Public Class FormTests

    <Fact>
    Public Sub AboutShowsTitleVersionAndCopyright()
        Dim shown As String = ""
        ' The second lambda receives the About box opened by the menu click, reads its label and
        ' closes it, so the test can go on and assert on the text afterwards.
        WhileModal(Sub() Raise(Main, "AboutMyAppToolStripMenuItem_Click"),
                   Sub(about)
                       shown = CType(about, AboutBox1).InfoLabel1.Text
                       about.Close()
                   End Sub)
        Assert.Contains("isScript", shown)
        Assert.Contains("1.0.0", shown)
        Assert.Contains("2012 © BelteZo", shown)
    End Sub

    <Fact>
    Public Sub EditMenuChangesTheFocusedBox()
        Dim f As Form1 = Main
        ' The Edit menu acts on the form's active control. Later, ComboBox1 is made active, and
        ' the assertion at the end shows VersionBoxF1 is then left untouched.
        f.ActiveControl = f.VersionBoxF1
        f.VersionBoxF1.Text = "Beta Two"

        Raise(f, "LowercaseToolStripMenuItem_Click")
        Assert.Equal("beta two", f.VersionBoxF1.Text)
        Raise(f, "UppercaseToolStripMenuItem_Click")
        Assert.Equal("BETA TWO", f.VersionBoxF1.Text)
        Raise(f, "SelectAllToolStripMenuItem_Click")
        Assert.Equal("BETA TWO", f.VersionBoxF1.SelectedText)
        f.ActiveControl = f.ComboBox1
        Raise(f, "LowercaseToolStripMenuItem_Click")
        Raise(f, "UppercaseToolStripMenuItem_Click")
        Assert.Equal("BETA TWO", f.VersionBoxF1.Text)
    End Sub

    <Fact>
    Public Sub DefaultsButtonPutsTheSavedDefaultsBack()
        Dim f As Form1 = Main
        Settings.set002 = "/out"
        Settings.set011 = "Acme"
        Settings.set012 = "0"
        Settings.set014 = ""
        Settings.set015 = "1"
        Settings.set016 = "0"
        Settings.set007 = "1"
        Settings.set021 = "key.pfx"
        Settings.set022 = "secret"
        Settings.set023 = "profile"
        ' CheckBox9 starts unchecked, so the button must both enable and check it while set022
        ' holds a password. With set022 set to "0" it is disabled instead.
        f.CheckBox9.Checked = False

        Raise(f, "ToolStripButton3_Click")

        Assert.Equal({"/out", "Acme", "http://", "Setup"}, {f.OutputBoxF1.Text, f.CompanyBoxF1.Text, f.URLBoxF1.Text, f.SetupBoxF1.Text})
        Assert.True(f.CheckBox3.Checked)
        Assert.False(f.CheckBox4.Checked)
        Assert.True(f.CheckBox9.Enabled And f.CheckBox9.Checked)
        Settings.set022 = "0"
        Raise(f, "ToolStripButton3_Click")
        Assert.False(f.CheckBox9.Enabled)
    End Sub

    <Fact>
    Public Sub MovingTheWindowSavesItsPosition()
        Dim f As Form1 = Main
        f.Location = New Drawing.Point(100, 120)
        ' Form1_Move writes the new position into the settings file, which Setting then reads
        ' back.
        Raise(f, "Form1_Move")
        Assert.Equal({"100", "120"}, {Setting("WinLeft"), Setting("WinTop")})

        ' A negative left coordinate makes Form1_Move store the fallback 360 and 240, the same
        ' values CreateSettings writes for a new file.
        f.Location = New Drawing.Point(-20, 120)
        Raise(f, "Form1_Move")
        Assert.Equal({"360", "240"}, {Setting("WinLeft"), Setting("WinTop")})
    End Sub

End Class
