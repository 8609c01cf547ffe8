Public Class FormDXclust
    Private Sub Button1_Click(sender As Object, e As EventArgs) Handles Button1.Click
        frmDXspot.Show()
    End Sub

    Private Sub Button2_Click(sender As Object, e As EventArgs) Handles Button2.Click
        FormDXCLUCOLORS.Show()
    End Sub

    Private Sub Button3_Click(sender As Object, e As EventArgs) Handles Button3.Click
        FormDXWatchList.Show()
    End Sub

    Private Sub Button4_Click(sender As Object, e As EventArgs) Handles Button4.Click
        FormDXWatchfilter.Show()
    End Sub

    Private Sub Fsz_Click(sender As Object, e As EventArgs) Handles fsz.Click
        fontsize_DXclust.Show()
    End Sub
End Class
