''' <summary>
''' Collects the details of one radio contact on a form and stores it as a row in a per-account
''' SQLite log. On load the form stamps the UTC date, fills the mode, band and report lists, and
''' creates a COM call-sign parser. Typing a call sign runs that parser to fill location, zone and
''' prefix fields. Picking a band fills the frequency, and picking a mode fills the default reports.
''' The add button builds time and date keys, resets the confirmation flags to N, inserts the row,
''' starts a background job on another form and closes this one, while resizing is forwarded to a
''' ResizeControls helper.
''' </summary>
Public Class InfobkPadd
    Private Sub FormMain_HandleCreated(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.HandleCreated
        ' The helper is given this form as its container once the window handle exists.
        R.Container = Me
    End Sub

    ''Add anchor
    Private ReadOnly R As New ResizeControls
    ' Handles your form resize event 
    Private Sub FormMain_Resize(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Resize
        ' Each size change of the form is passed on to the R helper.
        R.ad()
    End Sub

    ''' <summary>
    ''' Text for the add button's warning box, set only when the call sign is empty.
    ''' </summary>
    Dim message As String
    ''' <summary>
    ''' Contact time without the colon: hours 12 and minutes 34 give "1234". It is set to Nothing
    ''' when the joined time is not exactly five characters, and it is written only by
    ''' CmdAdd_Click_1 and stored as time_on.
    ''' </summary>
    Dim timk As String
    ''' <summary>
    ''' Late-bound COM parser created in Info_Load; Calls_TextChanged reads it on every edit, so it
    ''' depends on Load having run first.
    ''' </summary>
    Dim CallParser As CallPars.CallsignParser
    ''' <summary>
    ''' Date key: the qso_date text with every slash removed, stored as DateNumber.
    ''' </summary>
    Dim cv As String
    ''' <summary>
    ''' These two confirmation flags have no control on the form; both are set to "N" before each
    ''' insert.
    ''' </summary>
    Dim clublog_qsl_sent As String
    Dim hamqth_qsl_sent As String

    ''' <summary>
    ''' Fills the four drop-down lists and makes item 0 of each the starting choice, so a new form
    ''' opens on CW, 6M and 599 for both reports. DropDownList style stops free typing, so only
    ''' listed values reach the log.
    ''' </summary>
    Private Sub ModeList()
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
        modes.DropDownStyle = ComboBoxStyle.DropDownList
        ' Set the Text property to the text of an item in the combo box.
        modes.Text = modes.GetItemText(modes.Items(0))

        ' Band names are matched literally by Bands_SelectedIndexChanged; a band added here
        ' without a branch there leaves the frequency text unchanged.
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
        ' Set the Text property to the text of an item in the combo box.
        bands.Text = bands.GetItemText(bands.Items(0))


        ' The three reports are the values that Modes_SelectedIndexChanged assigns: 599, 59 and
        ' -10.
        rst_sent.Items.Add("599")
        rst_sent.Items.Add("59")
        rst_sent.Items.Add("-10")  ''for FT8 Mode
        rst_sent.DropDownStyle = ComboBoxStyle.DropDownList
        ' Set the Text property to the text of an item in the combo box.
        rst_sent.Text = rst_sent.GetItemText(rst_sent.Items(0))

        rst_rcvd.Items.Add("599")
        rst_rcvd.Items.Add("59")
        rst_rcvd.Items.Add("-10")
        rst_rcvd.DropDownStyle = ComboBoxStyle.DropDownList
        ' Set the Text property to the text of an item in the combo box.
        rst_rcvd.Text = rst_rcvd.GetItemText(rst_rcvd.Items(0))
    End Sub
    Private Sub Info_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' Now is converted to UTC so the logged date is the UTC calendar day, which near midnight
        ' can differ from the local day.
        Dim dtOffset As DateTimeOffset = Now
        Dim dtOffsetUtc As DateTimeOffset = dtOffset.ToUniversalTime()
        qso_date.Text = dtOffsetUtc.DateTime.ToString("yyyy/MM/dd")

        ModeList()

        ' CreateObject resolves the parser by its COM ProgID at run time, so the component has to
        ' be registered on the machine. The prefix list is read from a fixed path.
        CallParser = CreateObject("CallPars.CallsignParser")
        CallParser.PrefixFile = "C:\bklogdata\prefix.lst"
    End Sub
    Private Sub CmdClose_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdClose.Click
        Close()
    End Sub
    ''' <summary>
    ''' Saves one contact. The only check is a non-empty call sign; every other field is written as
    ''' it stands, including empty ones.
    ''' </summary>
    Private Sub CmdAdd_Click_1(sender As Object, e As EventArgs) Handles cmdAdd.Click
        If calls.Text = String.Empty Then
            message = "Must enter call sign."
            MsgBox(message, , "Call Sign")
        Else
            ' Joins hour and minute as HH:MM, which is stored as timek.
            Dim IDVALUE = String.Format("{0}:{1}", timeh.Text, timem.Text)
            cv = System.Text.RegularExpressions.Regex.Replace(qso_date.Text, "/", String.Empty)
            ' Only a five-character result, meaning two-digit hours and minutes, gives a compact
            ' time. For example, "9:05" has four characters, so time_on is stored as null.
            If IDVALUE.Length = 5 Then
                timk = String.Format("{0}{1}", Microsoft.VisualBasic.Left(IDVALUE, 2), Microsoft.VisualBasic.Right(IDVALUE, 2))
            Else
                timk = vbNullString
            End If
            ' Every new record starts unconfirmed on each QSL service, whatever the boxes showed
            ' before.
            lotw_qsl_sent.Text = "N"
            lotw_qsl_rcvd.Text = "N"
            eqsl_qsl_sent.Text = "N"
            eqsl_qsl_rcvd.Text = "N"
            qsl_sent.Text = "N"
            qsl_rcvd.Text = "N"
            bk_qsl_sent.Text = "N"
            clublog_qsl_sent = "N"
            hamqth_qsl_sent = "N"

            ' Station and operator are both the account call, the same value that names the
            ' database file and the table.
            station_callsign.Text = strcallbk
            operato.Text = strcallbk ''BK account call

            Using conect As New SQLite.SQLiteConnection()
                conect.ConnectionString = String.Format("Data Source= C:\BKHAMLOG\DB{0}.s3db", strcallbk)
                If conect.State <> ConnectionState.Open Then
                    conect.Open()
                End If
                Dim cmd As SQLite.SQLiteCommand
                cmd = conect.CreateCommand
                ' A table name cannot be a parameter, so it is built from the account call inside
                ' square brackets with any ] doubled, which is how SQLite escapes a bracket in a
                ' bracketed name. The column list and the VALUES list pair up by position, so they
                ' must keep the same order and count.
                cmd.CommandText = String.Format("INSERT INTO [DB{0}] (CALLop,qso_date,timek,bands,modes,station_callsign,dxcc,cqz,ituz,rst_sent,rst_rcvd,lotw_qsl_sent,lotw_qsl_rcvd,eqsl_qsl_sent,eqsl_qsl_rcvd,qsl_sent,qsl_rcvd,qsl_sent_date,country,LAT,LON,PFX,freq,DateNumber,bk_qsl_sent,time_on,operato,Continent,clublog_qsl_sent,hamqth_qsl_sent) Values (@CALLop,@qso_date,@timek,@bands,@modes,@station_callsign,@dxcc,@cqz,@ituz,@rst_sent,@rst_rcvd,@lotw_qsl_sent,@lotw_qsl_rcvd,@eqsl_qsl_sent,@eqsl_qsl_rcvd,@qsl_sent,@qsl_rcvd,@qsl_sent_date,@country,@LAT,@LON,@PFX,@freq,@DateNumber,@bk_qsl_sent,@time_on,@operato,@Continent,@clublog_qsl_sent,@hamqth_qsl_sent)", Replace(strcallbk, "]", "]]"))
                cmd.Parameters.AddWithValue("@CALLop", calls.Text)
                cmd.Parameters.AddWithValue("@qso_date", qso_date.Text)
                ' timek gets the colon form and time_on gets the compact form, so the same time is
                ' kept twice.
                cmd.Parameters.AddWithValue("@timek", IDVALUE)
                cmd.Parameters.AddWithValue("@bands", bands.Text)
                cmd.Parameters.AddWithValue("@modes", modes.Text)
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
                cmd.Parameters.AddWithValue("@LAT", LAT.Text)
                cmd.Parameters.AddWithValue("@LON", LON.Text)
                cmd.Parameters.AddWithValue("@PFX", PFX.Text)
                cmd.Parameters.AddWithValue("@freq", freq.Text)
                ' DateNumber is the slash-free date: a yyyy/MM/dd text becomes eight digits.
                cmd.Parameters.AddWithValue("@DateNumber", cv)
                cmd.Parameters.AddWithValue("@bk_qsl_sent", bk_qsl_sent.Text)
                cmd.Parameters.AddWithValue("@time_on", timk)
                cmd.Parameters.AddWithValue("@operato", operato.Text)
                cmd.Parameters.AddWithValue("@Continent", Continent.Text)
                cmd.Parameters.AddWithValue("@clublog_qsl_sent", clublog_qsl_sent)
                cmd.Parameters.AddWithValue("@hamqth_qsl_sent", hamqth_qsl_sent)
                MsgBox(String.Format("{0}{1}  in Your log ", vbNewLine, calls.Text))
                ' RunWorkerAsync throws InvalidOperationException when the worker is already busy,
                ' so it is started only when idle.
                If Formwork.Bg10.IsBusy <> True Then
                    ' Start the asynchronous operation.
                    Formwork.Bg10.RunWorkerAsync()
                End If
                ' If the insert throws, the form stays open because Me.Close is not reached, and
                ' Using still disposes the connection.
                cmd.ExecuteNonQuery()
                conect.Close()
                ' Closing after the save means each form instance logs one contact.
                Me.Close()
            End Using
        End If
    End Sub
    Private Sub Calls_TextChanged(sender As Object, e As EventArgs) Handles calls.TextChanged

        ' Runs on every edit of the call sign. The new text is handed to the parser, and then
        ' HitCount and Item are read back from it.
        CallParser.Callsign = calls.Text
        ' Clearing everything first keeps the previous call's results from staying when the new
        ' call gives fewer hits or none.
        Text1.Text = String.Empty
        LAT.Text = String.Empty
        LON.Text = String.Empty
        PFX.Text = String.Empty
        country.Text = String.Empty
        Lcqzone.Text = String.Empty
        Lituzone.Text = String.Empty
        Continent.Text = String.Empty
        dxcc.Text = String.Empty
        Dim index As Integer

        ' Every hit overwrites the location fields, so the last hit wins. Text1 collects one line
        ' per hit. With zero hits the loop does not run, and the fields stay empty.
        For index = 0 To CallParser.HitCount - 1
            With CallParser.Item(index)

                ' Each hit appends one line after the earlier text, so two hits give two lines in
                ' Text1.
                Text1.Text = String.Format("{0}Lat={1}  Lon={2}    Prefix={3}    Territory={4} / Province={5} / City={6}{7}",
                                           Text1.Text,
                                           .Latitude, .Longitude, .Prefix, .Territory, .Province, .City, vbNewLine)
                LAT.Text = .Latitude
                LON.Text = .Longitude
                PFX.Text = .Prefix
                country.Text = .Territory
                Lcqzone.Text = .CQ
                Lituzone.Text = .ITU
                Continent.Text = .Continent
                ' The parser's ADIF value fills the dxcc field that is saved with the contact.
                dxcc.Text = .ADIF

            End With
        Next
    End Sub
    ''' <summary>
    ''' Each band is tested in turn and at most one matches. The value is a nominal frequency in MHz
    ''' for the band: 20M gives 14 and 60M gives 5.354. A band with no branch keeps the previous
    ''' freq text.
    ''' </summary>
    Private Sub Bands_SelectedIndexChanged(sender As Object, e As EventArgs) Handles bands.SelectedIndexChanged
        If bands.Text = "6M" Then
            freq.Text = "50"
        End If
        If bands.Text = "10M" Then
            freq.Text = "28"
        End If
        If bands.Text = "12M" Then
            freq.Text = "24"
        End If
        If bands.Text = "15M" Then
            freq.Text = "21"
        End If
        If bands.Text = "17M" Then
            freq.Text = "18"
        End If
        If bands.Text = "20M" Then
            freq.Text = "14"
        End If
        If bands.Text = "30M" Then
            freq.Text = "10"
        End If
        If bands.Text = "40M" Then
            freq.Text = "7"
        End If
        If bands.Text = "80M" Then
            freq.Text = "3.5"
        End If
        If bands.Text = "60M" Then
            freq.Text = "5.354"
        End If
        If bands.Text = "160M" Then
            freq.Text = "1.8"
        End If
        If bands.Text = "2M" Then
            freq.Text = "144"
        End If
        If bands.Text = "70CM" Then
            freq.Text = "430"
        End If
        If bands.Text = "13CM" Then
            freq.Text = "2300"
        End If

    End Sub
    ''' <summary>
    ''' Every mode in the list has a branch that sets both reports. USB, LSB, AM and FM get 59; FT8,
    ''' JT65, JT9 and JT6M get -10; all the others get 599.
    ''' </summary>
    Private Sub Modes_SelectedIndexChanged(sender As Object, e As EventArgs) Handles modes.SelectedIndexChanged
        If modes.Text = "CW" Then
            rst_sent.Text = "599"
            rst_rcvd.Text = "599"
        ElseIf modes.Text = "USB" Then
            rst_sent.Text = "59"
            rst_rcvd.Text = "59"
        ElseIf modes.Text = "LSB" Then
            rst_sent.Text = "59"
            rst_rcvd.Text = "59"
        ElseIf modes.Text = "DIG_U" Then
            rst_sent.Text = "599"
            rst_rcvd.Text = "599"
        ElseIf modes.Text = "DIG_L" Then
            rst_sent.Text = "599"
            rst_rcvd.Text = "599"
        ElseIf modes.Text = "AM" Then
            rst_sent.Text = "59"
            rst_rcvd.Text = "59"
        ElseIf modes.Text = "FM" Then
            rst_sent.Text = "59"
            rst_rcvd.Text = "59"
        ElseIf modes.Text = "FT8" Then
            rst_sent.Text = "-10"
            rst_rcvd.Text = "-10"
        ElseIf modes.Text = "RTTY" Then
            rst_sent.Text = "599"
            rst_rcvd.Text = "599"
        ElseIf modes.Text = "PSK31" Then
            rst_sent.Text = "599"
            rst_rcvd.Text = "599"
        ElseIf modes.Text = "PSK63" Then
            rst_sent.Text = "599"
            rst_rcvd.Text = "599"
        ElseIf modes.Text = "PSK125" Then
            rst_sent.Text = "599"
            rst_rcvd.Text = "599"
        ElseIf modes.Text = "QPSK31" Then
            rst_sent.Text = "599"
            rst_rcvd.Text = "599"
        ElseIf modes.Text = "QPSK63" Then
            rst_sent.Text = "599"
            rst_rcvd.Text = "599"
        ElseIf modes.Text = "QPSK125" Then
            rst_sent.Text = "599"
            rst_rcvd.Text = "599"
        ElseIf modes.Text = "JT65" Then
            rst_sent.Text = "-10"
            rst_rcvd.Text = "-10"
        ElseIf modes.Text = "JT9" Then
            rst_sent.Text = "-10"
            rst_rcvd.Text = "-10"
            'JT6M
            'CTSTIA
            'DOMIEX
            'HELL
        ElseIf modes.Text = "JT6M" Then
            rst_sent.Text = "-10"
            rst_rcvd.Text = "-10"
        ElseIf modes.Text = "CTSTIA" Then
            rst_sent.Text = "599"
            rst_rcvd.Text = "599"
        ElseIf modes.Text = "DOMIEX" Then
            rst_sent.Text = "599"
            rst_rcvd.Text = "599"
        ElseIf modes.Text = "HELL" Then
            rst_sent.Text = "599"
            rst_rcvd.Text = "599"
            'MFSK MT63 OLIVIA SSTV SAT  Satellite FAX FSK441
        ElseIf modes.Text = "MFSK" Then
            rst_sent.Text = "599"
            rst_rcvd.Text = "599"
        ElseIf modes.Text = "MT63" Then
            rst_sent.Text = "599"
            rst_rcvd.Text = "599"
        ElseIf modes.Text = "OLIVIA" Then
            rst_sent.Text = "599"
            rst_rcvd.Text = "599"
        ElseIf modes.Text = "SSTV" Then
            rst_sent.Text = "599"
            rst_rcvd.Text = "599"
        ElseIf modes.Text = "SAT" Then
            rst_sent.Text = "599"
            rst_rcvd.Text = "599"
        ElseIf modes.Text = "Satellite" Then
            rst_sent.Text = "599"
            rst_rcvd.Text = "599"
        ElseIf modes.Text = "FAX" Then
            rst_sent.Text = "599"
            rst_rcvd.Text = "599"
        ElseIf modes.Text = "FSK441" Then
            rst_sent.Text = "599"
            rst_rcvd.Text = "599"
        End If
    End Sub
End Class
