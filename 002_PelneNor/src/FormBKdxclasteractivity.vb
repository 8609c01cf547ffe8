Imports System.Data.SQLite

''' <summary>
''' Current activity DX Cluster: the spots FormDXclustbk stored in BKDXclust, counted by band and mode.
''' </summary>
Public Class FormBKdxclasteractivity
    Private Sub FormBKdxclasteractivity_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Try
            Using con As SQLiteConnection = Getdbcall()
                Dim da As New SQLiteDataAdapter("SELECT actband AS Band, mode AS Mode, COUNT(*) AS Spots FROM BKDXclust GROUP BY actband, mode ORDER BY COUNT(*) DESC", con)
                Dim dt As New DataTable
                da.Fill(dt)
                DataGridView1.DataSource = dt
            End Using
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub
End Class
