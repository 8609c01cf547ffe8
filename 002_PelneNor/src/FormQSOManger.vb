Imports System.Data.SQLite

''' <summary>
''' QSO Manager: the station's log counted by band and mode, with the QSOs confirmed by card, LoTW
''' and eQSL.
''' </summary>
Public Class FormQSOManger
    Private Sub FormQSOManger_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Try
            Using con As SQLiteConnection = Getdbcall()
                Dim da As New SQLiteDataAdapter(String.Format("SELECT bands AS Band, modes AS Mode, COUNT(*) AS QSOs, TOTAL(qsl_rcvd = 'Y') AS QSL, TOTAL(lotw_qsl_rcvd = 'Y') AS LoTW, TOTAL(eqsl_qsl_rcvd = 'Y') AS eQSL FROM DB{0} GROUP BY bands, modes", strcallbk), con)
                Dim dt As New DataTable
                da.Fill(dt)
                DataGridView1.DataSource = dt
            End Using
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub
End Class
