' Loads and saves a project as XML and shows the result on the form. DocOpen2 deserializes an
' array of isScript records from a file and copies each field into the form's controls. The two
' save handlers read the controls back into a one-element isScript array and serialize it. Check
' boxes and the radio choice are stored as "0"/"1" strings, and the two list views and the checked
' list box are flattened into comma-joined strings. xfile holds the current path: DocOpen2 and
' Save As set it, and plain Save writes to it.
Imports System.IO
Imports System.Xml.Serialization

Partial Public Class Form1
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Each record in the file overwrites the same controls, so with several records only the last
    ''' one's values remain on screen. Any exception, whether from opening, deserializing or filling
    ''' controls, shows a message box and clears xfile.
    ''' </summary>
    Sub DocOpen2(ByVal assofile As String)
        Cursor = Cursors.WaitCursor
        Try
            ' The serializer type must match the isScript() array that both save handlers write,
            ' or Deserialize throws and the Catch path runs.
            Dim serializer As XmlSerializer = New XmlSerializer(GetType(isScript()))
            Dim novo() As isScript
            ' FileMode.Open throws when the file is missing, which lands in the Catch. The Using
            ' block closes the file before any control is touched.
            Using stream As New FileStream(assofile, FileMode.Open)
                novo = CType(serializer.Deserialize(stream), isScript())
            End Using
            For Each scripts As isScript In novo

                ' Only the exact string "0" selects RadioButton1a; any other value, including a
                ' missing element read as Nothing, selects RadioButton1b.
                If scripts.aArchitecture = "0" Then
                    RadioButton1a.Checked = True
                Else
                    RadioButton1b.Checked = True
                End If

                ComboBox1.Text = scripts.aName
                VersionBoxF1.Text = scripts.aVersion
                CompanyBoxF1.Text = scripts.aCompany
                DirectoryBoxF1.Text = scripts.aDirectory
                URLBoxF1.Text = scripts.aUrl
                LicenseBoxF1.Text = scripts.aLicense
                OutputBoxF1.Text = scripts.aOutput
                SetupBoxF1.Text = scripts.aSetup
                ExeBoxF1.Text = scripts.aExecutive

                ' list1
                ' ---------------------
                Dim aCat As String = scripts.aList1
                ' "0" is the marker the save handlers write for an empty ListView1, so it clears
                ' the list instead of adding an item.
                If aCat <> "0" Then
                    If aCat.Contains(",") Then
                        ' Fields are fetched with 1-based indexes, matching the loop below; for
                        ' example "a,b,c" adds the items a, b and c in that order.
                        Dim nList As Integer = CountFields(aCat, ",")
                        ListView1.Items.Clear()
                        For i As Integer = 1 To nList
                            ListView1.Items.Add(NthField(aCat, ",", i))
                        Next
                    Else
                        ' A value with no comma is a single item and is added whole without
                        ' splitting.
                        ListView1.Items.Clear()
                        ListView1.Items.Add(aCat)
                    End If
                Else
                    ListView1.Items.Clear()
                End If

                ' For all six check boxes, only "0" unchecks; any other value checks the box.
                If scripts.aCheck3 = "0" Then
                    CheckBox3.Checked = False
                Else
                    CheckBox3.Checked = True
                End If
                If scripts.aCheck4 = "0" Then
                    CheckBox4.Checked = False
                Else
                    CheckBox4.Checked = True
                End If
                If scripts.aCheck5 = "0" Then
                    CheckBox5.Checked = False
                Else
                    CheckBox5.Checked = True
                End If
                If scripts.aCheck6 = "0" Then
                    CheckBox6.Checked = False
                Else
                    CheckBox6.Checked = True
                End If
                If scripts.aCheck7 = "0" Then
                    CheckBox7.Checked = False
                Else
                    CheckBox7.Checked = True
                End If
                If scripts.aCheck8 = "0" Then
                    CheckBox8.Checked = False
                Else
                    CheckBox8.Checked = True
                End If

                Dim aLangs As String = scripts.aLanguage
                ' aLanguage is positional, so flag i goes to item i-1; "1,0,1" checks items 0 and
                ' 2 and unchecks item 1. CheckedListBox1 must have at least as many items as
                ' flags, because SetItemChecked throws for an index past the end and the load then
                ' ends in the Catch.
                Dim nLangs As Integer = CountFields(aLangs, ",")
                For i As Integer = 1 To nLangs
                    Dim xLang As String = NthField(aLangs, ",", i)
                    If xLang = "1" Then
                        CheckedListBox1.SetItemChecked(i - 1, True)
                    Else
                        CheckedListBox1.SetItemChecked(i - 1, False)
                    End If
                Next

                If scripts.aSigning = "0" Then
                    CheckBox9.Checked = False
                Else
                    CheckBox9.Checked = True
                End If


                DescrBoxF1.Text = scripts.aDescription
                If scripts.aAssociation = "0" Then
                    CheckBox11.Checked = False
                Else
                    CheckBox11.Checked = True
                End If
                iNameBoxF1.Text = scripts.aInternal


                ' list2
                ' ---------------------
                Dim aExt As String = scripts.aList2
                ' Same encoding as list1: "0" means empty, a comma splits items, and anything else
                ' is a single item.
                If aExt <> "0" Then
                    If aExt.Contains(",") Then
                        Dim nList As Integer = CountFields(aExt, ",")
                        ListView2.Items.Clear()
                        For i As Integer = 1 To nList
                            ListView2.Items.Add(NthField(aExt, ",", i))
                        Next
                    Else
                        ListView2.Items.Clear()
                        ListView2.Items.Add(aExt)
                    End If
                Else
                    ListView2.Items.Clear()
                End If


                ' xfile is set inside the loop, so a file holding an empty array leaves xfile at
                ' its previous value.
                xfile = assofile

            Next

            ' The blue status text is greyed by StatusT1_Tick once the timer fires.
            ToolStripStatusLabel1.Text = "Data loaded sucessfully...  "
            ToolStripStatusLabel1.ForeColor = Color.CornflowerBlue
            ToolStripStatusLabel1.Visible = True
            StatusT1.Enabled = True
        Catch eX As Exception
            MsgBox("An error has occurred: " & eX.Message)
            Cursor = Cursors.Default
            ' With xfile cleared, a later plain Save has no path, and its FileStream call fails
            ' into that handler's Catch.
            xfile = ""

        Finally

            ' The Finally restores the cursor on both the success and the failure path.
            Cursor = Cursors.Default
        End Try


    End Sub


    'SAVING with SAME NAME
    '*************************************************************************************************
    Private Sub SaveToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SaveToolStripMenuItem.Click

        ' Writes the form state back to xfile using exactly the encoding DocOpen2 reads, so a
        ' saved file reloads to the same control state. If no file has been opened or saved yet,
        ' xfile is empty and creating the stream throws, which shows the error message.
        Try
            Dim novo(0) As isScript
            novo(0) = New isScript

            If RadioButton1a.Checked = True Then
                novo(0).aArchitecture = "0"
            Else
                novo(0).aArchitecture = "1"
            End If

            novo(0).aName = ComboBox1.Text

            novo(0).aVersion = VersionBoxF1.Text
            novo(0).aCompany = CompanyBoxF1.Text
            novo(0).aDirectory = DirectoryBoxF1.Text
            novo(0).aUrl = URLBoxF1.Text
            novo(0).aLicense = LicenseBoxF1.Text
            novo(0).aOutput = OutputBoxF1.Text
            novo(0).aSetup = SetupBoxF1.Text
            novo(0).aExecutive = ExeBoxF1.Text

            ' list1
            ' ======================
            If ListView1.Items.Count >= 1 Then
                Dim subSubStr As String = ""
                For i As Integer = 0 To ListView1.Items.Count - 1
                    ' Each item's first subitem text is followed by a comma. Items "a" and "b"
                    ' give "a,b,", and the Left call below trims that to "a,b".
                    subSubStr = subSubStr + (ListView1.Items(i).SubItems(0).Text) + ","
                Next
                ' The Count >= 1 guard matters here: with no items the length would be -1, and
                ' Strings.Left throws on a negative length.
                novo(0).aList1 = Strings.Left(subSubStr, Len(subSubStr) - 1)
            Else
                ' "0" marks an empty list, and DocOpen2 turns it back into a cleared list view.
                novo(0).aList1 = "0"
            End If

            If CheckBox3.Checked = False Then
                novo(0).aCheck3 = "0"
            Else
                novo(0).aCheck3 = "1"
            End If
            If CheckBox4.Checked = False Then
                novo(0).aCheck4 = "0"
            Else
                novo(0).aCheck4 = "1"
            End If
            If CheckBox5.Checked = False Then
                novo(0).aCheck5 = "0"
            Else
                novo(0).aCheck5 = "1"
            End If
            If CheckBox6.Checked = False Then
                novo(0).aCheck6 = "0"
            Else
                novo(0).aCheck6 = "1"
            End If
            If CheckBox7.Checked = False Then
                novo(0).aCheck7 = "0"
            Else
                novo(0).aCheck7 = "1"
            End If
            If CheckBox8.Checked = False Then
                novo(0).aCheck8 = "0"
            Else
                novo(0).aCheck8 = "1"
            End If


            ' Builds one flag per item in item order. Three items with only the second checked
            ' give "0,1,0". Indeterminate items are saved as "0".
            Dim aLangs As String = ""
            For i As Integer = 0 To CheckedListBox1.Items.Count - 1
                If CheckedListBox1.GetItemCheckState(i) = CheckState.Checked Then
                    aLangs = aLangs + "1,"
                Else
                    aLangs = aLangs + "0,"
                End If
            Next
            ' With an empty CheckedListBox1, aLangs is "" and Left gets -1, so the save ends in
            ' the Catch.
            novo(0).aLanguage = Strings.Left(aLangs, Len(aLangs) - 1)

            If CheckBox9.Checked = False Then
                novo(0).aSigning = "0"
            Else
                novo(0).aSigning = "1"
            End If


            novo(0).aDescription = DescrBoxF1.Text

            If CheckBox11.Checked = False Then
                novo(0).aAssociation = "0"
            Else
                novo(0).aAssociation = "1"
            End If

            novo(0).aInternal = iNameBoxF1.Text


            ' list2
            ' ======================
            If ListView2.Items.Count >= 1 Then
                Dim subSubStr As String = ""
                For i As Integer = 0 To ListView2.Items.Count - 1
                    subSubStr = subSubStr + (ListView2.Items(i).SubItems(0).Text) + ","
                Next
                novo(0).aList2 = Strings.Left(subSubStr, Len(subSubStr) - 1)
            Else
                novo(0).aList2 = "0"
            End If


            Dim Xserializer As XmlSerializer = New XmlSerializer(GetType(isScript()))
            ' FileMode.Create truncates an existing file, so the previous contents are replaced
            ' completely.
            Dim stream As FileStream = New FileStream(xfile, FileMode.Create)
            Xserializer.Serialize(stream, novo)

            ' The file is closed before the status update, so it is fully written before the form
            ' reports it as saved.
            stream.Close()
            ToolStripStatusLabel1.Text = "Saved...  "
            ToolStripStatusLabel1.ForeColor = Color.CornflowerBlue
            ToolStripStatusLabel1.Visible = True
            StatusT1.Enabled = True

        Catch eX As Exception
            MsgBox("An error has occurred: " & eX.Message)
        End Try

    End Sub



    'SAVING with DIFFERENT NAME or ASSIGN
    '*************************************************************************************************
    Private Sub SaveAsToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SaveAsToolStripMenuItem.Click

        Dim defpath As String
        ' Settings.set003 chooses the starting folder: "" or "0" means the desktop, and a stored
        ' folder that no longer exists falls back to the application data folder.
        If (Settings.set003 = "") Or (Settings.set003 = "0") Then
            defpath = Environment.GetFolderPath(Environment.SpecialFolder.Desktop)
        Else
            defpath = Settings.set003
            If Not Directory.Exists(defpath) Then
                defpath = System.IO.Path.GetFullPath(System.Environment.GetFolderPath(System.Environment.SpecialFolder.ApplicationData))
            End If
        End If
        Dim dlg As New SaveFileDialog
        dlg.Filter = "isScript project file|*.isc"
        dlg.InitialDirectory = defpath
        dlg.FileName = "Untitled"
        dlg.Title = "Saving a Colors list..."

        ' Cancelling the dialog leaves xfile and the file system untouched.
        If dlg.ShowDialog = Windows.Forms.DialogResult.OK Then
            Dim xdbs As String = dlg.FileName
            Dim xExtension As String = xGetExt(xdbs).ToLower
            ' The check compares the lowercased result of xGetExt, so "Proj.ISC" passes. A name
            ' with any other extension returns silently and writes nothing.
            If xExtension = "isc" Then
                Try
                    ' Builds the same one-record array as SaveToolStripMenuItem_Click, field for
                    ' field, so both save paths write identical XML for the same form state.
                    Dim novo(0) As isScript
                    novo(0) = New isScript

                    If RadioButton1a.Checked = True Then
                        novo(0).aArchitecture = "0"
                    Else
                        novo(0).aArchitecture = "1"
                    End If

                    novo(0).aName = ComboBox1.Text

                    novo(0).aVersion = VersionBoxF1.Text
                    novo(0).aCompany = CompanyBoxF1.Text
                    novo(0).aDirectory = DirectoryBoxF1.Text
                    novo(0).aUrl = URLBoxF1.Text
                    novo(0).aLicense = LicenseBoxF1.Text
                    novo(0).aOutput = OutputBoxF1.Text
                    novo(0).aSetup = SetupBoxF1.Text
                    novo(0).aExecutive = ExeBoxF1.Text


                    ' list1
                    ' ======================
                    If ListView1.Items.Count >= 1 Then
                        Dim subSubStr As String = ""
                        For i As Integer = 0 To ListView1.Items.Count - 1
                            subSubStr = subSubStr + (ListView1.Items(i).SubItems(0).Text) + ","
                        Next
                        novo(0).aList1 = Strings.Left(subSubStr, Len(subSubStr) - 1)
                    Else
                        novo(0).aList1 = "0"
                    End If

                    If CheckBox3.Checked = False Then
                        novo(0).aCheck3 = "0"
                    Else
                        novo(0).aCheck3 = "1"
                    End If
                    If CheckBox4.Checked = False Then
                        novo(0).aCheck4 = "0"
                    Else
                        novo(0).aCheck4 = "1"
                    End If
                    If CheckBox5.Checked = False Then
                        novo(0).aCheck5 = "0"
                    Else
                        novo(0).aCheck5 = "1"
                    End If
                    If CheckBox6.Checked = False Then
                        novo(0).aCheck6 = "0"
                    Else
                        novo(0).aCheck6 = "1"
                    End If
                    If CheckBox7.Checked = False Then
                        novo(0).aCheck7 = "0"
                    Else
                        novo(0).aCheck7 = "1"
                    End If
                    If CheckBox8.Checked = False Then
                        novo(0).aCheck8 = "0"
                    Else
                        novo(0).aCheck8 = "1"
                    End If


                    Dim aLangs As String = ""
                    For i As Integer = 0 To CheckedListBox1.Items.Count - 1
                        If CheckedListBox1.GetItemCheckState(i) = CheckState.Checked Then
                            aLangs = aLangs + "1,"
                        Else
                            aLangs = aLangs + "0,"
                        End If
                    Next
                    ' Like plain Save, an empty CheckedListBox1 makes this Left call throw, and
                    ' nothing is written.
                    novo(0).aLanguage = Strings.Left(aLangs, Len(aLangs) - 1)

                    If CheckBox9.Checked = False Then
                        novo(0).aSigning = "0"
                    Else
                        novo(0).aSigning = "1"
                    End If


                    novo(0).aDescription = DescrBoxF1.Text

                    If CheckBox11.Checked = False Then
                        novo(0).aAssociation = "0"
                    Else
                        novo(0).aAssociation = "1"
                    End If

                    novo(0).aInternal = iNameBoxF1.Text


                    ' list2
                    ' ======================
                    If ListView2.Items.Count >= 1 Then
                        Dim subSubStr As String = ""
                        For i As Integer = 0 To ListView2.Items.Count - 1
                            subSubStr = subSubStr + (ListView2.Items(i).SubItems(0).Text) + ","
                        Next
                        novo(0).aList2 = Strings.Left(subSubStr, Len(subSubStr) - 1)
                    Else
                        novo(0).aList2 = "0"
                    End If


                    Dim Xserializer As XmlSerializer = New XmlSerializer(GetType(isScript()))
                    ' FileMode.Create overwrites the chosen file, and the dialog's own overwrite
                    ' prompt is the only warning.
                    Dim stream As FileStream = New FileStream(xdbs, FileMode.Create)
                    Xserializer.Serialize(stream, novo)

                    stream.Close()

                    ' xfile changes only after Serialize succeeds, so a failed Save As keeps the
                    ' old target for plain Save.
                    xfile = xdbs

                    ToolStripStatusLabel1.Text = "Data successfully saved to " & xGetFName1(xdbs) & " ...  "
                    ToolStripStatusLabel1.ForeColor = Color.CornflowerBlue
                    ToolStripStatusLabel1.Visible = True
                    StatusT1.Enabled = True

                Catch eX As Exception
                    MsgBox("An error has occurred: " & eX.Message)
                End Try
            End If
        End If

    End Sub


    ''' <summary>
    ''' Fires once per message: it greys the status text and then disables itself until the next
    ''' load or save re-enables it.
    ''' </summary>
    Private Sub StatusT1_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles StatusT1.Tick
        ToolStripStatusLabel1.ForeColor = Color.LightGray
        StatusT1.Enabled = False
    End Sub

    ''' <summary>
    ''' Hiding is temporary, because each later load or save sets Visible back to True.
    ''' </summary>
    Private Sub ToolStripStatusLabel1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripStatusLabel1.Click
        ToolStripStatusLabel1.Visible = False
    End Sub

    ''' <summary>
    ''' The record that XmlSerializer reads and writes. Every field is a public String, so each one
    ''' becomes an XML element. Flags hold "0"/"1", and lists hold comma-joined text or "0" when
    ''' empty.
    ''' </summary>
    Public Class isScript

        ' package attributes
        '-------------------------
        Public aArchitecture As String
        Public aName As String
        Public aVersion As String
        Public aCompany As String
        Public aDirectory As String
        Public aUrl As String
        Public aLicense As String
        Public aOutput As String
        Public aSetup As String
        Public aExecutive As String

        ' --------------------------------------------------
        Public aList1 As String

        ''' <summary>
        ''' aCheck3 to aCheck8 map one-to-one onto CheckBox3 to CheckBox8 in both loading and
        ''' saving.
        ''' </summary>
        Public aCheck3 As String
        Public aCheck4 As String
        Public aCheck5 As String
        Public aCheck6 As String
        Public aCheck7 As String
        Public aCheck8 As String

        ''' <summary>
        ''' Comma-separated "0"/"1" flags, one per CheckedListBox1 item, taken by position.
        ''' </summary>
        Public aLanguage As String
        ''' <summary>
        ''' Holds CheckBox9's state as "0" or "1".
        ''' </summary>
        Public aSigning As String
        Public aDescription As String
        ''' <summary>
        ''' Holds CheckBox11's state as "0" or "1".
        ''' </summary>
        Public aAssociation As String
        Public aInternal As String

        ' --------------------------------------------------
        Public aList2 As String


        ' extended attributes
        Public ax1 As String
        Public ax2 As String
        Public ax3 As String
        Public ax4 As String
        Public ax5 As String
    End Class


End Class
