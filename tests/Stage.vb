Imports System.Reflection

<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

''' <summary>
''' A temp folder with icons/ as the current directory, as the program sees it when started there;
''' closes every form a test left open.
''' </summary>
Public MustInherit Class Stage
    Implements IDisposable

    Private ReadOnly oldDirectory As String = Directory.GetCurrentDirectory()
    Private ReadOnly Folder As String = Path.Combine(Path.GetTempPath(), Path.GetRandomFileName())

    Protected Sub New()
        Directory.CreateDirectory(Path.Combine(Folder, "icons"))
        Directory.SetCurrentDirectory(Folder)
    End Sub

    ''' <summary>Writes a plain width x height PNG at icons/name and gives its path as From2 lists it.</summary>
    Protected Function WriteImage(ByVal name As String, ByVal width As Integer, ByVal height As Integer) As String
        Dim file As String = "./icons/" & name
        Directory.CreateDirectory(Path.GetDirectoryName(file))
        Using img As New Bitmap(width, height)
            img.Save(file, Imaging.ImageFormat.Png)
        End Using
        Return file
    End Function

    Protected Shared Function Find(Of T As Control)(ByVal parent As Control, ByVal name As String) As T
        Return CType(parent.Controls.Find(name, False)(0), T)
    End Function

    ''' <summary>Raises a control's event the way its own input would, through the protected On… method.</summary>
    Protected Shared Sub Raise(ByVal target As Control, ByVal method As String, ByVal e As EventArgs)
        target.GetType().GetMethod(method, BindingFlags.Instance Or BindingFlags.NonPublic, Nothing, New Type() {e.GetType()}, Nothing).Invoke(target, New Object() {e})
    End Sub

    Protected Shared Function OpenStamps() As List(Of WindowsApplication16.form1)
        Return Application.OpenForms.OfType(Of WindowsApplication16.form1)().Where(Function(f) Not f.IsDisposed).ToList()
    End Function

    Public Sub Dispose() Implements IDisposable.Dispose
        For Each frm As Form In Application.OpenForms.Cast(Of Form)().ToList()
            frm.Close()
        Next
        Directory.SetCurrentDirectory(oldDirectory)
        Directory.Delete(Folder, True)
    End Sub
End Class
