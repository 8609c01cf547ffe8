' Runs Checkstatus6contest on the UI thread whenever the bg6contest worker starts.
Partial Public Class FormworkDXcontest
    Inherits Form


    Private Sub Bg6contest_DoWork(sender As Object, e As System.ComponentModel.DoWorkEventArgs) Handles bg6contest.DoWork
        ' Invoke waits until Checkstatus6contest returns, so the worker finishes only afterward.
        Me.Invoke(New checkstatus6(AddressOf Checkstatus6contest))

    End Sub


End Class
