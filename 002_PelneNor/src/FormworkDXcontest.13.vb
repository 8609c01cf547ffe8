' The bg5contest background worker hands its status check back to the form's UI thread.
Imports System.ComponentModel
Imports System.Data.SQLite
Imports System.Net.Sockets

Partial Public Class FormworkDXcontest
    Inherits Form


    Private Sub Bg5contest_DoWork(sender As Object, e As DoWorkEventArgs) Handles bg5contest.DoWork
        ' Invoke is synchronous, so this worker waits while Checkstatus5contest runs on the UI
        ' thread.
        Me.Invoke(New checkstatus5(AddressOf Checkstatus5contest))
    End Sub

End Class
