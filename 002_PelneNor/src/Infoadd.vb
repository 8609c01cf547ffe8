' Lets the user type in one radio contact by hand and saves it as a new row in the SQLite log that
' belongs to the current operator's call sign. On load the form stamps today's UTC date and fills
' the mode and band pick lists. When the first two characters of a call sign are typed, the form
' looks up matching prefix rows in a separate reference database and copies country, zones,
' prefix, continent and coordinates into the form. The add button checks that a call sign was
' entered, derives a compact date and time, forces every QSL status to "N", inserts the row,
' starts Formwork.Bg10 if it is idle and closes the form. The shared value strcallbk selects both
' the log's database file and its table.
Imports System.Data.SQLite
Imports System.Text.RegularExpressions

Public Class Infoadd
    Dim message As String
    Dim timk As String
    Dim cv As String
    ''' <summary>
    ''' R is given this form as its container once the window handle exists, and every later resize
    ''' calls R.ad.
    ''' </summary>
    Private ReadOnly R As New ResizeControls
    Private Sub FormMain_HandleCreated(sender As System.Object, e As System.EventArgs) Handles MyBase.HandleCreated
        R.Container = Me
    End Sub
    Private Sub FormMain_Resize(sender As System.Object, e As System.EventArgs) Handles MyBase.Resize
        R.ad()
    End Sub
    ''' <summary>
    ''' Items are appended without clearing the lists first, so this must run only once, which the
    ''' Load handler does; bands appear in the order added here, not sorted.
    ''' </summary>
    Private Sub ModeList()
        modes.Items.Add("CW_U")
        modes.Items.Add("CW_L")
        modes.Items.Add("USB")
        modes.Items.Add("LSB")
        modes.Items.Add("DIG_U")
        modes.Items.Add("DIG_L")
        modes.Items.Add("AM")
        modes.Items.Add("FM")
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
        bands.Items.Add("13CM")
        bands.Items.Add("70CM")
    End Sub
    Private Sub Info_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        ' The current local time is converted to UTC and written as yyyy/MM/dd, the format that
        ' the add button later strips to digits.
        Dim Local As DateTimeOffset = Now
        Dim Utc As DateTimeOffset = Local.ToUniversalTime
        qso_date.Text = Utc.DateTime.ToString("yyyy/MM/dd")
        ModeList()

    End Sub
    Private Sub CmdClose_Click(sender As Object, e As EventArgs) Handles cmdClose.Click
        Close()
    End Sub
    Dim clublog_qsl_sent As String
    Dim hamqth_qsl_sent As String
    Private Sub CmdAdd_Click_1(sender As Object, e As EventArgs) Handles cmdAdd.Click

        If calls.Text = String.Empty Then
            message = "Must enter call sign."
            MsgBox(message, 0, "Call Sign")
        Else
            ' The slashes are removed from whatever is in the date box, so a yyyy/MM/dd value
            ' becomes eight digits in yyyyMMdd form; this is stored as DateNumber.
            cv = Regex.Replace(qso_date.Text, "/", "")

            ' Only a five-character time such as "14:35" is compacted, by joining its first two
            ' and last two characters into "1435"; any other length stores Nothing as time_on,
            ' while timek still receives the raw text.
            If time_on.TextLength = 5 Then
                timk = String.Format("{0}{1}", Microsoft.VisualBasic.Left(time_on.Text, 2), Microsoft.VisualBasic.Right(time_on.Text, 2))
            Else
                timk = Nothing
            End If

            ' Every QSL flag is reset to "N" just before the insert, so anything the user typed in
            ' these boxes is overwritten; the Club Log and HamQTH flags are plain fields, not
            ' controls.
            lotw_qsl_sent.Text = "N"
            lotw_qsl_rcvd.Text = "N"
            eqsl_qsl_sent.Text = "N"
            eqsl_qsl_rcvd.Text = "N"
            qsl_sent.Text = "N"
            qsl_rcvd.Text = "N"
            bk_qsl_sent.Text = "N"
            clublog_qsl_sent = "N"
            hamqth_qsl_sent = "N"
            ' The logging station and operator are both taken from strcallbk, and nameop is filled
            ' from the contacted station's name box.
            station_callsign.Text = strcallbk
            operato.Text = strcallbk
            nameop.Text = Lfullname.Text
            Using cn = New SQLiteConnection()
                cn.ConnectionString = String.Format("Data Source= C:\BKHAMLOG\DB{0}.s3db", strcallbk)
                If cn.State <> ConnectionState.Open Then
                    cn.Open()
                End If

                Dim cmd As SQLiteCommand = cn.CreateCommand()
                cmd.CommandText = String.Format("INSERT INTO DB{0} (CALLop,qso_date,timek,bands,modes,Lfullname,station_callsign,dxcc,cqz,ituz,rst_sent,rst_rcvd,lotw_qsl_sent,lotw_qsl_rcvd,eqsl_qsl_sent,eqsl_qsl_rcvd,qsl_sent,qsl_rcvd,qsl_sent_date,country,qth,LAT,LON,GRIDSQUARE,Lqslmgr,PFX,freq,DateNumber,iota,bk_qsl_sent,time_on,state,operato,nameop,Continent,clublog_qsl_sent,hamqth_qsl_sent) Values (@CALLop,@qso_date,@timek,@bands,@modes,@Lfullname,@station_callsign,@dxcc,@cqz,@ituz,@rst_sent,@rst_rcvd,@lotw_qsl_sent,@lotw_qsl_rcvd,@eqsl_qsl_sent,@eqsl_qsl_rcvd,@qsl_sent,@qsl_rcvd,@qsl_sent_date,@country,@qth,@LAT,@LON,@GRIDSQUARE,@Lqslmgr,@PFX,@freq,@DateNumber,@iota,@bk_qsl_sent,@time_on,@state,@operato,@nameop,@Continent,@clublog_qsl_sent,@hamqth_qsl_sent)", strcallbk)

                cmd.Parameters.AddWithValue("@CALLop", calls.Text)
                cmd.Parameters.AddWithValue("@qso_date", qso_date.Text)
                cmd.Parameters.AddWithValue("@timek", time_on.Text)
                cmd.Parameters.AddWithValue("@bands", bands.Text)
                cmd.Parameters.AddWithValue("@modes", modes.Text)
                cmd.Parameters.AddWithValue("@Lfullname", Trim(Lfullname.Text))
                cmd.Parameters.AddWithValue("@station_callsign", station_callsign.Text)
                cmd.Parameters.AddWithValue("@dxcc", dxcc.Text)
                cmd.Parameters.AddWithValue("@cqz", Lcqzone.Text)
                cmd.Parameters.AddWithValue("@ituz", Lituzone.Text)
                cmd.Parameters.AddWithValue("@rst_sent", rst_sent.Text)
                cmd.Parameters.AddWithValue("@rst_rcvd", rst_rcvd.Text)

                cmd.Parameters.AddWithValue("@lotw_qsl_sent", lotw_qsl_sent.Text)
                cmd.Parameters.AddWithValue("@lotw_qsl_rcvd", lotw_qsl_rcvd.Text)
                cmd.Parameters.AddWithValue("@eqsl_qsl_sent", eqsl_qsl_sent.Text)
                cmd.Parameters.AddWithValue("@eqsl_qsl_rcvd", eqsl_qsl_rcvd.Text)
                cmd.Parameters.AddWithValue("@qsl_sent", qsl_sent.Text)
                cmd.Parameters.AddWithValue("@qsl_rcvd", qsl_rcvd.Text)
                cmd.Parameters.AddWithValue("@qsl_sent_date", qsl_sent_date.Text)

                cmd.Parameters.AddWithValue("@country", country.Text)
                cmd.Parameters.AddWithValue("@qth", qth.Text)
                cmd.Parameters.AddWithValue("@LAT", LAT.Text)
                cmd.Parameters.AddWithValue("@LON", LON.Text)
                cmd.Parameters.AddWithValue("@GRIDSQUARE", GRIDSQUARE.Text)

                cmd.Parameters.AddWithValue("@Lqslmgr", Lqslmgr.Text)
                cmd.Parameters.AddWithValue("@PFX", PFX.Text)
                cmd.Parameters.AddWithValue("@freq", freq.Text)
                ' DateNumber receives the digits-only date from cv, not the slashed text bound to
                ' qso_date.
                cmd.Parameters.AddWithValue("@DateNumber", cv)
                cmd.Parameters.AddWithValue("@iota", Liota.Text)
                cmd.Parameters.AddWithValue("@bk_qsl_sent", bk_qsl_sent.Text)
                cmd.Parameters.AddWithValue("@time_on", timk)
                cmd.Parameters.AddWithValue("@state", state.Text)

                cmd.Parameters.AddWithValue("@operato", operato.Text)
                ' The name is trimmed again here instead of reading nameop.Text, so both name
                ' columns hold the same trimmed value.
                cmd.Parameters.AddWithValue("@nameop", Trim(Lfullname.Text))
                cmd.Parameters.AddWithValue("@Continent", Continent.Text)

                cmd.Parameters.AddWithValue("@clublog_qsl_sent", clublog_qsl_sent)
                cmd.Parameters.AddWithValue("@hamqth_qsl_sent", hamqth_qsl_sent)

                cmd.ExecuteNonQuery()
                MsgBox(String.Format("{0}{1}  in Your log ", vbNewLine, calls.Text))
                ' RunWorkerAsync throws if the worker is already running, so it is started only
                ' when idle; otherwise the current run continues and no new run is queued.
                If Not Formwork.Bg10.IsBusy Then
                    Formwork.Bg10.RunWorkerAsync()
                End If

                cn.Close()
                ' The form closes only after a successful insert. If Open or ExecuteNonQuery
                ' throws, the form stays open, and the Using block still disposes the connection.
                Close()
            End Using
        End If
    End Sub

    Private Sub Calls_TextChanged(sender As Object, e As EventArgs) Handles calls.TextChanged
        ' The lookup fires only at exactly two characters, so typing a third character does not
        ' query again, and pasting a longer call skips the lookup altogether. For example, typing
        ' AB matches every DXCC_Prefix that starts with AB.
        If calls.TextLength = 2 Then
            Dim s As String = Microsoft.VisualBasic.Left(calls.Text, 2)
            Using cn As New SQLiteConnection("Data Source= C:\bklogdata\PelneNorData.s3db")
                Dim con As SQLiteConnection
                ' The adapter works through this copy of the connection and opens and closes it
                ' itself during Fill, so no explicit Open is needed.
                con = New SQLiteConnection(cn)
                Dim sql As String
                sql = "select * from dxcc Where DXCC_Prefix like @prefix"
                Dim DB1 As New SQLiteDataAdapter(sql, con)
                DB1.SelectCommand.Parameters.AddWithValue("@prefix", s & "%")
                Dim ds1 As New DataSet
                DB1.Fill(ds1, "dxcc")
                ' The seven list boxes are all bound to the same result table, each showing one
                ' column. Reading a box's Text right after binding returns that column from the
                ' current row, which is the first match, so every field is filled from one row.
                ' When nothing matches, the fields are set to empty text.
                With ListBox1
                    .DataSource = ds1.Tables(0)
                    .DisplayMember = "Country"
                    country.Text = ListBox1.Text
                End With
                With ListBox2
                    .DataSource = ds1.Tables(0)
                    .DisplayMember = "ITUZone"
                    Lituzone.Text = ListBox2.Text
                End With
                With ListBox3
                    .DataSource = ds1.Tables(0)
                    .DisplayMember = "DXCC_Prefix"
                    PFX.Text = ListBox3.Text
                End With
                With ListBox4
                    .DataSource = ds1.Tables(0)
                    .DisplayMember = "Continent"
                    Continent.Text = ListBox4.Text
                End With
                With ListBox5
                    .DataSource = ds1.Tables(0)
                    .DisplayMember = "CQZone"
                    Lcqzone.Text = ListBox5.Text
                End With

                With ListBox6
                    .DataSource = ds1.Tables(0)
                    .DisplayMember = "Latitude"
                    LAT.Text = ListBox6.Text
                End With
                With ListBox7
                    .DataSource = ds1.Tables(0)
                    .DisplayMember = "Longitude"
                    LON.Text = ListBox7.Text
                End With

            End Using
        End If
    End Sub


End Class
