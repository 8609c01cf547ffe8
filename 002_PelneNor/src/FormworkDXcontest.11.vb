' Hands the contest status check from a background worker to the form's UI thread.
Imports System.Data.SqlClient
Imports System.Data.SQLite
Imports System.Windows.Forms.DataVisualization.Charting

Partial Public Class FormworkDXcontest
    Inherits Form

    Private Sub Bg4contest_DoWork(sender As Object, e As System.ComponentModel.DoWorkEventArgs) Handles bg4contest.DoWork
        ' Invoke blocks this worker until the check finishes on the UI thread.
        Invoke(New checkstatus4(AddressOf Checkstatus4contest))
    End Sub

End Class
