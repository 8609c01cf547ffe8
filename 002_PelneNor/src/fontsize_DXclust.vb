''' <summary>
''' Sets a bold Microsoft Sans Serif font size for both row styles of the FormDXclust grid and
''' persists it. Load shows the saved clsterFontZ value, or a "Font Size" prompt when it is empty,
''' then adds the even size choices. Each selection parses the combo text, applies it to the grid,
''' and saves settings at once.
''' </summary>
Public Class fontsize_DXclust


    Private Sub Fontsizecb_SelectedIndexChanged(sender As Object, e As EventArgs) Handles fontsizecb.SelectedIndexChanged
        Dim xt As Integer
        Integer.TryParse(fontsizecb.Text, xt)
        FormDXclust.DataGridView1.AlternatingRowsDefaultCellStyle.Font = New System.Drawing.Font("Microsoft Sans Serif", xt, System.Drawing.FontStyle.Bold)
        FormDXclust.DataGridView1.RowsDefaultCellStyle.Font = New System.Drawing.Font("Microsoft Sans Serif", xt, System.Drawing.FontStyle.Bold)
        My.Settings.clsterFontZ = xt
        My.Settings.Save()
    End Sub
    Private Sub Fontsize_wqso_Load(sender As Object, e As EventArgs) Handles MyBase.Load

        If My.Settings.clsterFontZ = String.Empty Then
            fontsizecb.Text = "Font Size"
        Else

            fontsizecb.Text = My.Settings.clsterFontZ
        End If
        ' Offers 2, 4 up to 14; at 16 the loop stops because 16 exceeds 15.
        Dim i As Integer = 2
        While i <= 15
            fontsizecb.Items.Add(i)
            i += 2
        End While


    End Sub
End Class
