' Hands the background worker's job to the form's UI thread, where the contest status check runs.
Imports iTextSharp.text
Imports iTextSharp.text.pdf
Imports System.Data.SqlClient
Imports System.Math
Imports System.ComponentModel
Imports System.Drawing.Printing.PrinterSettings
Partial Public Class FormworkDXcontest
    Inherits Form

    Private Sub Bg2contest_DoWork(sender As Object, e As DoWorkEventArgs) Handles bg2contest.DoWork
        ' Invoke blocks this worker until the check finishes on the UI thread.
        Me.Invoke(New checkstatus2(AddressOf Checkstatus2contest))
    End Sub

End Class
