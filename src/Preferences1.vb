' Runs a preferences window that shows, edits and saves twenty-three numbered settings and a
' separate list of names. On load it calls ReadSettings and maps the set001–set023 values onto
' check boxes, radio buttons and text boxes. It also fills ListView1 from Form1.settingsxml1
' through LoadApp. xSave writes the controls back into the Data/SetNN elements of
' Form1.settingsxml0, and the OK and restart buttons both call it before leaving, while every add,
' edit or delete in the name list rewrites the whole list file through AddApp. Two timers poll the
' focused control and the list selection to enable menu items and the Add, Edit and Delete
' buttons, and the Enter-key handlers act on the flags the second timer leaves behind.
Imports RStart1
Imports System.IO
Imports System.Xml

''' <summary>
''' Each setting has a fixed pairing between an element Data/SetNN, a setNNN value and one control,
''' and the load handler and xSave must keep the same pairing in both directions.
''' </summary>
Public Class Preferences1

    Private Sub Preferences1_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        ' Keeps the window above Form1; every exit path here (OK, restart, close and a failed
        ' save) sets Form1.Enabled back to True.
        Me.TopMost = True
        ToolTip1.SetToolTip(CheckBox01, "If this checkbox is enabled, " & Form1.AppTitle & " will not prompt you with confirmation when accessing developer's web site")

        ' Must run before the checks below, since all of them read the set001–set023 values.
        ReadSettings()

        ' For every check box setting only the exact text "1" checks the box; "0", "" or any other
        ' value leaves it unchecked, which matches xSave writing "1" or "0".
        If set001 = "1" Then
            CheckBox01.Checked = True
        Else
            CheckBox01.Checked = False
        End If

        ' Both "" and "0" mean unset, and a saved folder that no longer exists also falls back to
        ' the Desktop, so the box never opens showing a missing path.
        If set002 = "" Or set002 = "0" Then
            PathBox1.Text = System.Environment.GetFolderPath(Environment.SpecialFolder.Desktop)
        Else
            If System.IO.Directory.Exists(set002) = False Then
                PathBox1.Text = System.Environment.GetFolderPath(Environment.SpecialFolder.Desktop)
            Else
                PathBox1.Text = set002
            End If
        End If

        If set003 = "" Or set003 = "0" Then
            PathBoxB1.Text = System.Environment.GetFolderPath(Environment.SpecialFolder.Desktop)
        Else
            If System.IO.Directory.Exists(set003) = False Then
                PathBoxB1.Text = System.Environment.GetFolderPath(Environment.SpecialFolder.Desktop)
            Else
                PathBoxB1.Text = set003
            End If
        End If

        ' Set04 selects one of four radio buttons; any other value, including the "0" xSave writes
        ' when none is checked, selects B3 and clears the rest.
        If set004 = "1" Then
            RadioButtonB1.Checked = True
        ElseIf set004 = "2" Then
            RadioButtonB2.Checked = True
        ElseIf set004 = "3" Then
            RadioButtonB3.Checked = True
        ElseIf set004 = "4" Then
            RadioButtonB4.Checked = True
        Else
            RadioButtonB1.Checked = False
            RadioButtonB2.Checked = False
            RadioButtonB3.Checked = True
            RadioButtonB4.Checked = False
        End If

        If set005 = "1" Then
            CheckBox02.Checked = True
        Else
            CheckBox02.Checked = False
        End If

        If set006 = "1" Then
            CheckBox03.Checked = True
        Else
            CheckBox03.Checked = False
        End If

        If set007 = "1" Then
            CheckBox04.Checked = True
        Else
            CheckBox04.Checked = False
        End If

        If set008 = "1" Then
            CheckBox05.Checked = True
        Else
            CheckBox05.Checked = False
        End If

        If set009 = "1" Then
            CheckBox06.Checked = True
        Else
            CheckBox06.Checked = False
        End If

        If set010 = "1" Then
            CheckBox07.Checked = True
        Else
            CheckBox07.Checked = False
        End If

        ' Text settings share one rule: "" or "0" means empty. xSave stores an empty box as "0",
        ' so a cleared Company box saves "0" and loads back as "".
        If set011 = "" Or set011 = "0" Then
            CompanyBoxF1.Text = ""
        Else
            CompanyBoxF1.Text = set011
        End If

        If set012 = "" Or set012 = "0" Then
            URLBoxF1.Text = "http://"
        Else
            URLBoxF1.Text = set012
        End If

        If set013 = "" Or set013 = "0" Then
            LicenseBoxF1.Text = ""
        Else
            LicenseBoxF1.Text = set013
        End If

        If set014 = "" Or set014 = "0" Then
            ' An unset setup name shows "Setup" as its default text.
            SetupBoxF1.Text = "Setup"
        Else
            SetupBoxF1.Text = set014
        End If

        ' CheckBox3 to CheckBox8 map to Set15 to Set20 in order.
        If set015 = "1" Then
            CheckBox3.Checked = True
        Else
            CheckBox3.Checked = False
        End If

        If set016 = "1" Then
            CheckBox4.Checked = True
        Else
            CheckBox4.Checked = False
        End If

        If set017 = "1" Then
            CheckBox5.Checked = True
        Else
            CheckBox5.Checked = False
        End If

        If set018 = "1" Then
            CheckBox6.Checked = True
        Else
            CheckBox6.Checked = False
        End If

        If set019 = "1" Then
            CheckBox7.Checked = True
        Else
            CheckBox7.Checked = False
        End If

        If set020 = "1" Then
            CheckBox8.Checked = True
        Else
            CheckBox8.Checked = False
        End If

        If set021 = "" Or set021 = "0" Then
            KeyBoxF1.Text = ""
        Else
            KeyBoxF1.Text = set021
        End If

        If set022 = "" Or set022 = "0" Then
            PassBoxF1.Text = ""
        Else
            ' Set22 holds the password encrypted by EncryptText. DecryptText can only read it back
            ' while both functions share the same arguments.
            PassBoxF1.Text = DecryptText(set022)
        End If

        ' Set23 fills the profile box under the same "" or "0" rule.
        If set023 = "" Or set023 = "0" Then
            ProfileBoxF1.Text = ""
        Else
            ProfileBoxF1.Text = set023
        End If

        ' This window's Quit menu item is disabled while the preferences are open.
        QuitToolStripMenuItem.Enabled = False

        ' Ends with a backslash on purpose: ShowButton1 passes this text to Path.GetDirectoryName,
        ' which then returns the folder itself.
        SystemPath1.Text = Environment.GetFolderPath(Environment.SpecialFolder.ApplicationData) & "\" & Form1.CompanyFolder & "\" & Form1.AppFolder & "\"
        AppPath1.Text = My.Application.Info.DirectoryPath & "\"

        ' Marks the window as open for Form1; FormClosed clears the flag again.
        Form1.FormP0 = True

        ' Without the list file the list stays empty, since XmlDocument.Load would throw on a
        ' missing file.
        If File.Exists(Form1.settingsxml1) Then
            LoadApp()
        End If

    End Sub

    ''' <summary>
    ''' Saves by editing the existing settings file, not by building a new one: every Data/SetNN
    ''' element must already be present. SelectSingleNode returns Nothing for a missing element, so
    ''' the next InnerText assignment throws and the general Catch handles it.
    ''' </summary>
    Sub xSave()

        Dim doc As New XmlDocument()
        ' Stops the document from fetching any external resource it names while loading.
        doc.XmlResolver = Nothing

        Try

            ' No change reaches disk until doc.Save at the end, so a failure part way leaves the
            ' file as it was.
            doc.Load(Form1.settingsxml0)

            Dim nodeA01 As XmlNode = doc.SelectSingleNode("Data/Set01")
            If CheckBox01.Checked = True Then
                nodeA01.InnerText = "1"
            Else
                nodeA01.InnerText = "0"
            End If

            Dim nodeA02 As XmlNode = doc.SelectSingleNode("Data/Set02")
            nodeA02.InnerText = PathBox1.Text

            Dim nodeA03 As XmlNode = doc.SelectSingleNode("Data/Set03")
            nodeA03.InnerText = PathBoxB1.Text

            ' Writes "0" when no radio button is checked; the load handler turns that into B3.
            Dim nodeA04 As XmlNode = doc.SelectSingleNode("Data/Set04")
            If RadioButtonB1.Checked = True Then
                nodeA04.InnerText = "1"
            ElseIf RadioButtonB2.Checked = True Then
                nodeA04.InnerText = "2"
            ElseIf RadioButtonB3.Checked = True Then
                nodeA04.InnerText = "3"
            ElseIf RadioButtonB4.Checked = True Then
                nodeA04.InnerText = "4"
            Else
                nodeA04.InnerText = "0"
            End If

            Dim nodeA05 As XmlNode = doc.SelectSingleNode("Data/Set05")
            If CheckBox02.Checked = True Then
                nodeA05.InnerText = "1"
            Else
                nodeA05.InnerText = "0"
            End If

            Dim nodeA06 As XmlNode = doc.SelectSingleNode("Data/Set06")
            If CheckBox03.Checked = True Then
                nodeA06.InnerText = "1"
            Else
                nodeA06.InnerText = "0"
            End If

            Dim nodeA07 As XmlNode = doc.SelectSingleNode("Data/Set07")
            If CheckBox04.Checked = True Then
                nodeA07.InnerText = "1"
            Else
                nodeA07.InnerText = "0"
            End If

            Dim nodeA08 As XmlNode = doc.SelectSingleNode("Data/Set08")
            If CheckBox05.Checked = True Then
                nodeA08.InnerText = "1"
            Else
                nodeA08.InnerText = "0"
            End If

            Dim nodeA09 As XmlNode = doc.SelectSingleNode("Data/Set09")
            If CheckBox06.Checked = True Then
                nodeA09.InnerText = "1"
            Else
                nodeA09.InnerText = "0"
            End If

            Dim nodeA10 As XmlNode = doc.SelectSingleNode("Data/Set10")
            If CheckBox07.Checked = True Then
                nodeA10.InnerText = "1"
            Else
                nodeA10.InnerText = "0"
            End If

            ' The same text rule as on load: an empty box, or one holding just "0", is written as
            ' "0".
            Dim nodeA11 As XmlNode = doc.SelectSingleNode("Data/Set11")
            If CompanyBoxF1.Text <> "" And CompanyBoxF1.Text <> "0" Then
                nodeA11.InnerText = CompanyBoxF1.Text
            Else
                nodeA11.InnerText = "0"
            End If

            Dim nodeA12 As XmlNode = doc.SelectSingleNode("Data/Set12")
            If URLBoxF1.Text <> "" And URLBoxF1.Text <> "0" Then
                nodeA12.InnerText = URLBoxF1.Text
            Else
                nodeA12.InnerText = "0"
            End If

            Dim nodeA13 As XmlNode = doc.SelectSingleNode("Data/Set13")
            If LicenseBoxF1.Text <> "" And LicenseBoxF1.Text <> "0" Then
                nodeA13.InnerText = LicenseBoxF1.Text
            Else
                nodeA13.InnerText = "0"
            End If

            Dim nodeA14 As XmlNode = doc.SelectSingleNode("Data/Set14")
            If SetupBoxF1.Text <> "" And SetupBoxF1.Text <> "0" Then
                nodeA14.InnerText = SetupBoxF1.Text
            Else
                nodeA14.InnerText = "0"
            End If

            Dim nodeA15 As XmlNode = doc.SelectSingleNode("Data/Set15")
            If CheckBox3.Checked = True Then
                nodeA15.InnerText = "1"
            Else
                nodeA15.InnerText = "0"
            End If

            Dim nodeA16 As XmlNode = doc.SelectSingleNode("Data/Set16")
            If CheckBox4.Checked = True Then
                nodeA16.InnerText = "1"
            Else
                nodeA16.InnerText = "0"
            End If

            Dim nodeA17 As XmlNode = doc.SelectSingleNode("Data/Set17")
            If CheckBox5.Checked = True Then
                nodeA17.InnerText = "1"
            Else
                nodeA17.InnerText = "0"
            End If

            Dim nodeA18 As XmlNode = doc.SelectSingleNode("Data/Set18")
            If CheckBox6.Checked = True Then
                nodeA18.InnerText = "1"
            Else
                nodeA18.InnerText = "0"
            End If

            Dim nodeA19 As XmlNode = doc.SelectSingleNode("Data/Set19")
            If CheckBox7.Checked = True Then
                nodeA19.InnerText = "1"
            Else
                nodeA19.InnerText = "0"
            End If

            Dim nodeA20 As XmlNode = doc.SelectSingleNode("Data/Set20")
            If CheckBox8.Checked = True Then
                nodeA20.InnerText = "1"
            Else
                nodeA20.InnerText = "0"
            End If

            ' Set21 and Set23 only test for an empty box, so a typed "0" is saved as "0" and loads
            ' back as empty.
            Dim nodeA21 As XmlNode = doc.SelectSingleNode("Data/Set21")
            If KeyBoxF1.Text = "" Then
                nodeA21.InnerText = "0"
            Else
                nodeA21.InnerText = KeyBoxF1.Text
            End If

            Dim nodeA22 As XmlNode = doc.SelectSingleNode("Data/Set22")
            ' Spaces are removed only for the test: a password of two spaces is stored as "0",
            ' while " ab" is encrypted whole, spaces included.
            If Replace(PassBoxF1.Text, " ", "") = "" Then
                nodeA22.InnerText = "0"
            Else
                nodeA22.InnerText = EncryptText(PassBoxF1.Text)
            End If

            Dim nodeA23 As XmlNode = doc.SelectSingleNode("Data/Set23")
            If ProfileBoxF1.Text = "" Then
                nodeA23.InnerText = "0"
            Else
                nodeA23.InnerText = ProfileBoxF1.Text
            End If

            doc.Save(Form1.settingsxml0)

        Catch ex1 As FileNotFoundException
            ' Both catches give the same message, re-enable Form1 and close this window from
            ' inside xSave.
            MsgBox("Application has encountered an error in reading its file")
            Form1.Enabled = True
            Me.Close()
        Catch ex2 As Exception
            MsgBox("Application has encountered an error in reading its file")
            Form1.Enabled = True
            Me.Close()
        Finally
            ' Runs after a successful save and after a failed one alike.
            ReadSettings()
        End Try
    End Sub

    Private Sub OKButton1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles OKButton1.Click

        ' The save comes before the close so the controls still hold the values to write.
        xSave()

        Form1.Enabled = True
        Me.Close()

    End Sub

    Private Sub RestartButton1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RestartButton1.Click

        xSave()

        Form1.Enabled = True
        Me.Hide()

        ' Hands the executable path to Restart; the End on the following line stops the process at
        ' once, so FormClosed and its fade-out do not run on this path.
        Restart.Start(1000, Application.ExecutablePath)

        End

    End Sub

    Private Sub Preferences1_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed

        ' Re-enables Form1 and records where this window was so Form1 can keep the position.
        Form1.Enabled = True
        Form1.FormP0 = False
        Form1.FormPL = Me.Left
        Form1.FormPT = Me.Top

        ' Stops the fade-in timer first so a pending tick cannot raise Opacity during the fade-out
        ' below.
        OpacityT1.Enabled = False
        ' Fade-out runs on the UI thread: Op goes 100, 90, ... 10, giving Opacity 1.0 down to 0.1
        ' in ten steps of about 5 ms each plus a repaint.
        Dim Op As Integer = 100
        Do
            Opacity = Op / 100
            Refresh()

            Threading.Thread.Sleep(5)
            Op = Op - 10
        Loop While Op >= 10


    End Sub

    Private Sub OpacityT1_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles OpacityT1.Tick

        ' Each tick adds 0.25, so from 0 the window reaches full opacity after four ticks and the
        ' timer then turns itself off.
        Opacity = Opacity + 25 / 100
        If Opacity >= 1 Then
            OpacityT1.Enabled = False
        End If

    End Sub

    Private Sub ShowButton1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ShowButton1.Click

        Dim xPath1 As String = SystemPath1.Text

        Try

            ' With the trailing backslash, "C:\A\B\" gives "C:\A\B", so Explorer opens the folder
            ' itself and not its parent.
            Process.Start("explorer.exe", System.IO.Path.GetDirectoryName(xPath1))

        Catch ex1 As FileNotFoundException
            MsgBox("The system folder cannot be found.")
        Catch ex2 As Exception
            MsgBox("An unknown error has occurred.")
        Finally

        End Try

    End Sub

    Private Sub ShowButton2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ShowButton2.Click

        Dim xPath1 As String = AppPath1.Text

        Try

            Process.Start("explorer.exe", System.IO.Path.GetDirectoryName(xPath1))

        Catch ex1 As FileNotFoundException
            MsgBox("The application folder cannot be found.")
        Catch ex2 As Exception
            MsgBox("An unknown error has occurred.")
        Finally

        End Try

    End Sub

    Private Sub CutToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CutToolStripMenuItem.Click

        ' RichTextBox is not a TextBox, so at most one of the two checks matches; any other
        ' focused control is ignored.
        If TypeOf ActiveControl Is RichTextBox Then
            DirectCast(ActiveControl, RichTextBox).Cut()
        End If

        If TypeOf ActiveControl Is TextBox Then
            DirectCast(ActiveControl, TextBox).Cut()
        End If

    End Sub

    Private Sub CopyToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CopyToolStripMenuItem.Click

        If TypeOf ActiveControl Is RichTextBox Then
            DirectCast(ActiveControl, RichTextBox).Copy()
        End If

        If TypeOf ActiveControl Is TextBox Then
            DirectCast(ActiveControl, TextBox).Copy()
        End If

    End Sub

    Private Sub PasteToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PasteToolStripMenuItem.Click

        If TypeOf ActiveControl Is RichTextBox Then
            DirectCast(ActiveControl, RichTextBox).Paste()
        End If

        If TypeOf ActiveControl Is TextBox Then
            DirectCast(ActiveControl, TextBox).Paste()
        End If

    End Sub

    Private Sub SelectAllToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SelectAllToolStripMenuItem.Click

        If TypeOf ActiveControl Is RichTextBox Then
            DirectCast(ActiveControl, RichTextBox).SelectAll()
        End If

        If TypeOf ActiveControl Is TextBox Then
            DirectCast(ActiveControl, TextBox).SelectAll()
        End If

    End Sub

    ''' <summary>
    ''' A second set of menu items with the same actions; MenuItemsT1 enables and disables both sets
    ''' together.
    ''' </summary>
    Private Sub CutToolStripMenuItem1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CutToolStripMenuItem1.Click

        If TypeOf ActiveControl Is RichTextBox Then
            DirectCast(ActiveControl, RichTextBox).Cut()
        End If

        If TypeOf ActiveControl Is TextBox Then
            DirectCast(ActiveControl, TextBox).Cut()
        End If

    End Sub

    Private Sub CopyToolStripMenuItem1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CopyToolStripMenuItem1.Click

        If TypeOf ActiveControl Is RichTextBox Then
            DirectCast(ActiveControl, RichTextBox).Copy()
        End If

        If TypeOf ActiveControl Is TextBox Then
            DirectCast(ActiveControl, TextBox).Copy()
        End If

    End Sub

    Private Sub PasteToolStripMenuItem1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PasteToolStripMenuItem1.Click

        If TypeOf ActiveControl Is RichTextBox Then
            DirectCast(ActiveControl, RichTextBox).Paste()
        End If

        If TypeOf ActiveControl Is TextBox Then
            DirectCast(ActiveControl, TextBox).Paste()
        End If

    End Sub

    Private Sub SelectAllToolStripMenuItem1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SelectAllToolStripMenuItem1.Click

        If TypeOf ActiveControl Is RichTextBox Then
            DirectCast(ActiveControl, RichTextBox).SelectAll()
        End If

        If TypeOf ActiveControl Is TextBox Then
            DirectCast(ActiveControl, TextBox).SelectAll()
        End If

    End Sub

    ''' <summary>
    ''' Polls the focused control, because these menu items have no event of their own telling them
    ''' when the selection or clipboard changes.
    ''' </summary>
    Private Sub MenuItemsT1_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MenuItemsT1.Tick

        If TypeOf ActiveControl Is TextBox Then
            ' The selection must be at least two characters long; with one selected character Copy
            ' and Cut stay disabled.
            If DirectCast(ActiveControl, TextBox).SelectionLength > 1 Then
                CopyToolStripMenuItem.Enabled = True
                CopyToolStripMenuItem1.Enabled = True
                If DirectCast(ActiveControl, TextBox).ReadOnly = False Then
                    CutToolStripMenuItem.Enabled = True
                    CutToolStripMenuItem1.Enabled = True
                Else
                    CutToolStripMenuItem.Enabled = False
                    CutToolStripMenuItem1.Enabled = False
                End If
            Else
                CopyToolStripMenuItem.Enabled = False
                CopyToolStripMenuItem1.Enabled = False
                CutToolStripMenuItem.Enabled = False
                CutToolStripMenuItem1.Enabled = False
            End If
            ' Paste needs text on the clipboard and a control that is not read-only.
            If Clipboard.ContainsText = True Then
                If DirectCast(ActiveControl, TextBox).ReadOnly = False Then
                    PasteToolStripMenuItem.Enabled = True
                    PasteToolStripMenuItem1.Enabled = True
                Else
                    PasteToolStripMenuItem.Enabled = False
                    PasteToolStripMenuItem1.Enabled = False
                End If
            Else
                PasteToolStripMenuItem.Enabled = False
                PasteToolStripMenuItem1.Enabled = False
            End If
            ' Select All is enabled once the control holds at least one character.
            If DirectCast(ActiveControl, TextBox).TextLength >= 1 Then
                SelectAllToolStripMenuItem.Enabled = True
                SelectAllToolStripMenuItem1.Enabled = True
            Else
                SelectAllToolStripMenuItem.Enabled = False
                SelectAllToolStripMenuItem1.Enabled = False
            End If

        ElseIf TypeOf ActiveControl Is RichTextBox Then
            If DirectCast(ActiveControl, RichTextBox).SelectionLength > 1 Then
                CopyToolStripMenuItem.Enabled = True
                CopyToolStripMenuItem1.Enabled = True
                CutToolStripMenuItem.Enabled = True
                CutToolStripMenuItem1.Enabled = True
            Else
                CopyToolStripMenuItem.Enabled = False
                CopyToolStripMenuItem1.Enabled = False
                CutToolStripMenuItem.Enabled = False
                CutToolStripMenuItem1.Enabled = False
            End If
            If Clipboard.ContainsText = True Then
                If DirectCast(ActiveControl, RichTextBox).ReadOnly = False Then
                    PasteToolStripMenuItem.Enabled = True
                    PasteToolStripMenuItem1.Enabled = True
                Else
                    PasteToolStripMenuItem.Enabled = False
                    PasteToolStripMenuItem1.Enabled = False
                End If
            Else
                PasteToolStripMenuItem.Enabled = False
                PasteToolStripMenuItem1.Enabled = False
            End If
            If DirectCast(ActiveControl, RichTextBox).TextLength >= 1 Then
                SelectAllToolStripMenuItem.Enabled = True
                SelectAllToolStripMenuItem1.Enabled = True
            Else
                SelectAllToolStripMenuItem.Enabled = False
                SelectAllToolStripMenuItem1.Enabled = False
            End If

        Else
            ' Any focused control other than a text box or rich text box disables all eight items.
            CopyToolStripMenuItem.Enabled = False
            CutToolStripMenuItem.Enabled = False
            PasteToolStripMenuItem.Enabled = False
            SelectAllToolStripMenuItem.Enabled = False

            CutToolStripMenuItem1.Enabled = False
            CopyToolStripMenuItem1.Enabled = False
            PasteToolStripMenuItem1.Enabled = False
            SelectAllToolStripMenuItem1.Enabled = False
        End If

    End Sub

    ''' <summary>
    ''' Copies of the Add and Edit button states for the Enter-key handlers; they are only as
    ''' current as the last MenuItemsT2 tick.
    ''' </summary>
    Dim IsAddOkay As Boolean = False
    Dim IsEditOkay As Boolean = False

    ''' <summary>
    ''' Delete needs a selected item; Edit needs a selected item and at least three non-space
    ''' characters in AddBoxF1; Add needs the same text and no selection.
    ''' </summary>
    Private Sub MenuItemsT2_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MenuItemsT2.Tick

        If ListView1.SelectedItems.Count >= 1 Then
            DeleteButton1.Enabled = True
            DeleteButton1.ForeColor = Color.Red
            If Replace(AddBoxF1.Text, " ", "") <> "" Then
                ' Spaces are removed before counting: "a b" counts as 2 and is refused, while "
                ' abc " counts as 3 and is accepted.
                If Len(Replace(AddBoxF1.Text, " ", "")) >= 3 Then
                    EditButton1.Enabled = True
                    EditButton1.ForeColor = Color.Blue
                    IsEditOkay = True
                Else
                    EditButton1.Enabled = False
                    EditButton1.ForeColor = Color.LightGray
                    IsEditOkay = False
                End If
            Else
                EditButton1.Enabled = False
                EditButton1.ForeColor = Color.LightGray
                IsEditOkay = False
            End If
        Else
            DeleteButton1.Enabled = False
            DeleteButton1.ForeColor = Color.LightGray
            EditButton1.Enabled = False
            EditButton1.ForeColor = Color.LightGray
            IsEditOkay = False
        End If

        Dim addText As String = AddBoxF1.Text
        If Replace(addText, " ", "") <> "" Then
            If Len(Replace(addText, " ", "")) >= 3 Then
                ' Since Add requires no selection and Edit requires one, at most one of IsAddOkay
                ' and IsEditOkay is True after a tick, so Enter runs at most one of the two
                ' KeyDown handlers.
                If ListView1.SelectedItems.Count = 0 Then
                    AddButton1.Enabled = True
                    AddButton1.ForeColor = Color.Black
                    IsAddOkay = True
                Else
                    AddButton1.Enabled = False
                    AddButton1.ForeColor = Color.LightGray
                    IsAddOkay = False
                End If
            Else
                AddButton1.Enabled = False
                AddButton1.ForeColor = Color.LightGray
                IsAddOkay = False
            End If
        Else
            AddButton1.Enabled = False
            AddButton1.ForeColor = Color.LightGray
            IsAddOkay = False
        End If

    End Sub

    Private Sub OpenButton1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles OpenButton1.Click

        Dim fbd As New System.Windows.Forms.FolderBrowserDialog

        With fbd

            ' An empty box starts the dialog from the Desktop root.
            If PathBox1.Text = "" Then
                .RootFolder = System.Environment.SpecialFolder.Desktop
                .SelectedPath = 0
            Else
                Try
                    ' A path the dialog rejects falls back to the Desktop root as well.
                    .SelectedPath = PathBox1.Text
                Catch ex As Exception
                    .RootFolder = System.Environment.SpecialFolder.Desktop
                    .SelectedPath = 0
                End Try
            End If

            .Description = "Please choose a folder path where to open files."

            If .ShowDialog = System.Windows.Forms.DialogResult.OK Then
                PathBox1.Text = .SelectedPath
            End If

        End With

    End Sub

    Private Sub DesktopButton1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles DesktopButton1.Click

        PathBox1.Text = Environment.GetFolderPath(Environment.SpecialFolder.Desktop)

    End Sub

    Private Sub SelectButtonB1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SelectButtonB1.Click

        Dim fbd As New System.Windows.Forms.FolderBrowserDialog

        With fbd

            If PathBoxB1.Text = "" Then
                .RootFolder = System.Environment.SpecialFolder.Desktop
                .SelectedPath = 0
            Else
                Try
                    .SelectedPath = PathBoxB1.Text
                Catch ex As Exception
                    .RootFolder = System.Environment.SpecialFolder.Desktop
                    .SelectedPath = 0
                End Try
            End If

            .Description = "Please choose a folder path where to export files."

            If .ShowDialog = System.Windows.Forms.DialogResult.OK Then
                PathBoxB1.Text = .SelectedPath
            End If

        End With

    End Sub

    Private Sub DeskopButton2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles DeskopButton2.Click

        PathBoxB1.Text = Environment.GetFolderPath(Environment.SpecialFolder.Desktop)

    End Sub

    Private Sub ListViewL1_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ListViewL1.Tick

        ' Keeps the single column sized to the list's current width on every tick.
        ListView1.Columns(0).Width = ListView1.Width - 21

    End Sub

    Private Sub ListView1_Layout(ByVal sender As Object, ByVal e As System.Windows.Forms.LayoutEventArgs) Handles ListView1.Layout

        ' Rows 0, 2, 4 and so on get the tinted background and odd rows stay white; redoing it on
        ' each layout keeps the stripes right after adds, deletes and sorting.
        For I1 As Integer = 0 To ListView1.Items.Count - 1
            If I1 Mod 2 = 0 Then
                ListView1.Items(I1).BackColor = Color.FromArgb(241, 245, 250)
            Else
                ListView1.Items(I1).BackColor = Color.White
            End If
        Next

    End Sub

    ''' <summary>
    ''' Rebuilds the list from scratch, so calling it twice never doubles the entries.
    ''' </summary>
    Public Sub LoadApp()

        ListView1.Items.Clear()

        Dim xNodes As XmlNodeList
        Dim xNode As XmlNode
        Dim xData As String

        Dim doc1 As New XmlDocument()
        doc1.XmlResolver = Nothing
        ' The load handler calls this only after checking that the file exists.
        doc1.Load(Form1.settingsxml1)

        xNodes = doc1.SelectNodes("Apps/Names")

        For Each xNode In xNodes
            ' Every Names element needs an AppName child, or SelectSingleNode returns Nothing and
            ' reading InnerText throws.
            xData = xNode.SelectSingleNode("AppName").InnerText
            ListView1.Items.Add(xData)
        Next

    End Sub

    Private Sub ListView1_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ListView1.SelectedIndexChanged

        ' The selected name is copied into AddBoxF1 so it can be edited there; clearing the
        ' selection clears the box.
        If ListView1.SelectedItems.Count >= 1 Then
            Dim index As Integer = ListView1.SelectedItems(0).Index
            AddBoxF1.Text = ListView1.Items.Item(index).SubItems(0).Text
        Else
            AddBoxF1.Text = ""
        End If

    End Sub

    Private Sub CheckBox02_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBox02.CheckedChanged

        ' Set05 turns ascending sorting on; since AddApp writes items in list order, the sorted
        ' order is kept in the file after the next add, edit or delete.
        If CheckBox02.Checked Then
            ListView1.Sorting = Windows.Forms.SortOrder.Ascending
        Else
            ListView1.Sorting = Windows.Forms.SortOrder.None
        End If

    End Sub

    Private Sub AddButton1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles AddButton1.Click

        Dim count As Integer = 0
        For i As Integer = 0 To ListView1.Items.Count - 1
            ' Case-insensitive match on the whole text, so "Notepad" is refused when "notepad" is
            ' already listed.
            If ListView1.Items(i).SubItems(0).Text.ToLower = AddBoxF1.Text.ToLower Then
                count = count + 1
            End If
        Next

        If count = 0 Then
            ' The item goes into the list first because AddApp writes its file from the list's
            ' contents.
            ListView1.Items.Add(AddBoxF1.Text)
            AddApp()
            ' Set06 decides whether the box is cleared after a successful add.
            If CheckBox03.Checked = True Then AddBoxF1.Text = ""
        Else
            MsgBox("There already exists the same name listed.")
        End If

    End Sub

    Private Sub AddBoxF1a_KeyDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles AddBoxF1.KeyDown

        ' Enter adds only when the last timer tick found the Add conditions met, the same checks
        ' that enable AddButton1.
        If IsAddOkay = True Then
            If e.KeyCode = Keys.Enter Then

                Dim count As Integer = 0
                For i As Integer = 0 To ListView1.Items.Count - 1
                    If ListView1.Items(i).SubItems(0).Text.ToLower = AddBoxF1.Text.ToLower Then
                        count = count + 1
                    End If
                Next

                If count = 0 Then
                    ListView1.Items.Add(AddBoxF1.Text)
                    AddApp()
                    If CheckBox03.Checked = True Then AddBoxF1.Text = ""
                Else
                    MsgBox("There already exists the same name listed.")
                End If

            End If
        End If

    End Sub

    Sub AddApp()

        ' Creates or overwrites the list file, so it always matches the list exactly, in the
        ' Apps/Names/AppName layout that LoadApp reads.
        Dim writer As New XmlTextWriter(Form1.settingsxml1, System.Text.Encoding.UTF8)

        With writer
            .Formatting = Formatting.Indented
            .WriteStartDocument()
            .WriteStartElement("Apps")
            Dim xItem1 As ListViewItem
            For Each xItem1 In ListView1.Items
                .WriteStartElement("Names")
                .WriteElementString("AppName", xItem1.SubItems(0).Text)
                .WriteEndElement()
            Next
            .WriteEndElement()
            .WriteEndDocument()
            .Flush()
            .Close()
        End With

    End Sub

    Private Sub DeleteButton1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles DeleteButton1.Click

        ' Relies on the button being enabled only while an item is selected; with no selection
        ' SelectedItems(0) would throw.
        Dim index As Integer = ListView1.SelectedItems(0).Index
        ListView1.Items.RemoveAt(index)
        AddApp()

    End Sub

    Private Sub EditButton1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles EditButton1.Click

        Dim index As Integer = ListView1.SelectedItems(0).Index
        ListView1.Items.Item(index).SubItems(0).Text = AddBoxF1.Text
        AddApp()

    End Sub

    Private Sub AddBoxF1b_KeyDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles AddBoxF1.KeyDown

        ' IsEditOkay is True only when the last tick saw a selected item, which SelectedItems(0)
        ' below depends on.
        If IsEditOkay = True Then
            If e.KeyCode = Keys.Enter Then
                Dim index As Integer = ListView1.SelectedItems(0).Index
                ListView1.Items.Item(index).SubItems(0).Text = AddBoxF1.Text
                AddApp()
            End If
        End If

    End Sub

    Private Sub LicenseBoxF1_DragEnter(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DragEventArgs) Handles LicenseBoxF1.DragEnter

        ' Only file drops are accepted; other dragged data leaves the drop effect at none.
        If e.Data.GetDataPresent(DataFormats.FileDrop) Then
            e.Effect = DragDropEffects.Copy
        End If

    End Sub

    Private Sub LicenseBoxF1_DragDrop(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DragEventArgs) Handles LicenseBoxF1.DragDrop

        Dim paths As String() = e.Data.GetData(DataFormats.FileDrop, False)

        ' Every dropped path is checked in turn, so when a.txt and b.rtf are dropped together the
        ' box ends up with b.rtf, and each refused file shows its own message.
        For i As Integer = 0 To paths.Length - 1
            Dim fi As New System.IO.FileInfo(paths(i))

            If xGetExt(fi.FullName).ToLower = "txt" Or xGetExt(fi.FullName).ToLower = "rtf" Then
                LicenseBoxF1.Text = fi.FullName
            Else
                MsgBox("Please select a file that an extension of .txt or .rtf.")
            End If

        Next

    End Sub

    ''' <summary>
    ''' CheckBox6 only applies while CheckBox5 is checked; unchecking CheckBox5 also clears and
    ''' disables CheckBox6.
    ''' </summary>
    Private Sub CheckBox5_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBox5.CheckedChanged

        If CheckBox5.Checked = True Then
            CheckBox6.Enabled = True
        Else
            CheckBox6.Checked = False
            CheckBox6.Enabled = False
        End If

    End Sub

    Public Function xGetItsDirectory(ByVal f As String) As String
        Return Path.GetDirectoryName(f)
    End Function

    Public Function xGetFName1(ByVal f As String) As String
        Return Path.GetFileName(f)
    End Function

    Public Function xGetFName2(ByVal f As String) As String
        Return Path.GetFileNameWithoutExtension(f)
    End Function

    ''' <summary>
    ''' Returns the extension with no dot, for example "C:\x\readme.txt" gives what follows
    ''' "readme." in "readme.txt", which is "txt". A name with no extension gives "".
    ''' </summary>
    Public Function xGetExt(ByVal f As String) As String
        Dim fileName As String = Path.GetFileName(f)
        Dim baseName As String = Path.GetFileNameWithoutExtension(f)
        ' Skips the base name and its dot: for "archive.tar.gz" the base "archive.tar" is 11
        ' characters, so Mid starts at 13 and gives "gz"; past the end Mid returns "".
        Return Mid(fileName, Len(baseName) + 2)
    End Function

    Private Sub KeyBoxF1_DragEnter(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DragEventArgs) Handles KeyBoxF1.DragEnter

        If e.Data.GetDataPresent(DataFormats.FileDrop) Then
            e.Effect = DragDropEffects.Copy
        End If

    End Sub

    Private Sub KeyBoxF1_DragDrop(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DragEventArgs) Handles KeyBoxF1.DragDrop

        Dim paths As String() = e.Data.GetData(DataFormats.FileDrop, False)

        Dim fi As FileInfo
        ' Only the first dropped path is used; any further paths are ignored.
        For i As Integer = 0 To 0
            fi = New System.IO.FileInfo(paths(i))
            ' Folders are refused before the extension test, so a folder can never be taken as the
            ' key file.
            If (fi.Attributes And FileAttributes.Directory) <> FileAttributes.Directory Then
                If xGetExt(fi.FullName).ToLower = "pfx" Then
                    KeyBoxF1.Text = fi.FullName
                Else
                    MsgBox("Please select a file that an extension of .pfx.")
                    Exit Sub
                End If
            Else
                MsgBox("Please select a file.")
                Exit Sub
            End If
        Next
    End Sub

    Private Sub CheckBox1_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBox1.CheckedChanged

        ' Checking CheckBox1 masks the password box; unchecking it shows the text.
        If CheckBox1.Checked = True Then
            PassBoxF1.UseSystemPasswordChar = True
        Else
            PassBoxF1.UseSystemPasswordChar = False
        End If

    End Sub

    ''' <summary>
    ''' Set22 is stored with this function and read back with DecryptText. Every argument must match
    ''' between the two, or values already saved no longer decrypt to the same text.
    ''' </summary>
    Function EncryptText(ByVal s As String) As String
        Return RijndaelSimple.Encrypt(s, _
            "YOUR_PASSPHRASE", _
            "YOUR_SALT", _
            "SHA1", _
            2, _
            "@1B2c3D4e5F6g7H8", _
            256)
    End Function

    ''' <summary>
    ''' In this class it is called only by the load handler, on a non-empty Set22 value.
    ''' </summary>
    Function DecryptText(ByVal s As String) As String
        Return RijndaelSimple.Decrypt(s, _
            "YOUR_PASSPHRASE", _
            "YOUR_SALT", _
            "SHA1", _
            2, _
            "@1B2c3D4e5F6g7H8", _
            256)
    End Function

End Class
