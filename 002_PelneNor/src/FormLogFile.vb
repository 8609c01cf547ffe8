''' <summary>
''' Lets the user pick a log folder: on load the text box and label both show C:\BKHAMLOG, and a
''' folder chosen in the browse dialog replaces only the text box value while the label keeps the
''' default.
''' </summary>
Public Class FormLogFile
    Private opf As New FolderBrowserDialog

    Public Property Opf1 As FolderBrowserDialog
        Get
            Return opf
        End Get
        Set(value As FolderBrowserDialog)
            opf = value
        End Set
    End Property

    Private Sub Fontsize_wqso_Load(sender As System.Object, e As System.EventArgs) Handles MyBase.Load
        TextBox1.Text = "C:\BKHAMLOG"
        Label1.Text = "C:\BKHAMLOG"
    End Sub

    Private Sub Dbr_Click(sender As System.Object, e As System.EventArgs) Handles dbr.Click
        If Opf1.ShowDialog() = DialogResult.OK Then
            TextBox1.Text = Opf1.SelectedPath
        End If
    End Sub

End Class
