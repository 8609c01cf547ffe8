Imports System.Data.SQLite
Imports System.Threading

' The logbook: Edit Log, Info, Infoadd, Import, Export, the Scan updates and Update Database.
Public Class LogbookTests
    Implements IDisposable
    Private ReadOnly checkUrl As String = Global.PelneNor.My.Settings.InternetCheckUrl
    Private Const Db As String = "C:\BKHAMLOG\DBN0CALL.s3db"
    Private Shared ReadOnly Y As Integer = Now.Year

    Private Shared ReadOnly Property Forms As Global.PelneNor.My.MyProject.MyForms
        Get
            Return Global.PelneNor.My.MyProject.Forms
        End Get
    End Property

    ' Station N0CALL's files: the log table FormNregisterN makes (its Next button ends the process) and
    ' an old settings table; QSOs "call yyyy/MM/dd HH:MM" go in as Formwork logs them.
    Private Shared Sub NewStation(ParamArray qsos() As String)
        NewDataFolder()
        Global.PelneNor.My.Settings.InternetCheckUrl = "http://127.0.0.1:9/"
        Global.PelneNor.AllMod.strcallbk = "N0CALL"
        ' The Work window exists, as after log-in: the log forms refresh through Formwork.Bg10, which
        ' invokes onto this thread (the tests pump after a save).
        Dim work = Forms.Formwork.Handle
        Sql("C:\BKHAMLOG\settings\infoN0CALL.s3db", "CREATE TABLE infoN0CALL (id INTEGER PRIMARY KEY AUTOINCREMENT, OPCallSignbk VARCHAR(100), status INTEGER); INSERT INTO infoN0CALL VALUES (1, 'N0CALL', 0)")
        Dim cols = "CALLop qso_date timek bands modes Lfullname station_callsign dxcc cqz ituz rst_sent rst_rcvd lotw_qsl_sent lotw_qsl_rcvd eqsl_qsl_sent eqsl_qsl_rcvd qsl_sent qsl_rcvd qsl_sent_date qsl_print country qth LAT LON GRIDSQUARE Lqslmgr PFX freq DateNumber iota bk_qsl_sent time_on state operato nameop Continent lotwde eqsld clublog_qsl_sent hamqth_qsl_sent submode"
        Sql(Db, $"CREATE TABLE DBN0CALL (Qso_id INTEGER PRIMARY KEY AUTOINCREMENT, {cols.Replace(" ", " VARCHAR(50), ")} VARCHAR(50)); CREATE TABLE BKDXclust (id INTEGER PRIMARY KEY AUTOINCREMENT, dxde VARCHAR(100))")
        For Each q In qsos
            Dim f = q.Split(" "c)
            Sql(Db, "INSERT INTO DBN0CALL (CALLop, qso_date, timek, DateNumber, time_on, bands, modes, station_callsign, operato, bk_qsl_sent, Continent, submode) VALUES " &
                $"('{f(0)}', '{f(1)}', '{f(2)}', '{f(1).Replace("/", "")}', '{f(2).Replace(":", "")}', '20M', 'SSB', 'N0CALL', 'N0CALL', 'N', 'EU', 'FT4')")
        Next
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        Global.PelneNor.My.Settings.InternetCheckUrl = checkUrl
    End Sub

    Private Shared Function Sql(file As String, text As String) As Object
        Using c As New SQLiteConnection("Data Source= " & file)
            c.Open()
            Return New SQLiteCommand(text, c).ExecuteScalar()
        End Using
    End Function

    <Fact>
    Public Sub EditLogOpensFromTheMenuAfterLogIn()
        NewStation(Enumerable.Range(1, 51).Select(Function(i) $"K{i}A {Y}/01/02 10:00").Append("DL9OLD 2001/05/06 12:00").ToArray())
        Dim app As New Thread(Sub() Global.PelneNor.My.MyProject.Application.Run(New String() {})) With {.IsBackground = True}
        app.SetApartmentState(ApartmentState.STA)
        app.Start()
        Dim until = Now.AddSeconds(90), login As Global.PelneNor.Login = Nothing, main As Global.PelneNor.BKLogfers = Nothing
        While (main Is Nothing OrElse main.Bg1.IsBusy) AndAlso Now < until
            Pump(100)
            If login Is Nothing Then
                login = Application.OpenForms.OfType(Of Global.PelneNor.Login).FirstOrDefault(Function(f) f.Visible)
                login?.BeginInvoke(New MethodInvoker(Sub()
                                                         login.OPCallSignbk.Text = "N0CALL"
                                                         login.Button1.PerformClick()
                                                     End Sub))
            End If
            If main Is Nothing Then
                main = Application.OpenForms.OfType(Of Global.PelneNor.BKLogfers).FirstOrDefault()
                ' Closing the main window ends the process: its FormClosing handler comes off.
                If main IsNot Nothing Then RemoveHandler main.FormClosing, CType([Delegate].CreateDelegate(GetType(FormClosingEventHandler), main, "BKLogfers_FormClosing"), FormClosingEventHandler)
            End If
        End While
        Dim pages As String = Nothing
        main.Invoke(New MethodInvoker(Sub()
                                          main.EDATToolStripMenuItem.PerformClick()
                                          Dim list = main.MdiChildren.OfType(Of Global.PelneNor.FormqsoList_NEW).Single()
                                          pages = list.lbl_start.Text & " " & list.lst1.Items.Count
                                          list.btn_next.PerformClick()
                                          pages &= ", " & list.lbl_start.Text & " " & list.lst1.Items.Count
                                          ' A search with no rows, then the paging buttons.
                                          list.ComboBox1.Text = "Equals"
                                          list.OPCallSignbk.Text = "ZZ9ZZ"
                                          list.BSearch.PerformClick()
                                          list.btn_next.PerformClick()
                                          list.btn_last.PerformClick()
                                          pages &= ", " & list.lst1.Items.Count
                                      End Sub))
        main.Invoke(New MethodInvoker(Sub()
                                          main.MyAppNotifyIcon.Dispose()
                                          main.Close()
                                      End Sub))
        Assert.True(app.Join(10000))
        Assert.Equal("1 / 2 50, 2 / 2 1, 0", pages)
    End Sub

    <Fact>
    Public Sub EditLogSearchesByYearCallAndDateAndDeletes()
        NewStation($"DL1ABC {Y}/01/02 10:00", $"K1XYZ {Y}/03/04 11:00", "DL9OLD 2001/05/06 12:00")
        Dim f = Forms.FormqsoList_NEW
        f.Show()
        f.c.Text = "2001"
        Assert.Equal("DL9OLD", f.lst1.Items.Cast(Of ListViewItem).Single().SubItems(1).Text)
        For Each c In {"Contains|L9|DL9OLD", "Starts With|K1|K1XYZ", "Ends With|ABC|DL1ABC", "Not Contain|DL|K1XYZ", "Equals|dl9old|DL9OLD", "Equals|DL9|-"}
            Dim p = c.Split("|"c)
            f.ComboBox1.Text = p(0)
            f.OPCallSignbk.Text = p(1)
            f.BSearch.PerformClick()
            Assert.Equal(p(2), If(f.lst1.Items.Count = 1, f.lst1.Items(0).SubItems(1).Text, "-"))
        Next
        f.ComboBox2.Text = "On"
        f.qso_date2.Text = "2001/05/06"
        f.Button1.PerformClick()
        Assert.Equal("DL9OLD", f.lst1.Items.Cast(Of ListViewItem).Single().SubItems(1).Text)
        f.Startd.Text = $"{Y}/01/01"
        f.Endd.Text = $"{Y}/02/28"
        f.Button2.PerformClick()
        Assert.Equal("DL1ABC", f.lst1.Items.Cast(Of ListViewItem).Single().SubItems(1).Text)
        f.lst1.Items(0).Selected = True
        f.BDelete.PerformClick()
        Assert.Equal(0L, Sql(Db, "SELECT COUNT(*) FROM DBN0CALL WHERE CALLop='DL1ABC'"))
        Assert.Equal("K1XYZ", f.lst1.Items.Cast(Of ListViewItem).Single().SubItems(1).Text)
        f.Close()
    End Sub

    ' Edit Log's list lacks station_callsign, bk_qsl_sent and Continent; an edit keeps them, and the
    ' date and time columns keep the forms the other log writers give them.
    <Fact>
    Public Sub InfoSavesAnEditWithoutBlankingWhatItDoesNotShowAndRemoves()
        NewStation($"K1XYZ {Y}/03/04 11:00")
        Dim f = Forms.FormqsoList_NEW
        f.Show()
        f.lst1.Items(0).Selected = True
        f.BEdit.PerformClick()
        Forms.Info.Lfullname.Text = "Joe"
        Forms.Info.submode.Text = "FT8"
        Forms.Info.cmdEdit.PerformClick()
        Pump()
        Assert.Equal($"Joe FT8 N0CALL N0CALL N EU {Y}0304 11:00 1100", Sql(Db, "SELECT Lfullname||' '||submode||' '||station_callsign||' '||operato||' '||bk_qsl_sent||' '||Continent||' '||DateNumber||' '||timek||' '||time_on FROM DBN0CALL"))
        f.BEdit.PerformClick()
        Forms.Info.cmdRemove.PerformClick()
        Pump()
        Assert.Equal(0L, Sql(Db, "SELECT COUNT(*) FROM DBN0CALL"))
        f.Close()
    End Sub

    <Fact>
    Public Sub InfoaddSavesTheDxccDataItLooksUp()
        NewStation()
        Forms.FormqsoList_NEW.Show()
        Forms.FormqsoList_NEW.Button3.PerformClick()
        Dim a = Forms.Infoadd
        a.cmdAdd.PerformClick()
        Assert.Equal("Must enter call sign.", Messages.Single())
        a.calls.Text = "DL"
        a.calls.Text = "DL7XX"
        a.time_on.Text = "12:34"
        a.cmdAdd.PerformClick()
        Pump()
        Assert.Equal("DL7XX 12:34 1234 Federal Republic of Germany 14 28 DL EU 52.52 13.40", Sql(Db, "SELECT CALLop||' '||timek||' '||time_on||' '||country||' '||cqz||' '||ituz||' '||PFX||' '||Continent||' '||LAT||' '||LON FROM DBN0CALL"))
        Forms.FormqsoList_NEW.Close()
    End Sub

    <Fact>
    Public Sub ImportAddsNewQsosAndSkipsLoggedOnes()
        NewStation($"K1XYZ {Y}/03/04 11:00")
        Global.PelneNor.AllMod.strcallbk = "N0NONE"
        Forms.FormADIimport.Show()
        Forms.FormADIimport.Button2.PerformClick()
        Assert.Contains("Please create new log", Messages.Single())
        Global.PelneNor.AllMod.strcallbk = "N0CALL"
        File.WriteAllText("in.ADI", $"header <eoh>{vbLf}<call:5>K1XYZ <qso_date:8>{Y}0304 <time_on:6>110000 <eor>{vbLf}" &
                          $"<call:5>JA1AA <qso_date:8>{Y}0305 <time_on:4>0930 <band:3>15M <mode:2>CW <name:3>Ken <eor>{vbLf}not adif")
        Forms.FormADIimport.Show()
        AnswerFileDialog("in.ADI")
        Forms.FormADIimport.Button2.PerformClick()
        Pump()
        Assert.Contains(Messages, Function(m) m.StartsWith(vbCrLf & "1 QSOs imported " & vbCrLf) AndAlso m.Contains("1 QSOs skipped"))
        Assert.Equal(2L, Sql(Db, "SELECT COUNT(*) FROM DBN0CALL"))
        Assert.Equal($"{Y}/03/05 {Y}0305 09:30 0930 15M CW Ken Japan JA", Sql(Db, "SELECT qso_date||' '||DateNumber||' '||timek||' '||time_on||' '||bands||' '||modes||' '||Lfullname||' '||country||' '||PFX FROM DBN0CALL WHERE CALLop='JA1AA'"))
    End Sub

    <Fact>
    Public Sub ExportWritesTheDateRangeToAdifAndCsv()
        NewStation($"K1XYZ {Y}/03/04 11:00", $"DL1ABC {Y}/01/02 10:00")
        Sql(Db, $"UPDATE DBN0CALL SET freq='7.012', qsl_sent_date='{Y}/03/09', nameop='Smith, John'")
        For Each b In {"Button1", "Button3"}
            Dim f = Forms.FrmExport
            f.Show()
            f.Startd.Text = $"{Y}/03/01"
            f.Endd.Text = $"{Y}/03/31"
            If b = "Button1" Then AnswerFileDialog("out.ADI")
            Try
                DirectCast(f.Controls(b), Button).PerformClick()
            Catch ex As ComponentModel.Win32Exception When b = "Button3"
                ' Mono's shell execute can't hand the written ADI.csv to a desktop program.
                f.Close()
            End Try
        Next
        Dim adi = File.ReadAllText("out.ADI")
        Assert.Contains($"<CALL:5>K1XYZ <band:3>20M <mode:3>SSB <station_callsign:6>N0CALL <qsl_sent_date:8>{Y}0309 <freq:5>7.012 <qso_date:8>{Y}0304 <bk_qsl_sent:1>N", adi)
        Assert.DoesNotContain("DL1ABC", adi)
        Assert.Equal({"CALLop", "K1XYZ"}, File.ReadAllLines("ADI.csv").Select(Function(l) l.Split(","c)(0)))
        Assert.Contains(",""Smith, John"",", File.ReadAllLines("ADI.csv")(1))
    End Sub

    <Fact>
    Public Sub ScanUpdatesRecomputeTheirColumnThroughCallPars()
        NewStation($"JA1AA {Y}/01/02 10:00", $"JR2BB {Y}/01/03 10:00")
        For Each c In {"Formcheck PFX JA,JR", "FormcheckCountry country Japan,Japan", "FormcheckContinent Continent AS,AS", "FormcheckCQzones cqz 25,25", "FormcheckITUzones ituz 45,45"}
            Dim p = c.Split(" "c), f = DirectCast(CallByName(Forms, p(0), CallType.Get), Form)
            f.Show()
            DirectCast(f.Controls("Button3"), Button).PerformClick()
            Assert.Equal(p(2), Sql(Db, $"SELECT group_concat({p(1)}) FROM DBN0CALL"))
        Next
    End Sub

    <Fact>
    Public Sub UpdateDatabaseAddsTheMissingColumns()
        NewStation()
        Forms.FormAUTOUDATAB.Show()
        Dim until = Now.AddSeconds(20)
        While Not Messages.Contains("DONE! ") AndAlso Now < until
            Pump(100)
        End While
        Assert.Equal(3L, Sql("C:\BKHAMLOG\settings\infoN0CALL.s3db", "SELECT COUNT(*) FROM pragma_table_info('infoN0CALL') WHERE name IN ('winkey', 'networkpc', 'socialhamsP')"))
        Assert.Equal("id,dxde,actband", Sql(Db, "SELECT group_concat(name) FROM pragma_table_info('BKDXclust')"))
    End Sub
End Class
