''' <summary>
''' Get Window Text: the open windows with their handles and titles, this program's first, then the
''' main windows of the other running programs (WSJT-X, JTDX).
''' </summary>
Public Class frmHandles
    Private Sub frmHandles_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        ' Under Mono a form closed on the way in (Login) can stay listed, disposed.
        For Each f As Form In Application.OpenForms.Cast(Of Form).Where(Function(x) Not x.IsDisposed)
            ListBox1.Items.Add(String.Format("{0}   {1}", f.Handle, f.Text))
        Next
        Dim own As Integer = Process.GetCurrentProcess().Id
        For Each p As Process In Process.GetProcesses()
            If p.Id <> own AndAlso p.MainWindowHandle <> IntPtr.Zero Then
                ListBox1.Items.Add(String.Format("{0}   {1}", p.MainWindowHandle, p.MainWindowTitle))
            End If
        Next
    End Sub
End Class
