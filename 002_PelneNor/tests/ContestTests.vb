Imports System.Data.SQLite
Imports System.Threading
Imports App = PelneNor.My.MyProject

' Contest logging: a station N0CALL logs in, Contest ▸ NEW creates the contest, FormworkDXcontest logs it.
Public Class ContestTests
    Implements IDisposable
    ' Under Mono an exception in a window with no handler ends the application (BKLogfers: the process).
    Private ReadOnly record As ThreadExceptionEventHandler = Sub(o, e) Messages.Add(e.Exception.Message)

    Public Sub New()
        AddHandler Application.ThreadException, record
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        Pump()
        RemoveHandler Application.ThreadException, record
        CloseMain()
    End Sub

    ' The main window goes (disposed: its closing ends the process), and its MDI windows with it; its tray icon first.
    Friend Shared Sub CloseMain()
        With App.Forms
            If .m_BKLogfers IsNot Nothing Then .m_BKLogfers.MyAppNotifyIcon.Dispose()
            .BKLogfers = Nothing
        End With
    End Sub

    Private Shared ReadOnly Property Forms As App.MyForms
        Get
            Return App.Forms
        End Get
    End Property

    Private Const Info As String = "C:\BKHAMLOG\settings\infoN0CALL.s3db"
    Private Const Index As String = "C:\BKHAMLOG\contest\N0CALL\DBDXContest.s3db"
    Friend Shared contestDb As String

    Friend Shared Function Sql(file As String, text As String) As Object
        Using c As New SQLiteConnection("Data Source= " & file)
            c.Open()
            Return New SQLiteCommand(text, c).ExecuteScalar()
        End Using
    End Function

    ' Station N0CALL in the given country (in Europe unless given, with more settings when given), logged in through
    ' Login, then Contest ▸ NEW for the contest.
    Friend Shared Function Open(contest As String, country As String, pfx As String, cqz As String, Optional continent As String = "EU", Optional more As String = "") As Global.PelneNor.FormworkDXcontest
        CloseMain()
        Register()
        Services.Start()
        Sql(Info, $"UPDATE infoN0CALL SET OPContinent='{continent}', OPPRF='{pfx}', OPCountry='{country}', CQZone='{cqz}', ITUZone='28'{more}")
        ' The program's splash screen, if the start test ran, is gone: Login's Load skips it.
        App.Application.SplashScreen = Nothing
        Forms.Login.Show()
        Forms.Login.OPCallSignbk.Text = "N0CALL"
        Forms.Login.Button1.PerformClick()
        Dim until = Date.Now.AddSeconds(20)
        While Forms.BKLogfers.Bg1.IsBusy AndAlso Date.Now < until
            Pump(100)
        End While
        Forms.BKLogfers.NEWToolStripMenuItem.PerformClick()
        Forms.FormDXcontests.ComboBox1.Text = contest
        Forms.FormDXcontests.cmdConnect.PerformClick()
        Pump(500)
        contestDb = $"C:\BKHAMLOG\contest\N0CALL\DB{contest} {Date.UtcNow.Year}.s3db"
        Messages.Clear()
        Return Forms.FormworkDXcontest
    End Function

    Friend Shared Sub Enter(w As Global.PelneNor.FormworkDXcontest, callsign As String, Optional exchange As String = "", Optional band As String = "20M")
        w.bands.Text = band
        w.callss.Text = callsign
        w.Exchange_r.Text = exchange
        Pump(1200)
    End Sub

    Friend Shared Sub Save(w As Global.PelneNor.FormworkDXcontest)
        w.Button2.PerformClick()
        Pump(800)
    End Sub

    <Fact>
    Public Sub NewContestCreatesTheLogAndOpensIt()
        Dim w = Open("CQ WW SSB Contest", "Germany", "DL", "14")
        Assert.True(w.Visible)
        Assert.Equal("CQ WW SSB Contest", w.Text)
        Assert.Equal("CQ WW SSB Contest", Sql(Index, "SELECT contestn FROM DBSetting"))
        Assert.Equal(3L, Sql(contestDb, "SELECT COUNT(*) FROM sqlite_master WHERE name IN ('DBqsos','DBQTC','DBQTCOK')"))
        Assert.Equal("CQ WW SSB Contest " & Date.UtcNow.Year, GetFromINI("FunctionKeyText", "FunctionKeyText1", "", "C:\BKHAMLOG\contest\N0CALL\Do_Not_Use_Or_Erase.ini"))
        Assert.Equal("yes", Sql(Info, "SELECT dxcontest FROM infoN0CALL"))
        Assert.True(Forms.FormDXcontestsQSOLAST.Visible AndAlso Forms.FormDXCONTESTQSOinfo.Visible)
        ' The same contest again: the log exists.
        Forms.BKLogfers.NEWToolStripMenuItem.PerformClick()
        Forms.FormDXcontests.ComboBox1.Text = "CQ WW SSB Contest"
        Forms.FormDXcontests.cmdConnect.PerformClick()
        Assert.Contains(Messages, Function(m) m.Contains("This log Available"))
        Assert.Equal(1L, Sql(Index, "SELECT COUNT(*) FROM DBSetting"))
    End Sub

    <Fact>
    Public Sub ContinueReopensAClosedContest()
        Dim w = Open("CQ WW SSB Contest", "Germany", "DL", "14")
        Enter(w, "K1ABC", "5")
        Save(w)
        w.Close()
        Pump(500)
        Assert.Equal("no", Sql(Info, "SELECT dxcontest FROM infoN0CALL"))
        Forms.BKLogfers.ContinueToolStripMenuItem.PerformClick()
        Dim c = Forms.FormDXcontestsDXContinue
        c.ListBox1.SelectedIndex = 0
        Assert.Equal("CQ WW SSB Contest " & Date.UtcNow.Year, c.ListBox1.SelectedValue)
        c.cmdConnect.PerformClick()
        Pump(500)
        w = Forms.FormworkDXcontest
        Assert.True(w.Visible)
        Assert.Equal("yes", Sql(Info, "SELECT dxcontest FROM infoN0CALL"))
        Assert.Equal("1", w.DataGridView2.Rows(0).Cells(7).Value.ToString())
        Assert.Equal("6", w.DataGridView2.Rows(5).Cells(7).Value.ToString())
        ' Operating time of more than a day: 23 h and 2 h, and the seconds before the next QSO.
        Sql(contestDb, "UPDATE DBqsos SET txttime='23:00:00'; INSERT INTO DBqsos (CALLop, Band, txttime) VALUES ('K2XYZ', '20M', '02:00:00')")
        Enter(w, "K3AA", "5")
        Save(w)
        Assert.StartsWith("25:00:", w.DataGridView2.Rows(4).Cells(7).Value.ToString())
    End Sub

    ' CQ WW from Germany: K1ABC in zone 5 is a new country and zone worth 3 points, score 3 x 2.
    ' K2XYZ in the same zone adds points only; K1ABC again on 20M is a dupe and scores nothing.
    <Fact>
    Public Sub QsoIsLoggedWithPointsMultipliersAndScore()
        Dim w = Open("CQ WW SSB Contest", "Germany", "DL", "14")
        Enter(w, "K1ABC", "5")
        Assert.Equal("14", w.Exchange_s.Text)
        Save(w)
        Assert.Equal("K1ABC|14|5|3|1|1|6", Sql(contestDb, "SELECT CALLop||'|'||sent_number||'|'||rcvd_number||'|'||point||'|'||multi1||'|'||multi2||'|'||delm FROM DBqsos"))
        Enter(w, "K2XYZ", "5")
        Assert.Equal(String.Empty, w.Multi.Text)
        Save(w)
        Enter(w, "K1ABC", "5")
        Assert.Equal("DOUBLE", w.Label14.Text)
        Save(w)
        Assert.Equal("0|0|0", Sql(contestDb, "SELECT point||'|'||multi1||'|'||multi2 FROM DBqsos WHERE id=3"))
        Assert.Equal(12L, Sql(Index, "SELECT score FROM DBSetting"))
        Assert.Equal("12", w.DataGridView2.Rows(5).Cells(7).Value.ToString())
        Assert.Equal("3", w.DataGridView2.Rows(0).Cells(7).Value.ToString())
    End Sub

    ' CQ WW counts a call once per band and mode, YU DX once in the whole contest; CQ WW scores 3
    ' between continents, 1 within Europe and nothing for the own prefix.
    <Fact>
    Public Sub DupesAndPointsFollowTheContestRules()
        Dim w = Open("CQ WW SSB Contest", "Germany", "DL", "14")
        Enter(w, "K1ABC", "5")
        Save(w)
        Enter(w, "K1ABC", "5", "40M")
        Assert.Equal(String.Empty, w.Label14.Text)
        Assert.Equal("3", w.Points.Text)
        Enter(w, "F5XYZ", "14")
        Assert.Equal("1", w.Points.Text)
        Enter(w, "DL1XYZ", "14")
        Assert.Equal(String.Empty, w.Points.Text)
        w = Open("YU DX HF CONTEST", "Germany", "DL", "14")
        Enter(w, "K1ABC", "5")
        Save(w)
        Enter(w, "K1ABC", "5", "40M")
        Assert.Equal("DOUBLE", w.Label14.Text)
        ' Scandinavian Activity from Germany: 1 point for Sweden on every band.
        w = Open("Scandinavian Activity Contest SSB", "Germany", "DL", "14")
        Enter(w, "SM5ABC")
        Assert.Equal("1", w.Points.Text)
        ' TRC from the USA, a numeric exchange: 2 points for Europe.
        w = Open("TRC DX Contest (Thracian Rose Club)", "United States of America", "K", "5", "NA")
        Enter(w, "DL1ABC", "123")
        Assert.Equal("2", w.Points.Text)
    End Sub

    ' WAE from the USA: Japan is on the same side of Europe's border, no point and no multiplier; Germany is both.
    <Fact>
    Public Sub WaeMultipliersAreCountriesAcrossEuropesBorder()
        Dim w = Open("Worked All Europe DX Contest CW", "United States of America", "K", "5", "NA")
        Enter(w, "JA1XYZ", "1")
        Save(w)
        Enter(w, "DL1ABC", "2")
        Save(w)
        Assert.Equal("0,1|0,1", Sql(contestDb, "SELECT group_concat(point)||'|'||group_concat(multi1) FROM DBqsos"))
    End Sub

    ' A call typed in the contest window is looked up at QRZ.com with the key of the window's own log-in.
    <Fact>
    Public Sub TypedCallIsLookedUpAtQrzCom()
        Dim w = Open("CQ WW SSB Contest", "Germany", "DL", "14", more:=", qrzcomd='Y', usernameBox='N0CALL', passwordBox='secret'")
        Enter(w, "N0TEST", "5")
        Dim until = Date.Now.AddSeconds(10)
        While w.Label11.Text <> "Mary Roe" AndAlso Date.Now < until
            Pump(100)
        End While
        Assert.Equal("Mary Roe", w.Label11.Text)
    End Sub

    ' A serial exchange starts at the sent exchange set up in NEW and counts up with each QSO.
    <Fact>
    Public Sub SentSerialCountsUp()
        Dim w = Open("Worked All Europe DX Contest CW", "Germany", "DL", "14")
        Assert.Equal("001", w.Exchange_s.Text)
        Enter(w, "K1ABC", "123")
        Assert.Equal("1", w.Points.Text)
        Save(w)
        Assert.Equal("002", w.Exchange_s.Text)
        Assert.Equal("Receive QTC", w.qtcboot.Text)
    End Sub
End Class
