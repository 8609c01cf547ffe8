Imports System.Data.SQLite
Imports System.Net
Imports PelneNor

' The WSJT menu's FT8/FT4 contact windows. WSJT-X and JTDX are played by their stand-in, stubs/WsjtSender.
Public Class WsjtTests
    Implements IDisposable
    ' The settings as they were: the main window's start-up changes and saves some (updatedtable1, updatedtable2, ...).
    Private ReadOnly saved As Dictionary(Of String, Object) = Settings.Properties.Cast(Of Global.System.Configuration.SettingsProperty).ToDictionary(Function(p) p.Name, Function(p) Settings(p.Name))
    Private ReadOnly m As BKLogfers
    Private ReadOnly pCall, pAdif, pJtdx As Integer
    ' Under Mono an error escaping a form's Load would open a dialog no one closes: it is recorded instead.
    Private ReadOnly record As Threading.ThreadExceptionEventHandler = Sub(s, e) Messages.Add(e.Exception.Message)
    Private ReadOnly links As Sockets.UdpClient() = {New Sockets.UdpClient(0), New Sockets.UdpClient(0), New Sockets.UdpClient(0)}

    ' Each test: a fresh data folder, offline, station N0CALL registered and logged in, its UDP links on free ports.
    Public Sub New()
        Settings.InternetCheckUrl = "http://127.0.0.1:9/"
        Register()
        ' Three ports free at once; let go before the windows take them.
        Dim p = links.Select(Function(u) CType(u.Client.LocalEndPoint, IPEndPoint).Port).ToArray()
        Array.ForEach(links, Sub(u) u.Close())
        pCall = p(0) : pAdif = p(1) : pJtdx = p(2)
        Q($"UPDATE infoN0CALL SET WSJTportcall='{pCall}', WSJTportadf='{pAdif}', JTDXport='{pJtdx}'")
        AllMod.strcallbk = "N0CALL"
        AddHandler Application.ThreadException, record
        m = F.BKLogfers
        RemoveHandler m.FormClosing, Closing()
        m.Show()
        Dim until = Now.AddSeconds(30)
        While Not m.Label1.Text.StartsWith("PELNENOR") AndAlso Now < until
            Pump(100)
        End While
        Messages.Clear()
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        For Each w In Application.OpenForms.Cast(Of Form).Where(Function(x) TypeOf x Is FormWSJTcall OrElse TypeOf x Is FormWSJTcallFT4 OrElse TypeOf x Is FormJTDXcall OrElse TypeOf x Is Form_readtext).ToList()
            w.Close()
        Next
        Pump(500)
        m.MyAppNotifyIcon.Dispose()
        m.Close()
        RemoveHandler Application.ThreadException, record
        For Each kv In saved.Where(Function(x) Not Equals(Settings(x.Key), x.Value))
            Settings(kv.Key) = kv.Value
        Next
    End Sub

    ' WSJT-X FT8: the contact window shows the call being worked; the hidden ADIF window logs the QSO, with the
    ' prefix data of its call, and the log window and the QSO count show it.
    <Fact>
    Public Sub FT8ContactIsShownAndLogged()
        m.OpenToolStripMenuItem.PerformClick()
        WsjtX("status WSJT-X", pCall, "DL1ABC JO62 20m FT8")
        Assert.Contains("DL1ABC", Application.OpenForms.OfType(Of FormWSJTcall).Single().Label1.Text)
        WsjtX("log WSJT-X", pCall, "DL1ABC JO62 20m FT8 " & pAdif)
        Assert.Equal("DL1ABC|20M|FT8||14074|Federal Republic of Germany|230|JO62|-10|N0CALL", Logged())
        Assert.Equal("DL1ABC", F.WORKQSO.DataGridView1.Rows(0).Cells(1).Value)
        Assert.Equal("Loaded QSOs : 1", F.WORKinfo.Label63.Text)
    End Sub

    ' WSJT-X FT4: logged as ADIF gives it, MFSK with the submode FT4.
    <Fact>
    Public Sub FT4ContactIsShownAndLogged()
        m.WSJTXFT4ToolStripMenuItem.PerformClick()
        WsjtX("status WSJT-X", pCall, "JA1ABC PM95 20m FT4")
        Assert.Contains("JA1ABC", Application.OpenForms.OfType(Of FormWSJTcallFT4).Single().Label1.Text)
        WsjtX("log WSJT-X", pCall, "JA1ABC PM95 20m FT4 " & pAdif)
        Assert.Equal("JA1ABC|20M|MFSK|FT4|14080|Japan|339|PM95|-10|N0CALL", Logged())
    End Sub

    ' JTDX: one window shows the contact and logs it from its own port.
    <Fact>
    Public Sub JTDXContactIsShownAndLogged()
        m.WSJTXJT65ToolStripMenuItem.PerformClick()
        WsjtX("status JTDX", pJtdx, "K1ABC FN42 40m FT8")
        Assert.Contains("K1ABC", Application.OpenForms.OfType(Of FormJTDXcall).Single().Label1.Text)
        WsjtX("log JTDX", pJtdx, "K1ABC FN42 40m FT8")
        Assert.Equal("K1ABC|40M|FT8||7074|United States of America|291|FN42|-10|N0CALL", Logged())
    End Sub

    ' One contact window at a time: the other menus are refused. Closing the FT8 window ends its hidden ADIF window too.
    <Fact>
    Public Sub OneContactWindowAtATime()
        m.OpenToolStripMenuItem.PerformClick()
        m.WSJTXFT4ToolStripMenuItem.PerformClick()
        m.WSJTXJT65ToolStripMenuItem.PerformClick()
        Assert.Contains("Please Close the WSJT-X QSO FT8 MODE before", Messages)
        Assert.Contains("Please Close the JTDX QSO FT8 MODE before", Messages)
        Assert.False(Application.OpenForms.OfType(Of FormWSJTcallFT4).Any() Or Application.OpenForms.OfType(Of FormJTDXcall).Any())
        Application.OpenForms.OfType(Of FormWSJTcall).Single().Close()
        Pump(500)
        WsjtX("log WSJT-X", pCall, "DL1ABC JO62 20m FT8 " & pAdif)
        Assert.Equal(0L, Q("SELECT COUNT(*) FROM DBN0CALL", "DBN0CALL"))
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

    ' BKLogfers' own closing kills the process: the tests take it off.
    Private Function Closing() As FormClosingEventHandler
        Return CType([Delegate].CreateDelegate(GetType(FormClosingEventHandler), m, "BKLogfers_FormClosing"), FormClosingEventHandler)
    End Function

    ' Runs the stand-in, then lets the windows read what it sent.
    Private Shared Sub WsjtX(what As String, port As Integer, args As String)
        Process.Start(New ProcessStartInfo("mono", $"""{RepoDir()}/stubs/WsjtSender/bin/Debug/net48/WsjtSender.exe"" {what} {port} {args}") With {.UseShellExecute = False}).WaitForExit()
        Pump(1500)
    End Sub

    Private Shared Function Logged() As Object
        Return Q("SELECT group_concat(CALLop||'|'||bands||'|'||modes||'|'||submode||'|'||freq||'|'||country||'|'||dxcc||'|'||GRIDSQUARE||'|'||rst_sent||'|'||operato) FROM DBN0CALL", "DBN0CALL")
    End Function

    Private Shared Function Q(sql As String, Optional db As String = "settings\infoN0CALL") As Object
        Using c As New SQLiteConnection("Data Source= C:\BKHAMLOG\" & db & ".s3db"), cmd As New SQLiteCommand(sql, c)
            c.Open()
            Return cmd.ExecuteScalar()
        End Using
    End Function
End Class
