' Saves each contact (QSO) to the station's SQLite log, looks up details for the callsign being
' entered, saves the window position on close, and starts optional uploads to online logbooks.
' Addinfoqso is the hub. The save button and Enter in the call, report or name boxes all reach it.
' It bumps a per-station status counter in the info table, copies the form values into shared
' fields, starts the enabled upload workers, inserts the row through cmdx, and clears the form for
' the next contact. The upload workers hand their work back to the UI thread with Invoke. So they
' read the shared fields copied during the save, not the live text boxes.
Imports System.Data.SQLite
Imports System.Net
Imports System.IO
Imports System.Text.RegularExpressions

Partial Public Class Formwork
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Empties the lookup and contact boxes on this form, on WORKinfo and the map's latitude so the
    ''' next callsign starts blank. The report boxes, band, date and time are not touched;
    ''' Addinfoqso refills the reports by mode right after calling this.
    ''' </summary>
    Sub ClearTextbox()

        WORKinfo.Continent.Text = String.Empty
        WORKinfo.prfxinfo.Text = String.Empty
        WORKinfo.dxcc.Text = String.Empty
        WORKinfo.PFX.Text = String.Empty
        WORKinfo.Liota.Text = String.Empty
        WORKinfo.country.Text = String.Empty
        WORKinfo.LAT.Text = String.Empty
        WORKinfo.LON.Text = String.Empty
        WORKinfo.Lcqzone.Text = String.Empty
        WORKinfo.Lituzone.Text = String.Empty
        WORKinfo.Liota.Text = String.Empty
        WORKinfo.GRIDSQUARE.Text = String.Empty
        state.Text = String.Empty
        calls.Text = String.Empty
        Lfullname.Text = String.Empty
        qth.Text = String.Empty
        WORKinfo.Lqslmgr.Text = String.Empty
        WORKinfo.BearingT.Text = String.Empty
        WORKinfo.DistanceT.Text = String.Empty
        Label15.Text = String.Empty
        Label16.Text = String.Empty
        Label19.Text = String.Empty
        Formmap.LAT.Text = String.Empty
        ' The QSO count in WORKQSO is set by the grid refresh (CheckstatusgetRefreshData), once
        ' the grid is reloaded.
        ' This re-enables the save button that Addinfoqso disables on entry, so a successful save
        ' lands here before another save is possible.
        Button2.Enabled = True
        Timer3.Start()
        calls.Select()
    End Sub

    ''' <summary>
    ''' Counts rows in the station's info table whose id equals getid, so the result is True for one
    ''' or more matches. The connection is left open; the next command in ReadData reuses it and
    ''' closes it.
    ''' </summary>
    Private Function IsThereId(ByVal getid) As Boolean


        Using Cmd As New SQLiteCommand(String.Format("SELECT COUNT( [id] )  FROM info{0}  WHERE [id] = @id ", strcallbk), con)
            Cmd.Parameters.AddWithValue("@id", getid)

            If con.State <> ConnectionState.Open Then
                con.Open()
            End If

            Return (Cmd.ExecuteScalar > 0)

        End Using


    End Function
    ''' <summary>
    ''' Adds a row to the station's info table with status 0, so ReadData has a row to read. Any
    ''' error is shown in a message box rather than raised, so ReadData carries on afterwards.
    ''' </summary>
    Private Sub Insert()
        Try
            Using cmd As New SQLiteCommand(String.Format("INSERT INTO info{0} ( [status] ) VALUES ( 0 ) ", strcallbk), con)

                cmd.Parameters.AddWithValue("@id", Getid)

                If con.State <> ConnectionState.Open Then
                    con.Open()
                End If
                cmd.ExecuteNonQuery()
                con.Close()
            End Using
        Catch ex As Exception
            MsgBox(ex.Message)

        End Try
    End Sub

    ''' <summary>
    ''' Makes sure an info row exists for Getid, then loads its status into the shared Status field
    ''' and shows it in lblDisplay. The save and "new log" paths call this after writing, so the
    ''' label always shows what the table holds.
    ''' </summary>
    Public Sub ReadData()
        Try
            If IsThereId(Getid) = False Then
                Insert()
            End If
            Using comx As New SQLiteCommand(String.Format("SELECT [status]  FROM info{0}  WHERE [id]=@id ", strcallbk), con)
                comx.Parameters.AddWithValue("@id", Getid)

                If con.State <> ConnectionState.Open Then
                    con.Open()
                End If
                ' ExecuteScalar returns Nothing when no row matches; that value goes straight into
                ' Status.
                Status = comx.ExecuteScalar
                con.Close()

            End Using
            lblDisplay.Text = Status

        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub

    'click new log !!

    Private Sub Button7_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button7.Click
        Try

            ' Resets the counter to 0 in memory and in the table, then ReadData reads it back so
            ' lblDisplay shows the reset value.
            Status = 0

            Using Cmd As New SQLiteCommand(String.Format("UPDATE info{0}  SET [status] = @status  WHERE [id] = @id ", strcallbk), con)
                Cmd.Parameters.AddWithValue("@status", Status)
                Cmd.Parameters.AddWithValue("@id", Getid)

                If con.State <> ConnectionState.Open Then
                    con.Open()
                End If

                Cmd.ExecuteNonQuery()
                con.Close()

            End Using

            ReadData()

        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub

    'add new info un database sqlite 

    Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button2.Click

        ' Same save path as pressing Enter in the call, report or name boxes.
        Addinfoqso()


    End Sub
    ''' <summary>
    ''' The UTC date the logged QSO row gets, as yyyy/MM/dd (qso_date; DateNumber drops the "/").
    ''' </summary>
    Private Function GetBkd() As String
        Return DateTime.UtcNow.ToString("yyyy/MM/dd", Globalization.CultureInfo.GetCultureInfo("en-US"))
    End Function
    ''' <summary>
    ''' Saves one contact. It stops early, with Button2 turned back on, when the log file for
    ''' strcallbk is missing or no callsign is entered. On success Button2 comes back through
    ''' ClearTextbox; on an exception it comes back in the Catch.
    ''' </summary>
    Private Sub Addinfoqso()
        Try

            ' Turned off first so a second click cannot start another save while this one runs.
            Button2.Enabled = False

            Dim paths As String = String.Format("C:\BKHAMLOG\DB{0}.s3db", strcallbk)

            ' The log database is one file per station callsign, named DB plus strcallbk; without
            ' it there is no table to insert into.
            If File.Exists(paths) Then
            Else
                MsgBox(" Error  " + vbNewLine + vbNewLine + " Please create new log ")
                Button2.Enabled = True
                Exit Sub
            End If

            Dim dddddd As String = GetBkd()
            ' The uploads read the date from this box, which otherwise keeps the day the window opened.
            qso_date.Text = dddddd
            ' GetBkd always uses "/" as separator, so ReplaceDate is the same yyyy/MM/dd text and
            ' RemoveSlach is the eight digits yyyyMMdd stored as DateNumber.
            Dim RemoveSlach As String = Regex.Replace(dddddd, "/", String.Empty) 'remove "/" from date
            Dim ReplaceDate As String = Regex.Replace(dddddd, "-", "/") 'replace "-" to "/"

            If calls.Text = String.Empty Then
                message = "Must enter call sign."
                MsgBox(message, MsgBoxStyle.OkOnly, "Call Sign")
                Button2.Enabled = True
                Exit Sub
            End If

            ' update status
            Status += 1
            ' Status was incremented in memory just above; this writes it to the row for Getid.
            ' ReadData then reads it back into lblDisplay.
            Using Cmd As New SQLiteCommand(String.Format("UPDATE info{0}  SET [status] = @status  WHERE [id] = @id ", strcallbk), con)
                Cmd.Parameters.AddWithValue("@status", Status)
                Cmd.Parameters.AddWithValue("@id", Getid)

                If con.State <> ConnectionState.Open Then
                    con.Open()
                End If

                Cmd.ExecuteNonQuery()
                con.Close()

            End Using

            ReadData()



            ' Only a five-character time such as "09:35" is turned into four digits: Left 2 gives
            ' "09", Right 2 gives "35", so timk is "0935". Any other length leaves timk as
            ' Nothing, and both the @time_on column and the upload's time field then get no value.
            If time_on.TextLength = 5 Then
                timk = Microsoft.VisualBasic.Left(time_on.Text, 2) + Microsoft.VisualBasic.Right(time_on.Text, 2)
            Else
                timk = Nothing
            End If

            ' Every new contact starts with all paper and online QSL sent/received flags at "N".
            ' The station and operator are both set to the log's own callsign.
            lotw_qsl_sent = "N"
            lotw_qsl_rcvd = "N"
            eqsl_qsl_rcvd = "N"
            qsl_sent = "N"
            qsl_rcvd = "N"
            bk_qsl_sent = "N"
            station_callsign = strcallbk
            operato = strcallbk
            eqsl_qsl_sent = "N"
            clublog_qsl_sent = "N"
            hamqth_qsl_sent = "N"

            ' RSet keeps only the leftmost characters when the text is longer than the width. So
            ' "7074000" (7) gives "7074", "14074000" (8) gives "14074", and "144174000" (9) gives
            ' "144174", and "2300000000" (10) gives "2300000". Shorter texts pass through unchanged.
            Dim bins As String = NumericUpDown1.Value.ToString()
            If bins.Length = 10 Then
                freqKHz = RSet(bins, 7)
            ElseIf bins.Length = 9 Then
                freqKHz = RSet(bins, 6)
            ElseIf bins.Length = 8 Then
                freqKHz = RSet(bins, 5)
            ElseIf bins.Length = 7 Then
                freqKHz = RSet(bins, 4)
            Else
                freqKHz = bins
            End If


            ' The callsign, reports, grid and DXCC are copied here because ClearTextbox and the report
            ' reset below change them before the uploads read them.
            ccaall = calls.Text
            rstsent = rst_sent.Text
            rstrcvd = rst_rcvd.Text
            gridsq = WORKinfo.GRIDSQUARE.Text
            dxccno = WORKinfo.dxcc.Text

            ' Each upload runs only when the connection check passes and its setting is exactly
            ' "Y". A worker that is still busy from an earlier save is skipped, so that contact is
            ' not uploaded by it.
            If CheckInternetConnection() = True Then

                If My.Settings.qrzrtutgf = "Y" Then
                    If BackgroundWorker1.IsBusy <> True Then
                        BackgroundWorker1.RunWorkerAsync()
                    End If
                End If
                If My.Settings.HrdLogrtf = "Y" Then
                    If BackgroundWorker2.IsBusy <> True Then
                        BackgroundWorker2.RunWorkerAsync()
                    End If
                End If
                If My.Settings.Clublogrtf = "Y" Then
                    If BackgroundWorker3.IsBusy <> True Then
                        BackgroundWorker3.RunWorkerAsync()
                    End If
                End If
                If My.Settings.Eqslrtf = "Y" Then
                    If BackgroundWorker4.IsBusy <> True Then
                        BackgroundWorker4.RunWorkerAsync()
                    End If
                End If
                If My.Settings.Hamqthrtf = "Y" Then
                    If BackgroundWorker5.IsBusy <> True Then
                        BackgroundWorker5.RunWorkerAsync()
                    End If
                End If
                If My.Settings.socialhamsrtf = "Y" Then
                    If BackgroundWorker6.IsBusy <> True Then
                        BackgroundWorker6.RunWorkerAsync()
                    End If
                End If
            End If

            ' The insert goes through conx and cmdx, which are separate from con and the info
            ' table used for the status counter.
            If conx.State <> ConnectionState.Open Then
                conx.Open()
            End If

            ' @qso_date gets the yyyy/MM/dd text and @DateNumber gets the digits only. @timek gets
            ' the raw time box text, while @time_on gets the four-digit timk.
            cmdx.Parameters.AddWithValue("@CALLop", calls.Text)
            cmdx.Parameters.AddWithValue("@qso_date", ReplaceDate)
            cmdx.Parameters.AddWithValue("@timek", time_on.Text)
            cmdx.Parameters.AddWithValue("@bands", bands.Text)
            cmdx.Parameters.AddWithValue("@modes", qsoMode)

            cmdx.Parameters.AddWithValue("@Lfullname", Trim(Lfullname.Text))
            cmdx.Parameters.AddWithValue("@station_callsign", station_callsign)
            cmdx.Parameters.AddWithValue("@dxcc", WORKinfo.dxcc.Text)
            cmdx.Parameters.AddWithValue("@cqz", WORKinfo.Lcqzone.Text)
            cmdx.Parameters.AddWithValue("@ituz", WORKinfo.Lituzone.Text)

            cmdx.Parameters.AddWithValue("@rst_sent", rst_sent.Text)
            cmdx.Parameters.AddWithValue("@rst_rcvd", rst_rcvd.Text)

            cmdx.Parameters.AddWithValue("@lotw_qsl_sent", lotw_qsl_sent)
            cmdx.Parameters.AddWithValue("@lotw_qsl_rcvd", lotw_qsl_rcvd)
            cmdx.Parameters.AddWithValue("@eqsl_qsl_sent", eqsl_qsl_sent)
            cmdx.Parameters.AddWithValue("@eqsl_qsl_rcvd", eqsl_qsl_rcvd)
            cmdx.Parameters.AddWithValue("@qsl_sent", qsl_sent)
            cmdx.Parameters.AddWithValue("@qsl_rcvd", qsl_rcvd)
            cmdx.Parameters.AddWithValue("@qsl_sent_date", qsl_sent_date)

            cmdx.Parameters.AddWithValue("@country", WORKinfo.country.Text)

            cmdx.Parameters.AddWithValue("@qth", qth.Text)
            cmdx.Parameters.AddWithValue("@LAT", WORKinfo.LAT.Text)
            cmdx.Parameters.AddWithValue("@LON", WORKinfo.LON.Text)
            cmdx.Parameters.AddWithValue("@GRIDSQUARE", WORKinfo.GRIDSQUARE.Text)
            cmdx.Parameters.AddWithValue("@Lqslmgr", WORKinfo.Lqslmgr.Text)


            cmdx.Parameters.AddWithValue("@PFX", WORKinfo.PFX.Text)


            ' freqKHz is the RSet-shortened text of NumericUpDown1, for example "14074" for a
            ' value of 14074000.
            cmdx.Parameters.AddWithValue("@freq", freqKHz)
            cmdx.Parameters.AddWithValue("@DateNumber", RemoveSlach)
            cmdx.Parameters.AddWithValue("@iota", WORKinfo.Liota.Text)

            cmdx.Parameters.AddWithValue("@bk_qsl_sent", bk_qsl_sent)
            cmdx.Parameters.AddWithValue("@time_on", timk)
            cmdx.Parameters.AddWithValue("@state", state.Text)

            cmdx.Parameters.AddWithValue("@operato", operato)
            cmdx.Parameters.AddWithValue("@nameop", Trim(Lfullname.Text))

            cmdx.Parameters.AddWithValue("@Continent", WORKinfo.Continent.Text)

            cmdx.Parameters.AddWithValue("@clublog_qsl_sent", clublog_qsl_sent)
            cmdx.Parameters.AddWithValue("@hamqth_qsl_sent", hamqth_qsl_sent)
            ' Runs the insert; the result is not used.
            cmdx.ExecuteScalar()


            If Bg10.IsBusy <> True Then
                Bg10.RunWorkerAsync()
            End If

            ' Runs only after the insert succeeded, because an exception jumps to the Catch and
            ' leaves the form filled in for another try.
            ClearTextbox()
            calls.Select()

            Dim comx1 As SQLiteCommand
            ' Counts every row in the station's log table and shows the total on WORKinfo, then
            ' closes conx.
            comx1 = New SQLiteCommand(String.Format(" SELECT COUNT(*) FROM DB{0}", strcallbk), conx)

            WORKinfo.Label63.Text = String.Format("Loaded QSOs : {0}", comx1.ExecuteScalar())
            conx.Close()

            ' Report defaults after a save: "59" for USB and LSB, "599" for CW, the PSK, QPSK and
            ' RTTY modes, and "-10" for JT9 and JT65. A mode not in this list keeps the last
            ' contact's reports, because ClearTextbox does not empty them.
            If ComboBox1.Text = "USB" Then
                rst_sent.Text = "59"
                rst_rcvd.Text = "59"
            ElseIf ComboBox1.Text = "LSB" Then
                rst_sent.Text = "59"
                rst_rcvd.Text = "59"
            ElseIf ComboBox1.Text = "CW" Then
                rst_sent.Text = "599"
                rst_rcvd.Text = "599"
            ElseIf ComboBox1.Text = "PSK31" Then
                rst_sent.Text = "599"
                rst_rcvd.Text = "599"
            ElseIf ComboBox1.Text = "PSK63" Then
                rst_sent.Text = "599"
                rst_rcvd.Text = "599"
            ElseIf ComboBox1.Text = "PSK125" Then
                rst_rcvd.Text = "599"
                rst_sent.Text = "599"
            ElseIf ComboBox1.Text = "QPSK31" Then
                rst_sent.Text = "599"
                rst_rcvd.Text = "599"
            ElseIf ComboBox1.Text = "QPSK63" Then
                rst_sent.Text = "599"
                rst_rcvd.Text = "599"
            ElseIf ComboBox1.Text = "QPSK125" Then
                rst_sent.Text = "599"
                rst_rcvd.Text = "599"
            ElseIf ComboBox1.Text = "JT9" Then
                rst_sent.Text = "-10"
                rst_rcvd.Text = "-10"
            ElseIf ComboBox1.Text = "JT65" Then
                rst_sent.Text = "-10"
                rst_rcvd.Text = "-10"
            ElseIf ComboBox1.Text = "RTTY" Then
                rst_sent.Text = "599"
                rst_rcvd.Text = "599"
            End If

        Catch ex As Exception
            ' Shows the error and turns the save button back on, since ClearTextbox, which would
            ' do it, was skipped.
            MsgBox(ex.Message)
            Button2.Enabled = True
        End Try

    End Sub

    ''' <summary>
    ''' Enter in this box saves the contact through the same Addinfoqso path as Button2. The call,
    ''' report-sent and name boxes below follow the same pattern, each through its own one-line
    ''' wrapper.
    ''' </summary>
    Private Sub Rst_rcvd_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles rst_rcvd.KeyDown

        If e.KeyCode = Keys.Enter Then

            Addinforstrsev()

        End If

    End Sub

    Private Sub Addinforstrsev()
        Addinfoqso()


    End Sub

    Private Sub Calls_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles calls.KeyDown

        If e.KeyCode = Keys.Enter Then

            Addinfocalls()

        End If

    End Sub
    Private Sub Addinfocalls()
        Addinfoqso()
    End Sub

    Private Sub Rst_sent_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles rst_sent.KeyDown

        If e.KeyCode = Keys.Enter Then


            Addinforstsend()
        End If

    End Sub

    Private Sub Addinforstsend()
        Addinfoqso()
    End Sub

    Private Sub Lfullname_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Lfullname.KeyDown

        If e.KeyCode = Keys.Enter Then
            AddinfoqsoLfullname()


        End If

    End Sub


    Private Sub AddinfoqsoLfullname()
        Addinfoqso()
    End Sub


    ' find contory from callsign "CALLBOOK" z
    Private Sub Button5_Click(ByVal sender As Object, ByVal e As EventArgs) Handles Button5.Click
        Try

            'send text for work calarbook 

            clastercal = Microsoft.VisualBasic.Left(Trim(calls.Text), 3)
            ' Only the first three characters of the trimmed callsign are parsed. For example, "
            ' ab12c " becomes "ab1".
            CallParser.Callsign = clastercal


            WORKinfo.Text1.Text = String.Empty

            Dim callData As CallPars.PrefixInfo, i, k As Integer
            ' Every match is added as a line to WORKinfo.Text1. The single-value boxes are
            ' overwritten on each pass, so they end up holding the last match, and prfxinfo holds
            ' that match's last attribute.
            For i = 0 To CallParser.HitCount - 1
                callData = CallParser.Item(i)

                ' Output address
                WORKinfo.Text1.Text = String.Format("{0}Lat={1}  Lon={2}    Prefix={3}    Territory={4} / Province={5} / City={6}{7}", WORKinfo.Text1.Text, callData.Latitude, callData.Longitude, callData.Prefix, callData.Territory, callData.Province, callData.City, vbCrLf)
                ' send to form "WORKinfo"

                WORKinfo.LAT.Text = callData.Latitude
                WORKinfo.LON.Text = callData.Longitude
                WORKinfo.PFX.Text = callData.Prefix
                WORKinfo.country.Text = callData.Territory
                WORKinfo.Lcqzone.Text = callData.CQ
                WORKinfo.Lituzone.Text = callData.ITU
                WORKinfo.Continent.Text = callData.Continent
                WORKinfo.dxcc.Text = callData.ADIF

                For k = 0 To callData.AttribCount - 1
                    WORKinfo.Text1.Text = String.Format("{0}     Attributes={1}{2}", WORKinfo.Text1.Text, callData.Attrib(k), vbCrLf)
                    WORKinfo.prfxinfo.Text = callData.Attrib(k)
                Next

            Next


            ' lookup check Icom Eqsl Agmemberlist 
            Using connectionAgmem As New SQLiteConnection("Data Source= C:\bklogdata\PelneNorData.s3db")

                ' LIKE with no wildcard matches the whole callsign, and for plain letters SQLite
                ' compares without regard to case. Any matching row sets Label19.
                Dim commandAgmem As New SQLiteCommand(" SELECT Callsign FROM AGMemberList WHERE Callsign like  @Callsign", connectionAgmem)
                commandAgmem.Parameters.AddWithValue("@Callsign", calls.Text)
                Dim readerAgmem As SQLiteDataReader
                If connectionAgmem.State <> ConnectionState.Open Then
                    connectionAgmem.Open()
                End If

                readerAgmem = commandAgmem.ExecuteReader

                While readerAgmem.Read

                    Label19.Text = "eQSL AG Member "


                End While
            End Using

            Using connection As New SQLiteConnection("Data Source= C:\bklogdata\LoTW2.s3db")

                ' When the callsign is in the LoTW list, Label15 marks it. Label16 shows the
                ' LastUpdate of the last matching row read.
                Dim command As New SQLiteCommand(" SELECT Callsign,LastUpdate FROM Callsigns WHERE Callsign like  @Callsign", connection)
                command.Parameters.AddWithValue("@Callsign", calls.Text)
                Dim reader As SQLiteDataReader
                If connection.State <> ConnectionState.Open Then
                    connection.Open()
                End If

                reader = command.ExecuteReader

                While reader.Read

                    Label15.Text = "LOTW User "
                    Label16.Text = String.Format("Last Update : {0}", reader("LastUpdate"))

                End While
            End Using

        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub
    Private Sub Formwork_Resize(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Resize
        Me.StartPosition = FormStartPosition.CenterScreen
        R.ad()
    End Sub

    Private Sub Formwork_HandleCreated(ByVal sender As Object, ByVal e As EventArgs) Handles Me.HandleCreated
        R.Container = Me
    End Sub

    ''' <summary>
    ''' Saves the window's position and size to the per-station settings database, in the row for
    ''' Getid, so the form can reopen where it was left. Errors are only shown, so the form still
    ''' closes.
    ''' </summary>
    Private Sub Formwork_FormClosing(ByVal sender As Object, ByVal e As FormClosingEventArgs) Handles Me.FormClosing
        Try

            StopOmniRig()

            Using cono As New SQLiteConnection(String.Format("Data Source= C:\BKHAMLOG\settings\info{0}.s3db", strcallbk))
                Dim commd As New SQLiteCommand(String.Format("UPDATE info{0} SET FormworkX=@FormworkX, FormworkY=@FormworkY, FormworkSizeHeight=@FormworkSizeHeight , FormworkSizeWidth=@FormworkSizeWidth  WHERE id=@id ", strcallbk), cono)

                If cono.State <> ConnectionState.Open Then
                    cono.Open()
                End If

                commd.Parameters.AddWithValue("@FormworkX", Me.Location.X)
                commd.Parameters.AddWithValue("@FormworkY", Me.Location.Y)

                commd.Parameters.AddWithValue("@FormworkSizeWidth", Me.Size.Width)
                commd.Parameters.AddWithValue("@FormworkSizeHeight", Me.Size.Height)


                commd.Parameters.AddWithValue("@id", Getid)

                commd.ExecuteNonQuery()
                cono.Close()
            End Using


        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub
#Region "qrz"
    ''' <summary>
    ''' Invoke runs Qrzcom on the UI thread and blocks this worker until it finishes. While
    ''' Addinfoqso is still running, that call waits. This is why the upload reads the copies made
    ''' during the save rather than the boxes that ClearTextbox empties.
    ''' </summary>
    Private Sub BackgroundWorker1_DoWork(ByVal sender As System.Object, ByVal e As System.ComponentModel.DoWorkEventArgs) Handles BackgroundWorker1.DoWork
        Try

            Me.Invoke(New qrzcomsow(AddressOf Qrzcom))

        Catch ex As Exception
            MsgBox(ex.Message)
        End Try

    End Sub

    ''' <summary>
    ''' Posts the saved contact to the QRZ logbook as a single ADIF record. Nothing is sent when the
    ''' API key is empty.
    ''' </summary>
    Private Sub Qrzcom()
        Try

            If qrzAPIkeyC = "" Then

            Else
                ' Any "-" becomes "/" and then every "/" is removed, so "yyyy/MM/dd" and
                ' "yyyy-MM-dd" both give the eight digits yyyyMMdd.
                Dim ReplaceDatetxt As String = Regex.Replace(qso_date.Text, "-", "/") 'replace "-" to "/" 

                qsoDateDigits = Regex.Replace(ReplaceDatetxt, "/", "")

                ' A decimal point is put back into the frequency: "7074" becomes "7.074", "14074"
                ' becomes "14.074", "144174" becomes "144.174", "2300000" becomes "2300.000". Any
                ' other length leaves freqMHz with its previous value.
                If freqKHz.Length = 7 Then
                    freqMHz = freqKHz.Insert(4, ".")
                ElseIf freqKHz.Length = 6 Then
                    freqMHz = freqKHz.Insert(3, ".")
                ElseIf freqKHz.Length = 5 Then
                    freqMHz = freqKHz.Insert(2, ".")
                ElseIf freqKHz.Length = 4 Then
                    freqMHz = freqKHz.Insert(1, ".")
                End If
                ' Each ADIF field is written as <tag:length>value, the length being the character
                ' count of the value. A four-character time gives ":4>" followed by the digits.
                ' The tag names come from strb, strM, str, stQ, strf, strS and strT, and the
                ' record ends with <eor>.
                adif = "<" + strb + ":" + CStr(Len(Convert.ToString(bands.Text))) + ">" + Convert.ToString(bands.Text) + "<" + strM + ":" + CStr(Len(Convert.ToString(qsoMode))) + ">" + Convert.ToString(qsoMode) + "<" + str + ":" + CStr(Len(Convert.ToString(ccaall))) + ">" + Convert.ToString(ccaall) + "<" + stQ + ":" + CStr(Len(Convert.ToString(qsoDateDigits))) + ">" + Convert.ToString(qsoDateDigits) + "<" + strf + ":" + CStr(Len(Convert.ToString(freqMHz))) + ">" + Convert.ToString(freqMHz) + "<" + strS + ":" + CStr(Len(Convert.ToString(station_callsign))) + ">" + Convert.ToString(station_callsign) + "<" + strT + ":" + CStr(Len(Convert.ToString(timk))) + ">" + Convert.ToString(timk) + "<eor>"

                ' Only the key and the action are escaped with EscapeUriString; the ADIF text is
                ' appended as built.
                strFormData = "KEY=" + System.Uri.EscapeUriString(qrzAPIkeyC) + "&ACTION=" + System.Uri.EscapeUriString("INSERT") + "&ADIF=" + adif + ""

                Dim postData As String = strFormData
                Dim CaC As New CookieContainer()

                'post data
                Dim utfForm As Text.UTF8Encoding = New Text.UTF8Encoding()
                Dim contentForm As Byte() = utfForm.GetBytes(postData)
                ' The endpoint comes from My.Settings.QrzLogbookUrl, and the same address is sent
                ' as the Referer.
                Dim reqForm As HttpWebRequest = HttpWebRequest.Create(My.Settings.QrzLogbookUrl)
                reqForm.Method = "POST"
                reqForm.KeepAlive = True
                reqForm.CookieContainer = CaC
                reqForm.ContentType = "application/x-www-form-urlencoded"
                reqForm.Referer = My.Settings.QrzLogbookUrl
                reqForm.UserAgent = "Mozilla/5.0 (Windows; U; Windows NT 6.1; ru; rv:1.9.2.3) Gecko/20100401 Firefox/4.0 (.NET CLR 3.5.30729)"
                ' ContentLength is the UTF-8 byte count, which can be larger than the string
                ' length when the data holds non-ASCII characters.
                reqForm.ContentLength = contentForm.Length

                Dim rsForm As Stream = reqForm.GetRequestStream()

                rsForm.Write(contentForm, 0, contentForm.Length)
                rsForm.Close()

                'Get cookies
                Dim hrForm As HttpWebResponse = reqForm.GetResponse()
                ' Only the response cookies are kept, in logincookie; the response body is not
                ' read, and the response is closed so that its connection serves the next upload.
                CaC.Add(hrForm.Cookies)
                logincookie = CaC
                hrForm.Close()
            End If

        Catch ex As Exception
            MsgBox(ex.Message)
        End Try

    End Sub

#End Region

#Region "HRDLOG"
    ''' <summary>
    ''' Like the QRZ worker, this only marshals HrdLog onto the UI thread with Invoke and waits for
    ''' it to finish.
    ''' </summary>
    Private Sub BackgroundWorker2_DoWork(ByVal sender As System.Object, ByVal e As System.ComponentModel.DoWorkEventArgs) Handles BackgroundWorker2.DoWork
        Try

            Me.Invoke(New HrdLogow(AddressOf HrdLog))

        Catch ex As Exception
            MsgBox(ex.Message)
        End Try

    End Sub
#End Region

End Class
