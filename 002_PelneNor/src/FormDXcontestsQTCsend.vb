Imports System.Data.SQLite

''' <summary>
''' WAE Send QTC to Opcllom: lists the QSOs of the log Opencontest that may still be reported to him
''' (not his own, none queued or sent before, at most ten QTCs to one station), queues the first
''' NumericUpDown1 of them in DBQTC and opens FormDXcontestsQTCsendOK, which sends the queue.
''' </summary>
Public Class FormDXcontestsQTCsend
    Public Opcllom As String
    Public Opencontest As String
    Private conx As SQLiteConnection
    Private ReadOnly qsos As New DataTable

    Private Sub FormDXcontestsQTCsend_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        TopMost = True
        Label5.Text = Opcllom
        conx = New SQLiteConnection(String.Format("Data Source= C:\BKHAMLOG\contest\{0}\DB{1}.s3db", strcallbk, Opencontest))
        conx.Open()
        Dim sent As New SQLiteCommand("SELECT COUNT(*) FROM DBQTCOK WHERE CALLUTC=@call", conx)
        sent.Parameters.AddWithValue("@call", Opcllom)
        Dim cmd As New SQLiteCommand("SELECT UTC, CALLop, rcvd_number FROM DBqsos q WHERE CALLop<>@call" &
                                     " AND NOT EXISTS (SELECT 1 FROM DBQTC t WHERE t.CALLop=q.CALLop AND t.UTC=q.UTC)" &
                                     " AND NOT EXISTS (SELECT 1 FROM DBQTCOK t WHERE t.CALLop=q.CALLop AND t.UTC=q.UTC) ORDER BY id LIMIT @limit", conx)
        cmd.Parameters.AddWithValue("@call", Opcllom)
        cmd.Parameters.AddWithValue("@limit", 10 - CInt(sent.ExecuteScalar()))
        qsos.Load(cmd.ExecuteReader())
        conx.Close()
        DataGridView1.DataSource = qsos
        NumericUpDown1.Maximum = qsos.Rows.Count
        NumericUpDown1.Value = qsos.Rows.Count
        Button1.Enabled = qsos.Rows.Count > 0
    End Sub

    Private Sub Button1_Click(sender As Object, e As EventArgs) Handles Button1.Click
        conx.Open()
        For i As Integer = 0 To CInt(NumericUpDown1.Value) - 1
            Dim cmd As New SQLiteCommand("INSERT INTO DBQTC (station_callsign, CALLop, UTC, CALLUTC, sent_number) VALUES (@station_callsign, @CALLop, @UTC, @CALLUTC, @sent_number)", conx)
            cmd.Parameters.AddWithValue("@station_callsign", strcallbk)
            cmd.Parameters.AddWithValue("@CALLop", qsos.Rows(i)("CALLop"))
            cmd.Parameters.AddWithValue("@UTC", qsos.Rows(i)("UTC"))
            cmd.Parameters.AddWithValue("@CALLUTC", Opcllom)
            cmd.Parameters.AddWithValue("@sent_number", qsos.Rows(i)("rcvd_number"))
            cmd.ExecuteNonQuery()
        Next
        conx.Close()
        Dim s As New FormDXcontestsQTCsendOK With {.IDQTCS = NumericUpDown1.Value.ToString(), .Opcllom = Opcllom, .Opencontest = Opencontest}
        s.Show()
        Close()
    End Sub
End Class
