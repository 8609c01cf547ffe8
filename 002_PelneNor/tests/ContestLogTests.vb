Imports System.Threading
Imports App = PelneNor.My.MyProject
Imports C = PelneNor.Tests.ContestTests

' The contest log after the contest: Contest ▸ Edit, Export ▸ ADIF, Send Score Log, Delete Log, and QTC receive.
Public Class ContestLogTests
    Implements IDisposable
    Private ReadOnly record As ThreadExceptionEventHandler = Sub(o, e) Messages.Add(e.Exception.Message)

    Public Sub New()
        AddHandler Application.ThreadException, record
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        Pump()
        RemoveHandler Application.ThreadException, record
        For Each f In Application.OpenForms.Cast(Of Form).Where(Function(x) x.GetType().Name Like "FormDXcontest*" AndAlso Not x.IsMdiChild).ToList()
            f.Close()
        Next
        C.CloseMain()
    End Sub

    Private Shared ReadOnly Property Forms As App.MyForms
        Get
            Return App.Forms
        End Get
    End Property

    Private Shared Function Opened(Of T As Form)() As T
        Pump()
        Return Application.OpenForms.OfType(Of T)().Last()
    End Function

    Private Shared Function Logged(ParamArray calls As String()) As Global.PelneNor.FormworkDXcontest
        Dim w = C.Open("CQ WW SSB Contest", "Germany", "DL", "14")
        w.NumericUpDown1.Value = 14030000
        For Each k In calls
            C.Enter(w, k, "5")
            C.Save(w)
        Next
        Return w
    End Function

    ' Five QSOs: two pages of four. K1ABC scored 6 (3 points, country and zone), each other 3 x 2 more: 30. Deleting
    ' K1ABC takes its multipliers with it.
    <Fact>
    Public Sub EditPagesSearchesEditsAndDeletesWithTheScore()
        Logged("K1ABC", "K2XYZ", "K3AA", "K4BB", "K5CC")
        Forms.BKLogfers.EditToolStripMenuItem.PerformClick()
        Forms.FormDXcontestsedit.ListBox1.SelectedIndex = 0
        Forms.FormDXcontestsedit.cmdConnect.PerformClick()
        Dim f = Opened(Of Global.PelneNor.FormDXcontestseditlast)()
        Assert.Equal("1 / 2", f.lbl_start.Text)
        Assert.Equal("Loaded QSOs : 5", f.Label13.Text)
        f.btn_next.PerformClick()
        Assert.Equal("K5CC", f.lst1.Items.Cast(Of ListViewItem).Single().SubItems(2).Text)
        ' A search with no rows, then Last: the list stays empty.
        f.OPCallSignbk.Text = "ZZ9"
        f.BSearch.PerformClick()
        f.btn_last.PerformClick()
        Assert.Empty(f.lst1.Items)
        f.OPCallSignbk.Text = ""
        f.BSearch.PerformClick()
        Assert.Contains("Must enter call sign.", Messages)
        f.OPCallSignbk.Text = "K2"
        f.BSearch.PerformClick()
        f.lst1.Items(0).Selected = True
        Assert.Equal("2", f.TextBox15.Text)
        ' The row's own frequency, not its band's.
        Assert.Equal("14030", f.TextBox6.Text)
        f.TextBox2.Text = "K2XYY"
        f.TextBox8.SelectedIndex = 2
        f.BEdit.PerformClick()
        Assert.Equal(1L, C.Sql(C.contestDb, "SELECT COUNT(*) FROM DBqsos WHERE CALLop='K2XYY' AND Band='40M' AND MHZ='7000' AND id=2"))
        f.OPCallSignbk.Text = "K1"
        f.BSearch.PerformClick()
        f.lst1.Items(0).Selected = True
        AnswerYes()
        f.BDelete.PerformClick()
        Assert.Contains("Deleted", Messages)
        Assert.Equal(0L, C.Sql(C.contestDb, "SELECT COUNT(*) FROM DBqsos WHERE CALLop='K1ABC'"))
        ' The score the log now gives: 12 points and no multiplier.
        Assert.Equal(0L, C.Sql("C:\BKHAMLOG\contest\N0CALL\DBDXContest.s3db", "SELECT score FROM DBSetting"))
    End Sub

    ' The contest window's list of the QSOs with the typed call edits the one double-clicked: the band's frequency in kHz.
    <Fact>
    Public Sub LastQsosListEditsTheBandInKHz()
        Dim w = Logged("K1ABC")
        C.Enter(w, "K1A")
        Dim q = Forms.FormDXcontestsQSOLAST
        GetType(DataGridView).GetMethod("OnCellContentDoubleClick", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(q.DataGridView1, {New DataGridViewCellEventArgs(1, 0)})
        q.Bands2.Text = "160M"
        q.Command8.PerformClick()
        Assert.Equal(1L, C.Sql(C.contestDb, "SELECT COUNT(*) FROM DBqsos WHERE CALLop='K1ABC' AND Band='160M' AND MHZ='1800'"))
    End Sub

    <Fact>
    Public Sub AdifExportWritesTheContestLog()
        Logged("K1ABC")
        Forms.BKLogfers.ADIFToolStripMenuItem.PerformClick()
        Forms.FormDXcontestsADIF.ListBox1.SelectedIndex = 0
        AnswerFileDialog("c.ADI")
        Forms.FormDXcontestsADIF.cmdConnect.PerformClick()
        Assert.Contains("ADIF Export Done", Messages)
        Dim adi = File.ReadAllText("c.ADI")
        Assert.Contains("<PROGRAMID:8>PELNENOR <PROGRAM VERSION:4>1.52", adi)
        Assert.Contains($"<CALL:5>K1ABC <qso_date:8>{Date.UtcNow:yyyyMMdd}", adi)
        Assert.Contains("<band:3>20M <mode:2>CW <freq:5>14.03 <station_callsign:6>N0CALL", adi)
    End Sub

    <Fact>
    Public Sub SendScoreLogWritesTheCabrillo()
        Logged("K1ABC")
        Forms.BKLogfers.SendScoreLogToolStripMenuItem.PerformClick()
        Forms.FormDXcontestsSendLog.ListBox1.SelectedIndex = 0
        Forms.FormDXcontestsSendLog.cmdConnect.PerformClick()
        Dim f = Opened(Of Global.PelneNor.FormDXcontestsSendLoginfo)()
        Assert.Equal("Score : 6", f.Label8.Text)
        f.ComboBox6.Text = "SINGLE-OP"
        f.NameOP.Text = "Max"
        AnswerFileDialog("N0CALL.CBR")
        f.cmdConnect.PerformClick()
        Dim cbr = File.ReadAllLines("N0CALL.CBR")
        Assert.Equal("START-OF-LOG: 3.0", cbr(0))
        Assert.Contains("CONTEST: CQ WW SSB Contest ", cbr)
        Assert.Contains("CATEGORY-OPERATOR: SINGLE-OP ", cbr)
        Assert.Contains("NAME: Max ", cbr)
        Assert.Contains("CLAIMED-SCORE: 6 ", cbr)
        Assert.Contains(cbr, Function(l) l.StartsWith("QSO:   14030 ") AndAlso l.Contains("N0CALL") AndAlso l.Contains("K1ABC"))
        Assert.Equal("END-OF-LOG:", cbr.Last())
    End Sub

    ' Deleting the only contest empties every contest list.
    <Fact>
    Public Sub DeleteLogRemovesTheContest()
        Logged().Close()
        Forms.BKLogfers.DeleteLogToolStripMenuItem.PerformClick()
        Forms.FormDXcontestDeletes.ListBox1.SelectedIndex = 0
        Forms.FormDXcontestDeletes.cmdConnect.PerformClick()
        Assert.Contains("Deleted Done  ", Messages)
        Assert.False(File.Exists(C.contestDb))
        Assert.Equal(0L, C.Sql("C:\BKHAMLOG\contest\N0CALL\DBDXContest.s3db", "SELECT COUNT(*) FROM DBSetting"))
        Messages.Clear()
        Forms.BKLogfers.DeleteLogToolStripMenuItem.PerformClick()
        Forms.FormDXcontestDeletes.cmdConnect.PerformClick()
        Forms.BKLogfers.EditToolStripMenuItem.PerformClick()
        Forms.FormDXcontestsedit.cmdConnect.PerformClick()
        Forms.BKLogfers.ADIFToolStripMenuItem.PerformClick()
        Forms.FormDXcontestsADIF.cmdConnect.PerformClick()
        Forms.BKLogfers.SendScoreLogToolStripMenuItem.PerformClick()
        Forms.FormDXcontestsSendLog.cmdConnect.PerformClick()
        Assert.Equal(4, Messages.Where(Function(m) m.Contains("There are no Contests Available")).Count())
    End Sub

    ' WAE from Germany: K1ABC passes a QTC line; it is stored, corrected, and sent in the Cabrillo log. The QTC
    ' raises the last QSO's point by one: score (1+1) x 1.
    <Fact>
    Public Sub ReceivedQtcGoesIntoTheLogAndTheCabrillo()
        Dim w = C.Open("Worked All Europe DX Contest CW", "Germany", "DL", "14")
        C.Enter(w, "K1ABC", "123")
        C.Save(w)
        w.qtcboot.PerformClick()
        Assert.Empty(Application.OpenForms.OfType(Of Global.PelneNor.FormDXcontestsQTCReceive))
        w.callss.Text = "K1ABC"
        w.qtcboot.PerformClick()
        Dim q = Opened(Of Global.PelneNor.FormDXcontestsQTCReceive)()
        Assert.Equal("K1ABC", q.Label5.Text)
        q.gBox1.Text = "1/2"
        q.Button12.PerformClick()
        Assert.Equal(2, q.DataGridView1.RowCount)
        Dim click = Sub(v As String())
                        For i = 0 To 2
                            q.DataGridView1.Rows(0).Cells(i).Value = v(i)
                        Next
                        q.DataGridView1.CurrentCell = q.DataGridView1.Rows(0).Cells(3)
                        GetType(DataGridView).GetMethod("OnCellClick", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(q.DataGridView1, {New DataGridViewCellEventArgs(3, 0)})
                    End Sub
        click({"1300", "DL1AB", "005"})
        click({"1301", "DL1AA", "005"})
        Assert.Equal("K1ABC DL1AA 1301 005 R 20M 1/2", C.Sql(C.contestDb, "SELECT CALLUTC||' '||CALLop||' '||UTC||' '||sent_number||' '||nutcs||' '||band||' '||Category1 FROM DBQTC"))
        q.Button11.PerformClick()
        Assert.Equal(2L, C.Sql("C:\BKHAMLOG\contest\N0CALL\DBDXContest.s3db", "SELECT score FROM DBSetting"))
        Forms.BKLogfers.SendScoreLogToolStripMenuItem.PerformClick()
        Forms.FormDXcontestsSendLog.ListBox1.SelectedIndex = 0
        Forms.FormDXcontestsSendLog.cmdConnect.PerformClick()
        AnswerFileDialog("N0CALL.CBR")
        Opened(Of Global.PelneNor.FormDXcontestsSendLoginfo)().cmdConnect.PerformClick()
        Assert.Contains(File.ReadAllLines("N0CALL.CBR"), Function(l) l.StartsWith("QTC:") AndAlso l.Contains("1/2") AndAlso l.Contains("DL1AA"))
    End Sub
End Class
