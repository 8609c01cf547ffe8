Imports System.Data.SQLite
Imports System.Reflection
Imports System.Threading
Imports PelneNor

' Registering a station, logging in, the main window's start-up, its Windows menu and exit.
Public Class StationTests
    Implements IDisposable
    Private ReadOnly checkUrl As String = Settings.InternetCheckUrl

    ' Each test: a fresh data folder, a fresh install's settings, offline.
    Public Sub New()
        NewDataFolder()
        Settings.InternetCheckUrl = "http://127.0.0.1:9/"
        Settings.updatedtable1 = "0"
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        Settings.InternetCheckUrl = checkUrl
    End Sub

    ' "New Callsign" on the log-in window opens the registration, which looks up the station's own prefix and
    ' creates its settings and log databases.
    <Fact>
    Public Sub RegisterNewStation()
        Dim login = F.Login
        GetType(LinkLabel).GetMethod("OnLinkClicked", BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(login.LinkLabel1, {New LinkLabelLinkClickedEventArgs(login.LinkLabel1.Links(0))})
        Assert.True(F.FormNregisterN.Visible And Not login.Visible)
        RegisterCall("N0CALL")
        Assert.Contains(Messages, Function(m) m.Contains("PELNENOR will close NOW and open it again"))
        Assert.Equal("N0CALL|United States of America|5", Q("settings\infoN0CALL", "SELECT OPCallSignbk||'|'||OPCountry||'|'||CQZone FROM infoN0CALL"))
        Assert.Equal("BKDXclust,BKprint,BKprintok,DBN0CALL", Q("DBN0CALL", "SELECT group_concat(name) FROM (SELECT name FROM sqlite_master WHERE name NOT LIKE 'sqlite%' ORDER BY name)"))
        login.Close()
    End Sub

    ' Logging in remembers the choice and opens the main window, whose start-up migrates an older settings table,
    ' purges empty log rows, runs the backup that fell due on an earlier day, restores the panels and shows the version.
    <Fact>
    Public Sub LogInStartsMainWindow()
        RegisterCall("N0CALL")
        Q("settings\infoN0CALL", "UPDATE infoN0CALL SET df=strftime('%Y/%m/%d','now','localtime','-1 day'), dt='Day'")
        ' An older settings table, without the WSJT-X folder.
        Dim cols = Q("settings\infoN0CALL", "SELECT group_concat(name) FROM pragma_table_info('infoN0CALL') WHERE name<>'WSJTPath'")
        Q("settings\infoN0CALL", "CREATE TABLE t AS SELECT " & cols & " FROM infoN0CALL; DROP TABLE infoN0CALL; ALTER TABLE t RENAME TO infoN0CALL")
        Q("DBN0CALL", "INSERT INTO DBN0CALL (CALLop) VALUES (' ')")
        Dim m = Defused(F.BKLogfers)
        Dim login = F.Login
        login.Show()
        login.OPCallSignbk.Text = "N0CALL"
        login.Button1.PerformClick()
        Started(m)
        Try
            Assert.Equal("N0CALL", AllMod.strcallbk)
            Assert.Equal("N0CALL N", Settings.yCallsign & " " & Settings.CheckautoS)
            Assert.True(login.IsDisposed)
            Assert.Equal("PELNENOR 1.52 ---- N0CALL --- Stay Home Stay Safe", m.Label1.Text)
            Assert.Equal({"Formwork", "WORKinfo", "WORKQSO", "FormDXclustbk", "FormDXclust", "Formmap"}, Children(m))
            Assert.Equal(0L, Q("DBN0CALL", "SELECT COUNT(*) FROM DBN0CALL"))
            Assert.Equal("N C:\WSJT\wsjtx\bin 1", Q("settings\infoN0CALL", "SELECT networkpc||' '||WSJTPath||' '||(df=strftime('%Y/%m/%d','now','localtime','+1 day')) FROM infoN0CALL"))
        Finally
            CloseMain(m)
        End Try
    End Sub

    ' With "Remember me" the program's own start logs the station in by itself and restores the saved panels.
    <Fact>
    Public Sub RememberMeLogsInAtStart()
        RegisterCall("N0CALL")
        Q("settings\infoN0CALL", "UPDATE infoN0CALL SET WorldMapTool='False'")
        Settings.yCallsign = "N0CALL"
        Settings.CheckautoS = "Y"
        ' Under Mono an exception in a form's Load goes to Application.ThreadException and, with no handler, exits
        ' the application, which would close BKLogfers before the test can take its killing handler off.
        Dim record As ThreadExceptionEventHandler = Sub(s, e) Messages.Add(e.Exception.Message)
        AddHandler Application.ThreadException, record
        Dim t As New Thread(Sub() Global.PelneNor.My.MyProject.Application.Run(New String() {})) With {.IsBackground = True}
        t.SetApartmentState(ApartmentState.STA)
        t.Start()
        Dim m As BKLogfers = Nothing
        Dim until = Now.AddSeconds(60)
        While (m Is Nothing OrElse Not m.Label1.Text.StartsWith("PELNENOR")) AndAlso Now < until
            Pump(100)
            m = Application.OpenForms.OfType(Of BKLogfers).FirstOrDefault()
            If m IsNot Nothing Then Defused(m)
        End While
        Settings.CheckautoS = "N"
        Try
            Assert.True(Application.OpenForms.OfType(Of Login).All(Function(l) l.IsDisposed))
            Assert.False(Application.OpenForms.OfType(Of BKSplash).Any(Function(x) x.Visible))
            Assert.Equal({"Formwork", "WORKinfo", "WORKQSO", "FormDXclustbk", "FormDXclust"}, Children(m))
            Assert.False(m.WorldMapToolStripMenuItem.Checked)
        Finally
            m.BeginInvoke(Sub() CloseMain(m))
        End Try
        Assert.True(t.Join(20000))
        RemoveHandler Application.ThreadException, record
    End Sub

    ' The Windows menu shows or closes each panel and saves its flag; Close All closes them all.
    <Fact>
    Public Sub WindowsMenuTogglesPanels()
        Dim m = LoggedIn()
        Try
            m.WorkInfoToolStripMenuItem.PerformClick()
            Press(m, Keys.Control Or Keys.Shift Or Keys.M)
            Press(m, Keys.Control Or Keys.Shift Or Keys.D)
            Assert.Equal({"Formwork", "WORKQSO"}, Children(m))
            Assert.Equal("False False False True", Q("settings\infoN0CALL", "SELECT WorkInfoTool||' '||WorldMapTool||' '||DXClusterTool||' '||LogTool FROM infoN0CALL"))
            m.WorkInfoToolStripMenuItem.PerformClick()
            Assert.Contains("WORKinfo", Children(m))
            Press(m, Keys.Control Or Keys.Shift Or Keys.C)
            Assert.Empty(m.MdiChildren)
            Assert.Equal("False False False False False", Q("settings\infoN0CALL", "SELECT WorkInfoTool||' '||WorldMapTool||' '||LogTool||' '||MyQSOTool||' '||DXClusterTool FROM infoN0CALL"))
        Finally
            CloseMain(m)
        End Try
    End Sub

    ' Exit asks first (the message box watcher's answer is not Yes), and closing is refused while an FT8 window is open.
    <Fact>
    Public Sub ExitAsksAndWaitsForFT8()
        Dim m = LoggedIn()
        Dim ft8 As New FormWSJTcall
        Try
            m.ToolStripMenuItem1.PerformClick()
            Assert.Contains("Are you sure you want to exit?", Messages)
            ft8.Show()
            Assert.True(Application.OpenForms.OfType(Of FormWSJTcall).Any())
            AddHandler m.FormClosing, Closing(m)
            m.Close()
            RemoveHandler m.FormClosing, Closing(m)
            Assert.Contains("Please Close the WSJT-X QSO FT8 MODE before", Messages)
            Assert.True(m.Visible)
        Finally
            ft8.Close()
            CloseMain(m)
        End Try
    End Sub

    ' An empty callsign is refused by the registration; a callsign with no settings file, or an empty one, by the log-in.
    <Fact>
    Public Sub EmptyOrUnknownCallsignIsRefused()
        RegisterCall("")
        Assert.Contains("Must enter call sign.", Messages)
        File.WriteAllText("C:\BKHAMLOG\settings\infoK1ABC.s3db", "")
        Dim login = F.Login
        login.Show()
        For Each c In {"N0CALL", "K1ABC"}
            login.OPCallSignbk.Text = c
            login.Button1.PerformClick()
        Next
        Assert.Equal(2, Messages.Where(Function(x) x = "This Callsign does not exist").Count())
        Assert.True(login.Visible)
        login.Close()
    End Sub

    Private Shared ReadOnly Property F As Global.PelneNor.My.MyProject.MyForms
        Get
            Return Global.PelneNor.My.MyProject.Forms
        End Get
    End Property

    Private Shared ReadOnly Property Settings As Global.PelneNor.My.MySettings
        Get
            Return Global.PelneNor.My.MySettings.Default
        End Get
    End Property

    ' A registered station logged in as Login does it: strcallbk set, the main window shown.
    Private Shared Function LoggedIn() As BKLogfers
        RegisterCall("N0CALL")
        AllMod.strcallbk = "N0CALL"
        Dim m = Defused(F.BKLogfers)
        m.Show()
        Return Started(m)
    End Function

    Private Shared Function Started(m As BKLogfers) As BKLogfers
        Dim until = Now.AddSeconds(30)
        While Not m.Label1.Text.StartsWith("PELNENOR") AndAlso Now < until
            Pump(100)
        End While
        Return m
    End Function

    ' BKLogfers' own closing kills the process: tests take its handler off.
    Private Shared Function Closing(m As BKLogfers) As FormClosingEventHandler
        Return CType([Delegate].CreateDelegate(GetType(FormClosingEventHandler), m, "BKLogfers_FormClosing"), FormClosingEventHandler)
    End Function

    Private Shared Function Defused(m As BKLogfers) As BKLogfers
        RemoveHandler m.FormClosing, Closing(m)
        Return m
    End Function

    Private Shared Sub CloseMain(m As BKLogfers)
        m.MyAppNotifyIcon.Dispose()
        For Each x In Application.OpenForms.Cast(Of Form).Where(Function(o) o IsNot m AndAlso Not o.InvokeRequired).ToList()
            x.Close()
        Next
        m.Close()
    End Sub

    Private Shared Sub Press(m As Form, k As Keys)
        GetType(ToolStripManager).GetMethod("ProcessCmdKey", BindingFlags.NonPublic Or BindingFlags.Static).Invoke(Nothing, {Message.Create(m.Handle, &H100, IntPtr.Zero, IntPtr.Zero), k})
        Pump(100)
    End Sub

    Private Shared Function Children(m As Form) As String()
        Return m.MdiChildren.Select(Function(c) c.GetType().Name).ToArray()
    End Function

    Private Shared Function Q(db As String, sql As String) As Object
        Using c As New SQLiteConnection("Data Source= C:\BKHAMLOG\" & db & ".s3db")
            c.Open()
            Return New SQLiteCommand(sql, c).ExecuteScalar()
        End Using
    End Function
End Class
