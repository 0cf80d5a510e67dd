' Runs the main window's lifecycle and its menus. At load it makes sure the app-data folders
' exist, creates and reads the settings file, and then copies the saved values into the form's
' boxes and check boxes. Moving the window, or finishing a resize, writes the position or size
' straight back into the settings XML at settingsxml0, reloading and saving the whole file each
' time. Closing the form or choosing Exit closes each secondary form whose flag is True, fades the
' window out and ends the process. The edit handlers act on whichever TextBox or RichTextBox has
' focus, and two timers keep the edit and list menu items enabled or disabled to match focus,
' selection, clipboard contents and list contents.
Imports System.IO
Imports System.Xml
Partial Public Class Form1
    Inherits System.Windows.Forms.Form

#Region "Form load/inactive"
    ''' <summary>
    ''' Setup order matters: both folders must exist before CreateSettings writes into them, and
    ''' ReadSettings must fill winLeft and winTop before they position the form.
    ''' </summary>
    Private Sub Form1_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        'Close if more than one
        If System.Diagnostics.Process.GetProcessesByName(System.Diagnostics.Process.GetCurrentProcess.ProcessName).Length > 1 Then Application.Exit() : Exit Sub
        'Create directory
        Dim folder As String = Path.GetFullPath(Environment.GetFolderPath(Environment.SpecialFolder.ApplicationData) & "\" & CompanyFolder)
        ' The company folder is handled first because the app folder below sits inside it; each
        ' creation is skipped when the folder already exists.
        If Not Directory.Exists(folder) Then
            My.Computer.FileSystem.CreateDirectory(folder)
        End If
        Dim appDir As String
        appDir = Path.GetFullPath(Environment.GetFolderPath(Environment.SpecialFolder.ApplicationData) & "\" & CompanyFolder & "\" & AppFolder)
        If Not Directory.Exists(appDir) Then
            My.Computer.FileSystem.CreateDirectory(appDir)
        End If
        'Create settings.xml file if not there, then read it
        SettingsFile.CreateSettings()
        Settings.ReadSettings()
        ' winLeft and winTop must hold whole numbers, because CInt throws on other text.
        Me.Left = CInt(winLeft)
        Me.Top = CInt(winTop)
        ' settingsxml1 points at Apps.xml in the same app folder. LoadApp runs only when that file
        ' already exists, so a first run starts with nothing loaded from it.
        settingsxml1 = Path.GetFullPath(Environment.GetFolderPath(Environment.SpecialFolder.ApplicationData) & "\" & CompanyFolder & "\" & AppFolder & "\Apps.xml")
        If File.Exists(settingsxml1) Then LoadApp()
        Me.Text = AppTitle
        '
        If set002 = "" Or set002 = "0" Then
            set002 = Environment.GetFolderPath(Environment.SpecialFolder.Desktop)
            OutputBoxF1.Text = set002
        Else
            'Or Directory no longer exists ?
            If Not Directory.Exists(set002) Then
                set002 = Environment.GetFolderPath(Environment.SpecialFolder.Desktop)
            End If
            OutputBoxF1.Text = set002
        End If
        'Save to file output
        If set003 = "" Or set003 = "0" Then
            set003 = Environment.GetFolderPath(Environment.SpecialFolder.Desktop)
        Else
            'Or Directory no longer exists ?
            If Not Directory.Exists(set003) Then
                set003 = Environment.GetFolderPath(Environment.SpecialFolder.Desktop)
            End If
        End If
        '---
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
            SetupBoxF1.Text = "Setup"
        Else
            SetupBoxF1.Text = set014
        End If
        ' Only the exact string "1" checks a box. Any other value, including "", "0" or "true",
        ' leaves it unchecked.
        If set015 = "1" Then CheckBox3.Checked = True Else CheckBox3.Checked = False
        If set016 = "1" Then CheckBox4.Checked = True Else CheckBox4.Checked = False
        If set017 = "1" Then CheckBox5.Checked = True Else CheckBox5.Checked = False
        If set018 = "1" Then CheckBox6.Checked = True Else CheckBox6.Checked = False
        If set019 = "1" Then CheckBox7.Checked = True Else CheckBox7.Checked = False
        If set020 = "1" Then CheckBox8.Checked = True Else CheckBox8.Checked = False
        ' set21 to set23 turn set021 to set023 into flags, where any value other than "" or "0"
        ' counts as set.
        Dim set21, set22, set23 As Boolean
        If set021 = "" Or set021 = "0" Then
            set21 = False
        Else
            set21 = True
        End If
        If set022 = "" Or set022 = "0" Then
            set22 = False
        Else
            set22 = True
        End If
        If set023 = "" Or set023 = "0" Then
            set23 = False
        Else
            set23 = True
        End If
        ' CheckBox9 is enabled only when all three flags are set, and only then can set007 = "1"
        ' check it. For example, set021 = "a", set022 = "b" and set023 = "0" disable it. The
        ' disabling branch does not change its Checked state.
        If set21 = True And set22 = True And set23 = True Then
            If set007 = "1" Then CheckBox9.Checked = True
            CheckBox9.Enabled = True
        Else
            CheckBox9.Enabled = False
        End If
        If set008 = "1" Then CheckBox11.Checked = True Else CheckBox11.Checked = False
        ControlsOver()
    End Sub

    ''' <summary>
    ''' Each secondary form is closed only when its matching flag is True, before the fade starts.
    ''' </summary>
    Private Sub Form1_FormClosed(sender As Object, e As FormClosedEventArgs) Handles Me.FormClosed
        If Form20 = True Then Form2.Close()
        If Form30 = True Then Form3.Close()
        If Form40 = True Then Form4.Close()
        If FormP0 = True Then Preferences1.Close()
        If FormB0 = True Then FormB.Close()
        ' The fade-in timer is stopped so its ticks cannot raise the opacity while the loop below
        ' lowers it.
        OpacityT1.Enabled = False
        ' Runs 17 frames, from 1.0 down to 0.2, with a 5 ms sleep each, or about 85 ms plus
        ' repaint time. Refresh forces each frame to paint because the loop blocks the message
        ' loop. End then stops the process at once.
        For Op As Integer = 100 To 20 Step -5
            Me.Opacity = (Op / 100)
            Me.Refresh()
            Threading.Thread.Sleep(5)
        Next
        End
    End Sub

    Private Sub Form1_Resize(sender As Object, e As EventArgs) Handles Me.Resize
        Try
            'NA
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' The size is saved once, when a drag-resize ends, rather than on every Resize. If the
    ''' WinWidth or WinHeight node is missing, SelectSingleNode returns Nothing and the general
    ''' Catch ends the handler without saving. Only a missing file shows a message.
    ''' </summary>
    Private Sub Form1_ResizeEnd(sender As Object, e As EventArgs) Handles Me.ResizeEnd
        Dim xDocument As New XmlDocument
        Dim xRoot As XmlNode
        Dim xLeft As XmlNode
        Try
            xDocument.Load(settingsxml0)
            xRoot = xDocument.SelectSingleNode("Data/WinWidth")
            xLeft = xDocument.SelectSingleNode("Data/WinHeight")
            xRoot.InnerText = Me.Width
            xLeft.InnerText = Me.Height
            xDocument.Save(settingsxml0)
        Catch F As FileNotFoundException
            MsgBox("Application has encountered an error in reading its file")
        Catch ex As Exception
        Finally

        End Try
    End Sub

    ''' <summary>
    ''' Move fires for every position change during a drag, so the settings file is loaded and saved
    ''' many times per drag.
    ''' </summary>
    Private Sub Form1_Move(sender As Object, e As EventArgs) Handles Me.Move
        Dim xDocument As New XmlDocument
        Dim xRoot As XmlNode
        Dim xTop As XmlNode
        Try
            xDocument.Load(settingsxml0)
            xRoot = xDocument.SelectSingleNode("Data/WinLeft")
            xTop = xDocument.SelectSingleNode("Data/WinTop")
            ' Any negative coordinate, or Left above 2560 or Top above 1920, stores the fallback
            ' 360,240 instead of the real position. For example, Left = -8 saves 360 and 240. Only
            ' the stored values change; the window itself stays where it is.
            If Me.Left < 0 Or Me.Top < 0 Then
                xRoot.InnerText = "360"
                xTop.InnerText = "240"
            ElseIf Me.Left > 2560 Or Me.Top > 1920 Then
                xRoot.InnerText = "360"
                xTop.InnerText = "240"
            Else
                xRoot.InnerText = Me.Left
                xTop.InnerText = Me.Top
            End If
            xDocument.Save(settingsxml0)
        Catch F As FileNotFoundException
            MsgBox("Application has encountered an error in reading its file")
        Catch ex As Exception
        Finally

        End Try
    End Sub



#End Region

#Region "Form Fade On Start/Close"

    'Form opacity increasing
    Private Sub OpacityT1_Tick(sender As Object, e As EventArgs) Handles OpacityT1.Tick
        ' Each tick adds 0.25, so starting from 0 the form reaches full opacity in four ticks, and
        ' the timer then switches itself off.
        Me.Opacity = Me.Opacity + 0.25
        If Me.Opacity >= 1.0 Then OpacityT1.Enabled = False
    End Sub

    'Form opacity decreasing
    Private Sub QuitToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles ExitToolStripMenuItem.Click
        ' Works like closing the form, but the fade is finer: 101 steps from 1.0 to 0 with a 1 ms
        ' sleep each, ending fully transparent before End stops the process.
        If Form20 = True Then Form2.Close()
        If Form30 = True Then Form3.Close()
        If Form40 = True Then Form4.Close()
        If FormB0 = True Then FormB.Close()
        If FormP0 = True Then Preferences1.Close()
        OpacityT1.Enabled = False
        For Op As Integer = 100 To 0 Step -1
            Me.Opacity = (Op / 100)
            Me.Refresh()
            Threading.Thread.Sleep(1)
        Next
        End
    End Sub

#End Region

#Region "Menu Functions"

    '---- HELP MENU -----
    'Added new code to direct to web sites

    Private Sub MyAppsWebsiteToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles MyAppsWebsiteToolStripMenuItem.Click
        ' When set001 is "1" the page opens with no question. Any other value asks first and opens
        ' the page only on Yes.
        If set001 = "1" Then
            System.Diagnostics.Process.Start("http://www.vendor.example/software/isscript.php")
        Else

            If MessageBox.Show("Are you sure you want to access developer's web site?", "Accessing the web", MessageBoxButtons.YesNo, MessageBoxIcon.Question) = Windows.Forms.DialogResult.Yes Then
                System.Diagnostics.Process.Start("http://www.vendor.example/software/isscript.php")
            End If
        End If
    End Sub

    ''' <summary>
    ''' Follows the same set001 confirmation rule, for the user's guide page.
    ''' </summary>
    Private Sub UsersGuideToolStripMenuItem_Click_1(sender As Object, e As EventArgs) Handles UsersGuideToolStripMenuItem.Click
        If set001 = "1" Then
            System.Diagnostics.Process.Start("http://www.vendor.example/software/isscript/usersguide.php")
        Else
            If MessageBox.Show("Are you sure you want to access developer's web site?", "Accessing the web", MessageBoxButtons.YesNo, MessageBoxIcon.Question) = Windows.Forms.DialogResult.Yes Then
                System.Diagnostics.Process.Start("http://www.vendor.example/software/isscript/usersguide.php")
            End If
        End If
    End Sub

    ''' <summary>
    ''' Follows the same set001 confirmation rule, for the history section of the software page.
    ''' </summary>
    Private Sub VersionHistoryToolStripMenuItem_Click_1(sender As Object, e As EventArgs) Handles VersionHistoryToolStripMenuItem.Click
        If set001 = "1" Then
            System.Diagnostics.Process.Start("http://www.vendor.example/software/isscript.php#history")
        Else
            If MessageBox.Show("Are you sure you want to access developer's web site?", "Accessing the web", MessageBoxButtons.YesNo, MessageBoxIcon.Question) = Windows.Forms.DialogResult.Yes Then
                System.Diagnostics.Process.Start("http://www.vendor.example/software/isscript.php#history")
            End If
        End If
    End Sub


    ''' <summary>
    ''' Follows the same set001 confirmation rule, for the support page.
    ''' </summary>
    Private Sub SupportToolStripMenuItem_Click_1(sender As Object, e As EventArgs) Handles SupportToolStripMenuItem.Click
        If set001 = "1" Then
            System.Diagnostics.Process.Start("http://support.vendor.example/?p=2926")
        Else
            If MessageBox.Show("Are you sure you want to access developer's web site?", "Accessing the web", MessageBoxButtons.YesNo, MessageBoxIcon.Question) = Windows.Forms.DialogResult.Yes Then
                System.Diagnostics.Process.Start("http://support.vendor.example/?p=2926")
            End If
        End If
    End Sub

    '... Other Form Calls - Changed settings code ....
    Private Sub PreferencesToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles PreferencesToolStripMenuItem.Click
        'Allow width all settings
        Try
            ' The settings document is loaded only as a check and is not used afterwards. If
            ' settingsxml0 is missing or unreadable, the Catch shows a message and Preferences1 is
            ' never shown.
            Dim xDocument As New XmlDocument
            xDocument.Load(settingsxml0)
            Preferences1.Show()
            ' When either saved coordinate is 0, Preferences1 is lined up with the main form's top
            ' and centred over it. For example, Left 100 and Width 800 with a 400-wide
            ' Preferences1 give 100 + 200 = 300; with a 1000-wide Preferences1 they give 100 - 100
            ' = 0. Both branches compute the same centre, and CInt rounds halves to even, so 200.5
            ' becomes 200.
            If FormPL = 0 Or FormPT = 0 Then
                Preferences1.Top = Me.Top
                If Me.Width >= Preferences1.Width Then
                    Preferences1.Left = Me.Left + CInt(((Me.Width - Preferences1.Width) / 2))
                Else
                    Preferences1.Left = Me.Left - CInt(((Preferences1.Width - Me.Width) / 2))
                End If
            Else
                Preferences1.Left = FormPL
                Preferences1.Top = FormPT
            End If
            ' The main form is disabled only after Preferences1 has been shown, so it takes no
            ' input while Preferences1 is up.
            Me.Enabled = False
        Catch FoundException As System.IO.FileNotFoundException
            MsgBox("An error has occurred reading application's file")
        Catch ex As Exception
            MsgBox("An error has occurred reading application's file")
        Finally

        End Try
    End Sub

    Private Sub AboutMyAppToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles AboutMyAppToolStripMenuItem.Click
        ' Placed before ShowDialog, which returns only after AboutBox1 closes.
        AboutBox1.Top = Me.Top + 100
        ' Centres the box horizontally on the main form. For example, Left 200, Width 800 and an
        ' About width of 400 give 200 + 200 = 400.
        AboutBox1.Left = CInt(Me.Left + (Me.Width - AboutBox1.Width) / 2)
        AboutBox1.ShowDialog()
    End Sub

#End Region

#Region "Rich Text Box Events"

    '----- Menu Functons ------
    'EDIT MENU
    Private Sub CutToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles CutToolStripMenuItem.Click
        ' A RichTextBox is not a TextBox, so at most one branch runs. For any other focused
        ' control nothing happens.
        If TypeOf Me.ActiveControl Is RichTextBox Then
            CType(Me.ActiveControl, RichTextBox).Cut()
        End If
        If TypeOf Me.ActiveControl Is TextBox Then
            CType(Me.ActiveControl, TextBox).Cut()
        End If
    End Sub

    Private Sub CopyToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles CopyToolStripMenuItem.Click
        If TypeOf Me.ActiveControl Is RichTextBox Then
            ' The selection goes to the clipboard as RTF, so its formatting is kept.
            Dim sData As String = CType(Me.ActiveControl, RichTextBox).SelectedRtf
            My.Computer.Clipboard.SetText(sData, TextDataFormat.Rtf)
        End If
        If TypeOf Me.ActiveControl Is TextBox Then
            Dim sData As String = CType(Me.ActiveControl, TextBox).SelectedText
            My.Computer.Clipboard.SetText(sData)
        End If
    End Sub

    Private Sub PasteToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles PasteToolStripMenuItem.Click
        If TypeOf Me.ActiveControl Is RichTextBox Then
            CType(Me.ActiveControl, RichTextBox).Paste()
        End If
        If TypeOf Me.ActiveControl Is TextBox Then
            CType(Me.ActiveControl, TextBox).Paste()
        End If
    End Sub

    Private Sub SelectAllToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles SelectAllToolStripMenuItem.Click
        If TypeOf Me.ActiveControl Is RichTextBox Then
            CType(Me.ActiveControl, RichTextBox).SelectAll()
        End If
        If TypeOf Me.ActiveControl Is TextBox Then
            CType(Me.ActiveControl, TextBox).SelectAll()
        End If
    End Sub

    ''' <summary>
    ''' The handlers ending in 1 serve a second copy of the edit menu and behave exactly like the
    ''' first set.
    ''' </summary>
    Private Sub CutToolStripMenuItem1_Click(sender As Object, e As EventArgs) Handles CutToolStripMenuItem1.Click
        If TypeOf Me.ActiveControl Is RichTextBox Then
            CType(Me.ActiveControl, RichTextBox).Cut()
        End If
        If TypeOf Me.ActiveControl Is TextBox Then
            CType(Me.ActiveControl, TextBox).Cut()
        End If
    End Sub

    Private Sub CopyToolStripMenuItem1_Click(sender As Object, e As EventArgs) Handles CopyToolStripMenuItem1.Click
        If TypeOf Me.ActiveControl Is RichTextBox Then
            Dim sData As String = CType(Me.ActiveControl, RichTextBox).SelectedRtf
            My.Computer.Clipboard.SetText(sData, TextDataFormat.Rtf)
        End If
        If TypeOf Me.ActiveControl Is TextBox Then
            Dim sData As String = CType(Me.ActiveControl, TextBox).SelectedText
            My.Computer.Clipboard.SetText(sData)
        End If
    End Sub

    Private Sub PasteToolStripMenuItem1_Click(sender As Object, e As EventArgs) Handles PasteToolStripMenuItem1.Click
        If TypeOf Me.ActiveControl Is RichTextBox Then
            CType(Me.ActiveControl, RichTextBox).Paste()
        End If
        If TypeOf Me.ActiveControl Is TextBox Then
            CType(Me.ActiveControl, TextBox).Paste()
        End If
    End Sub

    Private Sub SelectAllToolStripMenuItem1_Click(sender As Object, e As EventArgs) Handles SelectAllToolStripMenuItem1.Click
        If TypeOf Me.ActiveControl Is RichTextBox Then
            CType(Me.ActiveControl, RichTextBox).SelectAll()
        End If
        If TypeOf Me.ActiveControl Is TextBox Then
            CType(Me.ActiveControl, TextBox).SelectAll()
        End If
    End Sub

    Private Sub LowercaseToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles LowercaseToolStripMenuItem.Click
        ' Only a focused TextBox is changed, and any other focused control is left alone. The
        ' whole text is converted, not just the selection.
        Dim x As TextBox
        x = TryCast(Me.ActiveControl, TextBox)
        If x IsNot Nothing Then x.Text = x.Text.ToLower
    End Sub

    ''' <summary>
    ''' The same focus rule as Lowercase applies, and the whole text is converted to upper case.
    ''' </summary>
    Private Sub UppercaseToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles UppercaseToolStripMenuItem.Click
        Dim x As TextBox
        x = TryCast(Me.ActiveControl, TextBox)
        If x IsNot Nothing Then x.Text = x.Text.ToUpper
    End Sub

#End Region

#Region "Tooltip/Timer Related"


    Sub ControlsOver()
    End Sub

    ''' <summary>
    ''' Polls on every tick and sets both copies of the edit items from the focused control. Copy
    ''' and Cut need a selection longer than one character, so a single selected character leaves
    ''' them disabled. For a TextBox, Cut and the case items also need ReadOnly to be False. Paste
    ''' needs clipboard text and a writable control. Select All needs at least one character.
    ''' </summary>
    Private Sub MenuItemsT1_Tick(sender As Object, e As EventArgs) Handles MenuItemsT1.Tick
        If TypeOf Me.ActiveControl Is TextBox Then
            If CType(Me.ActiveControl, TextBox).SelectionLength > 1 Then
                CopyToolStripMenuItem.Enabled = True : CopyToolStripMenuItem1.Enabled = True
                If CType(Me.ActiveControl, TextBox).ReadOnly = False Then
                    CutToolStripMenuItem.Enabled = True : CutToolStripMenuItem1.Enabled = True
                    LowercaseToolStripMenuItem.Enabled = True : UppercaseToolStripMenuItem.Enabled = True
                Else
                    CutToolStripMenuItem.Enabled = False : CutToolStripMenuItem1.Enabled = False
                    LowercaseToolStripMenuItem.Enabled = False : UppercaseToolStripMenuItem.Enabled = False
                End If
            Else
                CopyToolStripMenuItem.Enabled = False : CopyToolStripMenuItem1.Enabled = False
                CutToolStripMenuItem.Enabled = False : CutToolStripMenuItem1.Enabled = False
            End If
            If Clipboard.ContainsText = True Then
                If CType(Me.ActiveControl, TextBox).ReadOnly = False Then
                    PasteToolStripMenuItem.Enabled = True : PasteToolStripMenuItem1.Enabled = True
                Else
                    PasteToolStripMenuItem.Enabled = False : PasteToolStripMenuItem1.Enabled = False
                End If
            Else
                PasteToolStripMenuItem.Enabled = False : PasteToolStripMenuItem1.Enabled = False
            End If
            If CType(Me.ActiveControl, TextBox).TextLength >= 1 Then
                SelectAllToolStripMenuItem.Enabled = True : SelectAllToolStripMenuItem1.Enabled = True
            Else
                SelectAllToolStripMenuItem.Enabled = False : SelectAllToolStripMenuItem1.Enabled = False
            End If
        ElseIf TypeOf Me.ActiveControl Is RichTextBox Then
            ' In the RichTextBox branch, Cut follows the same selection rule as Copy, with no
            ' ReadOnly check.
            If CType(Me.ActiveControl, RichTextBox).SelectionLength > 1 Then
                CopyToolStripMenuItem.Enabled = True : CopyToolStripMenuItem1.Enabled = True
                CutToolStripMenuItem.Enabled = True : CutToolStripMenuItem1.Enabled = True
            Else
                CopyToolStripMenuItem.Enabled = False : CopyToolStripMenuItem1.Enabled = False
                CutToolStripMenuItem.Enabled = False : CutToolStripMenuItem1.Enabled = False
            End If
            If Clipboard.ContainsText = True Then
                If CType(Me.ActiveControl, RichTextBox).ReadOnly = False Then
                    PasteToolStripMenuItem.Enabled = True : PasteToolStripMenuItem1.Enabled = True
                Else
                    PasteToolStripMenuItem.Enabled = False : PasteToolStripMenuItem1.Enabled = False
                End If
            Else
                PasteToolStripMenuItem.Enabled = False : PasteToolStripMenuItem1.Enabled = False
            End If
            If CType(Me.ActiveControl, RichTextBox).TextLength >= 1 Then
                SelectAllToolStripMenuItem.Enabled = True : SelectAllToolStripMenuItem1.Enabled = True
            Else
                SelectAllToolStripMenuItem.Enabled = False : SelectAllToolStripMenuItem1.Enabled = False
            End If
        Else
            ' With any other control focused, the eight clipboard and selection items are all
            ' disabled.
            CopyToolStripMenuItem.Enabled = False : CutToolStripMenuItem.Enabled = False
            PasteToolStripMenuItem.Enabled = False : SelectAllToolStripMenuItem.Enabled = False
            CutToolStripMenuItem1.Enabled = False : CopyToolStripMenuItem1.Enabled = False
            PasteToolStripMenuItem1.Enabled = False : SelectAllToolStripMenuItem1.Enabled = False
        End If
    End Sub

    ''' <summary>
    ''' Remove needs at least one selected item, and Remove All needs at least one item, each for
    ''' its own list. Save is enabled only when xfile is non-empty and names a file that exists on
    ''' disk.
    ''' </summary>
    Private Sub MenuItemsT2_Tick(sender As Object, e As EventArgs) Handles MenuItemsT2.Tick
        If ListView2.SelectedItems.Count >= 1 Then RemoveToolStripMenuItem.Enabled = True Else RemoveToolStripMenuItem.Enabled = False
        If ListView2.Items.Count >= 1 Then RemoveAllToolStripMenuItem.Enabled = True Else RemoveAllToolStripMenuItem.Enabled = False
        If ListView1.SelectedItems.Count >= 1 Then RemoveToolStripMenuItem1.Enabled = True Else RemoveToolStripMenuItem1.Enabled = False
        If ListView1.Items.Count >= 1 Then RemoveAllToolStripMenuItem1.Enabled = True Else RemoveAllToolStripMenuItem1.Enabled = False
        If xfile <> "" Then
            If File.Exists(xfile) = True Then SaveToolStripMenuItem.Enabled = True Else SaveToolStripMenuItem.Enabled = False
        Else
            SaveToolStripMenuItem.Enabled = False
        End If
    End Sub

    'Toolbutton - settings
    Private Sub ToolStripButton1_Click(sender As Object, e As EventArgs) Handles ToolStripButton1.Click
        ' Does the same as the Preferences menu item, except that the main form is disabled before
        ' Show. If the settings load fails, the Catch runs before that line, so the main form
        ' stays enabled.
        Try
            Dim xDocument As New XmlDocument
            xDocument.Load(settingsxml0)
            Me.Enabled = False
            Preferences1.Show()
            If FormPL = 0 Or FormPT = 0 Then
                Preferences1.Top = Me.Top
                If Me.Width >= Preferences1.Width Then
                    Preferences1.Left = Me.Left + CInt(((Me.Width - Preferences1.Width) / 2))
                Else
                    Preferences1.Left = Me.Left - CInt(((Preferences1.Width - Me.Width) / 2))
                End If
            Else
                Preferences1.Left = FormPL
                Preferences1.Top = FormPT
            End If
        Catch FoundException As System.IO.FileNotFoundException
            MsgBox("An error has occurred reading application's file")
        Catch ex As Exception
            MsgBox("An error has occurred reading application's file")
        Finally

        End Try
    End Sub

#End Region


End Class
