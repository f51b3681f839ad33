''' <summary>The list window's jobs, each through a real From2 shown in a folder with icons/.</summary>
Public Class From2Tests
    Inherits Stage

    Private Function ShowList() As WindowsApplication16.From2
        Dim list As New WindowsApplication16.From2
        list.Show()
        Return list
    End Function

    ''' <summary>Shows the list, selects item (Nothing: no entry) and double-clicks the list as the user would.</summary>
    Private Sub DoubleClickEntry(ByVal item As String)
        ' Each call builds and shows a new list, so the entry must already exist in icons/
        ' beforehand.
        Dim box = Find(Of ListBox)(ShowList(), "Listbox1")
        ' Selection matches by string equality, so item must be spelled exactly as the list holds
        ' it, with the "./icons/" form. Nothing clears the selection.
        box.SelectedItem = item
        Raise(box, "OnMouseDoubleClick", New MouseEventArgs(MouseButtons.Left, 2, 5, 5, 0))
    End Sub

    Private Shared Function Listed(ByVal list As Form) As String()
        ' Turning each entry into a full path and sorting it lets tests compare against paths
        ' regardless of the listing order or relative form.
        Return Find(Of ListBox)(list, "Listbox1").Items.Cast(Of String)().Select(Function(f) Path.GetFullPath(f)).OrderBy(Function(f) f).ToArray()
    End Function

    <Fact>
    Public Sub StartListsEveryFileUnderIconsWithSubfolders()
        Dim a As String = WriteImage("a.png", 10, 10)
        ' The file under sub/ checks that subfolders are searched too.
        Dim b As String = WriteImage("sub/b.png", 10, 10)

        Dim list = ShowList()

        Assert.Equal({Path.GetFullPath(a), Path.GetFullPath(b)}, Listed(list))
    End Sub

    <Fact>
    Public Sub SelectingAnEntryPreviewsIt()
        WriteImage("a.png", 10, 10)
        Dim b As String = WriteImage("b.png", 10, 10)
        Dim list = ShowList()
        Dim box = Find(Of ListBox)(list, "Listbox1")

        box.SelectedItem = b

        ' The preview must hold the listed string itself, not a full path.
        Assert.Equal(b, Find(Of PictureBox)(list, "PictureBox1").ImageLocation)
    End Sub

    <Fact>
    Public Sub ReloadListsNewFilesOnceEach()
        Dim a As String = WriteImage("a.png", 10, 10)
        Dim list = ShowList()
        ' c is written after the list is shown. Two reloads must add it once and must not
        ' duplicate a.
        Dim c As String = WriteImage("c.png", 10, 10)
        Dim reload = Find(Of Button)(list, "Button1")

        reload.PerformClick()
        reload.PerformClick()

        Assert.Equal({Path.GetFullPath(a), Path.GetFullPath(c)}, Listed(list))
    End Sub

    <Fact>
    Public Sub DoubleClickOpensTheSelectedFileAsAStampSizedToTheImage()
        Dim a As String = WriteImage("a.png", 100, 80)

        DoubleClickEntry(a)

        Dim stamp = Assert.Single(OpenStamps())
        Assert.Equal(a, Find(Of TextBox)(stamp, "TextBox1").Text)
        Assert.Equal(New Size(120, 120), stamp.Size)
    End Sub

    <Fact>
    Public Sub DoubleClickWithNothingSelectedOpensNoStamp()
        WriteImage("a.png", 100, 80)

        DoubleClickEntry(Nothing)

        Assert.Empty(OpenStamps())
    End Sub

    <Fact>
    Public Sub DoubleClickOnAFileThatIsNoImageLeavesNoStampOpen()
        ' The text file is in icons/ before the list is shown, so it is listed and can be
        ' selected.
        Dim text As String = "./icons/note.txt"
        File.WriteAllText(text, "no image")

        DoubleClickEntry(text)

        Assert.Empty(OpenStamps())
    End Sub
End Class
