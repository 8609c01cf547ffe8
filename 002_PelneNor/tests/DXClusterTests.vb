Imports System.Data.SQLite
Imports PelneNor
Imports M = PelneNor.My.MyProject
Imports S = PelneNor.My.MySettingsProperty

' The DX cluster windows against the cluster stand-in of stubs/Services (the window's host comes from the ClusterHost
' setting, the services point it at 127.0.0.1; the port box keeps 7300).
Public Class DXClusterTests
    Implements IDisposable
    Private Shared template As String

    ' A fresh data folder with station N0CALL, registered once through FormNregisterN in a child run of
    ' RegistrationMakesSpotTable (registration ends its process, as the program does).
    Private Shared Sub Station()
        Services.Start()
        If template Is Nothing Then
            ' Under Mono an exception left by a form's Load ends the application (BKLogfers' closing ends the process).
            AddHandler Application.ThreadException, Sub(o, e) Messages.Add(e.Exception.Message)
            template = NewDataFolder()
            Dim si As New ProcessStartInfo("mono", String.Format("""{0}"" ""{1}"" -noshadow -method PelneNor.Tests.DXClusterTests.RegistrationMakesSpotTable", Environment.GetCommandLineArgs()(0), GetType(DXClusterTests).Assembly.Location)) With {.UseShellExecute = False}
            si.EnvironmentVariables("REGISTER_IN") = template
            Process.Start(si).WaitForExit()
        End If
        Dim d = NewDataFolder()
        For Each f In Directory.GetFiles(template, "C:\BKHAMLOG*")
            File.Copy(f, Path.Combine(d, Path.GetFileName(f)))
        Next
        AllMod.strcallbk = "N0CALL"
    End Sub

    ' Opens both windows as Windows > DX Cluster does and connects.
    Private Shared Function Connect() As FormDXclustbk
        M.Forms.FormDXclust.Show()
        Dim b = M.Forms.FormDXclustbk
        b.Show()
        b.cmdConnect.PerformClick()
        WaitFor(Function() b.RichTextBox1.Text.Contains(">"))
        Return b
    End Function

    ' A command typed into the window's command box; the cluster sends a DX command back to every user as a spot.
    Private Shared Sub Send(b As FormDXclustbk, cmd As String)
        Dim n = b.RichTextBox1.Text.Length
        b.txtSend.Text = cmd
        b.cmdSend.PerformClick()
        WaitFor(Function() b.RichTextBox1.Text.Length > n AndAlso Not b.BackgroundWorker1.IsBusy)
    End Sub

    Private Shared Sub WaitFor(cond As Func(Of Boolean))
        Dim until = DateTime.Now.AddSeconds(30)
        While Not cond() AndAlso DateTime.Now < until
            Pump(100)
        End While
    End Sub

    Private Shared Function Sql(q As String, Optional db As String = "C:\BKHAMLOG\DBN0CALL.s3db") As List(Of String)
        Dim l As New List(Of String)
        Using c As New SQLiteConnection("Data Source=" & db)
            c.Open()
            Dim r = New SQLiteCommand(q, c).ExecuteReader()
            While r.Read
                l.Add(r(0).ToString)
            End While
        End Using
        Return l
    End Function

    Private Shared Function Stored() As String
        Return String.Join(",", Sql("SELECT dxstation || ' ' || satus || ' ' || actband || ' ' || mode FROM BKDXclust ORDER BY id"))
    End Function

    Public Sub Dispose() Implements IDisposable.Dispose
        Dim mine = {"FormDXclustbk", "FormDXclust", "frmDXspot", "Formwork", "FormDXWatchList", "FormDXWatchfilter", "FormDXCLUCOLORS", "fontsize_DXclust", "Form_readtext"}
        For Each f In Application.OpenForms.Cast(Of Form).Where(Function(x) Not x.InvokeRequired AndAlso mine.Contains(x.Name)).ToList()
            f.Close()
        Next
    End Sub

    <Fact>
    Public Sub RegistrationMakesSpotTable()
        Dim dir = Environment.GetEnvironmentVariable("REGISTER_IN")
        If dir IsNot Nothing Then
            NewDataFolder()
            Environment.CurrentDirectory = dir
            M.Forms.FormNregisterN.Show()
            M.Forms.FormNregisterN.OPCallSignbk.Text = "N0CALL"
            M.Forms.FormNregisterN.nextButton.PerformClick()
            Return
        End If
        Station()
        Assert.Equal({"BKDXclust"}, Sql("SELECT name FROM sqlite_master WHERE name = 'BKDXclust'"))
    End Sub

    ' Log-in opens the cluster windows and, when online, connects at once and logs in with the callsign.
    <Fact>
    Public Sub LogInConnectsWithCallsignAndCloseDisconnects()
        Station()
        ' A cluster window another test made and never showed is not the one a start makes.
        M.Forms.FormDXclustbk = Nothing
        ' BKLogfers' closing ends the process: its handler is taken off, and it is closed at the end.
        Dim w = M.Forms.BKLogfers
        RemoveHandler w.FormClosing, CType([Delegate].CreateDelegate(GetType(FormClosingEventHandler), w, "BKLogfers_FormClosing"), FormClosingEventHandler)
        M.Forms.Login.Show()
        M.Forms.Login.OPCallSignbk.Text = "N0CALL"
        M.Forms.Login.Button1.PerformClick()
        Dim b = M.Forms.FormDXclustbk
        Try
            WaitFor(Function() b.RichTextBox1.Text.Contains("N0CALL de CLUSTER"))
            Assert.Contains("Hello N0CALL", b.RichTextBox1.Text)
            Assert.True(M.Forms.FormDXclust.Visible AndAlso M.Forms.FormDXclust.Button1.Enabled)
            b.Button3.PerformClick()
            Assert.Equal(Winsock2005DLL.WinsockStates.States_Closed, b.Winsock1.State)
            Assert.False(M.Forms.FormDXclust.Button1.Enabled)
        Finally
            w.MyAppNotifyIcon.Dispose()
            w.Close()
        End Try
    End Sub

    <Fact>
    Public Sub NoInternetNoConnection()
        Station()
        Dim url = S.Settings.InternetCheckUrl
        S.Settings.InternetCheckUrl = "http://127.0.0.1:1/"
        M.Forms.FormDXclustbk.Show()
        M.Forms.FormDXclustbk.cmdConnect.PerformClick()
        S.Settings.InternetCheckUrl = url
        Pump(500)
        Assert.Equal(Winsock2005DLL.WinsockStates.States_Closed, M.Forms.FormDXclustbk.Winsock1.State)
        Assert.True(M.Forms.FormDXclustbk.cmdConnect.Enabled)
    End Sub

    ' Status against the log: "C" country not in the log, "B"/"M" call not yet on that band/mode, "" worked.
    <Fact>
    Public Sub SpotsAreClassifiedAgainstTheLogStoredAndShown()
        Station()
        Using c As New SQLiteConnection("Data Source=C:\BKHAMLOG\DBN0CALL.s3db")
            c.Open()
            Call New SQLiteCommand("INSERT INTO DBN0CALL (CALLop, bands, modes, country) VALUES ('DL1XYZ', '20M', 'CW', 'Federal Republic of Germany')", c).ExecuteNonQuery()
        End Using
        Dim b = Connect()
        Send(b, "DX 14025 JA1AAA cq")
        Send(b, "DX 14025.0 DL1XYZ")
        Send(b, "DX 7025 DL1XYZ")
        Send(b, "DX 14200 DL1XYZ")
        Assert.Equal("JA1AAA C 20M CW,DL1XYZ  20M CW,DL1XYZ B 40M CW,DL1XYZ M 20M USB", Stored())
        WaitFor(Function() M.Forms.FormDXclust.DataGridView1.RowCount > 4)
        Dim ja = Row("JA1AAA")
        Assert.Equal("Japan", ja.Cells(6).Value)
        Assert.Equal("cq", ja.Cells(4).Value)
    End Sub

    Private Shared Function Row(dx As String) As DataGridViewRow
        Return M.Forms.FormDXclust.DataGridView1.Rows.Cast(Of DataGridViewRow).First(Function(r) dx.Equals(r.Cells(3).Value))
    End Function

    <Fact>
    Public Sub SendsSpotFromTheLogWindow()
        Station()
        Connect()
        M.Forms.Formwork.Show()
        M.Forms.Formwork.calls.Text = "JA1AAA"
        M.Forms.Formwork.NumericUpDown1.Value = 14200000
        M.Forms.Formwork.Button3.PerformClick()
        M.Forms.FrmDXspot.DXcomment.Text = "tnx"
        M.Forms.FrmDXspot.DXspotOK.PerformClick()
        WaitFor(Function() Stored() <> "")
        Assert.Equal("JA1AAA C 20M USB", Stored())
        Assert.Equal({"tnx"}, Sql("SELECT comm FROM BKDXclust"))
    End Sub

    <Fact>
    Public Sub FilterKeepsOnlyTickedBandsAndModes()
        Station()
        Dim b = Connect()
        M.Forms.FormDXclust.Button4.PerformClick()
        Dim f = M.Forms.FormDXWatchfilter
        f.Check20mcw.Checked = False
        f.Check160mData.Checked = False
        Send(b, "DX 14025 JA1AAA")
        Send(b, "DX 1838 JA1AAA")
        Send(b, "DX 14200 JA1AAA")
        f.Check20mcw.Checked = True
        f.Check160mData.Checked = True
        Assert.Equal("JA1AAA C 20M USB", Stored())
    End Sub

    <Fact>
    Public Sub WatchListAddDeleteAndMatch()
        Station()
        Dim b = Connect()
        M.Forms.FormDXclust.Button3.PerformClick()
        Dim w = M.Forms.FormDXWatchList
        w.DXlistText.Text = "JA"
        w.DXAdd.PerformClick()
        Assert.Equal("JA", M.Forms.FormDXclust.DataGridView2.Rows(0).Cells(1).Value)
        Send(b, "DX 14025 JA1AAA")
        WaitFor(Function() M.Forms.FormDXclust.DataGridView1.RowCount > 1)
        ' The next arrival marks the watched calls in the grid.
        Send(b, "DX 14025 K1ABC")
        Assert.Equal(Drawing.Color.FromName(S.Settings.DXWatchcls), Row("JA1AAA").DefaultCellStyle.BackColor)
        w.DataGridView1.CurrentCell = w.DataGridView1.Rows(0).Cells(1)
        w.DXdelete.PerformClick()
        Assert.Equal({"VK"}, Sql("SELECT wcall FROM DXwatch", "C:\bklogdata\PelneNorData.s3db"))
    End Sub

    <Fact>
    Public Sub ColourChosenForNewCountryColoursItsSpots()
        Station()
        M.Forms.FormDXclust.Show()
        M.Forms.FormDXclust.Button2.PerformClick()
        CType(M.Forms.FormDXCLUCOLORS.Controls("ComboBox6"), ComboBox).SelectedItem = "Gold"
        Dim b = Connect()
        Send(b, "DX 14025 JA1AAA")
        WaitFor(Function() M.Forms.FormDXclust.DataGridView1.RowCount > 1)
        Assert.Equal(Drawing.Color.Gold, Row("JA1AAA").DefaultCellStyle.BackColor)
    End Sub

    <Fact>
    Public Sub FontSizeChosenSetsSpotGridFont()
        Station()
        M.Forms.FormDXclust.Show()
        M.Forms.FormDXclust.fsz.PerformClick()
        M.Forms.fontsize_DXclust.fontsizecb.SelectedItem = 12
        Assert.Equal(12.0F, M.Forms.FormDXclust.DataGridView1.RowsDefaultCellStyle.Font.Size)
        Assert.Equal("12", S.Settings.clsterFontZ)
    End Sub

    ' The spots are cleared at the first arrival once the chosen number of minutes has passed since connecting.
    <Fact>
    Public Sub SpotsAreClearedAfterTheChosenMinutes()
        Station()
        M.Forms.FormDXclust.NumericUpDown1.Value = 1
        Dim b = Connect()
        Send(b, "DX 14025 JA1AAA")
        Assert.Equal("JA1AAA C 20M CW", Stored())
        Pump(61000)
        Send(b, "DX 14200 K1ABC")
        WaitFor(Function() Not Stored().Contains("JA1AAA"))
        Assert.DoesNotContain("JA1AAA", Stored())
    End Sub
End Class
