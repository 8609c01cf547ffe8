' When the background worker starts, it hands a contest status check back to the form's UI thread.
Imports System.ComponentModel
Imports System.IO.Ports
Imports System.Runtime.CompilerServices
Partial Public Class FormworkDXcontest
    Inherits System.Windows.Forms.Form

    Private Sub Bg7contest_DoWork(sender As Object, e As System.ComponentModel.DoWorkEventArgs) Handles bg7contest.DoWork
        ' Invoke blocks the worker thread until Checkstatus3contest finishes on the UI thread,
        ' where form controls may be accessed.
        Me.Invoke(New checkstatus3(AddressOf Checkstatus3contest))
    End Sub
End Class
