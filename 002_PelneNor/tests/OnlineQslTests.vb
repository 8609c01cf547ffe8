Imports System.Data.SQLite
Imports System.Reflection
Imports App = PelneNor.My.MyProject

' QSL ▸ LOTW / EQSL / Clublog / HamQTH against the service stand-ins, as station N0CALL with one QSO with DL0TEST.
Public Class OnlineQslTests
    Private ReadOnly Day As String = Date.Now.ToString("yyyyMMdd")

    ' The station's files as FormNregisterN lays them out (its own Next button ends the process), the Options
    ' window's credentials, and a QSO stored as Formwork does.
    Private Sub Station(Optional login As String = "N0CALL")
        NewDataFolder()
        Services.Start()
        Global.PelneNor.AllMod.strcallbk = "N0CALL"
        Directory.CreateDirectory("C:\BKHAMLOG\settings")
        Sql("C:\BKHAMLOG\settings\infoN0CALL.s3db", "CREATE TABLE infoN0CALL (id INTEGER PRIMARY KEY AUTOINCREMENT, OPCallSignbk, " &
            "lotwname, lotwpas, TQSL DEFAULT 'C:\Program Files\TrustedQSL', lotwde, eqslname, eqslpas, eqslqth, eqsld, eqslQSLMSG, " &
            "clublogE, clublogP, hamqthu, hamqthp); INSERT INTO infoN0CALL (OPCallSignbk, lotwname, lotwpas, eqslname, eqslpas, " &
            "clublogE, clublogP, hamqthu, hamqthp) VALUES ('N0CALL', @p0, 'secret', @p0, 'secret', 'n0call@example.org', 'secret', @p0, 'secret')", login)
        Sql("C:\BKHAMLOG\DBN0CALL.s3db", "CREATE TABLE DBN0CALL (Qso_id INTEGER PRIMARY KEY AUTOINCREMENT, CALLop, qso_date, timek, " &
            "bands, modes, Lfullname, station_callsign, dxcc, cqz, ituz, rst_sent, rst_rcvd, lotw_qsl_sent, lotw_qsl_rcvd, eqsl_qsl_sent, eqsl_qsl_rcvd, " &
            "country, GRIDSQUARE, PFX, freq, DateNumber, time_on, clublog_qsl_sent DEFAULT 'N', hamqth_qsl_sent DEFAULT 'N', submode); " &
            "INSERT INTO DBN0CALL (CALLop, qso_date, timek, bands, modes, rst_sent, rst_rcvd, freq, DateNumber, time_on, lotw_qsl_sent, " &
            "lotw_qsl_rcvd, eqsl_qsl_sent, eqsl_qsl_rcvd) VALUES ('DL0TEST', @p0, '14:30', '20M', 'SSB', '59', '59', '14200', @p1, '1430', 'N', 'N', 'N', 'N')",
            Date.Now.ToString("yyyy/MM/dd"), Day)
    End Sub

    Private Function Sql(file As String, text As String, ParamArray values As Object()) As Object
        Using c As New SQLiteConnection("Data Source= " & file), cmd As New SQLiteCommand(text, c)
            For i = 0 To values.Length - 1
                cmd.Parameters.AddWithValue("@p" & i, values(i))
            Next
            c.Open()
            Return cmd.ExecuteScalar()
        End Using
    End Function

    Private Function Qso(column As String) As String
        Return CStr(Sql("C:\BKHAMLOG\DBN0CALL.s3db", "SELECT " & column & " FROM DBN0CALL"))
    End Function

    ' Answers the form's save dialog (Mono's) with a file of the data folder; returns its full name.
    Private Function SaveAs(d As FileDialog, name As String) As String
        Dim t As New Timer With {.Interval = 100}
        Dim f = Function(n As String) GetType(FileDialog).GetField(n, BindingFlags.NonPublic Or BindingFlags.Instance).GetValue(d)
        AddHandler t.Tick, Sub()
                               If Not CType(f("openSaveButton"), Button).CanSelect Then Return
                               t.Dispose()
                               CType(f("fileNameComboBox"), ComboBox).Text = Path.GetFullPath(name)
                               CType(f("openSaveButton"), Button).PerformClick()
                           End Sub
        t.Start()
        Return Path.GetFullPath(name)
    End Function

    ' TQSL's stand-in where the program finds it under Mono: its checks look for the Windows names (Program Files
    ' is "" there) in the data folder, and Process.Start drops the drive and turns backslashes into slashes.
    Private Sub InstallTqsl()
        Directory.CreateDirectory("/Program Files/TrustedQSL")
        For Each f In {"\TrustedQSL\tqsl.exe", "C:\Program Files\TrustedQSL\tqsl.exe", "/Program Files/TrustedQSL/tqsl.exe"}
            File.Copy(Path.Combine(RepoDir(), "stubs/tqsl/tqsl.exe"), f, True)
        Next
    End Sub

    Private Function Store(service As String) As String
        Dim f = Path.Combine(Services.Store, service & ".txt")
        Return If(File.Exists(f), File.ReadAllText(f), "")
    End Function

    <Fact>
    Public Sub LotwUploadSignsWithTqslAndMarksSent()
        Station()
        InstallTqsl()
        App.Forms.BKLogfers.UploadToolStripMenuItem.PerformClick()
        Dim f = App.Forms.FormLOTWupload
        f.CheckBox4.Checked = True
        SaveAs(f.SaveFileDialog1, "lotw.ADI")
        f.exadf.PerformClick()
        Assert.Equal("Y", Qso("lotw_qsl_sent"))
        Dim until = Date.Now.AddSeconds(10)
        While Not Store("lotw").Contains("N0CALL|") AndAlso Date.Now < until
            Pump(100)
        End While
        Assert.Contains("<CALL:7>DL0TEST <band:3>20M <mode:3>SSB <qso_date:8>" & Day & " <time_on:4>1430<eor>", Store("lotw"))
    End Sub

    <Fact>
    Public Sub LotwDownloadMarksConfirmedQsos()
        Station()
        File.AppendAllText(Path.Combine(Services.Store, "lotw.txt"), $"N0CALL|{Day}|<CALL:7>DL0TEST<band:3>20M<mode:3>SSB<qso_date:8>{Day}<time_on:4>1430<eor>{vbLf}" &
                           $"DL0TEST|{Day}|<CALL:6>N0CALL<band:3>20M<mode:3>SSB<qso_date:8>{Day}<time_on:4>1435<eor>{vbLf}")
        App.Forms.BKLogfers.DownloadsToolStripMenuItem.PerformClick()
        Dim f = App.Forms.Formlotwdownload
        f.Button2.PerformClick()
        Assert.Equal("DL0TEST", f.DataGridView1.Rows(0).Cells(1).Value)
        f.Button1.PerformClick()
        Assert.Equal("Y", Qso("lotw_qsl_rcvd"))
        Assert.Equal(Date.Now.ToString("yyyy/MM/dd"), Sql("C:\BKHAMLOG\settings\infoN0CALL.s3db", "SELECT lotwde FROM infoN0CALL"))
    End Sub

    <Fact>
    Public Sub EqslDownloadMarksReceivedQsos()
        Station()
        File.AppendAllText(Path.Combine(Services.Store, "eqsl.txt"), $"DL0TEST|{Day}|<CALL:6>N0CALL<BAND:3>20M<MODE:3>SSB<QSO_DATE:8>{Day}<TIME_ON:4>1430<eor>{vbLf}")
        App.Forms.BKLogfers.DoToolStripMenuItem.PerformClick()
        Dim f = App.Forms.Formeqsldown
        f.Button2.PerformClick()
        Assert.Equal("DL0TEST", f.DataGridView1.Rows(0).Cells(0).Value)
        f.Button1.PerformClick()
        Assert.Equal("Y", Qso("eqsl_qsl_rcvd"))
        Assert.Equal(Date.Now.ToString("yyyy/MM/dd"), Sql("C:\BKHAMLOG\settings\infoN0CALL.s3db", "SELECT eqsld FROM infoN0CALL"))
    End Sub

    ' Club Log's page part fails without a browser engine (Mono): the error is shown and nothing is marked sent.
    <Fact>
    Public Sub ClublogUploadExportsAndMarksSent()
        Station()
        App.Forms.BKLogfers.ClublogUploadToolStripMenuItem.PerformClick()
        Dim f = App.Forms.FormclublogUpload
        f.CheckBox4.Checked = True
        Dim file = SaveAs(f.SaveFileDialog1, "clublog.ADI")
        f.Button1.PerformClick()
        Assert.Contains(" <CALL:7>DL0TEST <band:3>20M <mode:3>SSB <qso_date:8>" & Day & " <time_on:4>1430<eor>", IO.File.ReadAllText(file))
        Assert.Equal("N", Qso("clublog_qsl_sent"))
        f.Close()
    End Sub

    ' eQSL's and HamQTH's uploads stop at the page (no browser engine under Mono), after the export.
    <Fact>
    Public Sub EqslAndHamqthUploadsExport()
        Station()
        App.Forms.BKLogfers.UploadToolStripMenuItem1.PerformClick()
        App.Forms.FormeQSLUpload.CheckBox4.Checked = True
        Dim file = SaveAs(App.Forms.FormeQSLUpload.SaveFileDialog1, "eqsl.ADI")
        Assert.Throws(Of NullReferenceException)(Sub() App.Forms.FormeQSLUpload.Button1.PerformClick())
        Assert.Contains("<EQSL_USER:6>N0CALL<EQSL_PSWD:6>secret", IO.File.ReadAllText(file))
        Assert.Contains(" <CALL:7>DL0TEST <band:3>20M <mode:3>SSB <rst_sent:2>59 <qso_date:8>" & Day & " <time_on:4>1430 <rst_rcvd:2>59<eor>", IO.File.ReadAllText(file))
        App.Forms.FormeQSLUpload.Close()
        App.Forms.BKLogfers.HamQTHUploadToolStripMenuItem.PerformClick()
        App.Forms.FormhamqthUpload.CheckBox4.Checked = True
        file = SaveAs(App.Forms.FormhamqthUpload.SaveFileDialog1, "hamqth.ADI")
        Assert.Throws(Of NullReferenceException)(Sub() App.Forms.FormhamqthUpload.Button1.PerformClick())
        Assert.Contains(" <CALL:7>DL0TEST <band:3>20M <mode:3>SSB <freq:5>14200 <qso_date:8>" & Day & " <time_on:4>1430<eor>", IO.File.ReadAllText(file))
        App.Forms.FormhamqthUpload.Close()
    End Sub

    <Fact>
    Public Sub LotwFileShowsTqslFolder()
        Station()
        App.Forms.BKLogfers.LOTWToolStripMenuItem.PerformClick()
        Assert.Contains(Application.OpenForms.OfType(Of Global.PelneNor.FormLOTWFILE), Function(f) f.TextBox1.Text = "Please Download TQSL ")
        InstallTqsl()
        App.Forms.BKLogfers.LOTWToolStripMenuItem.PerformClick()
        Assert.Contains(Application.OpenForms.OfType(Of Global.PelneNor.FormLOTWFILE), Function(f) f.TextBox1.Text = Environment.GetFolderPath(Environment.SpecialFolder.ProgramFiles) & "\TrustedQSL")
        For Each f In Application.OpenForms.OfType(Of Global.PelneNor.FormLOTWFILE).ToList()
            f.Close()
        Next
    End Sub

    ' LoTW upload's checks: no credentials, no internet, no TQSL.
    <Fact>
    Public Sub LotwUploadErrorPaths()
        Dim settings = Global.PelneNor.My.MySettings.Default, check = settings.InternetCheckUrl
        Station("")
        App.Forms.BKLogfers.UploadToolStripMenuItem.PerformClick()
        App.Forms.FormLOTWupload.exadf.PerformClick()
        App.Forms.FormLOTWupload.Close()
        Sql("C:\BKHAMLOG\settings\infoN0CALL.s3db", "UPDATE infoN0CALL SET lotwname = 'N0CALL'")
        settings.InternetCheckUrl = "http://127.0.0.1:1/"
        App.Forms.BKLogfers.UploadToolStripMenuItem.PerformClick()
        Try
            App.Forms.FormLOTWupload.exadf.PerformClick()
        Finally
            settings.InternetCheckUrl = check
        End Try
        App.Forms.FormLOTWupload.exadf.PerformClick()
        App.Forms.FormLOTWupload.Close()
        Assert.Equal({"Must enter call sign.", "Computer is not connected to the internet !!!", "Please Download TQSL "}, Messages)
    End Sub
End Class
