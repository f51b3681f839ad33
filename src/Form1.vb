''' <summary>
''' Shows the image file named in TextBox1 in a borderless window whose background is made
''' transparent, so only the picture appears. Load reads the file once to size PictureBox1 and the
''' window, and the zoom and reset menu items later resize both. A MouseDown on the form or the
''' picture stores the grab point in mousePoint, and a MouseMove with the left button held shifts
''' the window by the offset from that point. TextBox1 must be filled before the form is shown,
''' because Load reads it.
''' </summary>
Public Class form1
    ''' <summary>
    ''' Cursor position at the last left-button press, relative to the control that was pressed.
    ''' </summary>
    Private mousePoint As Point

    Public Sub New()
        InitializeComponent()
        AddHandler Me.MouseDown, AddressOf Form1_MouseDown
        AddHandler PictureBox1.MouseDown, AddressOf Form1_MouseDown
    End Sub

    Private Sub Form1_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Me.FormBorderStyle = Windows.Forms.FormBorderStyle.None
        ' Every pixel in the background colour becomes see-through, so the margin around the
        ' picture vanishes.
        Me.TransparencyKey = Me.BackColor
        Me.ContextMenuStrip = Me.ContextMenuStrip1
        Dim img As System.Drawing.Bitmap
        Try
            img = New Bitmap(Me.TextBox1.Text)

            ' A 100x80 image gives a 120-wide, 120-tall window. If the file cannot be read as a
            ' bitmap, the window closes.
            Me.PictureBox1.Height = img.Height
            Me.PictureBox1.Width = img.Width
            ' Only the size was needed; disposing the bitmap releases the file before PictureBox1
            ' loads it again by path.
            img.Dispose()
            Me.PictureBox1.ImageLocation = Me.TextBox1.Text
            Me.Height = (Me.PictureBox1.Height + 40)
            Me.Width = (Me.PictureBox1.Width + 20)
        Catch
            Me.Close()
        End Try

    End Sub

    Private Sub Form1_MouseDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs)
        ' The bitmask test still counts a left press made together with other buttons.
        If (e.Button And Windows.Forms.MouseButtons.Left) = Windows.Forms.MouseButtons.Left Then
            Me.mousePoint = New Point(e.X, e.Y)
        End If
    End Sub

    Private Sub Form1_MouseMove(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles PictureBox1.MouseMove, Me.MouseMove
        If (e.Button And Windows.Forms.MouseButtons.Left) = Windows.Forms.MouseButtons.Left Then
            ' Grabbing at (10,5) and moving to (14,5) adds 4 to Left, which keeps the grabbed spot
            ' under the cursor.
            Me.Left = Me.Left + (e.X - Me.mousePoint.X)
            Me.Top = Me.Top + (e.Y - Me.mousePoint.Y)
        End If
    End Sub

    Private Sub PictureBox1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PictureBox1.Click

    End Sub

    Private Sub ContextMenuStrip1_ItemClicked(ByVal sender As Object, ByVal e As System.Windows.Forms.ToolStripItemClickedEventArgs)
        Dim frm As System.Windows.Forms.Form
        Select Case e.ClickedItem.Name
            Case "newWindowMenuItem"
                frm = New System.Windows.Forms.Form()
                frm.Text = Me.PictureBox1.Text
                frm.Show()
            Case Else
        End Select
    End Sub

    Private Sub 閉じるToolStripMenuItem_Click_1(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles 閉じるToolStripMenuItem.Click
        Me.Close()
    End Sub

    Private Sub 拡大ToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles 拡大ToolStripMenuItem.Click
        ' Integer sizes are scaled and then rounded back, so 100x80 becomes 120x96, and shrinking
        ' afterwards gives 96x77 rather than the original size.
        Me.PictureBox1.Height *= 1.2
        Me.PictureBox1.Width *= 1.2
        Me.Height = (Me.PictureBox1.Height + 10)
        Me.Width = (Me.PictureBox1.Width + 6)
    End Sub

    Private Sub 縮小ToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles 縮小ToolStripMenuItem.Click
        Me.PictureBox1.Height *= 0.8
        Me.PictureBox1.Width *= 0.8
        Me.Height = (Me.PictureBox1.Height + 40)
        Me.Width = (Me.PictureBox1.Width + 20)

    End Sub

    Private Sub 標準に戻すToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles 標準に戻すToolStripMenuItem.Click
        Dim img As System.Drawing.Bitmap

            ' Re-reads the file to restore the image's own size, using the same margins as Load.
            img = New Bitmap(Me.TextBox1.Text)

            Me.PictureBox1.Height = img.Height
            Me.PictureBox1.Width = img.Width
            img.Dispose()
        Me.Height = (Me.PictureBox1.Height + 40)
        Me.Width = (Me.PictureBox1.Width + 20)
    End Sub
End Class
