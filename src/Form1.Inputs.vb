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
        If set017 = "1" Then CheckBox5.Checked = True Else CheckBox5.Checked = False
        If set018 = "1" Then CheckBox6.Checked = True Else CheckBox6.Checked = False
        If set019 = "1" Then CheckBox7.Checked = True Else CheckBox7.Checked = False
        If set020 = "1" Then CheckBox8.Checked = True Else CheckBox8.Checked = False
        Dim A1, A2, A3 As Boolean
        If set021 = "" Or set021 = "0" Then A1 = False Else A1 = True
        If set022 = "" Or set022 = "0" Then A2 = False Else A2 = True
        If set023 = "" Or set023 = "0" Then A3 = False Else A3 = True
        If A1 = True And A2 = True And A3 = True Then
            If set007 = "1" Then
                CheckBox9.Checked = True
            End If
            CheckBox9.Enabled = True
        Else
            CheckBox9.Enabled = False
        End If
        If set008 = "1" Then
            CheckBox11.Checked = True
        Else
            CheckBox11.Checked = False
        End If
    End Sub

    Private Sub UpdatesToolStripMenuItem_Click(sender As System.Object, e As System.EventArgs) Handles UpdatesToolStripMenuItem.Click
        Dim A001 = False
        If set001 = "1" Then A001 = True Else If MessageBox.Show("Are you sure you want to access developer's web site?", "Accessing the web", MessageBoxButtons.YesNo, MessageBoxIcon.Question) = Windows.Forms.DialogResult.Yes Then A001 = True
        If A001 = True Then FormB.Show()
    End Sub

    Private Sub DownloadUpdatesToolStripMenuItem_Click(sender As System.Object, e As System.EventArgs) Handles DownloadUpdatesToolStripMenuItem.Click
        If set001 = "1" Then System.Diagnostics.Process.Start("http://downloads.example/win/update.php") Else If MessageBox.Show("Are you sure you want to access developer's web site to download software updates?", "Accessing the web", MessageBoxButtons.YesNo, MessageBoxIcon.Question) = Windows.Forms.DialogResult.Yes Then System.Diagnostics.Process.Start("http://downloads.example/win/update.php")
    End Sub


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

    Public Sub LoadApp()
        ListView1.Items.Clear()
        Dim lvs As XmlNodeList
        Dim doc As New System.Xml.XmlDocument
        doc.Load(settingsxml1)
        lvs = doc.SelectNodes("Apps/Names")
        Dim Versions As XmlNode
        Dim versionA, Ver3 As String
        Dim Ver2 As New ArrayList
        For Each Versions In lvs
            versionA = Versions.SelectSingleNode("AppName").InnerText
            Dim i As Integer = Ver2.Add(versionA)
            If set005 = "1" Then Ver2.Sort()
        Next
        For Each Ver3 In Ver2
            ComboBox1.Items.Add(Ver3)
        Next
        If ComboBox1.Items.Count >= 1 Then
            ComboBox1.SelectedIndex = 0
        End If
    End Sub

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

    Private Sub ListView1_DragDrop(sender As Object, e As System.Windows.Forms.DragEventArgs) Handles ListView1.DragDrop
        Dim files() As String = e.Data.GetData(DataFormats.FileDrop, False)
        For i As Integer = 0 To files.Length - 1
            Dim fileinfo As New IO.FileInfo(files(i))
            If (fileinfo.Attributes And IO.FileAttributes.Directory) <> IO.FileAttributes.Directory Then
                Dim QQQ1 As Integer = 0
                For QQQ As Integer = 0 To ListView1.Items.Count - 1
                    If ListView1.Items.Item(QQQ).SubItems(0).Text = fileinfo.FullName Then QQQ1 = QQQ1 + 1
                Next
                If QQQ1 = 0 Then
                    If fileinfo.FullName.Contains(",") = False Then
                        ListView1.Items.Add(fileinfo.FullName)
                    End If
                End If
            End If
        Next
    End Sub

    Private Sub ListView1_SelectedIndexChanged(sender As System.Object, e As System.EventArgs) Handles ListView1.SelectedIndexChanged
        If ListView1.SelectedItems.Count >= 1 Then
            Dim index As Integer = ListView1.SelectedItems(0).Index
            Dim LB1 = ListView1.Items(index).SubItems(0).Text
            ToolTip1.SetToolTip(Me.ListView1, LB1)
        Else
            ToolTip1.SetToolTip(Me.ListView1, "")
        End If
    End Sub

    Private Sub RemoveToolStripMenuItem1_Click(sender As System.Object, e As System.EventArgs) Handles RemoveToolStripMenuItem1.Click
        If ListView1.SelectedItems.Count >= 1 Then
            Dim index As Integer = ListView1.SelectedItems(0).Index
            ListView1.Items.RemoveAt(index)
        End If
    End Sub

    Private Sub RemoveAllToolStripMenuItem1_Click(sender As System.Object, e As System.EventArgs) Handles RemoveAllToolStripMenuItem1.Click
        ListView1.Items.Clear()
    End Sub

    Private Sub LayoutT1_Tick(sender As System.Object, e As System.EventArgs) Handles LayoutT1.Tick
        ListView1.Columns(0).Width = ListView1.Width - 21
    End Sub

    Private Sub ExeBoxF1_DragEnter(sender As Object, e As System.Windows.Forms.DragEventArgs) Handles ExeBoxF1.DragEnter
        If (e.Data.GetDataPresent(DataFormats.FileDrop)) Then e.Effect = DragDropEffects.Copy
    End Sub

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
        Dim AAAA1t As String
        AAAA1t = System.IO.Path.GetDirectoryName(f)
        Return AAAA1t
    End Function

    Function xGetFName1(ByVal f As String) As String
        Dim AAAA1t As String
        AAAA1t = System.IO.Path.GetFileName(f)
        Return AAAA1t
    End Function

    Function xGetFName2(ByVal f As String) As String
        Dim AAAA1t As String
        AAAA1t = System.IO.Path.GetFileNameWithoutExtension(f)
        Return AAAA1t
    End Function

    Function xGetExt(ByVal f As String) As String
        Dim AAAA1t As String
        Dim AAAA, AAAA2 As String
        AAAA = System.IO.Path.GetFileName(f)
        AAAA2 = System.IO.Path.GetFileNameWithoutExtension(f)
        AAAA1t = Mid(AAAA, Len(AAAA2) + 2)
        Return AAAA1t
    End Function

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

    Private Sub FTypesBoxF1a_TextChanged(sender As System.Object, e As System.EventArgs) Handles FTypesBoxF1.TextChanged
        Dim FT1 As String
        FT1 = FTypesBoxF1.Text
        Dim B1 As Integer
        If Len(Replace(FT1, " ", "")) >= 1 Then B1 = 1 Else B1 = 0
        Dim B2 As Integer
        If FT1.Contains(" ") = True Or FT1.Contains(".") = True Or FT1.Contains(",") = True Then B2 = 0 Else B2 = 1
        If B1 = 1 And B2 = 1 Then AddButton1.Enabled = True Else AddButton1.Enabled = False
    End Sub

    Private Sub FTypesBoxF2a_TextChanged(sender As System.Object, e As System.EventArgs) Handles FTypesBoxF2.TextChanged
        Dim FT2 As String
        FT2 = FTypesBoxF2.Text
        Dim B1 As Integer
        If Len(Replace(FT2, " ", "")) >= 2 Then B1 = 1 Else B1 = 0
        Dim B2 As Integer
        If FT2.Contains(" ") = True Or FT2.Contains(".") = True Then B2 = 0 Else If FT2.Contains(",") = True Then B2 = 1 Else B2 = 0
        If B1 = 1 And B2 = 1 Then AddButton2.Enabled = True Else AddButton2.Enabled = False

    End Sub

    Private Sub FTypesBoxF1_KeyDown(sender As Object, e As System.Windows.Forms.KeyEventArgs) Handles FTypesBoxF1.KeyDown
        Dim FT1 As String
        FT1 = FTypesBoxF1.Text
        Dim B1 As Integer
        If Len(Replace(FT1, " ", "")) >= 1 Then B1 = 1 Else B1 = 0
        Dim B2 As Integer
        If FT1.Contains(" ") = True Or FT1.Contains(".") = True Or FT1.Contains(",") = True Then B2 = 0 Else B2 = 1
        If B1 = 1 And B2 = 1 Then
            If e.KeyCode = Keys.Enter Then
                Dim count As Integer = 0
                For i As Integer = 0 To ListView2.Items.Count - 1
                    If ListView2.Items.Item(i).SubItems(0).Text = FT1 Then
                        count = count + 1
                    End If
                Next
                If (count = 0) Then
                    ListView2.Items.Add(FT1)
                    If set009 = "1" Then FTypesBoxF1.Text = ""
                End If
            End If
        End If
    End Sub

    Private Sub AddButton1_Click(sender As System.Object, e As System.EventArgs) Handles AddButton1.Click
        Dim FT1 As String
        FT1 = FTypesBoxF1.Text
        Dim count As Integer
        count = 0
        For i As Integer = 0 To ListView2.Items.Count - 1
            If ListView2.Items.Item(i).SubItems(0).Text = FT1 Then
                count = count + 1
            End If
        Next
        If count = 0 Then
            ListView2.Items.Add(FT1)
            If set009 = "1" Then FTypesBoxF1.Text = ""
        End If
    End Sub

    Private Sub AddButton2_Click(sender As System.Object, e As System.EventArgs) Handles AddButton2.Click
        Dim FT1 As String
        Dim B1 As Integer
        Try
            B1 = CountFields(FTypesBoxF2.Text, ",")
            For FT3 As Integer = 1 To B1
                FT1 = Replace(NthField(FTypesBoxF2.Text, ",", FT3), " ", "")
                If FT1 <> "" And Not ListView2.Items.Cast(Of ListViewItem)().Any(Function(item) item.Text = FT1) Then ListView2.Items.Add(FT1)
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

    Private Sub LayoutT2_Tick(sender As System.Object, e As System.EventArgs) Handles LayoutT2.Tick
        Try
            Dim LV2Count2 As Integer
            LV2Count2 = ListView2.Items.Count
            If LV2Count2 <> LV2Count Then
                If CheckBox12.Checked = True Then
                    If set010 = "1" And ListView2.Items.Count >= 1 Then
                        iNameBoxF1.Text = ComboBox1.Text & "." & ListView2.Items.Item(0).SubItems(0).Text
                    Else
                        iNameBoxF1.Text = ComboBox1.Text
                    End If
                End If
                LV2Count = LV2Count2
            End If
        Catch ex As Exception
        End Try
    End Sub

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
