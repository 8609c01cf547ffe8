Public Class BKSplash
    ' Login_Load calls this while it holds the main thread: the splash may run on its own thread
    ' (.NET) or on the main thread (Mono), where Refresh paints the new text at once.
    Public Sub UpdateProgress(message As String, percent As Integer)
        If InvokeRequired Then
            Invoke(New Action(Of String, Integer)(AddressOf UpdateProgress), message, percent)
        Else
            Label1.Text = message
            ProgressBar1.Value = percent
            Label1.Refresh()
        End If
    End Sub
End Class
