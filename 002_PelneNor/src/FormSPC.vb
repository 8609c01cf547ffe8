''' <summary>
''' Special Event OR DXPeditions: sends a station's information to be added to the list (FormSPCsend).
''' </summary>
Public Class FormSPC
    Private Sub Button1_Click(sender As Object, e As EventArgs) Handles Button1.Click
        Dim sp As New FormSPCsend
        sp.Show()
    End Sub

    Private Sub Button2_Click(sender As Object, e As EventArgs) Handles Button2.Click
        Me.Close()
    End Sub
End Class
