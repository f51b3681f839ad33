' Lists every file found recursively under the icons folder, resolved against the current working
' directory. The selected file is previewed in PictureBox1, and a double-click opens a form1
' viewer for it. Button1 rebuilds the list from disk.
Imports System.IO
Imports System.Security.Permissions
Imports System.Windows.Forms


Public Class From2
    Private Sub ListBox1_MouseDoubleClick(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles Listbox1.MouseDoubleClick
        Try

        Dim frm As New form1
        ' The path is set before Show, because form1's Load reads it to size itself.
        frm.TextBox1.Text = Me.Listbox1.Text

        If (Me.Listbox1.Text = "") Then Exit Sub
        frm.Show()
        Catch ex As Exception

        End Try
    End Sub

    Private Sub Form2_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Dim fs() As String = System.IO.Directory.GetFiles("./icons/", "*", System.IO.SearchOption.AllDirectories)
        Listbox1.Items.AddRange(fs)
    End Sub

    Private Sub Listbox1_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Listbox1.SelectedIndexChanged
        Me.PictureBox1.ImageLocation = Listbox1.Text
    End Sub

    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        Dim fs() As String = System.IO.Directory.GetFiles("./icons/", "*", System.IO.SearchOption.AllDirectories)
        ' Clearing first makes a refresh replace the list instead of duplicating its entries.
        Listbox1.Items.Clear()
        Listbox1.Items.AddRange(fs)
    End Sub
End Class
