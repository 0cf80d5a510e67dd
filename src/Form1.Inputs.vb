Option Explicit On
Imports System.IO
Imports System.Xml

Partial Public Class Form1
    Inherits System.Windows.Forms.Form

    Private Sub ToolStripButton3_Click(sender As System.Object, e As System.EventArgs) Handles ToolStripButton3.Click
        OutputBoxF1.Text = set002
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
        If set015 = "1" Then CheckBox3.Checked = True Else CheckBox3.Checked = False
        If set016 = "1" Then CheckBox4.Checked = True Else CheckBox4.Checked = False
        ' When setting CheckBox5 changes its value, CheckBox5_CheckedChanged runs first. It either
        ' enables CheckBox6, or clears and disables it, before set018 is applied on the next line.
        If set017 = "1" Then CheckBox5.Checked = True Else CheckBox5.Checked = False
        If set018 = "1" Then CheckBox6.Checked = True Else CheckBox6.Checked = False
        If set019 = "1" Then CheckBox7.Checked = True Else CheckBox7.Checked = False
        If set020 = "1" Then CheckBox8.Checked = True Else CheckBox8.Checked = False
        ' CheckBox9 is enabled only when set021, set022 and set023 are all set, meaning neither ""
        ' nor "0". When enabled, set007 = "1" checks it, but any other value leaves its current
        ' check as it is.
        Dim set21, set22, set23 As Boolean
        If set021 = "" Or set021 = "0" Then set21 = False Else set21 = True
        If set022 = "" Or set022 = "0" Then set22 = False Else set22 = True
        If set023 = "" Or set023 = "0" Then set23 = False Else set23 = True
        If set21 = True And set22 = True And set23 = True Then
            If set007 = "1" Then
                CheckBox9.Checked = True
            End If
            CheckBox9.Enabled = True
        Else
            CheckBox9.Enabled = False
        End If
        ' Changing CheckBox11 runs CheckBox11_CheckedChanged, which enables or disables both
        ' file-type boxes to match.
        If set008 = "1" Then
            CheckBox11.Checked = True
        Else
            CheckBox11.Checked = False
        End If
    End Sub

    ''' <summary>
    ''' When set001 is "1", FormB opens without asking. Otherwise it opens only if the user answers
    ''' Yes.
    ''' </summary>
    Private Sub UpdatesToolStripMenuItem_Click(sender As System.Object, e As System.EventArgs) Handles UpdatesToolStripMenuItem.Click
        Dim showUpdates = False
        If set001 = "1" Then showUpdates = True Else If MessageBox.Show("Are you sure you want to access developer's web site?", "Accessing the web", MessageBoxButtons.YesNo, MessageBoxIcon.Question) = Windows.Forms.DialogResult.Yes Then showUpdates = True
        If showUpdates = True Then FormB.Show()
    End Sub

    Private Sub DownloadUpdatesToolStripMenuItem_Click(sender As System.Object, e As System.EventArgs) Handles DownloadUpdatesToolStripMenuItem.Click
        ' Uses the same set001 rule as the Updates item. Process.Start hands the address to the
        ' system's default handler.
        If set001 = "1" Then System.Diagnostics.Process.Start("http://downloads.example/win/update.php") Else If MessageBox.Show("Are you sure you want to access developer's web site to download software updates?", "Accessing the web", MessageBoxButtons.YesNo, MessageBoxIcon.Question) = Windows.Forms.DialogResult.Yes Then System.Diagnostics.Process.Start("http://downloads.example/win/update.php")
    End Sub


    ''' <summary>
    ''' Rebuilds the boxes that follow the application name, each one only when its checkbox is on.
    ''' With CheckBox2, DirectoryBoxF1 becomes company/name, or stays empty when the company is
    ''' empty. With CheckBox12 and set010 = "1", the first ListView2 caption is appended, for
    ''' example "Editor" and "txt" give "Editor.txt". Any exception is swallowed.
    ''' </summary>
    Private Sub ComboBox1_TextChanged(sender As Object, e As System.EventArgs) Handles ComboBox1.TextChanged
        Try
            If CheckBox2.Checked = True Then
                If CompanyBoxF1.Text = "" Then
                    DirectoryBoxF1.Text = CompanyBoxF1.Text
                Else
                    DirectoryBoxF1.Text = CompanyBoxF1.Text & "/" & ComboBox1.Text
                End If
            End If
            If CheckBox10.Checked = True Then
                DescrBoxF1.Text = ComboBox1.Text
            End If
            If CheckBox12.Checked = True Then
                If set010 = "1" And ListView2.Items.Count >= 1 Then
                    iNameBoxF1.Text = ComboBox1.Text & "." & ListView2.Items.Item(0).SubItems(0).Text
                Else
                    iNameBoxF1.Text = ComboBox1.Text
                End If
            End If

        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' Reads AppName from each Apps/Names node of settingsxml1. The names are appended to ComboBox1
    ''' without clearing its existing items. With no Try here, a missing file or AppName element
    ''' raises to the caller.
    ''' </summary>
    Public Sub LoadApp()
        ListView1.Items.Clear()
        Dim appNodes As XmlNodeList
        Dim doc As New System.Xml.XmlDocument
        doc.Load(settingsxml1)
        appNodes = doc.SelectNodes("Apps/Names")
        Dim appNode As XmlNode
        Dim appName As String
        Dim appNames As New ArrayList
        For Each appNode In appNodes
            appName = appNode.SelectSingleNode("AppName").InnerText
            appNames.Add(appName)
            ' Re-sorting after every add still leaves the list fully sorted after the last node.
            If set005 = "1" Then appNames.Sort()
        Next
        For Each appName In appNames
            ComboBox1.Items.Add(appName)
        Next
        If ComboBox1.Items.Count >= 1 Then
            ' Selecting index 0 changes ComboBox1's text, which runs ComboBox1_TextChanged and
            ' fills the dependent boxes.
            ComboBox1.SelectedIndex = 0
        End If
    End Sub

    ''' <summary>
    ''' Applies the same company/name rule as ComboBox1_TextChanged, but gated by CheckBox1 instead
    ''' of CheckBox2.
    ''' </summary>
    Private Sub CompanyBoxF1a_TextChanged(sender As System.Object, e As System.EventArgs) Handles CompanyBoxF1.TextChanged
        If CheckBox1.Checked = True Then
            If CompanyBoxF1.Text = "" Then
                DirectoryBoxF1.Text = CompanyBoxF1.Text
            Else
                DirectoryBoxF1.Text = CompanyBoxF1.Text & "/" & ComboBox1.Text
            End If
        End If
    End Sub

    Private Sub ListView1_DragEnter(sender As Object, e As System.Windows.Forms.DragEventArgs) Handles ListView1.DragEnter
        If (e.Data.GetDataPresent(DataFormats.FileDrop)) Then e.Effect = DragDropEffects.Copy
    End Sub

    ''' <summary>
    ''' Adds each dropped file that is not a folder, is not already listed and contains no comma.
    ''' The duplicate check compares the exact full-path text. Commas are refused because the save
    ''' handlers store this list joined by commas, so a comma in a path would split it into two
    ''' items on load.
    ''' </summary>
    Private Sub ListView1_DragDrop(sender As Object, e As System.Windows.Forms.DragEventArgs) Handles ListView1.DragDrop
        Dim files() As String = e.Data.GetData(DataFormats.FileDrop, False)
        For i As Integer = 0 To files.Length - 1
            Dim fileinfo As New IO.FileInfo(files(i))
            If (fileinfo.Attributes And IO.FileAttributes.Directory) <> IO.FileAttributes.Directory Then
                Dim count As Integer = 0
                For j As Integer = 0 To ListView1.Items.Count - 1
                    If ListView1.Items.Item(j).SubItems(0).Text = fileinfo.FullName Then count = count + 1
                Next
                If count = 0 Then
                    If fileinfo.FullName.Contains(",") = False Then
                        ListView1.Items.Add(fileinfo.FullName)
                    End If
                End If
            End If
        Next
    End Sub

    ''' <summary>
    ''' The tooltip shows the full path of the first selected item, which a narrow column may cut
    ''' off.
    ''' </summary>
    Private Sub ListView1_SelectedIndexChanged(sender As System.Object, e As System.EventArgs) Handles ListView1.SelectedIndexChanged
        If ListView1.SelectedItems.Count >= 1 Then
            Dim index As Integer = ListView1.SelectedItems(0).Index
            Dim fileName = ListView1.Items(index).SubItems(0).Text
            ToolTip1.SetToolTip(Me.ListView1, fileName)
        Else
            ToolTip1.SetToolTip(Me.ListView1, "")
        End If
    End Sub

    ''' <summary>
    ''' Removes only the first selected item, even if several are selected.
    ''' </summary>
    Private Sub RemoveToolStripMenuItem1_Click(sender As System.Object, e As System.EventArgs) Handles RemoveToolStripMenuItem1.Click
        If ListView1.SelectedItems.Count >= 1 Then
            Dim index As Integer = ListView1.SelectedItems(0).Index
            ListView1.Items.RemoveAt(index)
        End If
    End Sub

    Private Sub RemoveAllToolStripMenuItem1_Click(sender As System.Object, e As System.EventArgs) Handles RemoveAllToolStripMenuItem1.Click
        ListView1.Items.Clear()
    End Sub

    ''' <summary>
    ''' Runs on every tick, so the single column keeps following the list's width after a resize.
    ''' </summary>
    Private Sub LayoutT1_Tick(sender As System.Object, e As System.EventArgs) Handles LayoutT1.Tick
        ListView1.Columns(0).Width = ListView1.Width - 21
    End Sub

    Private Sub ExeBoxF1_DragEnter(sender As Object, e As System.Windows.Forms.DragEventArgs) Handles ExeBoxF1.DragEnter
        If (e.Data.GetDataPresent(DataFormats.FileDrop)) Then e.Effect = DragDropEffects.Copy
    End Sub

    ''' <summary>
    ''' Only the first dropped path is examined. It must be a file whose extension, compared in
    ''' lowercase, is exe. Anything else shows a message and leaves the box unchanged.
    ''' </summary>
    Private Sub ExeBoxF1_DragDrop(sender As Object, e As System.Windows.Forms.DragEventArgs) Handles ExeBoxF1.DragDrop
        Dim files() As String = e.Data.GetData(DataFormats.FileDrop, False)
        For i As Integer = 0 To 0
            Dim fileinfo As New IO.FileInfo(files(i))
            If (fileinfo.Attributes And IO.FileAttributes.Directory) <> IO.FileAttributes.Directory Then
                If xGetExt(fileinfo.FullName).ToLower = "exe" Then ExeBoxF1.Text = fileinfo.FullName Else MsgBox("Please select an executive file.") : Exit Sub
            Else
                MsgBox("Please select a file.")
                Exit Sub
            End If
        Next
    End Sub

    Private Sub LicenseBoxF1_DragEnter(sender As Object, e As System.Windows.Forms.DragEventArgs) Handles LicenseBoxF1.DragEnter
        If (e.Data.GetDataPresent(DataFormats.FileDrop)) Then e.Effect = DragDropEffects.Copy
    End Sub

    ''' <summary>
    ''' Follows the same first-path-only rule as ExeBoxF1_DragDrop, but accepts the extensions txt
    ''' or rtf in any letter case.
    ''' </summary>
    Private Sub LicenseBoxF1_DragDrop(sender As Object, e As System.Windows.Forms.DragEventArgs) Handles LicenseBoxF1.DragDrop
        Dim files() As String = e.Data.GetData(DataFormats.FileDrop, False)
        For i As Integer = 0 To 0
            Dim fileinfo As New IO.FileInfo(files(i))
            If (fileinfo.Attributes And IO.FileAttributes.Directory) <> IO.FileAttributes.Directory Then
                If xGetExt(fileinfo.FullName).ToLower = "txt" Or xGetExt(fileinfo.FullName).ToLower = "rtf" Then LicenseBoxF1.Text = fileinfo.FullName Else MsgBox("Please select a file that an extension of .txt or .rtf.") : Exit Sub
            Else
                MsgBox("Please select a file.")
                Exit Sub
            End If
        Next
    End Sub

    Private Sub SelectButton1_Click(sender As System.Object, e As System.EventArgs) Handles SelectButton1.Click
        For i As Integer = 0 To CheckedListBox1.Items.Count - 1
            CheckedListBox1.SetItemChecked(i, True)
        Next
    End Sub

    Private Sub DeselectButton1_Click(sender As System.Object, e As System.EventArgs) Handles DeselectButton1.Click
        For i As Integer = 0 To CheckedListBox1.Items.Count - 1
            CheckedListBox1.SetItemChecked(i, False)
        Next
    End Sub

    Function xGetItsDirectory(ByVal f As String) As String
        Return System.IO.Path.GetDirectoryName(f)
    End Function

    Function xGetFName1(ByVal f As String) As String
        Return System.IO.Path.GetFileName(f)
    End Function

    Function xGetFName2(ByVal f As String) As String
        Return System.IO.Path.GetFileNameWithoutExtension(f)
    End Function

    ''' <summary>
    ''' Returns the extension without its dot by cutting the name after the base name's length. For
    ''' "setup.EXE", the base "setup" has 5 characters, so the result is Mid from position 7, "EXE".
    ''' For "a.tar.gz" it is "gz", and for "README" Mid starts past the end and gives "". Case is
    ''' kept, so callers lowercase the result.
    ''' </summary>
    Function xGetExt(ByVal f As String) As String
        Dim fileName As String = System.IO.Path.GetFileName(f)
        Dim baseName As String = System.IO.Path.GetFileNameWithoutExtension(f)
        Return Mid(fileName, Len(baseName) + 2)
    End Function

    ''' <summary>
    ''' Unchecking CheckBox5 clears CheckBox6 before disabling it, so the save handlers then write
    ''' aCheck6 as "0".
    ''' </summary>
    Private Sub CheckBox5_CheckedChanged(sender As System.Object, e As System.EventArgs) Handles CheckBox5.CheckedChanged
        If CheckBox5.Checked = True Then
            CheckBox6.Enabled = True
        Else
            CheckBox6.Checked = False
            CheckBox6.Enabled = False
        End If
    End Sub

    Private Sub OutputBoxF1_DragEnter(sender As Object, e As System.Windows.Forms.DragEventArgs) Handles OutputBoxF1.DragEnter
        If (e.Data.GetDataPresent(DataFormats.FileDrop)) Then e.Effect = DragDropEffects.Copy
    End Sub

    ''' <summary>
    ''' Follows the same first-path-only rule, but accepts only a folder.
    ''' </summary>
    Private Sub OutputBoxF1_DragDrop(sender As Object, e As System.Windows.Forms.DragEventArgs) Handles OutputBoxF1.DragDrop
        Dim files() As String = e.Data.GetData(DataFormats.FileDrop, False)
        For i As Integer = 0 To 0
            Dim fileinfo As New IO.FileInfo(files(i))
            If (fileinfo.Attributes And IO.FileAttributes.Directory) = IO.FileAttributes.Directory Then
                OutputBoxF1.Text = fileinfo.FullName
            Else
                MsgBox("Please select a folder.")
                Exit Sub
            End If
        Next
    End Sub

    ''' <summary>
    ''' Opens the folder browser on OutputBoxF1's path when it has one, and falls back to the
    ''' desktop if that path is rejected. The box changes only when the dialog returns OK.
    ''' </summary>
    Private Sub SetButton1_Click(sender As System.Object, e As System.EventArgs) Handles SetButton1.Click
        Dim fbd As New FolderBrowserDialog
        With fbd
            If OutputBoxF1.Text <> "" Then
                Try
                    .SelectedPath = OutputBoxF1.Text
                Catch ex As Exception
                    .RootFolder = Environment.SpecialFolder.Desktop
                    .SelectedPath = 0
                End Try
            Else
                .RootFolder = Environment.SpecialFolder.Desktop
                .SelectedPath = 0
            End If
            .Description = "Please choose a folder path where to open files."
            If .ShowDialog = DialogResult.OK Then
                OutputBoxF1.Text = .SelectedPath
            End If
        End With
    End Sub

    Private Sub CheckBox11_CheckedChanged(sender As System.Object, e As System.EventArgs) Handles CheckBox11.CheckedChanged
        If CheckBox11.Checked = True Then
            FTypesBoxF1.Enabled = True
            FTypesBoxF2.Enabled = True
        Else
            FTypesBoxF1.Enabled = False
            FTypesBoxF2.Enabled = False
        End If
    End Sub

    ''' <summary>
    ''' AddButton1 is enabled only for a single type: at least one non-space character and no space,
    ''' dot or comma. For example "txt" enables it, while ".txt" or "txt,doc" disable it.
    ''' </summary>
    Private Sub FTypesBoxF1a_TextChanged(sender As System.Object, e As System.EventArgs) Handles FTypesBoxF1.TextChanged
        Dim fileType As String
        fileType = FTypesBoxF1.Text
        Dim hasText As Integer
        If Len(Replace(fileType, " ", "")) >= 1 Then hasText = 1 Else hasText = 0
        Dim isOneType As Integer
        If fileType.Contains(" ") = True Or fileType.Contains(".") = True Or fileType.Contains(",") = True Then isOneType = 0 Else isOneType = 1
        If hasText = 1 And isOneType = 1 Then AddButton1.Enabled = True Else AddButton1.Enabled = False
    End Sub

    ''' <summary>
    ''' AddButton2 is enabled only for a list: at least two non-space characters, at least one
    ''' comma, and no space or dot. For example "txt,doc" enables it, while "txt" or "txt, doc" do
    ''' not.
    ''' </summary>
    Private Sub FTypesBoxF2a_TextChanged(sender As System.Object, e As System.EventArgs) Handles FTypesBoxF2.TextChanged
        Dim fileTypes As String
        fileTypes = FTypesBoxF2.Text
        Dim hasText As Integer
        If Len(Replace(fileTypes, " ", "")) >= 2 Then hasText = 1 Else hasText = 0
        Dim isList As Integer
        If fileTypes.Contains(" ") = True Or fileTypes.Contains(".") = True Then isList = 0 Else If fileTypes.Contains(",") = True Then isList = 1 Else isList = 0
        If hasText = 1 And isList = 1 Then AddButton2.Enabled = True Else AddButton2.Enabled = False

    End Sub

    ''' <summary>
    ''' Enter adds the type directly, bypassing AddButton1's Enabled state, so this repeats the
    ''' check from FTypesBoxF1a_TextChanged. A type already in ListView2 under the exact same
    ''' caption is not added again.
    ''' </summary>
    Private Sub FTypesBoxF1_KeyDown(sender As Object, e As System.Windows.Forms.KeyEventArgs) Handles FTypesBoxF1.KeyDown
        Dim fileType As String
        fileType = FTypesBoxF1.Text
        Dim hasText As Integer
        If Len(Replace(fileType, " ", "")) >= 1 Then hasText = 1 Else hasText = 0
        Dim isOneType As Integer
        If fileType.Contains(" ") = True Or fileType.Contains(".") = True Or fileType.Contains(",") = True Then isOneType = 0 Else isOneType = 1
        If hasText = 1 And isOneType = 1 Then
            If e.KeyCode = Keys.Enter Then
                Dim count As Integer = 0
                For i As Integer = 0 To ListView2.Items.Count - 1
                    If ListView2.Items.Item(i).SubItems(0).Text = fileType Then
                        count = count + 1
                    End If
                Next
                If (count = 0) Then
                    ListView2.Items.Add(fileType)
                    ' When set009 is "1", the box is cleared after a successful add. A duplicate
                    ' leaves the box's text in place.
                    If set009 = "1" Then FTypesBoxF1.Text = ""
                End If
            End If
        End If
    End Sub

    ''' <summary>
    ''' Does not validate the text itself. It relies on FTypesBoxF1a_TextChanged having enabled the
    ''' button only for a valid single type.
    ''' </summary>
    Private Sub AddButton1_Click(sender As System.Object, e As System.EventArgs) Handles AddButton1.Click
        Dim fileType As String
        fileType = FTypesBoxF1.Text
        Dim count As Integer
        count = 0
        For i As Integer = 0 To ListView2.Items.Count - 1
            If ListView2.Items.Item(i).SubItems(0).Text = fileType Then
                count = count + 1
            End If
        Next
        If count = 0 Then
            ListView2.Items.Add(fileType)
            If set009 = "1" Then FTypesBoxF1.Text = ""
        End If
    End Sub

    ''' <summary>
    ''' Splits the text on commas and removes spaces from each field. Empty fields and captions
    ''' already in ListView2 are skipped. Items added earlier in the loop count as present, so
    ''' "txt,,txt,doc" adds only txt and doc.
    ''' </summary>
    Private Sub AddButton2_Click(sender As System.Object, e As System.EventArgs) Handles AddButton2.Click
        Dim fileType As String
        Dim nTypes As Integer
        Try
            nTypes = CountFields(FTypesBoxF2.Text, ",")
            For i As Integer = 1 To nTypes
                fileType = Replace(NthField(FTypesBoxF2.Text, ",", i), " ", "")
                If fileType <> "" And Not ListView2.Items.Cast(Of ListViewItem)().Any(Function(item) item.Text = fileType) Then ListView2.Items.Add(fileType)
            Next
            If set009 = "1" Then FTypesBoxF2.Text = ""
        Catch ex As Exception
            MsgBox("an error has occurred: " & ex.Message)
        End Try
    End Sub

    Private Sub RemoveToolStripMenuItem_Click(sender As System.Object, e As System.EventArgs) Handles RemoveToolStripMenuItem.Click
        If ListView2.SelectedItems.Count >= 1 Then
            Dim index As Integer = ListView2.SelectedItems(0).Index
            ListView2.Items.RemoveAt(index)
        End If
    End Sub

    Private Sub RemoveAllToolStripMenuItem_Click(sender As System.Object, e As System.EventArgs) Handles RemoveAllToolStripMenuItem.Click
        ListView2.Items.Clear()
    End Sub

    ''' <summary>
    ''' Polls ListView2's item count and compares it with LV2Count. Only when the count differs does
    ''' it rebuild iNameBoxF1, using the same rule as ComboBox1_TextChanged. It then stores the new
    ''' count so the rebuild happens once per change.
    ''' </summary>
    Private Sub LayoutT2_Tick(sender As System.Object, e As System.EventArgs) Handles LayoutT2.Tick
        Try
            Dim itemCount As Integer
            itemCount = ListView2.Items.Count
            If itemCount <> LV2Count Then
                If CheckBox12.Checked = True Then
                    If set010 = "1" And ListView2.Items.Count >= 1 Then
                        iNameBoxF1.Text = ComboBox1.Text & "." & ListView2.Items.Item(0).SubItems(0).Text
                    Else
                        iNameBoxF1.Text = ComboBox1.Text
                    End If
                End If
                LV2Count = itemCount
            End If
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' EncryptText and DecryptText pass identical arguments to RijndaelSimple. Changing any of them
    ''' in one function but not the other leaves previously encrypted text unreadable by
    ''' DecryptText.
    ''' </summary>
    Public Function EncryptText(ByVal s As String) As String
        Return RijndaelSimple.Encrypt(s, _
                                   "YOUR_PASSPHRASE", _
                                   "YOUR_SALT", _
                                   "SHA1", _
                                   2, _
                                   "@1B2c3D4e5F6g7H8", _
                                   256)
    End Function

    Public Function DecryptText(ByVal s As String) As String
        Return RijndaelSimple.Decrypt(s, _
                                   "YOUR_PASSPHRASE", _
                                   "YOUR_SALT", _
                                   "SHA1", _
                                   2, _
                                   "@1B2c3D4e5F6g7H8", _
                                   256)
    End Function


End Class
