' Validates the fields of an installer-project form, turns them into the text of an installer
' script, and also clears or loads those fields. ValidT1_Tick rechecks every input on each timer
' tick, shows or hides one VLabel marker per field, and enables ToolStripButton2 only when all
' twelve checks pass. Clicking that button runs ToolStripButton2_Click, which reads the same
' controls and writes #define lines plus [Setup], [Languages], [Tasks], [Files], [Icons], an
' optional [Registry] and [Run] sections into Form2.TextBox1. OpenToolStripMenuItem_Click fills
' the controls from an XML-serialized isScript array, and NewToolStripMenuItem_Click blanks the
' text boxes and lists. The timer then judges either result again.
Imports System.IO
Partial Public Class Form1
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Runs on every tick of ValidT1, so validity is worked out again continuously rather than once
    ''' per edit. Each verifN is 1 for pass and 0 for fail, and each VLabel is visible exactly when
    ''' its own check fails.
    ''' </summary>
    Private Sub ValidT1_Tick(sender As System.Object, e As System.EventArgs) Handles ValidT1.Tick

        Dim sLicense As String
        Dim sExe As String
        Dim sVersion As String
        Dim sURL As String
        Dim sDescr As String

        '----- select app name -----
        Dim sAppName As String = ComboBox1.Text
        Dim verif1 As Integer
        ' Spaces are removed before counting. "My App" counts 5 and passes, while "a b" counts 2
        ' and fails. Other characters, tabs included, still count.
        If Len(Replace(sAppName, " ", "")) >= 3 Then
            verif1 = 1
            VLabel1.Visible = False
        Else
            verif1 = 0
            VLabel1.Visible = True
        End If
        Dim verif2 As Integer
        '----- select output directory -----
        If OutputBoxF1.Text <> "" Then
            ' The output folder must already exist. An empty box and a path that does not exist
            ' both show VLabel2.
            If Directory.Exists(OutputBoxF1.Text) Then
                verif2 = 1
                VLabel2.Visible = False
            Else
                verif2 = 0
                VLabel2.Visible = True
            End If
        Else
            verif2 = 0
            VLabel2.Visible = True
        End If
        '----- select setup name -----
        Dim sSetup As String = SetupBoxF1.Text
        Dim verif3 As Integer
        ' This uses the same three-non-space-character rule as the application name. The text
        ' becomes OutputBaseFilename in the generated script.
        If Len(Replace(sSetup, " ", "")) >= 3 Then
            verif3 = 1
            VLabel3.Visible = False
        Else
            verif3 = 0
            VLabel3.Visible = True
        End If
        '----- select source file list -----
        Dim verif4 As Integer
        Dim existingFiles As Integer = 0
        Dim fileCount As Integer = ListView1.Items.Count
        ' An empty extra-file list is accepted. A non-empty list passes when at least one entry
        ' exists on disk, so three rows with only one present still pass, and all three are still
        ' written to [Files] later.
        If fileCount >= 1 Then
            For i1 = 0 To fileCount - 1
                ' Only the first column, SubItems(0), is treated as the file path.
                If IO.File.Exists(ListView1.Items(i1).SubItems(0).Text) Then
                    existingFiles = existingFiles + 1
                End If
            Next

            If existingFiles >= 1 Then
                verif4 = 1
                VLabel4.Visible = False
            Else
                verif4 = 0
                VLabel4.Visible = True
            End If
        Else
            ' Having no extra files is valid, because [Files] always gets the main executable.
            verif4 = 1
            VLabel4.Visible = False
        End If
        '----- select executable -----
        sExe = ExeBoxF1.Text
        Dim verif5 As Integer
        If sExe <> "" Then
            ' The main executable is required and must exist on disk. Its file name later becomes
            ' MyAppExeName.
            If File.Exists(sExe) Then
                verif5 = 1
                VLabel6.Visible = False
            Else
                verif5 = 0
                VLabel6.Visible = True
            End If
        Else
            verif5 = 0
            VLabel6.Visible = True
        End If
        '----- select license -----
        sLicense = LicenseBoxF1.Text
        Dim verif6 As Integer
        ' The license is optional. A blank path passes, but any non-blank path must point at an
        ' existing file.
        If sLicense <> "" Then
            If File.Exists(sLicense) Then
                verif6 = 1
                VLabel5.Visible = False
            Else
                verif6 = 0
                VLabel5.Visible = True
            End If
        Else
            verif6 = 1
            VLabel5.Visible = False
        End If
        '----- enter application version -----
        sVersion = VersionBoxF1.Text
        Dim verif7 As Integer
        If sVersion <> "" Then
            ' Only spaces and dots are removed for this test. "1.0" leaves "10" and passes, ". ."
            ' leaves nothing and fails, and letters such as "beta" also pass.
            If Replace(Replace(sVersion, " ", ""), ".", "") <> "" Then
                verif7 = 1
                VLabel7.Visible = False
            Else
                verif7 = 0
                VLabel7.Visible = True
            End If
        Else
            verif7 = 0
            VLabel7.Visible = True
        End If

        '----- enter URL -----
        sURL = URLBoxF1.Text
        Dim verif8 As Integer
        If sURL <> "" Then
            If sURL.ToLower.Contains(".php") Or sURL.ToLower.Contains(".html") _
            Or sURL.ToLower.Contains(".htm") Or sURL.ToLower.Contains(".shtml") Then
                verif8 = 1
                VLabel8.Visible = False
            Else
                verif8 = 0
                VLabel8.Visible = True
            End If
        Else
            verif8 = 1
            VLabel8.Visible = False
        End If
        '----- select language -----
        Dim checkedLanguages As Integer = 0
        ' Counts the ticked languages. At least one is required, so the generated [Languages]
        ' section always has an entry.
        For i4 = 0 To CheckedListBox1.Items.Count - 1
            If CheckedListBox1.GetItemCheckState(i4) = CheckState.Checked Then
                checkedLanguages = checkedLanguages + 1
            End If
        Next
        Dim verif9 As Integer
        If checkedLanguages >= 1 Then
            verif9 = 1
            VLabel9.Visible = False
        Else
            verif9 = 0
            VLabel9.Visible = True
        End If
        '----- certificate description -----
        Dim verif10 As Integer
        ' The description is checked only while CheckBox9 is on. This matches the generator, which
        ' writes the SignTool line and uses DescrBoxF1 only in that case.
        If CheckBox9.Checked Then
            sDescr = DescrBoxF1.Text
            If Len(Replace(sDescr, " ", "")) >= 3 Then
                verif10 = 1
                VLabel10.Visible = False
            Else
                verif10 = 0
                VLabel10.Visible = True
            End If
        Else
            verif10 = 1
            VLabel10.Visible = False
        End If
        '----- internal name -----
        Dim verif11 As Integer
        ' CheckBox11 gates both the internal name and the extension list. The same flag makes the
        ' generator write ChangesAssociations and the [Registry] block.
        If CheckBox11.Checked Then
            Dim sInternal As String = iNameBoxF1.Text
            If Len(Replace(sInternal, " ", "")) >= 3 Then
                VLabel11.Visible = False
                verif11 = 1
            Else
                VLabel11.Visible = True
                verif11 = 0
            End If
        Else
            VLabel11.Visible = False
            verif11 = 1
        End If
        '----- file format -----
        Dim verif12 As Integer
        If CheckBox11.Checked Then
            ' With associations on, at least one extension row is required, because each row
            ' produces the registry lines.
            If ListView2.Items.Count >= 1 Then
                VLabel12.Visible = False
                verif12 = 1
            Else
                VLabel12.Visible = True
                verif12 = 0
            End If
        Else
            VLabel12.Visible = False
            verif12 = 1
        End If

        ' All twelve flags must be 1. Since this runs on every tick, the button is disabled again
        ' as soon as any field becomes invalid.
        If verif1 = 1 And verif2 = 1 And verif3 = 1 And verif4 = 1 And verif5 = 1 And verif6 = 1 And verif7 = 1 _
           And verif8 = 1 And verif9 = 1 And verif10 = 1 And verif11 = 1 And verif12 = 1 Then
            ToolStripButton2.Enabled = True
        Else
            ToolStripButton2.Enabled = False
        End If

    End Sub

    ''' <summary>
    ''' Builds the script as separate string pieces, each ending in vbCrLf or left empty when its
    ''' option is off, then joins them in a fixed order into Form2.TextBox1. Fields are not checked
    ''' again here; the handler relies on the timer having enabled the button.
    ''' </summary>
    Private Sub ToolStripButton2_Click(sender As System.Object, e As System.EventArgs) Handles ToolStripButton2.Click
        Dim sGuid As String
        ' A new GUID is made on every click, so two scripts generated from the same project get
        ' different AppId values.
        Dim guid1 As System.Guid = System.Guid.NewGuid()
        sGuid = guid1.ToString()

        Dim ISS_AppName As String
        Dim ISS_AppVersion As String
        Dim ISS_AppPublisher As String
        Dim ISS_AppURL As String
        Dim ISS_AppEXE As String
        Dim ISS_AppBlank As String
        Dim ISS_SetupSection As String
        Dim ISS_YN64 As String
        Dim ISS_AppId As String
        Dim ISS_App1 As String
        Dim ISS_App2 As String
        Dim ISS_App3 As String
        Dim ISS_App4 As String
        Dim ISS_App5 As String
        Dim ISS_App6 As String
        Dim ISS_App7 As String
        Dim ISS_App8 As String
        Dim ISS_App9 As String
        Dim ISS_App10 As String
        Dim ISS_App11 As String
        Dim ISS_App12 As String
        Dim ISS_App13 As String
        Dim ISS_App14 As String
        Dim ISS_App15 As String
        Dim ISS_App16 As String
        Dim ISS_App17 As String
        Dim ISS_App18 As String
        Dim ISS_App19 As String
        Dim ISS_App20 As String
        Dim ISS_App21 As String
        Dim ISS_App22 As String
        Dim ISS_App23 As String
        Dim ISS_App24 As String
        Dim ISS_App25 As String
        Dim ISS_LanguageSection As String
        Dim ISS_Language As String
        Dim ISS_TaskSection As String
        Dim ISS_Task1 As String
        Dim ISS_Task2 As String
        Dim ISS_FilesSection As String
        Dim ISS_Files1 As String
        Dim ISS_Files2 As String
        Dim ISS_IconsSection As String
        Dim ISS_Icons1 As String
        Dim ISS_Icons2 As String
        Dim ISS_Icons3 As String
        Dim ISS_Registry1 As String
        Dim sDirectory As String
        Dim ISS_RunSection As String
        Dim ISS_RunCMD As String

        ' Chr(34) supplies the double quotes around each #define value. Later lines refer to these
        ' values as {#MyAppName} and similar rather than repeating the text.
        ISS_AppName = "#define MyAppName " + Chr(34) + ComboBox1.Text + Chr(34) + vbCrLf
        ISS_AppVersion = "#define MyAppVersion " + Chr(34) + VersionBoxF1.Text + Chr(34) + vbCrLf
        ISS_AppPublisher = "#define MyAppPublisher " + Chr(34) + CompanyBoxF1.Text + Chr(34) + vbCrLf
        ISS_AppURL = "#define MyAppURL " + Chr(34) + URLBoxF1.Text + Chr(34) + vbCrLf
        ' Only the result of xGetFName1 on the executable path goes here, while the [Files] entry
        ' uses the full path as Source.
        ISS_AppEXE = "#define MyAppExeName " + Chr(34) + xGetFName1(ExeBoxF1.Text) + Chr(34) + vbCrLf
        ISS_AppBlank = vbCrLf
        ISS_SetupSection = "[Setup]" + vbCrLf
        ' RadioButton1a selects x64 and any other state writes x86. When loading, aArchitecture
        ' "0" checks RadioButton1a.
        If RadioButton1a.Checked Then
            ISS_YN64 = "ArchitecturesInstallIn64BitMode=x64" + vbCrLf
        Else
            ISS_YN64 = "ArchitecturesInstallIn64BitMode=x86" + vbCrLf
        End If
        ' The written line is AppId={{ followed by the GUID and a single closing }.
        ISS_AppId = "AppId={{" + sGuid + "}" + vbCrLf

        ISS_App1 = "AppName={#MyAppName}" + vbCrLf
        ISS_App2 = "AppVersion={#MyAppVersion}" + vbCrLf
        ISS_App3 = "AppPublisher={#MyAppPublisher}" + vbCrLf
        ISS_App4 = "AppPublisherURL={#MyAppURL}" + vbCrLf
        ISS_App5 = "AppSupportURL={#MyAppURL}" + vbCrLf
        ISS_App6 = "AppUpdatesURL={#MyAppURL}" + vbCrLf

        sDirectory = DirectoryBoxF1.Text
        ' While the directory box still equals the application name, the macro form is written, so
        ' the default folder follows MyAppName. Any other text is written literally after {pf}\.
        If sDirectory = ComboBox1.Text Then
            ISS_App7 = "DefaultDirName={pf}\{#MyAppName}" + vbCrLf
        Else
            ISS_App7 = "DefaultDirName={pf}\" + sDirectory + vbCrLf
        End If

        ' With CheckBox3 checked nothing is written and the directory page stays. Unchecked, it
        ' writes DisableDirPage=yes.
        If CheckBox3.Checked = True Then
            ISS_App8 = ""
        Else
            ISS_App8 = "DisableDirPage=yes" + vbCrLf
        End If
        ' CheckBox4 works the other way round: checked writes DisableProgramGroupPage=yes, and
        ' unchecked writes nothing.
        If CheckBox4.Checked = False Then
            ISS_App9 = ""
        Else
            ISS_App9 = "DisableProgramGroupPage=yes" + vbCrLf
        End If
        ISS_App10 = "DefaultGroupName={#MyAppName}" + vbCrLf
        ' CheckBox5 follows the CheckBox3 pattern: it writes DisableProgramGroupPage=yes when
        ' unchecked and nothing when checked.
        If CheckBox5.Checked = True Then
            ISS_App11 = ""
        Else
            ISS_App11 = "DisableProgramGroupPage=yes" + vbCrLf
        End If
        If CheckBox6.Checked = True Then
            ISS_App12 = "AllowNoIcons=yes" + vbCrLf
        Else
            ISS_App12 = ""
        End If
        ' LicenseFile= is always written. With an empty license box the line has no value after
        ' the equals sign.
        ISS_App14 = "LicenseFile=" + LicenseBoxF1.Text + vbCrLf
        ISS_App15 = "OutputDir=" + OutputBoxF1.Text + vbCrLf
        ISS_App16 = "OutputBaseFilename=" + SetupBoxF1.Text + vbCrLf
        ' Signing uses set021 as the quoted certificate path and the result of DecryptText on
        ' set022 after /p. The DescrBoxF1 text goes between the literal $q markers after /d, and
        ' $f is also written as literal text.
        If CheckBox9.Checked = True Then
            ISS_App13 = "SignTool=Standard sign /f " + Chr(34) + set021 + Chr(34) + " /p " + DecryptText(set022) _
            + " /d $q" + DescrBoxF1.Text + "$q $f" + vbCrLf
        Else
            ISS_App13 = ""
        End If
        ISS_App17 = "Compression=lzma" + vbCrLf
        ISS_App18 = "SolidCompression=yes" + vbCrLf
        ' ChangesAssociations follows CheckBox11, the same flag that decides whether the
        ' [Registry] block is written.
        If CheckBox11.Checked = True Then
            ISS_App19 = "ChangesAssociations=yes" + vbCrLf
        Else
            ISS_App19 = ""
        End If
        ISS_App20 = vbCrLf
        ISS_LanguageSection = "[Languages]" + vbCrLf
        Dim strLang As String
        strLang = ""
        ' Item indexes 0 to 22 are fixed to particular language names. CheckedListBox1 must
        ' therefore hold at least 23 items in this order, and reordering it would write the wrong
        ' MessagesFile for a ticked entry.
        If CheckedListBox1.GetItemCheckState(0) = CheckState.Checked Then
            strLang = strLang + "Name: " + Chr(34) + "english" + Chr(34) + "; MessagesFile: " + Chr(34) + "compiler:Default.isl" + Chr(34) + vbCrLf
        End If
        If CheckedListBox1.GetItemCheckState(1) = CheckState.Checked Then
            strLang = strLang + "Name: " + Chr(34) + "brazilianportuguese" + Chr(34) + "; MessagesFile: " + Chr(34) + "compiler:Languages\BrazilianPortuguese.isl" + Chr(34) + vbCrLf
        End If
        If CheckedListBox1.GetItemCheckState(2) = CheckState.Checked Then
            strLang = strLang + "Name: " + Chr(34) + "catalan" + Chr(34) + "; MessagesFile: " + Chr(34) + "compiler:Languages\Catalan.isl" + Chr(34) + vbCrLf
        End If
        If CheckedListBox1.GetItemCheckState(3) = CheckState.Checked Then
            strLang = strLang + "Name: " + Chr(34) + "czech" + Chr(34) + "; MessagesFile: " + Chr(34) + "compiler:Languages\Czech.isl" + Chr(34) + vbCrLf
        End If
        If CheckedListBox1.GetItemCheckState(4) = CheckState.Checked Then
            strLang = strLang + "Name: " + Chr(34) + "danish" + Chr(34) + "; MessagesFile: " + Chr(34) + "compiler:Languages\Danish.isl" + Chr(34) + vbCrLf
        End If
        If CheckedListBox1.GetItemCheckState(5) = CheckState.Checked Then
            strLang = strLang + "Name: " + Chr(34) + "dutch" + Chr(34) + "; MessagesFile: " + Chr(34) + "compiler:Languages\Dutch.isl" + Chr(34) + vbCrLf
        End If
        If CheckedListBox1.GetItemCheckState(6) = CheckState.Checked Then
            strLang = strLang + "Name: " + Chr(34) + "finnish" + Chr(34) + "; MessagesFile: " + Chr(34) + "compiler:Languages\Finnish.isl" + Chr(34) + vbCrLf
        End If
        If CheckedListBox1.GetItemCheckState(7) = CheckState.Checked Then
            strLang = strLang + "Name: " + Chr(34) + "french" + Chr(34) + "; MessagesFile: " + Chr(34) + "compiler:Languages\French.isl" + Chr(34) + vbCrLf
        End If
        If CheckedListBox1.GetItemCheckState(8) = CheckState.Checked Then
            strLang = strLang + "Name: " + Chr(34) + "german" + Chr(34) + "; MessagesFile: " + Chr(34) + "compiler:Languages\German.isl" + Chr(34) + vbCrLf
        End If
        If CheckedListBox1.GetItemCheckState(9) = CheckState.Checked Then
            strLang = strLang + "Name: " + Chr(34) + "greek" + Chr(34) + "; MessagesFile: " + Chr(34) + "compiler:Languages\Greek.isl" + Chr(34) + vbCrLf
        End If
        If CheckedListBox1.GetItemCheckState(10) = CheckState.Checked Then
            strLang = strLang + "Name: " + Chr(34) + "hebrew" + Chr(34) + "; MessagesFile: " + Chr(34) + "compiler:Languages\Hebrew.isl" + Chr(34) + vbCrLf
        End If
        If CheckedListBox1.GetItemCheckState(11) = CheckState.Checked Then
            strLang = strLang + "Name: " + Chr(34) + "hungarian" + Chr(34) + "; MessagesFile: " + Chr(34) + "compiler:Languages\Hungarian.isl" + Chr(34) + vbCrLf
        End If
        If CheckedListBox1.GetItemCheckState(12) = CheckState.Checked Then
            strLang = strLang + "Name: " + Chr(34) + "italian" + Chr(34) + "; MessagesFile: " + Chr(34) + "compiler:Languages\Italian.isl" + Chr(34) + vbCrLf
        End If
        If CheckedListBox1.GetItemCheckState(13) = CheckState.Checked Then
            strLang = strLang + "Name: " + Chr(34) + "japanese" + Chr(34) + "; MessagesFile: " + Chr(34) + "compiler:Languages\Japanese.isl" + Chr(34) + vbCrLf
        End If
        If CheckedListBox1.GetItemCheckState(14) = CheckState.Checked Then
            strLang = strLang + "Name: " + Chr(34) + "norwegian" + Chr(34) + "; MessagesFile: " + Chr(34) + "compiler:Languages\Norwegian.isl" + Chr(34) + vbCrLf
        End If
        If CheckedListBox1.GetItemCheckState(15) = CheckState.Checked Then
            strLang = strLang + "Name: " + Chr(34) + "polish" + Chr(34) + "; MessagesFile: " + Chr(34) + "compiler:Languages\Polish.isl" + Chr(34) + vbCrLf
        End If
        If CheckedListBox1.GetItemCheckState(16) = CheckState.Checked Then
            strLang = strLang + "Name: " + Chr(34) + "portuguese" + Chr(34) + "; MessagesFile: " + Chr(34) + "compiler:Languages\Portuguese.isl" + Chr(34) + vbCrLf
        End If
        If CheckedListBox1.GetItemCheckState(17) = CheckState.Checked Then
            strLang = strLang + "Name: " + Chr(34) + "russian" + Chr(34) + "; MessagesFile: " + Chr(34) + "compiler:Languages\Russian.isl" + Chr(34) + vbCrLf
        End If
        If CheckedListBox1.GetItemCheckState(18) = CheckState.Checked Then
            strLang = strLang + "Name: " + Chr(34) + "serbiancyrillic" + Chr(34) + "; MessagesFile: " + Chr(34) + "compiler:Languages\SerbianCyrillic.isl" + Chr(34) + vbCrLf
        End If
        If CheckedListBox1.GetItemCheckState(19) = CheckState.Checked Then
            strLang = strLang + "Name: " + Chr(34) + "serbianlatin" + Chr(34) + "; MessagesFile: " + Chr(34) + "compiler:Languages\SerbianLatin.isl" + Chr(34) + vbCrLf
        End If
        If CheckedListBox1.GetItemCheckState(20) = CheckState.Checked Then
            strLang = strLang + "Name: " + Chr(34) + "slovenian" + Chr(34) + "; MessagesFile: " + Chr(34) + "compiler:Languages\Slovenian.isl" + Chr(34) + vbCrLf
        End If
        If CheckedListBox1.GetItemCheckState(21) = CheckState.Checked Then
            strLang = strLang + "Name: " + Chr(34) + "spanish" + Chr(34) + "; MessagesFile: " + Chr(34) + "compiler:Languages\Spanish.isl" + Chr(34) + vbCrLf
        End If
        If CheckedListBox1.GetItemCheckState(22) = CheckState.Checked Then
            strLang = strLang + "Name: " + Chr(34) + "ukrainian" + Chr(34) + "; MessagesFile: " + Chr(34) + "compiler:Languages\Ukrainian.isl" + Chr(34) + vbCrLf
        End If
        ISS_Language = strLang

        ISS_App21 = vbCrLf
        ISS_TaskSection = "[Tasks]" + vbCrLf
        ' Both tasks are always written and start unchecked, even when the matching icon checkbox
        ' further down is off.
        ISS_Task1 = "Name: " + Chr(34) + "desktopicon" + Chr(34) + "; Description: " + Chr(34) + "{cm:CreateDesktopIcon}" + Chr(34) + "; GroupDescription: " + Chr(34) + "{cm:AdditionalIcons}" + Chr(34) + "; Flags: unchecked" + vbCrLf
        ISS_Task2 = "Name: " + Chr(34) + "quicklaunchicon" + Chr(34) + "; Description: " + Chr(34) + "{cm:CreateQuickLaunchIcon}" + Chr(34) + "; GroupDescription: " + Chr(34) + "{cm:AdditionalIcons}" + Chr(34) + "; Flags: unchecked; OnlyBelowVersion: 0,6.1" + vbCrLf
        ISS_App22 = vbCrLf
        ISS_FilesSection = "[Files]" + vbCrLf
        ' The main executable is always the first [Files] entry. Every ListView1 row follows it,
        ' including rows the validator found missing on disk.
        ISS_Files1 = "Source: " + Chr(34) + ExeBoxF1.Text + Chr(34) + "; DestDir: " + Chr(34) + "{app}" + Chr(34) + "; Flags: ignoreversion" + vbCrLf
        Dim i6 As Integer
        ISS_Files2 = ""
        For i6 = 0 To ListView1.Items.Count - 1
            ISS_Files2 = ISS_Files2 + "Source: " + Chr(34) + ListView1.Items(i6).SubItems(0).Text + Chr(34) + "; DestDir: " + Chr(34) + "{app}" + Chr(34) + "; Flags: ignoreversion" + vbCrLf
        Next

        ISS_App23 = vbCrLf
        ISS_IconsSection = "[Icons]" + vbCrLf
        ' The group icon is always written. The desktop and quick-launch icons depend on CheckBox7
        ' and CheckBox8 and refer to the tasks defined above.
        ISS_Icons1 = "Name: " + Chr(34) + "{group}\{#MyAppName}" + Chr(34) + "; Filename: " + Chr(34) + "{app}\{#MyAppExeName}" + Chr(34) + vbCrLf
        If CheckBox7.Checked = True Then
            ISS_Icons2 = "Name: " + Chr(34) + "{commondesktop}\{#MyAppName}" + Chr(34) + "; Filename: " + Chr(34) + "{app}\{#MyAppExeName}" + Chr(34) + "; Tasks: desktopicon" + vbCrLf
        Else
            ISS_Icons2 = ""
        End If
        If CheckBox8.Checked = True Then
            ISS_Icons3 = "Name: " + Chr(34) + "{userappdata}\Microsoft\Internet Explorer\Quick Launch\{#MyAppName}" + Chr(34) + "; Filename: " + Chr(34) + "{app}\{#MyAppExeName}" + Chr(34) + "; Tasks: quicklaunchicon" + vbCrLf
        Else
            ISS_Icons3 = ""
        End If
        ISS_App24 = vbCrLf
        Dim i7 As Integer
        Dim registrySection As String
        Dim registryLines As String
        Dim internalName As String
        ' A [Registry] section is written only while CheckBox11 is on. Otherwise the piece is
        ' empty and even the header is left out.
        If CheckBox11.Checked = True Then
            registryLines = ""
            internalName = iNameBoxF1.Text
            registrySection = "[Registry]" + vbCrLf
            For i7 = 0 To ListView2.Items.Count - 1
                Dim extension As String
                extension = ListView2.Items(i7).SubItems(0).Text
                ' Each extension produces four lines. For extension "abc" and internal name
                ' "MyDoc", ".abc" maps to "MyDoc", "MyDoc" gets a description, its DefaultIcon
                ' points at the executable's icon 0, and shell\open\command gets ValueData
                ' """{app}\{#MyAppExeName}"" ""%1""". A dot is added in front, so a row written as
                ' ".abc" would become "..abc".
                registryLines = registryLines + "Root: HKCR; Subkey: " + Chr(34) + "." + extension + Chr(34) + "; ValueType: string; ValueName: " + Chr(34) + Chr(34) + "; ValueData: " + Chr(34) + internalName + Chr(34) + "; Flags: uninsdeletevalue" + vbCrLf + _
                "Root: HKCR; Subkey: " + Chr(34) + internalName + Chr(34) + "; ValueType: string; ValueName: " + Chr(34) + Chr(34) + "; ValueData: " + Chr(34) + "My Program File" + Chr(34) + "; Flags: uninsdeletekey" + vbCrLf + _
                "Root: HKCR; Subkey: " + Chr(34) + internalName + "\DefaultIcon" + Chr(34) + "; ValueType: string; ValueName: " + Chr(34) + Chr(34) + "; ValueData: " + Chr(34) + "{app}\{#MyAppExeName},0" + Chr(34) + vbCrLf + _
                "Root: HKCR; Subkey: " + Chr(34) + internalName + "\shell\open\command" + Chr(34) + "; ValueType: string; ValueName: " + Chr(34) + Chr(34) + "; ValueData: " + Chr(34) + Chr(34) + Chr(34) + "{app}\{#MyAppExeName}" + Chr(34) + Chr(34) + " " + Chr(34) + Chr(34) + "%1" + Chr(34) + Chr(34) + Chr(34) + vbCrLf
            Next
            ISS_Registry1 = registrySection + registryLines
        Else
            ISS_Registry1 = ""
        End If

        ISS_App25 = vbCrLf
        ISS_RunSection = "[Run]" + vbCrLf
        ' The [Run] entry offers to launch the program after installation. Its StringChange call
        ' doubles every ampersand in the application name inside the description.
        ISS_RunCMD = "Filename: " + Chr(34) + "{app}\{#MyAppExeName}" + Chr(34) + "; Description: " + Chr(34) + "{cm:LaunchProgram,{#StringChange(MyAppName, '&', '&&')}}" + Chr(34) + "; Flags: nowait postinstall skipifsilent" + vbCrLf
        ' Form20 decides whether Form2 still needs Show. Setting TopMost on and then off brings
        ' Form2 to the front without leaving it pinned above other windows.
        If Form20 = False Then
            Form2.Show()
        End If
        Form2.TopMost = True
        Form2.TopMost = False
        ' The join order differs from the variable numbers: ISS_App9 comes before ISS_App8, and
        ' the SignTool line ISS_App13 follows OutputBaseFilename. ISS_App20 to ISS_App25 are the
        ' blank lines between sections.
        Form2.TextBox1.Text = ISS_AppName + ISS_AppVersion + ISS_AppPublisher + ISS_AppURL + ISS_AppEXE + ISS_AppBlank + _
            ISS_SetupSection + ISS_YN64 + ISS_AppId + ISS_App1 + ISS_App2 + ISS_App3 + ISS_App4 + ISS_App5 + ISS_App6 + ISS_App7 + _
            ISS_App9 + ISS_App8 + ISS_App10 + ISS_App11 + ISS_App12 + ISS_App14 + ISS_App15 + ISS_App16 + ISS_App13 + ISS_App17 + ISS_App18 + ISS_App19 + ISS_App20 + _
            ISS_LanguageSection + ISS_Language + ISS_App21 + ISS_TaskSection + ISS_Task1 + ISS_Task2 + ISS_App22 + ISS_FilesSection + ISS_Files1 + ISS_Files2 + _
            ISS_App23 + ISS_IconsSection + ISS_Icons1 + ISS_Icons2 + ISS_Icons3 + ISS_App24 + ISS_Registry1 + ISS_App25 + ISS_RunSection + ISS_RunCMD

    End Sub

    ' ==============================================================================
    Private Sub NewToolStripMenuItem_Click(sender As System.Object, e As System.EventArgs) Handles NewToolStripMenuItem.Click

        ' Clears the text boxes and both lists but leaves ComboBox1, the radio buttons, the
        ' checkboxes and the language ticks unchanged. The next ValidT1 tick then disables
        ' generation because required fields are empty.
        VersionBoxF1.Text = ""
        CompanyBoxF1.Text = ""
        DirectoryBoxF1.Text = ""
        URLBoxF1.Text = ""
        LicenseBoxF1.Text = ""
        ExeBoxF1.Text = ""
        ListView1.Items.Clear()
        OutputBoxF1.Text = ""
        SetupBoxF1.Text = ""
        DescrBoxF1.Text = ""
        iNameBoxF1.Text = ""
        ListView2.Items.Clear()
    End Sub

    ' ==============================================================================
    Private Sub OpenToolStripMenuItem_Click(sender As System.Object, e As System.EventArgs) Handles OpenToolStripMenuItem.Click
        Dim OFD1 = New OpenFileDialog()
        With OFD1
            .Filter = "isScript project file|*.isc"
            .Multiselect = False
        End With

        If Directory.Exists(set002) = False Then
            OFD1.InitialDirectory = set002
        Else
            OFD1.InitialDirectory = set002
        End If

        ' The cursor changes only after OK. The Finally block restores it whether loading succeeds
        ' or throws.
        If OFD1.ShowDialog = DialogResult.OK Then
            Me.Cursor = Cursors.WaitCursor
            Dim filename As String
            Try
                filename = OFD1.FileName
                Dim arrayScript() As isScript
                ' The file holds an XML-serialized isScript array, so the serializer is built for
                ' isScript() and the result is assigned back to the array.
                Dim serializer As New Xml.Serialization.XmlSerializer(GetType(isScript()))
                Dim tmpclass As isScript
                ' Using closes the stream before any control is filled, so an exception while
                ' applying values does not leave the file open.
                Using fstream As New IO.FileStream(filename, FileMode.Open)
                    arrayScript = serializer.Deserialize(fstream)
                End Using
                ' Each element overwrites the same controls, so with several entries the last one
                ' decides. An empty array changes nothing yet still reports success.
                For Each tmpclass In arrayScript

                    With tmpclass
                        ' aArchitecture "0" selects RadioButton1a, the x64 choice in the
                        ' generator, and any other value selects RadioButton1b. The flags below
                        ' treat "0" as off and any other string, empty included, as on.
                        If .aArchitecture = "0" Then
                            RadioButton1a.Checked = True
                        Else
                            RadioButton1b.Checked = True
                        End If
                        ComboBox1.Text = .aName
                        VersionBoxF1.Text = .aVersion
                        CompanyBoxF1.Text = .aCompany
                        DirectoryBoxF1.Text = .aDirectory
                        URLBoxF1.Text = .aUrl
                        LicenseBoxF1.Text = .aLicense
                        OutputBoxF1.Text = .aOutput
                        SetupBoxF1.Text = .aSetup
                        ExeBoxF1.Text = .aExecutive
                        ' "0" marks an empty file list. Otherwise entries are comma-separated and
                        ' read by 1-based field index, so "a.dll,b.dll" adds two rows. Text
                        ' without a comma becomes a single row, so an empty string adds one blank
                        ' row.
                        If .aList1 <> "0" Then
                            Dim aList As String
                            Dim i1 As Integer
                            Dim i2 As Integer
                            aList = .aList1
                            If aList.Contains(",") Then
                                i1 = CountFields(aList, ",")
                                ListView1.Items.Clear()
                                For i2 = 1 To i1
                                    ListView1.Items.Add(NthField(aList, ",", i2))
                                Next
                            Else
                                ListView1.Items.Clear()
                                ListView1.Items.Add(aList)
                            End If
                        Else
                            ListView1.Items.Clear()
                        End If
                        If .aCheck3 = "0" Then
                            CheckBox3.Checked = False
                        Else
                            CheckBox3.Checked = True
                        End If
                        If .aCheck4 = "0" Then
                            CheckBox4.Checked = False
                        Else
                            CheckBox4.Checked = True
                        End If
                        If .aCheck5 = "0" Then
                            CheckBox5.Checked = False
                        Else
                            CheckBox5.Checked = True
                        End If
                        If .aCheck6 = "0" Then
                            CheckBox6.Checked = False
                        Else
                            CheckBox6.Checked = True
                        End If
                        If .aCheck7 = "0" Then
                            CheckBox7.Checked = False
                        Else
                            CheckBox7.Checked = True
                        End If
                        If .aCheck8 = "0" Then
                            CheckBox8.Checked = False
                        Else
                            CheckBox8.Checked = True
                        End If

                        Dim aLangs As String
                        Dim i3 As Integer
                        Dim i4 As Integer
                        aLangs = .aLanguage
                        ' Language flags are read by position. "1,0,1" checks items 0 and 2 and
                        ' unchecks item 1. Items beyond the stored count keep their current state,
                        ' and more fields than items would throw into the Catch.
                        i3 = CountFields(aLangs, ",")
                        For i4 = 1 To i3
                            If NthField(aLangs, ",", i4) = "1" Then
                                CheckedListBox1.SetItemChecked(i4 - 1, True)
                            Else
                                CheckedListBox1.SetItemChecked(i4 - 1, False)
                            End If
                        Next
                        If .aSigning = "0" Then
                            CheckBox9.Checked = False
                        Else
                            CheckBox9.Checked = True
                        End If
                        DescrBoxF1.Text = .aDescription
                        If .aAssociation = "0" Then
                            CheckBox11.Checked = False
                        Else
                            CheckBox11.Checked = True
                        End If
                        iNameBoxF1.Text = .aInternal

                        ' Extensions use the same format as the file list: "0" for empty,
                        ' otherwise comma-separated values.
                        If .aList2 <> "0" Then
                            Dim aExt As String
                            Dim x1 As Integer
                            Dim x2 As Integer
                            aExt = .aList2
                            If aExt.Contains(",") Then
                                x1 = CountFields(aExt, ",")
                                ListView2.Items.Clear()
                                For x2 = 1 To x1
                                    ListView2.Items.Add(NthField(aExt, ",", x2))
                                Next
                            Else
                                ListView2.Items.Clear()
                                ListView2.Items.Add(aExt)
                            End If
                        Else
                            ListView2.Items.Clear()
                        End If
                        ' xfile records the loaded path. The Catch blanks it again, so a failed
                        ' load leaves no current file set.
                        xfile = filename
                    End With

                Next
                ' The success message is shown in CornflowerBlue, and StatusT1 is enabled at the
                ' same time.
                ToolStripStatusLabel1.Text = "Data loaded sucessfully...  "
                ToolStripStatusLabel1.ForeColor = Color.CornflowerBlue
                ToolStripStatusLabel1.Visible = True
                StatusT1.Enabled = True

            Catch ex As Exception
                ' Any failure lands here with its exception message, from malformed XML to a
                ' language index out of range. Controls set before the failure keep their new
                ' values.
                MsgBox("An error has occurred: " & ex.Message)
                Me.Cursor = Cursors.Default
                xfile = ""

            Finally
                Me.Cursor = Cursors.Default

            End Try

        End If

    End Sub



End Class
