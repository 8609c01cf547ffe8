Imports System.Data.SQLite
Imports System.Globalization
Imports System.Reflection
Imports PelneNor

' Tools and Help, as station N0CALL, against the service stand-ins.
Public Class ToolsTests
    Implements IDisposable
    Private ReadOnly Today As String = Now.ToString("yyyy/MM/dd", CultureInfo.GetCultureInfo("en-US"))

    ' Each test: a fresh data folder with N0CALL registered.
    Public Sub New()
        Services.Start()
        Register()
    End Sub

    ' The windows a test opened are closed, but not BKLogfers, whose closing kills the process.
    Public Sub Dispose() Implements IDisposable.Dispose
        For Each x In Application.OpenForms.Cast(Of Form).Where(Function(o) Not o.InvokeRequired AndAlso Not TypeOf o Is BKLogfers).ToList()
            x.Close()
        Next
    End Sub

    Private Shared ReadOnly Property F As Global.PelneNor.My.MyProject.MyForms
        Get
            Return Global.PelneNor.My.MyProject.Forms
        End Get
    End Property

    Private Shared Function Sql(db As String, text As String) As Object
        Using c As New SQLiteConnection("Data Source= C:\BKHAMLOG\" & db & ".s3db")
            c.Open()
            Return New SQLiteCommand(text, c).ExecuteScalar()
        End Using
    End Function

    Private Shared Function Info(column As String) As String
        Return Sql("settings\infoN0CALL", "SELECT " & column & " FROM infoN0CALL").ToString()
    End Function

    ' The newest window of a kind, waiting up to 20 s for it to show.
    Private Shared Function Opened(Of T As Form)() As T
        Dim until = Now.AddSeconds(20)
        While Not Application.OpenForms.OfType(Of T).Any(Function(x) x.Visible) AndAlso Now < until
            Pump(100)
        End While
        Return Application.OpenForms.OfType(Of T).Last()
    End Function

    Private Shared Function Mailed(subject As String) As String
        Return Directory.GetFiles(Path.Combine(Services.Store, "mail")).Select(Function(x) File.ReadAllText(x)).Last(Function(x) x.Contains("Subject: " & subject))
    End Function

    ' Logs N0CALL in through the log-in window and waits for the main window's start. BKLogfers' own
    ' closing kills the process: its handler comes off.
    Private Shared Function LogIn() As BKLogfers
        Dim m = F.BKLogfers
        RemoveHandler m.FormClosing, CType([Delegate].CreateDelegate(GetType(FormClosingEventHandler), m, "BKLogfers_FormClosing"), FormClosingEventHandler)
        Dim l = F.Login
        l.Show()
        l.OPCallSignbk.Text = "N0CALL"
        l.Button1.PerformClick()
        Dim until = Now.AddSeconds(30)
        While Not m.Label1.Text.StartsWith("PELNENOR") AndAlso Now < until
            Pump(100)
        End While
        Return m
    End Function

    Private Shared Sub CloseMain(m As BKLogfers)
        m.MyAppNotifyIcon.Dispose()
        m.Close()
    End Sub

    ' Log in, Tools > Options: what is saved there is what the program reads, and Formwork opening
    ' while Options is open saves its edits first; Help > Show file locations > Automatic backup.
    <Fact>
    Public Sub OptionsSaveWhatTheProgramReads()
        Dim m = LogIn()
        Try
            m.StationToolStripMenuItem.PerformClick()
            Dim op = F.OPControls
            Assert.Equal("D:\", op.tf.Text)
            op.tf.Text = "E:\"
            op.dt.Text = "Week"
            op.Eqslrtf.Checked = True
            op.Checkmmvari.Checked = True
            op.winkport.Text = "COM3"
            op.Button32.PerformClick()
            Assert.Equal("E:\ Week " & Today & " N Y COM3", Info("tf||' '||dt||' '||df||' '||Checkmmtty||' '||Checkmmvari||' '||winkport"))
            Assert.Equal("Y", Global.PelneNor.My.Settings.Eqslrtf)
            op.eqslname.Text = "N0CALL-E"
            m.LogToolStripMenuItem.PerformClick()
            m.LogToolStripMenuItem.PerformClick()
            Assert.Equal("N0CALL-E", Info("eqslname"))
            m.AutomaticBackupToolStripMenuItem.PerformClick()
            Dim bk = Opened(Of FormAutomaticBackup)()
            Assert.Equal("E:\\BKHAMLOG", bk.TextBox1.Text)
            Assert.Equal("Next backup on : " & Today & "  ", bk.Label2.Text)
        Finally
            Global.PelneNor.My.Settings.Eqslrtf = "N"
            CloseMain(m)
        End Try
    End Sub

    ' At start the main window asks the update server for the newest version; a newer one makes its
    ' link blink, and the link opens the updater.
    <Fact>
    Public Sub NewVersionLinkOpensTheUpdater()
        Dim v = Path.Combine(Services.Store, "update", "version.txt"), old = File.ReadAllText(v)
        File.WriteAllText(v, "9.99")
        Dim m = LogIn()
        Try
            Assert.Equal(" new version is available ---- Click here ", m.LinkLabel1.Text)
            GetType(LinkLabel).GetMethod("OnLinkClicked", BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(m.LinkLabel1, {New LinkLabelLinkClickedEventArgs(m.LinkLabel1.Links(0))})
            Assert.True(Opened(Of FormautoUpdater)().Visible)
        Finally
            File.WriteAllText(v, old)
            CloseMain(m)
        End Try
    End Sub

    ' Tools > Install other Log starts the other installed copy, a host program; with none there the
    ' start fails and "Remember me" is kept.
    <Fact>
    Public Sub InstallOtherLogKeepsRememberMeWhenNoCopyStarts()
        Dim keep = Global.PelneNor.My.Settings.CheckautoS
        Global.PelneNor.My.Settings.CheckautoS = "Y"
        Try
            F.BKLogfers.InstallOtherLogToolStripMenuItem.PerformClick()
            Assert.Equal("Y", Global.PelneNor.My.Settings.CheckautoS)
            Assert.NotEmpty(Messages)
        Finally
            Global.PelneNor.My.Settings.CheckautoS = keep
        End Try
    End Sub

    ' Help > Updates: up to date first; then the stand-in server has a newer version, which is
    ' downloaded and its notes shown.
    <Fact>
    Public Sub UpdatesDownloadTheNewVersionAndShowItsNotes()
        Dim v = Path.Combine(Services.Store, "update", "version.txt"), dir = Path.Combine(Services.Store, "update", "9.99")
        Directory.CreateDirectory(dir)
        File.WriteAllText(Path.Combine(dir, "Note.txt"), "Line one" & vbCrLf & "Line two")
        File.WriteAllText(Path.Combine(dir, "download.exe"), "installer")
        Dim old = File.ReadAllText(v)
        Try
            F.BKLogfers.UpdatesToolStripMenuItem.PerformClick()
            Opened(Of FormautoUpdater)().Button1.PerformClick()
            Pump(3000)
            Assert.Contains("The latest updates have already been installed", Messages)
            File.WriteAllText(v, "9.99")
            F.BKLogfers.UpdatesToolStripMenuItem.PerformClick()
            Opened(Of FormautoUpdater)().Button1.PerformClick()
            Assert.Equal({"Line one", "Line two"}, Opened(Of Formautoupdat)().ListBox1.Items.Cast(Of String)())
        Finally
            File.WriteAllText(v, old)
            ' Under Mono the Windows path is one file name in the home folder's parent.
            For Each x In {".exe", ".txt"}
                File.Delete(Environment.GetFolderPath(Environment.SpecialFolder.UserProfile) & "\Downloads\9.99" & x)
            Next
        End Try
    End Sub

    ' Tools > Special Event OR DXPeditions > Send: the report reaches the mail stand-in.
    <Fact>
    Public Sub SpecialEventReportIsMailed()
        F.BKLogfers.SpecialEventORToolStripMenuItem.PerformClick()
        Opened(Of FormSPC)().Button1.PerformClick()
        Dim send = Opened(Of FormSPCsend)()
        send.TextBox2.Text = "N0SPC"
        send.Button1.PerformClick()
        Dim mail = Mailed("Special Event or DX Peditions")
        Assert.Contains("your call N0CALL", mail)
        Assert.Contains("Special Event Call Signs N0SPC", mail)
    End Sub

    ' Tools > QSO Manager and Tools > Current activity DX Cluster count the log and the stored spots.
    <Fact>
    Public Sub QsoManagerAndClusterActivityCount()
        Sql("DBN0CALL", "INSERT INTO DBN0CALL (CALLop, bands, modes, qsl_rcvd, lotw_qsl_rcvd) VALUES ('DL1AB', '20M', 'SSB', 'Y', 'N'), ('K1AB', '20M', 'SSB', 'N', 'Y'), ('G4AB', '40M', 'CW', 'N', 'N');" &
            "INSERT INTO BKDXclust (dxstation, mode, actband) VALUES ('JA1AB', 'CW', '20M'), ('VK2AB', 'CW', '20M'), ('ZL1AB', 'SSB', '40M')")
        Dim row = Function(g As DataGridView, i As Integer) g.Rows(i).Cells.Cast(Of DataGridViewCell).Select(Function(c) c.Value.ToString())
        F.BKLogfers.QSOManagerToolStripMenuItem.PerformClick()
        Assert.Equal({"20M", "SSB", "2", "1", "1", "0"}, row(Opened(Of FormQSOManger)().DataGridView1, 0))
        F.BKLogfers.EeToolStripMenuItem.PerformClick()
        Assert.Equal({"20M", "CW", "2"}, row(Opened(Of FormBKdxclasteractivity)().DataGridView1, 0))
    End Sub

    ' Help > Show file locations: the log, settings and data folders.
    <Fact>
    Public Sub FileLocationsShowTheFolders()
        Dim m = F.BKLogfers
        m.LogFileToolStripMenuItem.PerformClick()
        Assert.Equal("C:\BKHAMLOG", Opened(Of FormLogFile)().TextBox1.Text)
        m.SettingsFileToolStripMenuItem.PerformClick()
        Assert.Equal("C:\BKHAMLOG\settings", Opened(Of FormSettingsFile)().TextBox1.Text)
        m.DataFileToolStripMenuItem.PerformClick()
        Assert.Equal("C:\bklogdata", Opened(Of FormDataFILE)().TextBox1.Text)
    End Sub

    ' Read Help lists the main window's commands with their keys, Thanks For the components, and
    ' WSJT > Get Window Text the open windows.
    <Fact>
    Public Sub HelpWindows()
        F.FormHELP.Show()
        Dim tools = F.FormHELP.TreeView1.Nodes.Cast(Of TreeNode).Single(Function(n) n.Text = "Tools")
        Assert.Contains("Options   Ctrl+Shift+P", tools.Nodes.Cast(Of TreeNode).Select(Function(n) n.Text))
        F.BKLogfers.ThanksForToolStripMenuItem.PerformClick()
        Assert.Contains("System.Data.SQLite 1.0.111.0", Opened(Of FormPelneNorTHANKS)().ListBox1.Items.Cast(Of String))
        F.BKLogfers.GetWindowTextToolStripMenuItem.PerformClick()
        Assert.Contains(F.FormHELP.Handle.ToString() & "   Help", Opened(Of frmHandles)().ListBox1.Items.Cast(Of String))
    End Sub

    ' Read News shows the update server's notes for the version in use (the stand-in's store holds those the
    ' program ships with); its check box is the readtext setting that opens it at start.
    <Fact>
    Public Sub NewsShowTheNotesOfTheVersionInUse()
        F.BKLogfers.ReadNewsToolStripMenuItem.PerformClick()
        Dim news = Opened(Of Form_readtext)()
        Assert.Equal(File.ReadAllLines(Path.Combine(Services.Store, "update", "1.52", "Note.txt")), news.TextBox1.Lines)
        news.CheckBox1.Checked = False
        Assert.Equal("N", Global.PelneNor.My.Settings.readtext)
        Global.PelneNor.My.Settings.readtext = "Y"
    End Sub

    ' An exception no handler caught, as WinForms reports it, opens the error report, whose Send
    ' mails it with a picture of the screen to the mail stand-in.
    <Fact>
    Public Sub UnhandledErrorIsReportedByMail()
        Application.OnThreadException(New InvalidOperationException("Test failure"))
        Dim report = Opened(Of frmDebug)()
        report.btnOk.PerformClick()
        Dim mail = Mailed("PelneNor ERROR")
        Assert.Contains("Callsign:   N0CALL", mail)
        Assert.Contains("System.InvalidOperationException: Test failure", mail)
        Assert.Contains("filename=""C:\\BKHAMLOG\\form.jpg""", mail)
    End Sub

    ' Tools > BK QSL MANAGER OQRS (hidden item): the DX stations and QSOs come from the manager's
    ' MySQL server, the chosen QSOs go to the local list, and the request with the address and
    ' those QSOs is mailed; the address is kept for the next request.
    <Fact>
    Public Sub OqrsRequestIsMailedWithTheChosenQsos()
        F.BKLogfers.BKQSLMANAGEROQRSToolStripMenuItem.PerformClick()
        Dim o = Opened(Of FormBKoqrs)()
        Dim qsos = CType(o.Controls.Find("dgvSelectAll", True)(0), DataGridView)
        Dim until = Now.AddSeconds(20)
        While o.ComboBox1.Items.Count = 0 AndAlso Now < until
            Pump(100)
        End While
        Assert.Equal("2024/01/05", o.Label22.Text)
        o.ComboBox1.Text = "DL0TEST"
        o.Button3.PerformClick()
        o.Button1.PerformClick()
        While qsos.Rows.Count < 2 AndAlso Now < until
            Pump(100)
        End While
        ' Back, and loading again, shows the same QSOs once.
        until = Now.AddSeconds(20)
        o.Button5.PerformClick()
        o.Button1.PerformClick()
        While o.BackgroundWorker2.IsBusy AndAlso Now < until
            Pump(100)
        End While
        Pump()
        Assert.Equal(2, qsos.Rows.Count)
        qsos.Rows.Cast(Of DataGridViewRow).Single(Function(r) r.Cells(1).Value.ToString() = "2024/01/02").Cells(5).Value = True
        CType(o.Controls.Find("btnGV1toGV2", True)(0), Button).PerformClick()
        o.Button4.PerformClick()
        o.Button6.PerformClick()
        Assert.Contains("Must enter Full Name.", Messages)
        o.fname.Text = "Joe Test"
        ' A malformed address: its error is shown, and nothing is sent.
        o.opemail.Text = "n0call at example.org"
        until = Now.AddSeconds(20)
        o.Button6.PerformClick()
        While o.Labe3.Text <> "DONE!" AndAlso Now < until
            Pump(100)
        End While
        Assert.Equal("DONE!", o.Labe3.Text)
        Assert.Contains(Messages, Function(m) m.Contains("FormatException"))
        ' Back, and the address mended.
        o.Labe3.Text = ""
        o.Button9.PerformClick()
        until = Now.AddSeconds(20)
        o.opemail.Text = "n0call@example.org"
        o.Button6.PerformClick()
        While o.Labe3.Text <> "DONE!" AndAlso Now < until
            Pump(100)
        End While
        Dim mail = Mailed("BK QSL MANAGER PelneNor N0CALL")
        Assert.Contains("Full Name: Joe Test", mail)
        Assert.Contains("2024/01/02 0830 CW 40M", mail)
        Assert.DoesNotContain("2024/01/01", mail)
        Assert.Equal("Joe Test", Info("fname"))
    End Sub
End Class
