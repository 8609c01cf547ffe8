Namespace My
    Partial Friend Class MyApplication
        ''' <summary>
        ''' An exception that no handler caught opens the error report (frmDebug), which reads it after
        ''' its "Error Output:" heading, and the program goes on. Under Mono every thread's My.Application
        ''' hears every such exception: only the one of the thread it happened on reports.
        ''' </summary>
        Private Sub MyApplication_UnhandledException(sender As Object, e As ApplicationServices.UnhandledExceptionEventArgs) Handles Me.UnhandledException
            e.ExitApplication = False
            If Me IsNot My.Application Then Exit Sub
            Dim report As New frmDebug
            report.rtfError.AppendText(e.Exception.ToString())
            report.Show()
        End Sub
    End Class
End Namespace
