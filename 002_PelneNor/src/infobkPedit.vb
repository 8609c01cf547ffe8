' Edits or deletes one logged contact in the SQLite database kept for the current station call
' (strcallbk), then refreshes the open print window. Both buttons write by Qso_id, reload that
' window's DataGridView2 through Getubdet, start Formwork.Bg10 when it is idle, and close this
' form. The connection path and the table name both come from strcallbk, and the print window is
' captured once, when this form is built. On load the mode and band lists are filled with the
' record's current value first.
Imports System.IO
Imports System.Data.SQLite
Imports System.Text.RegularExpressions
Public Class infobkPedit
    Private ReadOnly R As New ResizeControls
    ' The print window the QSL menu opened last (the menu makes a new one, not the default instance).
    Private ReadOnly BKprintfrest As BKprintfrest = Application.OpenForms.OfType(Of BKprintfrest)().Last()
    Private Sub CmdClose_Click(sender As Object, e As EventArgs) Handles cmdClose.Click
        Close()
    End Sub
    ''' <summary>
    ''' Gives R this form as its container when the handle exists, so that each later Resize can
    ''' call R.ad() on it.
    ''' </summary>
    Private Sub FormMain_HandleCreated(sender As Object, e As EventArgs) Handles MyBase.HandleCreated
        R.Container = Me
    End Sub

    Private Sub FormMain_Resize(sender As Object, e As EventArgs) Handles Me.Resize
        R.ad()
    End Sub

    Private Sub CmdRemove_Click(sender As Object, e As EventArgs) Handles cmdRemove.Click
        Dim dr As String
        ' Only the delete itself depends on the answer; the refresh and Close below run after Yes
        ' or No.
        dr = MsgBox("Are you sure to delete this data? ", MsgBoxStyle.Information + MsgBoxStyle.YesNo, "Warning")
        If dr = vbYes Then
            Using SQLc As New SQLiteConnection
                ' The call names both the file and the table: strcallbk "ABC" gives
                ' C:\BKHAMLOG\DBABC.s3db with table DBABC.
                SQLc.ConnectionString = String.Format("Data Source= C:\BKHAMLOG\DB{0}.s3db", strcallbk)
                If SQLc.State <> ConnectionState.Open Then SQLc.Open()
                Dim SQLcm = SQLc.CreateCommand
                ' A table name cannot be a parameter, so it is formatted into the SQL and only
                ' Qso_id is bound. An id that matches no row deletes nothing and raises no error.
                SQLcm.CommandText = String.Format("DELETE FROM DB{0} where Qso_id=@Qso_id", strcallbk)
                SQLcm.Parameters.Add("@Qso_id", DbType.AnsiStringFixedLength).Value = Qso_id.Text
                SQLcm.ExecuteNonQuery()
                SQLc.Close()
            End Using
        End If
        ' RunWorkerAsync throws on a worker that is already running, so a busy Bg10 is left to
        ' finish and is not started again.
        If Formwork.Bg10.IsBusy <> True Then
            Formwork.Bg10.RunWorkerAsync()
        End If
        Getubdet()
        Close()
    End Sub
    Private Sub CmdEdit_Click(sender As Object, e As EventArgs) Handles cmdEdit.Click
        Dim DateNumber As String
        ' The date is also stored with its slashes removed, so "YYYY/MM/DD" becomes "YYYYMMDD" in
        ' DateNumber.
        DateNumber = Regex.Replace(qso_date.Text, "/", String.Empty)

        Dim timk As String
        ' time_on holds the time without colons, so "12:34" becomes "1234". timek keeps the text
        ' as typed, as Formwork writes them. The list is sorted by timek.
        timk = Regex.Replace(time_on.Text, ":", String.Empty)

        Using SQLc As New SQLiteConnection
            SQLc.ConnectionString = String.Format("Data Source= C:\BKHAMLOG\DB{0}.s3db", strcallbk)
            If SQLc.State <> ConnectionState.Open Then SQLc.Open()
            Dim SQLcm = SQLc.CreateCommand
            ' Every listed column is overwritten from the form. station_callsign and operato are
            ' always set to strcallbk, whatever the record held before.
            SQLcm.CommandText = String.Format("update DB{0} set CALLop=@CALLop,qso_date=@qso_date,timek=@timek,bands=@bands,modes=@modes,station_callsign=@station_callsign,rst_sent=@rst_sent,rst_rcvd=@rst_rcvd,freq=@freq,DateNumber=@DateNumber,time_on=@time_on,operato=@operato   where Qso_id=@Qso_id", strcallbk)

            SQLcm.Parameters.Add("@CALLop", DbType.AnsiStringFixedLength).Value = calls.Text
            SQLcm.Parameters.Add("@qso_date", DbType.AnsiStringFixedLength).Value = qso_date.Text
            SQLcm.Parameters.Add("@timek", DbType.AnsiStringFixedLength).Value = time_on.Text
            SQLcm.Parameters.Add("@bands", DbType.AnsiStringFixedLength).Value = bands.Text
            SQLcm.Parameters.Add("@modes", DbType.AnsiStringFixedLength).Value = modes.Text
            SQLcm.Parameters.Add("@station_callsign", DbType.AnsiStringFixedLength).Value = strcallbk
            SQLcm.Parameters.Add("@rst_sent", DbType.AnsiStringFixedLength).Value = rst_sent.Text
            SQLcm.Parameters.Add("@rst_rcvd", DbType.AnsiStringFixedLength).Value = rst_rcvd.Text
            SQLcm.Parameters.Add("@freq", DbType.AnsiStringFixedLength).Value = freq.Text
            SQLcm.Parameters.Add("@DateNumber", DbType.AnsiStringFixedLength).Value = DateNumber
            SQLcm.Parameters.Add("@time_on", DbType.AnsiStringFixedLength).Value = timk
            SQLcm.Parameters.Add("@operato", DbType.AnsiStringFixedLength).Value = strcallbk
            SQLcm.Parameters.Add("@Qso_id", DbType.AnsiStringFixedLength).Value = Qso_id.Text
            SQLcm.ExecuteNonQuery()
            SQLc.Close()
        End Using
        ' The print grid is reloaded before Bg10 starts. CmdRemove_Click does these two steps in
        ' the opposite order.
        Getubdet()
        If Formwork.Bg10.IsBusy <> True Then
            Formwork.Bg10.RunWorkerAsync()
        End If
        MsgBox("Record Updated Successfully")
        Close()
    End Sub
    ''' <summary>
    ''' Reloads the print window's DataGridView2 with every contact for the call in that window's
    ''' calls box, newest date and timek first, then sets the headers and widths and shows the row
    ''' count in Label1.
    ''' </summary>
    Private Sub Getubdet()
        Dim dbFile = String.Format("C:\BKHAMLOG\DB{0}.s3db", strcallbk)
        If File.Exists(dbFile) = True Then
            ' The length test reads this form's calls box, not the print window's. A two-character
            ' call such as "AB" skips the reload entirely.
            If calls.TextLength > 2 Then
                Using SQLc = Getdbcall()
                    Dim GetMydb As String = String.Format("SELECT Qso_id,CALLop ,qso_date ,timek ,bands ,modes ,rst_sent,rst_rcvd,qsl_sent,qsl_rcvd,freq  FROM DB{0} Where CALLop like  @CALLop order by qso_date DESC , timek desc", strcallbk)
                    Dim SDA As New SQLiteDataAdapter(GetMydb, SQLc)
                    ' No wildcards are added, so LIKE matches the whole call (SQLite ignores ASCII
                    ' case). It matches partially only if the text itself holds % or _.
                    SDA.SelectCommand.Parameters.AddWithValue("@CALLop", BKprintfrest.calls.Text)
                    Dim dbDataSet As New DataSet()
                    SDA.Fill(dbDataSet, String.Format("DB{0}", strcallbk))
                    BKprintfrest.DataGridView2.DataSource = dbDataSet
                    ' DataMember has to name the same table that Fill created above, "DB" followed
                    ' by the call.
                    BKprintfrest.DataGridView2.DataMember = String.Format("DB{0}", strcallbk)
                    ' The print window's checkbox column comes first, so every query column
                    ' is shifted by one: 1 is Qso_id, 2 is CALLop, and 9 to 11 are qsl_sent,
                    ' qsl_rcvd and freq, which stay hidden.
                    BKprintfrest.DataGridView2.Columns(1).Visible = (False)
                    BKprintfrest.DataGridView2.Columns(2).HeaderCell.Value = "Call Sign"
                    BKprintfrest.DataGridView2.Columns(2).Width = "100"
                    BKprintfrest.DataGridView2.Columns(3).HeaderCell.Value = "Date"
                    BKprintfrest.DataGridView2.Columns(3).Width = "100"
                    BKprintfrest.DataGridView2.Columns(4).HeaderCell.Value = "UTC"
                    BKprintfrest.DataGridView2.Columns(4).Width = "70"
                    BKprintfrest.DataGridView2.Columns(5).HeaderCell.Value = "Band"
                    BKprintfrest.DataGridView2.Columns(5).Width = "70"
                    BKprintfrest.DataGridView2.Columns(6).HeaderCell.Value = "Mode"
                    BKprintfrest.DataGridView2.Columns(6).Width = "70"
                    BKprintfrest.DataGridView2.Columns(7).HeaderCell.Value = "rst sent"
                    BKprintfrest.DataGridView2.Columns(7).Width = "60"
                    BKprintfrest.DataGridView2.Columns(8).HeaderCell.Value = "rst rcvd"
                    BKprintfrest.DataGridView2.Columns(8).Width = "60"
                    BKprintfrest.DataGridView2.Columns(9).Visible = (False)
                    BKprintfrest.DataGridView2.Columns(10).Visible = (False)
                    BKprintfrest.DataGridView2.Columns(11).Visible = (False)
                    BKprintfrest.Label1.Text = BKprintfrest.DataGridView2.Rows.Count - 0

                End Using
            End If
        End If
    End Sub

    Private Sub InfobkPedit_Load(sender As Object, e As EventArgs) Handles Me.Load
        ' The record's current mode goes in first so it stays selectable in a DropDownList. If it
        ' is already listed, for example "CW", it appears twice.
        modes.Items.Add(modes.Text)
        modes.Items.Add("CW")
        modes.Items.Add("USB")
        modes.Items.Add("LSB")
        modes.Items.Add("DIG_U")
        modes.Items.Add("DIG_L")
        modes.Items.Add("AM")
        modes.Items.Add("FM")
        modes.Items.Add("FT8")
        modes.Items.Add("RTTY")
        modes.Items.Add("PSK31")
        modes.Items.Add("PSK63")
        modes.Items.Add("PSK125")
        modes.Items.Add("QPSK31")
        modes.Items.Add("QPSK63")
        modes.Items.Add("QPSK125")
        modes.Items.Add("JT65")
        modes.Items.Add("JT9")
        modes.Items.Add("JT6M")
        modes.Items.Add("CTSTIA")
        modes.Items.Add("DOMIEX")
        modes.Items.Add("HELL")
        modes.Items.Add("MFSK")
        modes.Items.Add("MT63")
        modes.Items.Add("OLIVIA")
        modes.Items.Add("SSTV")
        modes.Items.Add("SAT")
        modes.Items.Add("Satellite")
        modes.Items.Add("FAX")
        modes.Items.Add("FSK441")
        ' DropDownList accepts only listed items, so Text is then set to item 0, the value the
        ' record already had.
        modes.DropDownStyle = ComboBoxStyle.DropDownList
        modes.Text = bands.GetItemText(modes.Items(0))
        bands.Items.Add(bands.Text)
        bands.Items.Add("6M")
        bands.Items.Add("10M")
        bands.Items.Add("12M")
        bands.Items.Add("15M")
        bands.Items.Add("17M")
        bands.Items.Add("20M")
        bands.Items.Add("30M")
        bands.Items.Add("40M")
        bands.Items.Add("80M")
        bands.Items.Add("60M")
        bands.Items.Add("160M")
        bands.Items.Add("2M")
        bands.Items.Add("70CM")
        bands.Items.Add("13CM")
        bands.DropDownStyle = ComboBoxStyle.DropDownList
        ' The same approach as for modes: item 0 is the record's own band, so the record's band
        ' stays selected.
        bands.Text = bands.GetItemText(bands.Items(0))

    End Sub
End Class
