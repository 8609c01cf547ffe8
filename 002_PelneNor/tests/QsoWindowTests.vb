Imports System.Threading
Imports System.Data.SQLite
Imports App = PelneNor.My.MyProject
Imports P = PelneNor

' The QSO window (Formwork) and its companions: WORKQSO, WORKinfo, Formwcfmdxcc, Formmap, BKChoose.
Public Class QsoWindowTests
    Implements IDisposable
    Private Const Info = "settings\infoN0CALL", Log = "DBN0CALL"
    ' Under Mono an exception in a window with no handler ends the application (BKLogfers: the process).
    Private ReadOnly record As ThreadExceptionEventHandler = Sub(o, e) Messages.Add(e.Exception.Message)

    ' The forms of a test go with it. BKLogfers' closing ends the process, so it is disposed, its tray icon first
    ' (left to the finalizer, the icon hangs the end of the test run).
    Public Sub Dispose() Implements IDisposable.Dispose
        Pump()
        RemoveHandler Application.ThreadException, record
        For Each x In Application.OpenForms.OfType(Of P.Form_readtext).ToList()
            x.Close()
        Next
        With App.Forms
            If .m_BKLogfers IsNot Nothing Then .m_BKLogfers.MyAppNotifyIcon.Dispose()
            .BKLogfers = Nothing
            .Formwork = Nothing
            .WORKinfo = Nothing
            .WORKQSO = Nothing
            .Formmap = Nothing
            .Formwcfmdxcc = Nothing
            .BKChoose = Nothing
            .BKPSKRTTY = Nothing
        End With
    End Sub

    ' A fresh data folder with station N0CALL registered through FormNregisterN. Its Next ends by closing the form
    ' and killing the process: an exception from FormClosing, passed on by the WinForms hook, ends the click in the
    ' code's own Catch instead.
    Private Sub Station()
        Register()
        AddHandler Application.ThreadException, record
    End Sub

    Private Shared Function Sql(file As String, text As String) As Object
        Using c As New SQLiteConnection($"Data Source= C:\BKHAMLOG\{file}.s3db")
            c.Open()
            Return New SQLiteCommand(text, c).ExecuteScalar()
        End Using
    End Function

    Private Shared Sub WaitFor(cond As Func(Of Boolean))
        Dim until = Date.Now.AddSeconds(10)
        While Not cond() AndAlso Date.Now < until
            Pump(100)
        End While
    End Sub

    ' Raises a control's event as a user's key press or click does.
    Private Shared Sub Raise(c As Object, type As Type, name As String, e As EventArgs)
        type.GetMethod(name, Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(c, {e})
    End Sub

    Private Shared Function LogIn() As P.Formwork
        Dim l = App.Forms.Login
        l.Show()
        l.OPCallSignbk.Text = "N0CALL"
        l.Button1.PerformClick()
        WaitFor(Function() Application.OpenForms.OfType(Of P.Formwork).Any())
        Return App.Forms.Formwork
    End Function

    Private Shared Function Work() As P.Formwork
        Dim w = App.Forms.Formwork
        w.Show()
        Pump(200)
        Return w
    End Function

    ' Log in, then Enter in the QSO window: the row, the counter, the cleared entry and the refreshed My QSO grid.
    <Fact>
    Public Sub LogsAQsoAfterLogIn()
        Station()
        Dim w = LogIn()
        w.calls.Text = "DL1ABC"
        w.Lfullname.Text = "Hans"
        w.rst_rcvd.Text = "57"
        Raise(w.Lfullname, GetType(Control), "OnKeyDown", New KeyEventArgs(Keys.Enter))
        WaitFor(Function() App.Forms.WORKQSO.DataGridView1.RowCount > 0)
        Dim today = Date.UtcNow.ToString("yyyy/MM/dd", Globalization.CultureInfo.InvariantCulture)
        Assert.Equal($"DL1ABC|{today}|{today.Replace("/", "")}|20M|SSB|14200|59|57|Hans|Hans|230|Federal Republic of Germany|DL|EU|N0CALL|N0CALL",
                     Sql(Log, "SELECT CALLop||'|'||qso_date||'|'||DateNumber||'|'||bands||'|'||modes||'|'||freq||'|'||rst_sent||'|'||rst_rcvd||'|'||Lfullname||'|'||nameop||'|'||dxcc||'|'||country||'|'||PFX||'|'||Continent||'|'||station_callsign||'|'||operato FROM DBN0CALL"))
        Assert.Equal(1L, Sql(Info, "SELECT status FROM infoN0CALL"))
        Assert.Equal("", w.calls.Text & w.Lfullname.Text & App.Forms.WORKinfo.country.Text)
        Assert.Equal("DL1ABC", App.Forms.WORKQSO.DataGridView1.Rows(0).Cells(1).Value)
        Assert.Equal("Loaded QSOs : 1", App.Forms.WORKinfo.Label63.Text)
    End Sub

    ' Saving needs a call and the station's log file.
    <Fact>
    Public Sub RefusesAQsoWithoutCallOrLog()
        Station()
        Dim w = Work()
        w.Button2.PerformClick()
        File.Delete("C:\BKHAMLOG\DBN0CALL.s3db")
        w.calls.Text = "DL1ABC"
        w.Button2.PerformClick()
        Pump()
        Assert.Equal({"Must enter call sign.", " Error  " & vbNewLine & vbNewLine & " Please create new log "}, Messages)
        Assert.Equal(0L, Sql(Info, "SELECT status FROM infoN0CALL"))
        Assert.True(w.Button2.Enabled)
        w.Close()
    End Sub

    ' Typing a call fills Work Info from the prefix list and checks eQSL AG and LoTW; Callbook (Button5) does both again.
    <Fact>
    Public Sub LooksUpTheTypedCall()
        Station()
        Dim w = Work(), i = App.Forms.WORKinfo
        w.calls.Text = "JA1XYZ"
        Assert.Equal("Japan|JA|AS|25|45|35.68|139.69|339|IOTA AS-007|", String.Join("|", i.country.Text, i.PFX.Text, i.Continent.Text, i.Lcqzone.Text, i.Lituzone.Text, i.LAT.Text, i.LON.Text, i.dxcc.Text, i.prfxinfo.Text, w.Label19.Text))
        w.calls.Text = "DL0TEST"
        Assert.Equal("eQSL AG Member |LOTW User |Last Update : 2020-04-20 08:30:00", String.Join("|", w.Label19.Text, w.Label15.Text, w.Label16.Text))
        w.Label19.Text = ""
        i.country.Text = ""
        w.Button5.PerformClick()
        Assert.Equal("eQSL AG Member |Federal Republic of Germany", w.Label19.Text & "|" & i.country.Text)
    End Sub

    ' With OmniRig on, the window follows the rig's frequency and mode, and sets them on the rig. A rig that reads
    ' 0 Hz (untuned, or off) leaves the last saved frequency in place.
    <Fact>
    Public Sub FollowsAndSetsTheRig()
        Station()
        Sql(Info, "UPDATE infoN0CALL SET OmniRig='Y'")
        P.My.MySettings.Default.RIG1 = "Y"
        P.My.MySettings.Default.SFRQS = "7100000"
        Dim rig = CreateObject("OmniRig.OmniRigX").Rig1
        rig.SetSimplexMode(0)
        Dim w = Work()
        Assert.Equal("7100000|40M", w.NumericUpDown1.Value & "|" & w.bands.Text)
        w.bands.Text = "20M"
        w.ComboBox1.Text = "CW_U"
        Assert.Equal("14200000|20M|14200000", String.Join("|", w.NumericUpDown1.Value, w.bands.Text, P.My.MySettings.Default.SFRQS))
        rig.SetSimplexMode(7074000)
        rig.Mode = &H800000
        Assert.Equal("7074000|40M|CW_U|CW", String.Join("|", w.NumericUpDown1.Value, w.bands.Text, w.ComboBox1.Text, w.Label3.Text))
        w.frequp.Text = "14025000"
        w.ComboBox1.Text = "SSB_U"
        Assert.Equal("14025000|33554432", rig.Freq & "|" & CInt(rig.Mode))
        w.Close()
    End Sub

    ' A keyed mode opens BKChoose; its CW choice sets the reports and opens the CW sender, and PSK31 the PSK
    ' terminal for a new station (outside contest mode).
    <Fact>
    Public Sub ChoosesTheKeyedModeWindow()
        Station()
        Dim w = LogIn()
        Messages.Clear()
        w.ComboBox1.Text = "RTTY"
        Assert.True(App.Forms.BKChoose.Visible)
        w.rst_sent.Text = "55"
        App.Forms.BKChoose.chkCW.Checked = True
        Assert.True(App.Forms.BKCWSEND.Visible)
        Assert.Equal("599|599|CW|CW", String.Join("|", w.rst_sent.Text, w.rst_rcvd.Text, w.ComboBox1.Text, P.My.MySettings.Default.BKChoose))
        App.Forms.BKChoose.chkPSK.Checked = True
        App.Forms.BKChoose.PSK31ToolStripMenuItem.PerformClick()
        Assert.True(App.Forms.BKPSKRTTY.Visible)
        Assert.Equal("PSK31|PSK31", w.ComboBox1.Text & "|" & P.My.MySettings.Default.BKChoose)
        Pump()
        Assert.Empty(Messages)
    End Sub

    ' My QSO: the recent QSOs, search by prefix with MASTER suggestions, double-click, save an edit, delete,
    ' the column menu and the grid's font size.
    <Fact>
    Public Sub EditsInMyQso()
        Station()
        Sql(Log, "INSERT INTO DBN0CALL (CALLop,qso_date,timek,bands,modes) VALUES ('DL1ABC','2024/05/01','10:00','20M','SSB'),('JA1XYZ','2024/05/02','11:00','40M','CW')")
        Work()
        Dim q = App.Forms.WORKQSO
        q.Show()
        WaitFor(Function() q.DataGridView1.RowCount = 2)
        q.TextBox1.Text = "DL1"
        Assert.Equal(1, q.DataGridView1.RowCount)
        Assert.Equal("DL1TEST", q.ListBox3.GetItemText(q.ListBox3.Items(0)))
        Raise(q.DataGridView1, GetType(DataGridView), "OnCellContentDoubleClick", New DataGridViewCellEventArgs(1, 0))
        q.Names.Text = "Hans"
        q.Command8.PerformClick()
        WaitFor(Function() q.CallSign.Text = "")
        Assert.Equal("Hans|20240501|1000", Sql(Log, "SELECT Lfullname||'|'||DateNumber||'|'||time_on FROM DBN0CALL WHERE CALLop='DL1ABC'"))
        q.CallSign.Text = "DL1ABC"
        q.Command7.PerformClick()
        WaitFor(Function() q.DataGridView1.RowCount = 1)
        Assert.Equal("JA1XYZ", Sql(Log, "SELECT group_concat(CALLop) FROM DBN0CALL"))
        Raise(q.mnuColumn, GetType(ToolStrip), "OnItemClicked", New ToolStripItemClickedEventArgs(q.mnuColumn.Items(6)))
        Assert.False(q.DataGridView1.Columns(6).Visible)
        q.fsz.PerformClick()
        Dim z = Application.OpenForms.OfType(Of P.Fontsize_wqso).Single()
        z.fontsizecb.SelectedIndex = 6
        Assert.Equal(12, q.DataGridView1.RowsDefaultCellStyle.Font.Size)
        z.Close()
        q.Close()
    End Sub

    ' Work Info: the QSO count at open, and the bearing and distance from home (N0CALL: Washington) to the DX.
    <Fact>
    Public Sub ShowsBearingAndDistance()
        Station()
        Sql(Log, "INSERT INTO DBN0CALL (CALLop) VALUES ('JA1XYZ')")
        Dim w = Work(), i = App.Forms.WORKinfo
        i.Show()
        w.calls.Text = "DL1ABC"
        WaitFor(Function() i.DistanceT.Text <> "")
        Assert.Equal("Loaded QSOs : 1| 44| 6695", String.Join("|", i.Label63.Text, i.BearingT.Text, i.DistanceT.Text))
        i.Close()
    End Sub

    ' DXCC W, opened from the QSO window, colours the bands and modes worked with the prefix.
    <Fact>
    Public Sub ShowsTheWorkedGridOfThePrefix()
        Station()
        Sql(Log, "INSERT INTO DBN0CALL (CALLop,bands,modes) VALUES ('DL1ABC','20M','SSB'),('DL2XYZ','40M','CW'),('OZ1DLX','10M','CW')")
        Dim w = Work()
        w.calls.Text = "DL5ZZ"
        Raise(w.LinkLabel1, GetType(LinkLabel), "OnLinkClicked", New LinkLabelLinkClickedEventArgs(w.LinkLabel1.Links(0)))
        Dim d = Application.OpenForms.OfType(Of P.Formwcfmdxcc).Single()
        d.Button1.PerformClick()
        Dim lime = From r In d.DataGridView1.Rows.Cast(Of DataGridViewRow) From c In r.Cells.Cast(Of DataGridViewCell)
                   Where c.Style.BackColor = Drawing.Color.Lime Select $"{r.Cells(0).Value} {d.DataGridView1.Columns(c.ColumnIndex).Name}"
        Assert.Equal({"CW 40M", "PH 20M"}, lime)
        d.Close()
    End Sub

    ' World Map: drawn without kernel32, the home and DX markers for a typed call, and its position saved.
    <Fact>
    Public Sub MapsTheDxStation()
        Station()
        Dim w = Work(), m = App.Forms.Formmap
        m.Show()
        w.calls.Text = "JA1XYZ"
        WaitFor(Function() m.PictureBox1.Controls.Count = 2)
        Assert.Equal(2, m.PictureBox1.Controls.Count)
        Assert.Empty(Messages)
        m.Location = New Drawing.Point(12, 34)
        m.Close()
        Assert.Equal("12|34", Sql(Info, "SELECT FormmapX||'|'||FormmapY FROM infoN0CALL"))
    End Sub

    ' New Log resets the counter, Clear empties the entry, the font size and the window position are kept.
    <Fact>
    Public Sub ResetsClearsAndKeepsTheWindow()
        Station()
        Sql(Info, "UPDATE infoN0CALL SET status=5")
        Dim w = Work()
        Assert.Equal("5", w.lblDisplay.Text)
        w.Button7.PerformClick()
        Assert.Equal("0|0", w.lblDisplay.Text & "|" & Sql(Info, "SELECT status FROM infoN0CALL"))
        w.calls.Text = "DL1ABC"
        w.Button4.PerformClick()
        Assert.Equal("", w.calls.Text & App.Forms.WORKinfo.country.Text)
        w.fontsizecb.SelectedIndex = 10
        Assert.Equal("20|20", w.calls.Font.Size & "|" & P.My.MySettings.Default.FontZ)
        w.Location = New Drawing.Point(21, 43)
        w.Close()
        Assert.Equal("21|43", Sql(Info, "SELECT FormworkX||'|'||FormworkY FROM infoN0CALL"))
    End Sub

    ' The callbook look-up 2 s after typing, by each service switched on, with the key of its log-in at open.
    <Theory>
    <InlineData("qrzcomd", "usernameBox", "passwordBox")>
    <InlineData("hamqthd", "hamqthu", "hamqthp")>
    <InlineData("qrzcqcomd", "QRZCQU", "QRZCQP")>
    Public Sub LooksUpTheCallbook(service As String, user As String, password As String)
        Services.Start()
        Station()
        Sql(Info, $"UPDATE infoN0CALL SET {service}='Y', {user}='N0CALL', {password}='secret'")
        Dim w = Work(), i = App.Forms.WORKinfo
        w.calls.Text = "N0TEST"
        WaitFor(Function() i.LON.Text = "-72.73")
        Assert.Equal("Mary Roe|Newington|CT|FN31PR|N0CALL|41.71|-72.73", String.Join("|", w.Lfullname.Text, w.qth.Text, w.state.Text, i.GRIDSQUARE.Text, i.Lqslmgr.Text, i.LAT.Text, i.LON.Text))
        w.Close()
    End Sub

    ' With rig control on, each realtime upload switched on sends each QSO just logged: its day, its reports, grid,
    ' DXCC and its own frequency, which the log keeps in kHz.
    <Fact>
    Public Sub UploadsTheQsosJustLogged()
        Services.Start()
        Station()
        Sql(Info, "UPDATE infoN0CALL SET OmniRig='Y', qrzAPIkey='N0CALL', hrdcode='N0CALL', clublogE='N0CALL', clublogP='secret', eqslname='N0CALL', eqslpas='secret', hamqthu='N0CALL', hamqthp='secret', socialhamsU='N0CALL', socialhamsP='secret'")
        Dim flags = {"qrzrtutgf", "HrdLogrtf", "Clublogrtf", "Eqslrtf", "Hamqthrtf", "socialhamsrtf"}
        Try
            For Each f In flags
                CallByName(P.My.MySettings.Default, f, CallType.Let, "Y")
            Next
            P.My.MySettings.Default.RIG1 = "Y"
            Dim w = Work(), rig = CreateObject("OmniRig.OmniRigX").Rig1
            Dim files = {"qrzlog", "hrdlog", "clublog", "eqsl", "hamqth", "socialhams"}.Select(Function(n) Path.Combine(Services.Store, n & ".txt"))
            For Each q In {("DL1ABC", 14200000, "57"), ("JA1QRP", 7074000, "55"), ("OH2BH", 144174000, "59+20")}
                rig.SetSimplexMode(q.Item2)
                w.calls.Text = q.Item1
                w.rst_sent.Text = q.Item3
                w.rst_rcvd.Text = "55"
                App.Forms.WORKinfo.GRIDSQUARE.Text = "JO62QM"
                w.Button2.PerformClick()
                WaitFor(Function() files.All(Function(f) File.Exists(f) AndAlso File.ReadAllText(f).Contains(q.Item1)))
            Next
            Assert.Equal("14200|7074|144174", Sql(Log, "SELECT group_concat(freq,'|') FROM DBN0CALL"))
            Dim day = "<qso_date:8>" & Date.UtcNow.ToString("yyyyMMdd")
            For Each f In files
                Assert.Contains("<call:6>DL1ABC", File.ReadAllText(f))
                Assert.Contains("<call:6>JA1QRP", File.ReadAllText(f))
                Assert.Contains(day, File.ReadAllText(f))
            Next
            Dim hrd = File.ReadAllLines(files(1))
            Assert.Contains("<FREQ:6>14.200<RST_SENT:2>57<RST_RCVD:2>55<GRIDSQUARE:6>JO62QM<DXCC:3>230", hrd(0))
            Assert.Contains("<FREQ:5>7.074<RST_SENT:2>55", hrd(1))
            Assert.Contains("<FREQ:5>7.074", File.ReadAllLines(files(0))(1))
            Assert.Contains("<FREQ:5>7.074", File.ReadAllLines(files(4))(1))
            ' A 2 m frequency: the decimal point after the MHz.
            For Each f In {files(0), files(1), files(4)}
                Assert.Contains("<FREQ:7>144.174", File.ReadAllLines(f)(2))
            Next
            ' A report with a "+" reaches each log as typed (eqsl.txt is also the eQSL inbox of other tests).
            For Each f In {files(1), files(3), files(5)}
                Assert.Contains("<RST_SENT:5>59+20", File.ReadAllLines(f).Last())
            Next
            Assert.Contains("<RST_SENT:2>57<RST_RCVD:2>55", File.ReadAllText(files(3)))
            Assert.Contains("<RST_SENT:2>57<RST_RCVD:2>55", File.ReadAllText(files(5)))
            Assert.Empty(Messages)
        Finally
            For Each f In flags
                CallByName(P.My.MySettings.Default, f, CallType.Let, "N")
            Next
        End Try
    End Sub
End Class
