''' <summary>The stamp window's jobs, each through a real form1 shown with a 100x80 image in TextBox1.</summary>
Public Class Form1Tests
    Inherits Stage

    ''' <summary>
    ''' Set by ShowStamp at the start of each test; Stage's Dispose closes it along with every other
    ''' open form.
    ''' </summary>
    Private stamp As WindowsApplication16.form1

    Private Sub ShowStamp()
        stamp = New WindowsApplication16.form1
        ' The path is filled in before Show, so the form already has a 100x80 image to load and
        ' size to when it first appears.
        Find(Of TextBox)(stamp, "TextBox1").Text = WriteImage("a.png", 100, 80)
        stamp.Show()
    End Sub

    Private Sub ClickMenu(ByVal item As String)
        ' Items are found by name, so callers pass only the label: "拡大" becomes
        ' "拡大ToolStripMenuItem". PerformClick raises Click as a user's click would.
        stamp.ContextMenuStrip.Items(item & "ToolStripMenuItem").PerformClick()
    End Sub

    Private ReadOnly Property Picture As PictureBox
        Get
            Return Find(Of PictureBox)(stamp, "PictureBox1")
        End Get
    End Property

    <Fact>
    Public Sub OpenSizesTheWindowToTheImageWithNoBorder()
        ShowStamp()

        Assert.Equal(New Size(100, 80), Picture.Size)
        Assert.Equal(New Size(120, 120), stamp.Size)
        Assert.Equal(FormBorderStyle.None, stamp.FormBorderStyle)
    End Sub

    <Fact>
    Public Sub LeftDragOnFormOrPictureMovesTheWindowByTheDistanceMoved()
        ShowStamp()
        Dim start As Point = stamp.Location

        ' Pressed at (10,10) and moved to (30,25): the window moves by the difference, (20,15).
        Raise(stamp, "OnMouseDown", New MouseEventArgs(MouseButtons.Left, 1, 10, 10, 0))
        Raise(stamp, "OnMouseMove", New MouseEventArgs(MouseButtons.Left, 0, 30, 25, 0))
        Assert.Equal(New Point(start.X + 20, start.Y + 15), stamp.Location)

        ' The second drag uses the picture's own coordinates. From (50,50) to (40,45) is (-10,-5),
        ' which added to (20,15) gives the expected (10,10).
        Raise(Picture, "OnMouseDown", New MouseEventArgs(MouseButtons.Left, 1, 50, 50, 0))
        Raise(Picture, "OnMouseMove", New MouseEventArgs(MouseButtons.Left, 0, 40, 45, 0))
        Assert.Equal(New Point(start.X + 10, start.Y + 10), stamp.Location)

        ' Moving with no button held must leave the window where it is.
        Raise(Picture, "OnMouseMove", New MouseEventArgs(MouseButtons.None, 0, 90, 90, 0))
        Assert.Equal(New Point(start.X + 10, start.Y + 10), stamp.Location)
    End Sub

    <Fact>
    Public Sub EnlargeScalesThePictureBy1Point2()
        ShowStamp()

        ClickMenu("拡大")

        ' Width 100 times 1.2 is 120, and height 80 times 1.2 is 96. The window becomes 6 wider
        ' and 10 taller than the picture.
        Assert.Equal(New Size(120, 96), Picture.Size)
        Assert.Equal(New Size(126, 106), stamp.Size)
    End Sub

    <Fact>
    Public Sub ShrinkScalesThePictureBy0Point8()
        ShowStamp()

        ClickMenu("縮小")

        ' Width 100 times 0.8 is 80, and height 80 times 0.8 is 64. The window becomes 20 wider
        ' and 40 taller than the picture.
        Assert.Equal(New Size(80, 64), Picture.Size)
        Assert.Equal(New Size(100, 104), stamp.Size)
    End Sub

    <Fact>
    Public Sub BackToStandardRestoresTheImageSizeAfterEnlargeOrShrink()
        ShowStamp()

        ClickMenu("拡大")
        ClickMenu("標準に戻す")
        Assert.Equal(New Size(100, 80), Picture.Size)
        Assert.Equal(New Size(120, 120), stamp.Size)

        ClickMenu("縮小")
        ClickMenu("標準に戻す")
        Assert.Equal(New Size(120, 120), stamp.Size)
    End Sub

    <Fact>
    Public Sub CloseClosesThatStampOnly()
        ' A list window stays open alongside the stamp, to show that closing the stamp leaves it
        ' visible.
        Dim list As New WindowsApplication16.From2
        list.Show()
        ShowStamp()

        ClickMenu("閉じる")

        Assert.True(stamp.IsDisposed)
        ' OpenStamps drops disposed forms, so this passes only if no other stamp is still open.
        Assert.Empty(OpenStamps())
        Assert.True(list.Visible)
    End Sub
End Class
