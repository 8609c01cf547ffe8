Imports System.Data.SQLite
Imports OmniRig

Partial Public Class FormworkDXcontest
    Inherits System.Windows.Forms.Form

    Private opStart As Date = Date.UtcNow

    Private ReadOnly Property ContestPath As String
        Get
            Return String.Format("Data Source= C:\BKHAMLOG\contest\{0}\DB{1}.s3db", strcallbk, bklogcontest)
        End Get
    End Property

    ''' <summary>
    ''' Reads the open contest (the INI names it, DBSetting holds its setup), the station's lookup
    ''' and rig flags, the last sent exchange, and lays out the score board: rows QSOs, points,
    ''' multi1, multi2, time (multi3 for the RTTY contests Button10k names) and score.
    ''' </summary>
    Private Sub FormworkDXcontest_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Try
            CheckForIllegalCrossThreadCalls = False
            If Val(My.Settings.FormworkDXcontestWidth) > 0 Then
                Location = New Point(Val(My.Settings.FormworkDXcontestX), Val(My.Settings.FormworkDXcontestY))
                Size = New Size(Val(My.Settings.FormworkDXcontestWidth), Val(My.Settings.FormworkDXcontestHeight))
            End If
            bklogcontest = GetFromINI("FunctionKeyText", "FunctionKeyText1", String.Empty, String.Format("C:\BKHAMLOG\contest\{0}\Do_Not_Use_Or_Erase.ini", strcallbk))
            Using con As New SQLiteConnection(String.Format("Data Source= C:\BKHAMLOG\contest\{0}\DBDXContest.s3db", strcallbk))
                Dim cmd As New SQLiteCommand("SELECT * FROM DBSetting WHERE contestnyear=@contestnyear", con)
                cmd.Parameters.AddWithValue("@contestnyear", bklogcontest)
                con.Open()
                Using r As SQLiteDataReader = cmd.ExecuteReader()
                    While r.Read()
                        contestnx = r("contestn").ToString()
                        station_callsignx = r("station_callsign").ToString()
                        modex = r("mode").ToString()
                        bandx = r("band").ToString()
                        Continentx1 = r("Continent").ToString()
                        PFXX = r("PFX").ToString()
                        cqzX = r("cqz").ToString()
                        itzX = r("itz").ToString()
                        mycountryX = r("country").ToString()
                        snX = r("sn").ToString()
                        Exchangex_S = r("Exchange").ToString()
                        contestMBMERX = r("contestMBMER").ToString()
                    End While
                End Using
            End Using
            Using con As SQLiteConnection = GetConinfo()
                con.Open()
                Using r As SQLiteDataReader = New SQLiteCommand(String.Format("SELECT * FROM info{0} ORDER BY id", strcallbk), con).ExecuteReader()
                    While r.Read()
                        OmniRigC = r("OmniRig").ToString()
                        qrzcqcomc = r("qrzcqcomd").ToString()
                        qrzcomdc = r("qrzcomd").ToString()
                        hamqthdc = r("hamqthd").ToString()
                        qrzcqu = r("QRZCQU").ToString()
                        qrzcqp = r("QRZCQP").ToString()
                        hamqthu = r("hamqthu").ToString()
                        hamqthp = r("hamqthp").ToString()
                        username = r("usernameBox").ToString()
                        password = r("passwordBox").ToString()
                    End While
                End Using
            End Using
            Using con As New SQLiteConnection(ContestPath)
                con.Open()
                sent_numberx = Convert.ToString(New SQLiteCommand("SELECT sent_number FROM DBqsos ORDER BY id DESC LIMIT 1", con).ExecuteScalar())
            End Using
            Text = contestnx
            Dim cols As String() = {"Band", "160M", "80M", "40M", "20M", "15M", "10M", "Total"}
            If contestnx = "CQ World Wide VHF Contest" Then cols = {"Band", "160M", "80M", "40M", "20M", "15M", "10M", "6M", "2M", "Total"}
            For i As Integer = 0 To cols.Length - 1
                DataGridView2.Columns.Add(cols(i), cols(i))
                If i > 0 AndAlso i < cols.Length - 1 Then bands.Items.Add(cols(i))
            Next
            For Each rowName As String In {"QSOs", "Points", "Multi 1", "Multi 2", If(contestnx = "CQ WW RTTY Contest" OrElse contestnx = "DL-DX RTTY Contest", "Multi 3", "Time"), "Score"}
                DataGridView2.Rows.Add(rowName)
            Next
            If OmniRigC = "Y" Then
                ComboBox1.Items.AddRange({"CW_U", "SSB_U", "CW_L", "SSB_L", "RTTY", "PSK31", "PSK63", "PSK125"})
            Else
                ComboBox1.Items.AddRange({"CW", "USB", "LSB", "RTTY", "PSK31", "PSK63", "PSK125"})
            End If
            ComboBox1.SelectedIndex = Math.Max(0, ComboBox1.Items.IndexOf(If(modex = "SSB", ComboBox1.Items(1), If(modex = "DIGI", "PSK31", modex))))
            bands.SelectedIndex = 0
            For i As Integer = 8 To 40 Step 2
                fontsizecb.Items.Add(i)
            Next
            fontsizecb.Text = My.Settings.FontZ
            CallParser = DirectCast(CreateObject("CallPars.CallsignParser", ""), CallPars.CallsignParser)
            CallParser.PrefixFile = "C:\bklogdata\prefix.lst"
            Checkdata.Checked = True
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub

    Private Sub Checkdata_CheckedChanged(sender As Object, e As EventArgs) Handles Checkdata.CheckedChanged
        Timer2.Interval = 1000
        Timer2.Enabled = Checkdata.Checked
    End Sub

    ''' <summary>
    ''' Looks the call up in the prefix list for the country, continent, prefix and zones the
    ''' scoring reads, shows them in the QSO Info window, then starts the dupe check, the worked
    ''' before list, the MASTER list, the scoring and the callbook lookups.
    ''' </summary>
    Private Sub Callss_TextChanged(sender As Object, e As EventArgs) Handles callss.TextChanged
        Try
            Dim info As CallPars.PrefixInfo = Nothing
            If callss.Text <> String.Empty AndAlso CallParser IsNot Nothing Then
                CallParser.Callsign = callss.Text
                If CallParser.HitCount > 0 Then info = CallParser.Item(CallParser.HitCount - 1)
            End If
            prfxBox.Text = If(info Is Nothing, String.Empty, info.Prefix)
            countryMEBox.Text = If(info Is Nothing, String.Empty, info.Territory)
            ContinentMEBox.Text = If(info Is Nothing, String.Empty, info.Continent)
            LcqzoneMEBox.Text = If(info Is Nothing, String.Empty, info.CQ)
            LituzoneMEBox.Text = If(info Is Nothing, String.Empty, info.ITU)
            FormDXCONTESTQSOinfo.TextBox1.Text = callss.Text
            FormDXCONTESTQSOinfo.PFX.Text = prfxBox.Text
            FormDXCONTESTQSOinfo.country.Text = countryMEBox.Text
            FormDXCONTESTQSOinfo.Continent.Text = ContinentMEBox.Text
            FormDXCONTESTQSOinfo.Lcqzone.Text = LcqzoneMEBox.Text
            FormDXCONTESTQSOinfo.Lituzone.Text = LituzoneMEBox.Text
            FormDXCONTESTQSOinfo.dxcc.Text = If(info Is Nothing, String.Empty, info.ADIF)
            FormDXCONTESTQSOinfo.LON.Text = If(info Is Nothing, String.Empty, info.Longitude)
            FormDXCONTESTQSOinfo.LAT.Text = If(info Is Nothing, String.Empty, info.Latitude)
            If Not Bg3.IsBusy Then Bg3.RunWorkerAsync()
            If Not BackgroundWorker1.IsBusy Then BackgroundWorker1.RunWorkerAsync()
            If Not Bg9.IsBusy Then Bg9.RunWorkerAsync()
            If Checkdata.Checked Then Timer2_Tick(sender, e)
            Timer9.Start()
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub

    Private Sub Exchange_r_TextChanged(sender As Object, e As EventArgs) Handles Exchange_r.TextChanged
        If Checkdata.Checked Then Timer2_Tick(sender, e)
    End Sub

    Private Sub Exchange_r_KeyDown(sender As Object, e As KeyEventArgs) Handles Exchange_r.KeyDown
        If e.KeyCode = Keys.Enter Then Button2.PerformClick()
    End Sub

    Private Sub BgExchange_r_DoWork(sender As Object, e As System.ComponentModel.DoWorkEventArgs) Handles BgExchange_r.DoWork
        Invoke(New checkstatusDelExchange_r(AddressOf Contestinfosr))
    End Sub

    Private Sub Button2_Click(sender As Object, e As EventArgs) Handles Button2.Click
        If Not bg2.IsBusy Then bg2.RunWorkerAsync()
    End Sub

    Private Sub Bg2_DoWork(sender As Object, e As System.ComponentModel.DoWorkEventArgs) Handles bg2.DoWork
        Invoke(New checkstatusDelADD(AddressOf CheckstatusADD))
    End Sub

    ''' <summary>
    ''' Logs the contact into DBqsos with the points and multiplier flags the check shows (a
    ''' DOUBLE scores nothing), stores the new score (points times multipliers) in DBSetting and
    ''' the score this contact added in delm, refreshes the board and prepares the next exchange.
    ''' </summary>
    Private Sub CheckstatusADD()
        Try
            If callss.Text = String.Empty Then
                MsgBox("Must enter call sign.", MsgBoxStyle.OkOnly, "Call Sign")
                Exit Sub
            End If
            CheckstatusDBL()
            Dim dupe As Boolean = Label14.Text = "DOUBLE"
            Dim d As Date = Date.UtcNow
            Dim inv As Globalization.CultureInfo = Globalization.CultureInfo.InvariantCulture
            Using conn As New SQLiteConnection(ContestPath)
                conn.Open()
                Dim oldScore As Integer = ContestScore(conn)
                Dim cmd As New SQLiteCommand("INSERT INTO DBqsos (CALLop,qso_date,qso_date_test,UTC,MHZ,Band,MODE,MODEC,sent_number,rcvd_number,sent_rst,rcvd_rst,point,multi1,multi2,MOHT,DAY,Year,op_callsign,country,Continent,PFX,cqz,ituz,txttime,inputmembre) VALUES (@CALLop,@qso_date,@qso_date_test,@UTC,@MHZ,@Band,@MODE,@MODEC,@sent_number,@rcvd_number,@sent_rst,@rcvd_rst,@point,@multi1,@multi2,@MOHT,@DAY,@Year,@op_callsign,@country,@Continent,@PFX,@cqz,@ituz,@txttime,@inputmembre)", conn)
                cmd.Parameters.AddWithValue("@CALLop", callss.Text)
                cmd.Parameters.AddWithValue("@qso_date", d.ToString("yyyyMMdd", inv))
                cmd.Parameters.AddWithValue("@qso_date_test", d.ToString("yyyy-MM-dd", inv))
                cmd.Parameters.AddWithValue("@UTC", time_on.Text.Replace(":", String.Empty))
                cmd.Parameters.AddWithValue("@MHZ", Int(NumericUpDown1.Value / 1000).ToString())
                cmd.Parameters.AddWithValue("@Band", bands.Text)
                cmd.Parameters.AddWithValue("@MODE", sMODECUSB)
                cmd.Parameters.AddWithValue("@MODEC", MODEESC)
                cmd.Parameters.AddWithValue("@sent_number", Exchange_s.Text)
                cmd.Parameters.AddWithValue("@rcvd_number", Exchange_r.Text)
                cmd.Parameters.AddWithValue("@sent_rst", rst_sent.Text)
                cmd.Parameters.AddWithValue("@rcvd_rst", rst_rcvd.Text)
                cmd.Parameters.AddWithValue("@point", If(dupe, 0, CInt(Val(Points.Text))))
                cmd.Parameters.AddWithValue("@multi1", If(Not dupe AndAlso Multi.Visible AndAlso Multi.Text <> String.Empty, 1, 0))
                cmd.Parameters.AddWithValue("@multi2", If(Not dupe AndAlso Multi22.Visible AndAlso Multi22.BackColor = Color.Yellow, 1, 0))
                cmd.Parameters.AddWithValue("@MOHT", d.Month.ToString("00"))
                cmd.Parameters.AddWithValue("@DAY", d.Day.ToString("00"))
                cmd.Parameters.AddWithValue("@Year", d.Year.ToString())
                cmd.Parameters.AddWithValue("@op_callsign", station_callsignx)
                cmd.Parameters.AddWithValue("@country", countryMEBox.Text)
                cmd.Parameters.AddWithValue("@Continent", ContinentMEBox.Text)
                cmd.Parameters.AddWithValue("@PFX", prfxBox.Text)
                cmd.Parameters.AddWithValue("@cqz", If(snX = "CQ Z", Exchange_r.Text, LcqzoneMEBox.Text))
                cmd.Parameters.AddWithValue("@ituz", LituzoneMEBox.Text)
                cmd.Parameters.AddWithValue("@txttime", txttime.Text)
                cmd.Parameters.AddWithValue("@inputmembre", If(Multi22.Visible AndAlso Multi22.Text = "TRC", "TRC", String.Empty))
                cmd.ExecuteNonQuery()
                Dim upd As New SQLiteCommand("UPDATE DBqsos SET delm=@delm WHERE id=last_insert_rowid()", conn)
                upd.Parameters.AddWithValue("@delm", StoreScore(conn, bklogcontest) - oldScore)
                upd.ExecuteNonQuery()
            End Using
            sent_numberx = Exchange_s.Text
            opStart = Date.UtcNow
            ClearTextbox()
            Button1k() : Button5k() : Button6k() : Button7k() : Button9k() : Button10k() : Button8k()
            Contestinfosr()
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub

    Private Shared Function ContestScore(conn As SQLiteConnection) As Integer
        Return CInt(New SQLiteCommand("SELECT IFNULL(SUM(point),0) * IFNULL(SUM(multi1)+SUM(multi2)+SUM(multi3),0) FROM DBqsos", conn).ExecuteScalar())
    End Function

    ''' <summary>
    ''' Stores the score the contest log on conn gives as the contest's score in DBSetting, and returns it.
    ''' </summary>
    Friend Shared Function StoreScore(conn As SQLiteConnection, contest As String) As Integer
        StoreScore = ContestScore(conn)
        Using con As New SQLiteConnection(String.Format("Data Source= C:\BKHAMLOG\contest\{0}\DBDXContest.s3db", strcallbk))
            Dim us As New SQLiteCommand("UPDATE DBSetting SET score=@score WHERE contestnyear=@contestnyear", con)
            us.Parameters.AddWithValue("@score", StoreScore)
            us.Parameters.AddWithValue("@contestnyear", contest)
            con.Open()
            us.ExecuteNonQuery()
        End Using
    End Function

    Private Sub Button4_Click(sender As Object, e As EventArgs) Handles Button4.Click
        If Not Bg7.IsBusy Then Bg7.RunWorkerAsync()
    End Sub

    Private Sub Bg7_DoWork(sender As Object, e As System.ComponentModel.DoWorkEventArgs) Handles Bg7.DoWork
        Invoke(New checkstatusDelClearTextbox(AddressOf ClearTextbox))
    End Sub

    Private Sub ClearTextbox()
        callss.Text = String.Empty
        Exchange_r.Text = String.Empty
        Points.Text = String.Empty
        Multi.Text = String.Empty
        Multi22.Text = String.Empty
        Multi22.BackColor = Color.Empty
        Label14.Text = String.Empty
        Label14.BackColor = Color.Empty
        Label11.Text = String.Empty
        callss.Select()
    End Sub

    Private Sub Bg9_DoWork(sender As Object, e As System.ComponentModel.DoWorkEventArgs) Handles Bg9.DoWork
        Invoke(New checkstatusDelMakeList(AddressOf MakeList))
    End Sub

    ''' <summary>
    ''' The QSO window lists the MASTER calls that start with the typed call; when there are any,
    ''' BackgroundWorker2 shows that list for a while.
    ''' </summary>
    Private Sub MakeList()
        FormDXcontestsQSOLAST.TextBox2.Text = callss.Text
        If callss.TextLength > 2 AndAlso FormDXcontestsQSOLAST.ListBox3.Items.Count > 0 AndAlso Not BackgroundWorker2.IsBusy Then BackgroundWorker2.RunWorkerAsync()
    End Sub

    Private Sub ComboBox1_SelectedIndexChanged(sender As Object, e As EventArgs) Handles ComboBox1.SelectedIndexChanged
        sMODECUSB = ComboBox1.Text
        MODEESC = If(sMODECUSB.StartsWith("CW"), "CW", If(sMODECUSB.Contains("SB"), "PH", If(sMODECUSB = "RTTY", "RY", "DG")))
        upmodexx = If(MODEESC = "PH", "SSB", MODEESC)
        rst_sent.Text = If(MODEESC = "PH", "59", "599")
        rst_rcvd.Text = rst_sent.Text
    End Sub

    Private Sub NumericUpDown1_ValueChanged(sender As Object, e As EventArgs) Handles NumericUpDown1.ValueChanged
        Dim band As String = BandOf(NumericUpDown1.Value / 1000)
        If bands.Items.Contains(band) Then bands.Text = band
    End Sub

    Private Sub Button1_Click(sender As Object, e As EventArgs) Handles Button1.Click
        frequp.Text = NumericUpDown1.Value.ToString()
    End Sub

    Private Sub Button3_Click(sender As Object, e As EventArgs) Handles Button3.Click
        If FormDXcontestinfodxclaster.Winsock2.State = Winsock2005DLL.WinsockStates.States_Connected Then
            frmDXspot.Show()
            frmDXspot.DXfreq.Text = Int(NumericUpDown1.Value / 1000).ToString()
            frmDXspot.DXstation.Text = callss.Text
        End If
    End Sub

    Private Sub Button5_Click(sender As Object, e As EventArgs) Handles Button5.Click
        Timer9.Start()
    End Sub

    Private Sub BtnWavRecStart_Click(sender As Object, e As EventArgs) Handles btnWavRecStart.Click
        Try
            record("open new Type waveaudio Alias recsound", String.Empty, 0, 0)
            record("record recsound", String.Empty, 0, 0)
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub

    Private Sub Button6_Click(sender As Object, e As EventArgs) Handles Button6.Click
        Try
            record("save recsound " & rpat, String.Empty, 0, 0)
            record("close recsound", String.Empty, 0, 0)
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub

    Private Sub Fontsizecb_SelectedIndexChanged(sender As Object, e As EventArgs) Handles fontsizecb.SelectedIndexChanged
        callss.Font = New Font(callss.Font.Name, CSng(fontsizecb.Text), callss.Font.Style)
        My.Settings.FontZ = fontsizecb.Text
    End Sub

    Private Sub RadioButton1_CheckedChanged(sender As Object, e As EventArgs) Handles RadioButton1.CheckedChanged, RadioButton2.CheckedChanged
        If OmniRigEngine IsNot Nothing Then Rig = If(RadioButton2.Checked, OmniRigEngine.Rig2, OmniRigEngine.Rig1)
        My.Settings.RIG1 = If(RadioButton2.Checked, "N", "Y")
        My.Settings.RIG2 = If(RadioButton2.Checked, "Y", "N")
    End Sub

    ' UTC clock.
    Private Sub Timer_Tick(sender As Object, e As EventArgs) Handles Timer.Tick
        If time_on.Text <> Format(Date.UtcNow, "HH:mm") Then time_on.Text = Format(Date.UtcNow, "HH:mm")
        qso_date.Text = Format(Date.UtcNow, "yyyy-MM-dd")
    End Sub

    ' Time since the last logged contact: txttime is stored with the next one.
    Private Sub Timer1_Tick(sender As Object, e As EventArgs) Handles Timer1.Tick
        Dim t As TimeSpan = Date.UtcNow - opStart
        txttime.Text = t.ToString("hh\:mm\:ss")
        Hoursx = t.Hours.ToString()
        Minutesx = t.Minutes.ToString()
        Secondsx = t.Seconds.ToString()
    End Sub

    ' The start-up steps run once each, after Load.
    Private Sub Timer3_Tick(sender As Object, e As EventArgs) Handles Timer3.Tick
        Timer3.Stop()
        If qrzcqcomc = "Y" AndAlso qrzcqu.Trim.Length > 0 Then DoqrzcqLogin()
        ' QRZ.com and HamQTH log in as in the QSO window, for the keys Countup and Countup2 send.
        If Not CheckInternetConnection() Then Exit Sub
        If Trim(username) <> String.Empty Then LKey.Text = SessionKey(String.Format(My.Settings.QrzXmlUrl & "?username={0};password={1};agent=PELNENOR", username, password), "Key")
        If Trim(hamqthu) <> String.Empty Then Label17.Text = SessionKey($"{My.Settings.HamqthUrl}xml.php?u={hamqthu}&p={hamqthp}", "session_id")
    End Sub

    ''' <summary>
    ''' The session key of a callbook log-in: the element named key in the answer of url, or "" when there is none.
    ''' </summary>
    Private Shared Function SessionKey(url As String, key As String) As String
        Try
            Using reader As New Xml.XmlTextReader(url) With {.DtdProcessing = Xml.DtdProcessing.Ignore}
                While reader.Read()
                    If reader.NodeType = Xml.XmlNodeType.Element AndAlso reader.Name = key Then Return reader.ReadInnerXml()
                End While
            End Using
        Catch ex As Exception
        End Try
        Return String.Empty
    End Function

    Private Sub Timer4_Tick(sender As Object, e As EventArgs) Handles Timer4.Tick
        Timer4.Stop()
        ' A hidden default instance (the QSO window's mode choice makes one) has no contest open and no score board.
        If DataGridView2.Rows.Count = 0 Then Exit Sub
        Try
            Button1k() : Button5k() : Button6k() : Button7k() : Button9k() : Button10k() : Button8k()
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub

    Private Sub Timer5_Tick(sender As Object, e As EventArgs) Handles Timer5.Tick
        Timer5.Stop()
        Try
            Contestinfosr()
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub

    Private Sub Timer6_Tick(sender As Object, e As EventArgs) Handles Timer6.Tick
        Timer6.Stop()
        If OmniRigC <> "Y" Then Exit Sub
        Try
            OmniRigEngine = DirectCast(CreateObject("OmniRig.OmniRigX", ""), OmniRigX)
            If My.Settings.RIG2 = "Y" Then RadioButton2.Checked = True Else RadioButton1.Checked = True
            RadioButton1_CheckedChanged(sender, e)
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub

    ' WAE: Europe receives QTC, the rest of the world sends them; Label27 shows the queue.
    Private Sub Timer7_Tick(sender As Object, e As EventArgs) Handles Timer7.Tick
        Timer7.Stop()
        qtcboot.Visible = contestnx = "Worked All Europe DX Contest SSB" OrElse contestnx = "Worked All Europe DX Contest CW"
        If Not qtcboot.Visible Then Exit Sub
        qtcboot.Text = If(Continentx1 = "EU", "Receive QTC", "Send QTC")
        Using con As New SQLiteConnection(ContestPath)
            con.Open()
            Label27.Text = New SQLiteCommand("SELECT COUNT(*) FROM DBQTC", con).ExecuteScalar().ToString()
        End Using
    End Sub

    ''' <summary>
    ''' Points and the multiplier hints for the contests Timer2_Tick sends to bg7contest, in the
    ''' way of Checkstatus1/2: a multiplier is new when the log has no QSO with it on this band,
    ''' by prefix for CQ WPX RTTY (as CQ WPX SSB/CW) and Oceania, by country otherwise (in WAE a country
    ''' on the other side of Europe's border), plus the CQ
    ''' zone in the received exchange for CQ WW RTTY (as CQ WW SSB/CW). Points follow the
    ''' contests' rules; an empty Points scores nothing.
    ''' </summary>
    Private Sub Checkstatus3contest()
        OMContinent = ContinentMEBox.Text
        OMPFX = prfxBox.Text
        OMbands = bands.Text
        OMcountry = countryMEBox.Text
        Dim byPfx As Boolean = contestnx = "CQ WPX RTTY Contest" OrElse contestnx = "Oceania DX Contest SSB" OrElse contestnx = "Oceania DX Contest CW"
        ' WAE: a European station's multipliers are the countries outside Europe, the others' the European ones.
        Dim waeSameSide As Boolean = (contestnx = "Worked All Europe DX Contest SSB" OrElse contestnx = "Worked All Europe DX Contest CW") AndAlso (Continentx1 = "EU") = (OMContinent = "EU")
        Using DX As New SQLiteConnection(ContestPath)
            DX.Open()
            Using commandn As New SQLiteCommand(If(byPfx, "SELECT COUNT(*) FROM DBqsos WHERE PFX = @v AND Band = @Band", "SELECT COUNT(*) FROM DBqsos WHERE country = @v AND Band = @Band"), DX)
                commandn.Parameters.AddWithValue("v", If(byPfx, Trim(OMPFX), OMcountry))
                commandn.Parameters.AddWithValue("Band", OMbands)
                If Convert.ToInt32(commandn.ExecuteScalar) <> 0 OrElse waeSameSide Then
                    Multi.Text = String.Empty
                Else
                    Multi.Text = prfxBox.Text
                    Multi.BackColor = SystemColors.Info
                End If
            End Using
            If contestnx = "CQ WW RTTY Contest" AndAlso Exchange_r.Text.Trim <> String.Empty Then
                Using commandM As New SQLiteCommand("SELECT COUNT(*) FROM DBqsos WHERE cqz = @cqz AND Band = @Band", DX)
                    commandM.Parameters.AddWithValue("cqz", Exchange_r.Text.Trim)
                    commandM.Parameters.AddWithValue("Band", OMbands)
                    If Convert.ToInt32(commandM.ExecuteScalar) <> 0 Then
                        Multi22.BackColor = Color.Empty
                    Else
                        Multi22.Text = Exchange_r.Text.Trim
                        Multi22.BackColor = Color.Yellow
                    End If
                End Using
            End If
        End Using

        Dim lowBand As Boolean = OMbands = "160M" OrElse OMbands = "80M" OrElse OMbands = "40M"
        Dim meWVE As Boolean = mycountryX = "United States of America" OrElse mycountryX = "Canada"
        Dim omWVE As Boolean = OMcountry = "United States of America" OrElse OMcountry = "Canada"
        Select Case contestnx
            Case "Oceania DX Contest SSB", "Oceania DX Contest CW"
                ' Oceania stations score every contact, the others only contacts with Oceania:
                ' 160M 20, 80M 10, 40M 5, 20M 1, 15M 2, 10M 3.
                Dim i As Integer = Array.IndexOf({"160M", "80M", "40M", "20M", "15M", "10M"}, OMbands)
                Points.Text = If(i < 0 OrElse (Continentx1 <> "OC" AndAlso OMContinent <> "OC"), String.Empty, {"20", "10", "5", "1", "2", "3"}(i))
            Case "CQ WW RTTY Contest"
                Points.Text = If(OMcountry = mycountryX, "1", If(OMContinent = Continentx1, "2", "3"))
            Case "CQ WPX RTTY Contest"
                Points.Text = If(OMcountry = mycountryX, "1", If(OMContinent = Continentx1, If(lowBand, "2", "1"), If(lowBand, "6", "3")))
            Case "Worked All Europe DX Contest SSB", "Worked All Europe DX Contest CW"
                ' Europe works the rest of the world only; each QTC adds a point later.
                Points.Text = If((Continentx1 = "EU") <> (OMContinent = "EU"), "1", String.Empty)
            Case "ARRL 160-Meter Contest"
                ' W/VE score 2 and DX 5; DX stations work W/VE only.
                Points.Text = If(omWVE, "2", If(meWVE, "5", String.Empty))
            Case "ARRL RTTY Roundup", "Ten-Meter RTTY Contest"
                Points.Text = "1"
            Case "ARRL International DX Contest SSB", "ARRL International DX Contest CW"
                ' W/VE work DX and DX work W/VE.
                Points.Text = If(meWVE <> omWVE, "3", String.Empty)
        End Select
    End Sub

    ''' <summary>
    ''' Bg6 runs this after another window changed DBqsos: the QSO window's list is read again.
    ''' </summary>
    Private Sub CheckstatusRefreshData()
        Checkstatussow()
    End Sub

    ''' <summary>
    ''' Fills row 0 of DataGridView2 with the number of QSOs per band, in the column layout of
    ''' Button5k. The total follows the last band: column 7, or 9 for the VHF contest.
    ''' </summary>
    Public Sub Button1k()
        Dim bandsk As String() = {"160M", "80M", "40M", "20M", "15M", "10M"}
        If contestnx = "CQ World Wide VHF Contest" Then bandsk = {"160M", "80M", "40M", "20M", "15M", "10M", "6M", "2M"}
        Using Connc4 As New SQLiteConnection(ContestPath)
            Connc4.Open()
            For i As Integer = 0 To bandsk.Length
                Dim Commandc4 As New SQLiteCommand("select COUNT(*) FROM DBqsos" & If(i < bandsk.Length, " where band=@band", ""), Connc4)
                If i < bandsk.Length Then Commandc4.Parameters.AddWithValue("@band", bandsk(i))
                DataGridView2.Rows(0).Cells(i + 1).Value = Commandc4.ExecuteScalar
            Next
        End Using
    End Sub

    ''' <summary>
    ''' QRZ.com lookup of callss with the session key in LKey; the first name goes to Label11.
    ''' </summary>
    Private Sub Countup()
        On Error GoTo 1
        If CheckInternetConnection() = True Then
            If callss.Text = String.Empty Then Exit Sub
            Dim url As String = String.Format(My.Settings.QrzXmlUrl & "?s={0};callsign={1}", LKey.Text, callss.Text)
            Dim verbindung As Xml.XmlReader = New Xml.XmlTextReader(url) With {.DtdProcessing = Xml.DtdProcessing.Ignore}
            While verbindung.Read()
                If verbindung.NodeType = Xml.XmlNodeType.Element AndAlso verbindung.Name = "fname" Then
                    SetFromLookup(Label11, verbindung.ReadInnerXml())
                End If
            End While
        End If
        Exit Sub
1:
        Resume Next
    End Sub

    ' The look-ups run on their own threads: the name they find is set on the window thread.
    Private Sub SetFromLookup(c As Control, text As String)
        Invoke(Sub() c.Text = text)
    End Sub

    Private Sub GetCallsign()
        thread = New Threading.Thread(AddressOf Me.Countup)
        thread.IsBackground = True
        thread.Start()
    End Sub

    Private Sub GethCallsign()
        Dim thread2 As New Threading.Thread(AddressOf Countup2)
        thread2.IsBackground = True
        thread2.Start()
    End Sub

    Public Sub StopOmniRig()
        Try
            Rig = Nothing
            OmniRigEngine = Nothing
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub
End Class
