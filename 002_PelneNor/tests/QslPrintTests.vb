Imports System.Data.SQLite
Imports System.Drawing.Printing
Imports System.Threading
Imports PelneNor

' QSL labels: the print queue (BKprintfrest with InfobkPadd/infobkPedit), the repeat print (BKprintold) and the
' label design (BKprintgenral). Printing needs a printer (CUPS): the labels are printed to CUPS-PDF, or kept in memory.
Public Class QslPrintTests
    ' Station N0CALL registered. The print windows need a printer (their Load throws).
    Private Shared Sub Register()
        Assert.NotEmpty(PrinterSettings.InstalledPrinters)
        Harness.Register()
    End Sub

    ' Logs N0CALL in through the log-in window, with the servers' stand-ins; the main window's killing
    ' FormClosing is taken off.
    Private Shared Function LogIn() As BKLogfers
        Services.Start()
        AddHandler Application.ThreadException, AddressOf Recorded
        Dim m = Global.PelneNor.My.MyProject.Forms.BKLogfers
        RemoveHandler m.FormClosing, CType([Delegate].CreateDelegate(GetType(FormClosingEventHandler), m, "BKLogfers_FormClosing"), FormClosingEventHandler)
        Dim lg = Global.PelneNor.My.MyProject.Forms.Login
        lg.Show()
        lg.OPCallSignbk.Text = "N0CALL"
        lg.Button1.PerformClick()
        Dim until = Now.AddSeconds(30)
        While Not m.Label1.Text.StartsWith("PELNENOR") AndAlso Now < until
            Pump(100)
        End While
        Return m
    End Function

    ' Under Mono an exception left by a form's event goes to this hook; with no handler the application exits.
    Private Shared Sub Recorded(sender As Object, e As ThreadExceptionEventArgs)
        Messages.Add(e.Exception.Message)
    End Sub

    Private Shared Function Db(sql As String, Optional file As String = "C:\BKHAMLOG\DBN0CALL.s3db") As Object
        Using c As New SQLiteConnection("Data Source= " & file)
            c.Open()
            Return New SQLiteCommand(sql, c).ExecuteScalar()
        End Using
    End Function

    ' Opens a window with the main window's menu item, as the logged-in station does.
    Private Shared Function FromMenu(Of T As Form)(item As Func(Of BKLogfers, ToolStripMenuItem)) As T
        Using main As New BKLogfers
            item(main).PerformClick()
        End Using
        Return Application.OpenForms.OfType(Of T)().Last()
    End Function

    ' A station with two QSOs with DL1ABC, logged as Formwork writes them.
    Private Shared Sub Station()
        Register()
        Db("INSERT INTO DBN0CALL (CALLop,qso_date,timek,bands,modes,rst_sent,rst_rcvd,qsl_sent,qsl_rcvd,freq) VALUES " &
           "('DL1ABC','2024/05/01','10:00','20M','SSB','59','57','N','N','14.2'), ('DL1ABC','2024/05/01','11:00','20M','SSB','59','57','N','N','14.2')")
    End Sub

    ' QSL ▸ QSL Receive Send print, showing the station's QSOs with DL1ABC.
    Private Shared Function Opened() As BKprintfrest
        Station()
        Dim fm = FromMenu(Of BKprintfrest)(Function(m) m.QSLReceiveToolStripMenuItem)
        fm.calls.Text = "DL1ABC"
        Return fm
    End Function

    Private Shared Sub Tick(grid As DataGridView, col As Integer, ParamArray rows() As Integer)
        For Each r In rows
            grid.Rows(r).Cells(col).Value = True
        Next
    End Sub

    ' Runs click with the form's own print path: the Print dialog is answered OK and the pages are kept in memory.
    Private Shared Function Pages(doc As PrintDocument, click As Action) As Integer
        Dim c As New PreviewPrintController()
        doc.PrintController = c
        AnsweringPrintDialog(click)
        Return c.GetPreviewPageInfo().Length
    End Function

    ' Runs click, answering the Print dialog it shows with OK, or with the given button.
    Private Shared Sub AnsweringPrintDialog(click As Action, Optional answer As String = "OK")
        Dim w As New Windows.Forms.Timer With {.Interval = 100}
        AddHandler w.Tick, Sub()
                               Dim d = Application.OpenForms.Cast(Of Form).FirstOrDefault(Function(f) f.Text = "Print")
                               If d IsNot Nothing Then d.Controls.OfType(Of Button).First(Function(b) b.Text = answer).PerformClick()
                           End Sub
        w.Start()
        click()
        w.Stop()
    End Sub

    ' Runs click with the form's own print path to the printer, CUPS-PDF, which writes the job to ~/PDF. Each page,
    ' drawn at 100 dpi, is compared with the page as the form's preview draws it: the share of the preview's inked
    ' 5-pixel cells that are inked (there or next to it) on paper.
    Private Shared Function PrintedAsPreviewed(fm As Form, doc As PrintDocument, click As Action) As Double()
        Dim dir = Path.Combine(Environment.GetFolderPath(Environment.SpecialFolder.UserProfile), "PDF")
        Dim since = Now
        AnsweringPrintDialog(click)
        Dim pdf As String = Nothing, until = Now.AddSeconds(60)
        While pdf Is Nothing AndAlso Now < until
            Pump(500)
            If Directory.Exists(dir) Then pdf = Directory.GetFiles(dir, "*.pdf").FirstOrDefault(Function(f) File.GetLastWriteTime(f) >= since)
        End While
        Pump(2000)
        Dim png = Path.Combine(Path.GetTempPath(), Guid.NewGuid().ToString("N"))
        Process.Start(New ProcessStartInfo("pdftoppm", $"-r 100 -png ""{pdf}"" ""{png}""") With {.UseShellExecute = False}).WaitForExit()
        Dim c As New PreviewPrintController()
        doc.PrintController = c
        fm.GetType().GetMethod("PrepareDataForPrint", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(fm, Nothing)
        doc.Print()
        Dim printed = Directory.GetFiles(Path.GetDirectoryName(png), Path.GetFileName(png) & "-*.png").OrderBy(Function(f) f).ToArray()
        Assert.Equal(c.GetPreviewPageInfo().Length, printed.Length)
        Return c.GetPreviewPageInfo().Select(Function(p, i) Likeness(New Drawing.Bitmap(p.Image), New Drawing.Bitmap(printed(i)))).ToArray()
    End Function

    Private Shared Function Likeness(preview As Drawing.Bitmap, paper As Drawing.Bitmap) As Double
        Dim inked = Function(b As Drawing.Bitmap, x As Integer, y As Integer) As Boolean
                        If x < 0 OrElse y < 0 OrElse x * 5 + 5 > b.Width OrElse y * 5 + 5 > b.Height Then Return False
                        For i = 0 To 24
                            Dim p = b.GetPixel(x * 5 + i Mod 5, y * 5 + i \ 5)
                            If CInt(p.R) + p.G + p.B < 384 Then Return True
                        Next
                        Return False
                    End Function
        Dim total = 0, found = 0
        For y = 0 To preview.Height \ 5 - 1
            For x = 0 To preview.Width \ 5 - 1
                If Not inked(preview, x, y) Then Continue For
                total += 1
                If Enumerable.Range(0, 9).Any(Function(n) inked(paper, x + n Mod 3 - 1, y + n \ 3 - 1)) Then found += 1
            Next
        Next
        Return found / total
    End Function

    ' The labels the last print or preview was drawn from.
    Private Shared Function Stickers(Of T As UserControl)(fm As Form) As List(Of T)
        Return fm.Controls.OfType(Of Panel)().Last().Controls.OfType(Of T)().ToList()
    End Function

    ' Add, edit and delete refresh the log through Formwork.Bg10, which updates the Work window (open in the
    ' program; its window handle stands for it here). This waits for that refresh.
    Private Shared Sub Refreshed(click As Action)
        Dim work = Global.PelneNor.My.MyProject.Forms.Formwork
        Dim h = work.Handle
        click()
        Dim until = Now.AddSeconds(10)
        While work.Bg10.IsBusy AndAlso Now < until
            Pump(50)
        End While
    End Sub

    ' The way in: log in, then QSL ▸ QSL Receive Send print on the main window.
    <Fact>
    Public Sub QueueAndPrintLabels()
        Station()
        Dim m = LogIn()
        Try
            m.QSLReceiveToolStripMenuItem.PerformClick()
            Dim fm = Application.OpenForms.OfType(Of BKprintfrest)().Last()
            fm.calls.Text = "DL1ABC"
            Assert.Equal(2, fm.DataGridView2.Rows.Count)
            Tick(fm.DataGridView2, 0, 0, 1)
            fm.CheckBox2.Checked = True
            Assert.False(fm.CheckBox1.Checked)
            fm.BtbDisplay.PerformClick()
            Assert.Equal(2, CInt(Db("SELECT COUNT(*) FROM BKprint WHERE omcall='DL1ABC' AND PSETNX='PSE QSL'")))
            Assert.Equal("2", fm.Label6.Text)
            ' A cancelled print marks nothing as sent.
            AnsweringPrintDialog(AddressOf fm.goprint.PerformClick, "Cancel")
            Assert.Equal(0, CInt(Db("SELECT COUNT(*) FROM DBN0CALL WHERE qsl_sent='Y'")))
            Assert.All(PrintedAsPreviewed(fm, fm.PrintDocument1, AddressOf fm.goprint.PerformClick), Sub(x) Assert.InRange(x, 0.9, 1))
            Dim sticker = Stickers(Of Omcall_UserControl)(fm).Single()
            Assert.Equal("Confirming QSO with DL1ABC", sticker.lbl_Title.Text)
            Assert.Equal(2, sticker.omCall_DataGridView.Rows.Count)
            Assert.Equal(2, CInt(Db("SELECT COUNT(*) FROM DBN0CALL WHERE qsl_sent='Y' AND qsl_sent_date<>''")))
            Assert.Equal(2, CInt(Db("SELECT COUNT(*) FROM BKprintok WHERE omcall='DL1ABC' AND Qso_id IN ('1','2')")))
            fm.Close()
            Assert.Equal(0, CInt(Db("SELECT COUNT(*) FROM BKprint")))
        Finally
            m.MyAppNotifyIcon.Dispose()
            m.Dispose()
            RemoveHandler Application.ThreadException, AddressOf Recorded
        End Try
    End Sub

    <Fact>
    Public Sub MarkQslAndRemoveFromQueue()
        Dim fm = Opened()
        Tick(fm.DataGridView2, 0, 1)
        fm.Button1.PerformClick()
        Assert.Equal("1|N", Db("SELECT Qso_id||'|'||qsl_sent FROM DBN0CALL WHERE qsl_rcvd='Y'"))
        Assert.Equal("TNX QSL", Db("SELECT PSETNX FROM BKprint WHERE Qso_id='1'"))
        fm.calls.Text = "DL1ABC"
        Tick(fm.DataGridView2, 0, 0)
        fm.qslsend.PerformClick()
        Assert.Equal(1, CInt(Db("SELECT COUNT(*) FROM DBN0CALL WHERE qsl_sent='Y'")))
        Tick(fm.DataGridView2, 0, 0)
        fm.qslrcv.PerformClick()
        Assert.Equal(2, CInt(Db("SELECT COUNT(*) FROM DBN0CALL WHERE qsl_rcvd='Y'")))
        Tick(fm.DataGridView1, 11, 0)
        fm.Removep.PerformClick()
        Assert.Equal(0, CInt(Db("SELECT COUNT(*) FROM BKprint")))
        Assert.Equal("0", fm.Label6.Text)
        Assert.Empty(Messages)
        fm.Close()
    End Sub

    ' Nothing ticked, a QSO queued twice, a call not in the log.
    <Fact>
    Public Sub QueueErrorPaths()
        Dim fm = Opened()
        fm.BtbDisplay.PerformClick()
        fm.Removep.PerformClick()
        For i = 1 To 2
            fm.calls.Text = "DL1ABC"
            Tick(fm.DataGridView2, 0, 0)
            fm.BtbDisplay.PerformClick()
        Next
        Assert.Equal({"Not Checked", "Not Checked", "DL1ABC in print list"}, Messages)
        Assert.Equal(1, CInt(Db("SELECT COUNT(*) FROM BKprint")))
        fm.calls.Text = "K9NONE"
        Assert.Equal(0, fm.DataGridView2.Rows.Count)
        Assert.Equal("0", fm.Label1.Text)
        fm.Close()
    End Sub

    <Fact>
    Public Sub LayoutIsSavedAndLoaded()
        Dim fm = Opened()
        fm.NUD_NumberOfStickersColumns.Value = 3
        fm.NUD_StickerHeight.Value = 120
        fm.Button3.PerformClick()
        fm.Button5.PerformClick()
        fm.Close()
        fm = FromMenu(Of BKprintfrest)(Function(m) m.QSLReceiveToolStripMenuItem)
        Assert.Equal({3D, 120D}, {fm.NUD_NumberOfStickersColumns.Value, fm.NUD_StickerHeight.Value})
        fm.Close()
    End Sub

    <Fact>
    Public Sub AddQsoFromPrintWindow()
        Dim fm = Opened()
        fm.addqso.PerformClick()
        Dim add = Global.PelneNor.My.MyProject.Forms.InfobkPadd
        add.cmdAdd.PerformClick()
        add.calls.Text = "G4XYZ"
        add.timeh.Text = "09"
        add.timem.Text = "30"
        Refreshed(AddressOf add.cmdAdd.PerformClick)
        Assert.Equal({"Must enter call sign.", vbNewLine & "G4XYZ  in Your log "}, Messages.Take(2))
        Assert.Equal(DateTime.UtcNow.ToString("yyyyMMdd") & "|09:30|0930|N|N0CALL", Db("SELECT DateNumber||'|'||timek||'|'||time_on||'|'||qsl_sent||'|'||station_callsign FROM DBN0CALL WHERE CALLop='G4XYZ'"))
        fm.Close()
    End Sub

    <Fact>
    Public Sub EditAndDeleteQsoFromPrintWindow()
        Dim fm = Opened()
        Tick(fm.DataGridView2, 0, 1)
        fm.esitqso.PerformClick()
        Dim edit = Global.PelneNor.My.MyProject.Forms.infobkPedit
        Assert.Equal("1", edit.Qso_id.Text)
        edit.qso_date.Text = "2024/05/02"
        edit.rst_sent.Text = "44"
        Refreshed(AddressOf edit.cmdEdit.PerformClick)
        Assert.Equal("20240502|10:00|1000|44", Db("SELECT DateNumber||'|'||timek||'|'||time_on||'|'||rst_sent FROM DBN0CALL WHERE Qso_id=1"))
        Assert.Equal({"DL1ABC", "44"}, {fm.DataGridView2.Rows(0).Cells(2).Value, fm.DataGridView2.Rows(0).Cells(7).Value})
        Tick(fm.DataGridView2, 0, 0)
        fm.esitqso.PerformClick()
        AnswerYes()
        Refreshed(AddressOf Global.PelneNor.My.MyProject.Forms.infobkPedit.cmdRemove.PerformClick)
        Assert.Equal(1, CInt(Db("SELECT COUNT(*) FROM DBN0CALL")))
        Assert.Equal(1, fm.DataGridView2.Rows.Count)
        Assert.Equal("1", fm.Label1.Text)
        fm.Close()
    End Sub

    <Fact>
    Public Sub RepeatPrint()
        Dim fm = Opened()
        Tick(fm.DataGridView2, 0, 0, 1)
        fm.BtbDisplay.PerformClick()
        Pages(fm.PrintDocument1, AddressOf fm.goprint.PerformClick)
        fm.Close()
        Db("UPDATE DBN0CALL SET qsl_sent='N', qsl_sent_date=''")
        Dim old = FromMenu(Of BKprintold)(Function(m) m.RepeatPrintToolStripMenuItem)
        Assert.Equal(2, old.DataGridView1.Rows.Count)
        Assert.All(PrintedAsPreviewed(old, old.PrintDocument1, AddressOf old.goprint.PerformClick), Sub(x) Assert.InRange(x, 0.9, 1))
        Assert.Equal(2, Stickers(Of Omcall_UserControl)(old).Single().omCall_DataGridView.Rows.Count)
        Assert.Equal(2, CInt(Db("SELECT COUNT(*) FROM DBN0CALL WHERE qsl_sent='Y' AND qsl_sent_date<>''")))
        old.Close()
    End Sub

    <Fact>
    Public Sub DesignLabels()
        Register()
        Dim fm = FromMenu(Of BKprintgenral)(Function(m) m.QSLCardDesignToolStripMenuItem)
        Pump()
        Assert.Equal("Total Pages : 1", fm.lbl_TotalPages.Text)
        Assert.Equal(3, fm.DataGridView1.Rows.Count)
        ' One row per label and tall labels: N0CALL's two QSOs take two labels, the third goes to page 2.
        fm.NUD_NumberOfRowsPerSticker.Value = 1
        fm.NUD_StickerHeight.Value = 600
        fm.Btn_TestOptions.PerformClick()
        Pump()
        Assert.Equal({"Confirming QSO with N0CALL - 1", "Confirming QSO with N0CALL - 2", "Confirming QSO with DL0TEST"}, Stickers(Of Omcall_UserControlTest)(fm).Select(Function(s) s.lbl_Title.Text))
        Assert.Equal("Total Pages : 2", fm.lbl_TotalPages.Text)
        Dim printed = PrintedAsPreviewed(fm, fm.PrintDocument1, AddressOf fm.Button4.PerformClick)
        Assert.Equal(2, printed.Length)
        Assert.All(printed, Sub(x) Assert.InRange(x, 0.9, 1))
        fm.Button3.PerformClick()
        Assert.Equal("1|600.0", Db("SELECT NUD_NumberOfRowsPerSticker||'|'||NUD_StickerHeight FROM infoN0CALL", "C:\BKHAMLOG\settings\infoN0CALL.s3db"))
        ' Labels taller than the page: one a page, each in the chosen font, and one hidden panel of labels.
        Dim pages = 0
        AddHandler fm.PrintDocument1.PrintPage, Sub(s, e)
                                                    pages += 1
                                                    If pages > 10 Then e.HasMorePages = False
                                                End Sub
        fm.StickerFontDialog.Font = New Drawing.Font(fm.Font.FontFamily, 11)
        fm.NUD_StickerHeight.Value = 2000
        fm.Btn_TestOptions.PerformClick()
        Pump()
        Assert.Equal("Total Pages : 3", fm.lbl_TotalPages.Text)
        Assert.All(Stickers(Of Omcall_UserControlTest)(fm), Sub(s) Assert.Equal(11.0F, s.omCall_DataGridView.DefaultCellStyle.Font.Size))
        Assert.Single(fm.Controls.OfType(Of Panel)().Where(Function(p) p.Left = -1000))
        fm.Close()
    End Sub
End Class
