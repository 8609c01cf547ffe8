Imports System.Threading
Imports App = PelneNor.My.MyProject
Imports C = PelneNor.Tests.ContestTests

' The contest's companion windows that FormworkDXcontest opens: cluster, CQ/ITU zones, activity, and the WAE QTC send.
Public Class ContestWindowsTests
    Implements IDisposable
    Private ReadOnly record As ThreadExceptionEventHandler = Sub(o, e) Messages.Add(e.Exception.Message)

    Public Sub New()
        AddHandler Application.ThreadException, record
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        Pump()
        RemoveHandler Application.ThreadException, record
        C.CloseMain()
    End Sub

    Private Shared Sub WaitFor(cond As Func(Of Boolean))
        Dim until = Date.Now.AddSeconds(20)
        While Not cond() AndAlso Date.Now < until
            Pump(100)
        End While
    End Sub

    Private Shared Function Shown(g As DataGridView) As String
        Return String.Join(" ", g.Rows.Cast(Of DataGridViewRow).Select(Function(r) $"{r.Cells(0).Value}:{r.Cells(1).Value}"))
    End Function

    ' The cluster window connects when the contest opens; frmDXspot spots through it, and it lists the spots of the
    ' contest window's band. Its menu item closes it and its connection.
    <Fact>
    Public Sub ClusterWindowShowsTheSpotsOfTheContestBand()
        Dim w = C.Open("CQ WW SSB Contest", "Germany", "DL", "14")
        Dim x = App.Forms.FormDXcontestinfodxclaster
        WaitFor(Function() x.Winsock2.State = Winsock2005DLL.WinsockStates.States_Connected)
        For Each s In {"K1ABC 14025000", "F5XYZ 7025000"}
            w.callss.Text = s.Split(" "c)(0)
            w.NumericUpDown1.Value = CDec(s.Split(" "c)(1))
            w.Button3.PerformClick()
            App.Forms.frmDXspot.DXspotOK.PerformClick()
        Next
        w.bands.Text = "20M"
        WaitFor(Function() x.DataGridView1.Rows.Count = 1)
        Assert.Equal("N0CALL:14025", Shown(x.DataGridView1))
        Assert.Equal("K1ABC", x.DataGridView1.Rows(0).Cells(2).Value)
        w.bands.Text = "40M"
        WaitFor(Function() x.DataGridView1.Rows.Count = 1)
        Assert.Equal("F5XYZ", x.DataGridView1.Rows.Cast(Of DataGridViewRow).Single().Cells(2).Value)
        w.MyQSOToolStripMenuItem.PerformClick()
        Assert.Equal(Winsock2005DLL.WinsockStates.States_Closed, x.Winsock2.State)
    End Sub

    ' CQ zones, ITU zones and bands worked, each with its QSOs, from the contest log; a new QSO shows on the next read.
    <Fact>
    Public Sub ZoneAndActivityWindowsCountTheLog()
        Dim w = C.Open("CQ WW SSB Contest", "Germany", "DL", "14")
        C.Enter(w, "K1ABC", "5") : C.Save(w)
        C.Enter(w, "K2XYZ", "5", "40M") : C.Save(w)
        C.Enter(w, "F5XYZ", "14") : C.Save(w)
        w.WorldMapToolStripMenuItem.PerformClick()
        w.ToolStripMenuItem2.PerformClick()
        w.ToolStripMenuItem1.PerformClick()
        w.DXClusterToolStripMenuItem.PerformClick()
        w.MultipliersToolStripMenuItem.PerformClick()
        w.MultipliersToolStripMenuItem.PerformClick()
        Assert.True(App.Forms.FormDXcontestsmap.Visible AndAlso App.Forms.FormDXcontestsSTAYHOME.Visible)
        ' Each window reads the log when it loads and every two seconds after.
        WaitFor(Function() {App.Forms.FormDXCONTESTcqz.DataGridView1, App.Forms.FormDXCONTESTitu.DataGridView1, App.Forms.FormDXCONTESTactivity.DataGridView1}.All(Function(g) g.Rows.Count > 0))
        Assert.Equal("5:2 14:1", Shown(App.Forms.FormDXCONTESTcqz.DataGridView1))
        Assert.Equal("Total - 2", App.Forms.FormDXCONTESTcqz.Label1.Text)
        Assert.Equal("8:2 27:1", Shown(App.Forms.FormDXCONTESTitu.DataGridView1))
        Assert.Equal("20M:2 40M:1", Shown(App.Forms.FormDXCONTESTactivity.DataGridView1))
        C.Enter(w, "JA1ABC", "25") : C.Save(w)
        Pump(2500)
        Assert.Equal("5:2 14:1 25:1", Shown(App.Forms.FormDXCONTESTcqz.DataGridView1))
        Assert.Empty(Messages)
    End Sub

    ' WAE outside Europe: Send QTC to DL9QTC lists the other QSOs, queues them and sends them through
    ' FormDXcontestsQTCsendOK; a QSO queued or sent is not offered again.
    <Fact>
    Public Sub SendQtcQueuesAndSendsEachQsoOnce()
        C.Open("CQ WW SSB Contest", "Germany", "DL", "14")
        C.Sql("C:\BKHAMLOG\settings\infoN0CALL.s3db", "UPDATE infoN0CALL SET OPContinent='NA'")
        App.Forms.BKLogfers.NEWToolStripMenuItem.PerformClick()
        App.Forms.FormDXcontests.ComboBox1.Text = "Worked All Europe DX Contest SSB"
        App.Forms.FormDXcontests.cmdConnect.PerformClick()
        Pump(500)
        Dim db = $"C:\BKHAMLOG\contest\N0CALL\DBWorked All Europe DX Contest SSB {Date.UtcNow.Year}.s3db"
        Dim w = App.Forms.FormworkDXcontest
        For Each q In {"DL1AAA", "F5BBB", "DL9QTC"}
            C.Enter(w, q, "12") : C.Save(w)
        Next
        Assert.Equal("Send QTC", w.qtcboot.Text)
        w.callss.Text = "DL9QTC"
        w.qtcboot.PerformClick()
        Dim s = Application.OpenForms.OfType(Of Global.PelneNor.FormDXcontestsQTCsend).Single()
        Assert.Equal(2, s.DataGridView1.Rows.Count)
        s.NumericUpDown1.Value = 1
        s.Button1.PerformClick()
        Assert.Equal("DL1AAA|DL9QTC|12", C.Sql(db, "SELECT CALLop||'|'||CALLUTC||'|'||sent_number FROM DBQTC"))
        Dim ok = Application.OpenForms.OfType(Of Global.PelneNor.FormDXcontestsQTCsendOK).Single()
        Assert.Equal("DL1AAA", ok.TextBox3.Text)
        ok.Button1.PerformClick()
        ok.Button11.PerformClick()
        Assert.Equal("DL1AAA|DL9QTC|S|0", C.Sql(db, "SELECT CALLop||'|'||CALLUTC||'|'||nutcs||'|'||(SELECT COUNT(*) FROM DBQTC) FROM DBQTCOK"))
        w.callss.Text = "DL9QTC"
        w.qtcboot.PerformClick()
        s = Application.OpenForms.OfType(Of Global.PelneNor.FormDXcontestsQTCsend).Single()
        Assert.Equal("F5BBB", s.DataGridView1.Rows.Cast(Of DataGridViewRow).Single().Cells(1).Value)
        s.Close()
    End Sub
End Class
