Public Class Fontsize_wqso


    Private Sub Fontsizecb_SelectedIndexChanged(sender As Object, e As EventArgs) Handles fontsizecb.SelectedIndexChanged
        Dim xt As Integer
        ' If parsing fails or the size is not positive, nothing is changed.
        If Not Integer.TryParse(fontsizecb.Text, xt) OrElse xt <= 0 Then Return
        WORKQSO.DataGridView1.AlternatingRowsDefaultCellStyle.Font = New System.Drawing.Font("Microsoft Sans Serif", xt, System.Drawing.FontStyle.Bold)
        WORKQSO.DataGridView1.RowsDefaultCellStyle.Font = New System.Drawing.Font("Microsoft Sans Serif", xt, System.Drawing.FontStyle.Bold)
        ' Saved on every valid selection change, right after the grid is updated.
        My.Settings.wqsoFontZ = xt
        My.Settings.Save()
    End Sub
    Private Sub Fontsize_wqso_Load(sender As Object, e As EventArgs) Handles MyBase.Load

        If My.Settings.wqsoFontZ = String.Empty Then
            fontsizecb.Text = "Font Size"
        Else

            fontsizecb.Text = My.Settings.wqsoFontZ
        End If
        ' Offers 0, 2, 4 up to 14; at 16 the loop stops because 16 exceeds 15.
        Dim i As Integer = 0
        While i <= 15
            fontsizecb.Items.Add(i)
            i += 2
        End While


    End Sub
End Class
