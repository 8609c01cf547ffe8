''' <summary>
''' On load, checks whether tqsl.exe exists in a TrustedQSL folder under Program Files. If it does,
''' that folder path is shown in both the text box and label; otherwise both show a prompt to
''' download TQSL.
''' </summary>
Public Class FormLOTWFILE
    Private Sub FormLOTWFILE_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        If My.Computer.FileSystem.FileExists(Environment.GetFolderPath(Environment.SpecialFolder.ProgramFiles) & "\TrustedQSL\tqsl.exe") Then
            TextBox1.Text = Environment.GetFolderPath(Environment.SpecialFolder.ProgramFiles) & "\TrustedQSL"
            Me.Label1.Text = Environment.GetFolderPath(Environment.SpecialFolder.ProgramFiles) & "\TrustedQSL"
        Else
            Me.Label1.Text = "Please Download TQSL "
            TextBox1.Text = "Please Download TQSL "
        End If
    End Sub

End Class
