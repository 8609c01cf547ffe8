Imports System.IO
Imports System.Data.SQLite

''' <summary>
''' Contest ▸ NEW: the contest and the station's details for it. Create makes the contest log
''' C:\BKHAMLOG\contest\{call}\DB{contest year}.s3db, registers it in DBDXContest.s3db (DBSetting)
''' and opens it through FormDXcontestsDXContinue, as Contest ▸ Continue does.
''' </summary>
Public Class FormDXcontests

    Private Sub FormDXcontests_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        ComboBox1.Items.AddRange({"All Asian DX Contest SSB", "All Asian DX Contest CW", "TRC DX Contest (Thracian Rose Club)", "CQ WW SSB Contest", "CQ WW CW Contest", "Canada Day Contest", "Canada Winter Contest", "Baltic Contest", "CQ World Wide 160-Meter SSB", "CQ World Wide 160-Meter CW", "OK DX RTTY Contest", "Ukrainian DX Contest", "CQ WPX SSB", "CQ WPX CW", "Hungarian DX Contest", "Scandinavian Activity Contest SSB", "Scandinavian Activity Contest CW", "YO DX HF Contest", "King of Spain Contest SSB", "King of Spain Contest CW", "EA PSK63 Contest", "EA RTTY Contest", "SP DX Contest", "Russian DX Contest", "Russian 160-Meter Contest", "Oceania DX Contest SSB", "Oceania DX Contest CW", "CQ WW RTTY Contest", "CQ WPX RTTY Contest", "Worked All Europe DX Contest SSB", "Worked All Europe DX Contest CW", "ARRL 160-Meter Contest", "ARRL RTTY Roundup", "Ten-Meter RTTY Contest", "ARRL International DX Contest SSB", "ARRL International DX Contest CW", "LZ DX Contest", "IARU HF World Championship", "OK OM DX Contest CW", "EPC Ukraine DX Contest", "YB DX SSB", "YB DX RTTY", "DL-DX RTTY Contest", "A.R.I. International DX Contest", "UBA PSK63 Prefix Contest", "UBA DX Contest SSB", "UBA DX Contest CW", "Mexico RTTY International Contest", "OK OM DX Contest SSB", "UN DX CONTEST", "Portugal Day Contest", "Ukrainian DX DIGI Contest", "UK EI DX Contests SSB", "UK EI DX Contests CW", "TRC DIGI CONTEST", "ARRL 10-Meter Contest", "Dutch PACC Contest", "Russian WW PSK Contest", "BATAVIA SPRINT CONTEST", "JAPAN INTERNATIONAL DX CONTEST SSB", "JAPAN INTERNATIONAL DX CONTEST CW", "YU DX HF CONTEST", "COVID-19 Radio Communication Event", "CQ World Wide VHF Contest"})
        ComboBox2.Items.AddRange({"CW", "SSB", "RTTY", "DIGI", "MIXED"})
        ComboBox3.Items.AddRange({"All", "1.8", "3.5", "7", "14", "21", "28"})
        ComboBox4.Items.AddRange({"S\N", "CQ Z", "ITU Z", "OTR"})
        ComboBox2.SelectedIndex = 0
        ComboBox3.SelectedIndex = 0
        TextBox1.Text = strcallbk.Replace("_", "/")
        Using con As SQLiteConnection = GetConinfo()
            con.Open()
            Using r As SQLiteDataReader = New SQLiteCommand(String.Format("SELECT * FROM info{0} ORDER BY id", strcallbk), con).ExecuteReader()
                While r.Read()
                    TextBox2.Text = r("OPContinent").ToString()
                    TextBox3.Text = r("OPPRF").ToString()
                    TextBox4.Text = r("CQZone").ToString()
                    TextBox5.Text = r("ITUZone").ToString()
                    TextBox6.Text = r("OPCountry").ToString()
                End While
            End Using
        End Using
        ComboBox1.SelectedIndex = 0
    End Sub

    ''' <summary>
    ''' The exchange the contest sends, as FormworkDXcontest.Contestinfosr builds it: a serial
    ''' starting at the sent exchange, the CQ or ITU zone, or other text.
    ''' </summary>
    Private Sub ComboBox1_SelectedIndexChanged(sender As Object, e As EventArgs) Handles ComboBox1.SelectedIndexChanged
        Select Case ComboBox1.Text
            Case "CQ WW SSB Contest", "CQ WW CW Contest", "CQ WW RTTY Contest", "CQ World Wide 160-Meter SSB", "CQ World Wide 160-Meter CW", "OK DX RTTY Contest"
                ComboBox4.Text = "CQ Z"
            Case "LZ DX Contest", "IARU HF World Championship"
                ComboBox4.Text = "ITU Z"
            Case "ARRL 160-Meter Contest", "BATAVIA SPRINT CONTEST", "All Asian DX Contest SSB", "All Asian DX Contest CW", "COVID-19 Radio Communication Event", "CQ World Wide VHF Contest", "ARRL International DX Contest SSB", "ARRL International DX Contest CW"
                ComboBox4.Text = "OTR"
            Case Else
                ComboBox4.Text = "S\N"
        End Select
        TextBox7.Text = If(ComboBox4.Text = "S\N", "001", String.Empty)
        TextBox8.Text = ComboBox1.Text
    End Sub

    Private Sub CmdConnect_Click(sender As Object, e As EventArgs) Handles cmdConnect.Click
        Try
            Dim contestnyear As String = String.Format("{0} {1}", ComboBox1.Text, Date.UtcNow.Year)
            Dim folder As String = String.Format("C:\BKHAMLOG\contest\{0}", strcallbk)
            Dim db As String = String.Format("{0}\DB{1}.s3db", folder, contestnyear)
            If File.Exists(db) Then
                MsgBox(" Error  " + vbCrLf + vbCrLf + " This log Available ", MsgBoxStyle.Critical)
                Exit Sub
            End If
            Directory.CreateDirectory(folder)
            Using con As New SQLiteConnection(String.Format("Data Source= {0}\DBDXContest.s3db", folder))
                con.Open()
                Dim create As New SQLiteCommand("CREATE TABLE IF NOT EXISTS DBSetting (id INTEGER PRIMARY KEY AUTOINCREMENT NOT NULL, contestnyear TEXT, contestn TEXT, contestSN TEXT, station_callsign TEXT, mode TEXT, band TEXT, Continent TEXT, PFX TEXT, cqz TEXT, itz TEXT, country TEXT, sn TEXT, Exchange TEXT, contestMBMER TEXT, score INTEGER DEFAULT 0)", con)
                create.ExecuteNonQuery()
                Dim cmd As New SQLiteCommand("INSERT INTO DBSetting (contestnyear,contestn,contestSN,station_callsign,mode,band,Continent,PFX,cqz,itz,country,sn,Exchange,contestMBMER) VALUES (@contestnyear,@contestn,@contestSN,@station_callsign,@mode,@band,@Continent,@PFX,@cqz,@itz,@country,@sn,@Exchange,@contestMBMER)", con)
                cmd.Parameters.AddWithValue("@contestnyear", contestnyear)
                cmd.Parameters.AddWithValue("@contestn", ComboBox1.Text)
                cmd.Parameters.AddWithValue("@contestSN", TextBox8.Text)
                cmd.Parameters.AddWithValue("@station_callsign", TextBox1.Text)
                cmd.Parameters.AddWithValue("@mode", ComboBox2.Text)
                cmd.Parameters.AddWithValue("@band", ComboBox3.Text)
                cmd.Parameters.AddWithValue("@Continent", TextBox2.Text)
                cmd.Parameters.AddWithValue("@PFX", TextBox3.Text)
                cmd.Parameters.AddWithValue("@cqz", TextBox4.Text)
                cmd.Parameters.AddWithValue("@itz", TextBox5.Text)
                cmd.Parameters.AddWithValue("@country", TextBox6.Text)
                cmd.Parameters.AddWithValue("@sn", ComboBox4.Text)
                cmd.Parameters.AddWithValue("@Exchange", TextBox7.Text)
                cmd.Parameters.AddWithValue("@contestMBMER", If(CheckBox1.Checked, "YES", "NO"))
                cmd.ExecuteNonQuery()
            End Using
            ' DBQTC and DBQTCOK: FormDXcontestsQTCsendOK reads columns 7, 10 and 15 as call, UTC and
            ' sent number.
            Dim qtc As String = "(id INTEGER PRIMARY KEY AUTOINCREMENT NOT NULL, station_callsign TEXT, qso_date TEXT, MHZ TEXT, mode TEXT, band TEXT, Category1 TEXT, CALLop TEXT, UTCSR TEXT, CALLUTC TEXT, UTC TEXT, score INTEGER, nutcs TEXT, QTCSR TEXT, Category2 TEXT, sent_number TEXT);"
            Using con As New SQLiteConnection("Data Source= " & db)
                con.Open()
                Dim create As New SQLiteCommand("CREATE TABLE DBqsos (id INTEGER PRIMARY KEY AUTOINCREMENT NOT NULL, CALLop TEXT, qso_date TEXT, qso_date_test TEXT, UTC TEXT, MHZ TEXT, Band TEXT, MODE TEXT, MODEC TEXT, sent_number TEXT, rcvd_number TEXT, sent_rst TEXT, rcvd_rst TEXT, point INTEGER DEFAULT 0, multi1 INTEGER DEFAULT 0, multi2 INTEGER DEFAULT 0, multi3 INTEGER DEFAULT 0, delm INTEGER DEFAULT 0, MOHT TEXT, DAY TEXT, Year TEXT, op_callsign TEXT, country TEXT, Continent TEXT, PFX TEXT, cqz TEXT, ituz TEXT, txttime TEXT, inputmembre TEXT);" &
                                                "CREATE TABLE DBQTC " & qtc & "CREATE TABLE DBQTCOK " & qtc, con)
                create.ExecuteNonQuery()
            End Using
            FormDXcontestsDXContinue.Show()
            FormDXcontestsDXContinue.ListBox1.SelectedValue = contestnyear
            FormDXcontestsDXContinue.cmdConnect.PerformClick()
            Close()
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub
End Class
