''' <summary>
''' Shows a fixed data folder path in both the text box and label.
''' </summary>
Public Class FormDataFILE
    Private Sub Fontsize_wqso_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        TextBox1.Text = "C:\bklogdata"
        Me.Label1.Text = "C:\bklogdata"
    End Sub
End Class
