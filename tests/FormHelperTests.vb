Imports isScript

Public Class FormHelperTests

    ''' <summary>
    ''' Builds a file-drop DataObject holding the given paths, with Copy as both the allowed and the
    ''' chosen effect, and passes it to ListView1_DragDrop on the main form, as a drag of those
    ''' files onto the list would.
    ''' </summary>
    Private Shared Sub Drop(ParamArray paths As String())
        Raise(Main, "ListView1_DragDrop", New DragEventArgs(New DataObject(DataFormats.FileDrop, paths), 0, 0, 0, DragDropEffects.Copy, DragDropEffects.Copy))
    End Sub

    <Fact>
    Public Sub FileListTakesEachDroppedFileOnceAndRemoves()
        Dim f As Form1 = Main
        Dim folder As String = NewFolder()
        Dim first As String = NewFile(folder, "a.dll")
        Dim second As String = NewFile(folder, "b.dll")
        f.ListView1.Items.Clear()

        ' This one drop carries the same file twice, a file with a comma in its name and a folder.
        ' The assertion after the second drop expects only first and second, so repeats within a
        ' drop and across drops, comma names and folders all stay out of the list.
        Drop(first, first, NewFile(folder, "c,d.dll"), NewFolder())
        Drop(first, second)
        Assert.Equal({first, second}, Items(f.ListView1))

        ' With nothing selected, Remove must leave the list as it was.
        f.ListView1.SelectedItems.Clear()
        Raise(f, "RemoveToolStripMenuItem1_Click")
        Assert.Equal({first, second}, Items(f.ListView1))
        f.ListView1.Items(0).Selected = True
        Raise(f, "RemoveToolStripMenuItem1_Click")
        Assert.Equal({second}, Items(f.ListView1))
        Raise(f, "RemoveAllToolStripMenuItem1_Click")
        Assert.Empty(Items(f.ListView1))
    End Sub

    <Fact>
    Public Sub ExtensionBoxesAddOnlyValidExtensions()
        Dim f As Form1 = Main
        f.ListView2.Items.Clear()
        ' Empty text, a space, a dot or a comma in the box each keep AddButton1 disabled.
        For Each wrong As String In {"", "a b", "a.b", "a,b"}
            f.FTypesBoxF1.Text = wrong
            Assert.False(f.AddButton1.Enabled, wrong)
        Next
        f.FTypesBoxF1.Text = "abc"
        Assert.True(f.AddButton1.Enabled)
        Raise(f, "AddButton1_Click")
        ' The second click with the same "abc" still leaves a single "abc" in the expected list,
        ' so an extension already listed is not added again.
        Raise(f, "AddButton1_Click")
        f.FTypesBoxF2.Text = "de, fg"
        Assert.False(f.AddButton2.Enabled)
        f.FTypesBoxF2.Text = "de,fg"
        Assert.True(f.AddButton2.Enabled)
        ' This text's Enabled state is not checked. The click still adds three entries, and "hi"
        ' arrives without its leading spaces.
        f.FTypesBoxF2.Text = "de,fg,  hi"
        Raise(f, "AddButton2_Click")
        Assert.Equal({"abc", "de", "fg", "hi"}, Items(f.ListView2))

        ' This Remove comes before any item is selected. Only the result after selecting and
        ' removing the first item is asserted.
        Raise(f, "RemoveToolStripMenuItem_Click")
        f.ListView2.Items(0).Selected = True
        Raise(f, "RemoveToolStripMenuItem_Click")
        Assert.Equal({"de", "fg", "hi"}, Items(f.ListView2))
    End Sub

    <Fact>
    Public Sub ApplicationNameFillsDirectoryDescriptionAndInternalName()
        Dim f As Form1 = Main
        f.ListView2.Items.Clear()
        f.ListView2.Items.Add("abc")
        ' set010 decides the internal name. With "0" it equals the application name; with "1" the
        ' first ListView2 extension is appended, so "Tool" becomes "Tool.abc". It is reset to "0"
        ' at the end so later tests start from the plain form.
        Settings.set010 = "0"
        f.CompanyBoxF1.Text = "Co"
        f.ComboBox1.Text = "App"
        Assert.Equal({"Co/App", "App", "App"}, {f.DirectoryBoxF1.Text, f.DescrBoxF1.Text, f.iNameBoxF1.Text})

        Settings.set010 = "1"
        f.ComboBox1.Text = "Tool"
        Assert.Equal({"Co/Tool", "Tool", "Tool.abc"}, {f.DirectoryBoxF1.Text, f.DescrBoxF1.Text, f.iNameBoxF1.Text})
        Settings.set010 = "0"
    End Sub

    <Fact>
    Public Sub LanguagesSelectAndDeselectAll()
        Dim f As Form1 = Main
        Raise(f, "SelectButton1_Click")
        ' CheckedListBox1 is expected to hold 23 languages, all checked by Select and all cleared
        ' by Deselect.
        Assert.Equal(23, f.CheckedListBox1.CheckedItems.Count)
        Raise(f, "DeselectButton1_Click")
        Assert.Equal(0, f.CheckedListBox1.CheckedItems.Count)
    End Sub

End Class
