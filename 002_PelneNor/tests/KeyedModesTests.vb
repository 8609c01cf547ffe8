Imports System.Data.SQLite
Imports App = PelneNor.My.MyProject
Imports P = PelneNor

' The keyed and digital modes: the CW sender and its macros, the PSK terminal, the function keys.
Public Class KeyedModesTests
    Implements IDisposable
    Private socat As Process

    Public Sub Dispose() Implements IDisposable.Dispose
        Pump()
        For Each f In Application.OpenForms.Cast(Of Form).Where(Function(x) x.GetType().Assembly Is GetType(P.AllMod).Assembly).ToList()
            f.Close()
        Next
        If socat IsNot Nothing Then socat.Kill()
    End Sub

    ' Station N0CALL registered through FormNregisterN (its Next ends the process: stopped by a throw from FormClosing).
    Private Shared Sub Station(settings As String)
        Register()
        Using c As New SQLiteConnection("Data Source= C:\BKHAMLOG\settings\infoN0CALL.s3db")
            c.Open()
            Call New SQLiteCommand("UPDATE infoN0CALL SET " & settings, c).ExecuteNonQuery()
        End Using
    End Sub

    Private Shared Sub Click(c As Control, b As MouseButtons)
        GetType(Control).GetMethod("OnMouseUp", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(c, {New MouseEventArgs(b, 1, 1, 1, 0)})
    End Sub

    Private Shared Sub WaitFor(cond As Func(Of Boolean))
        Dim until = Date.Now.AddSeconds(10)
        While Not cond() AndAlso Date.Now < until
            Pump(100)
        End While
    End Sub

    Private Shared Sub Key(f As Form, k As Keys)
        GetType(Form).GetMethod("OnKeyDown", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(f, {New KeyEventArgs(k)})
    End Sub

    ' CW: a macro edited from the sender's key (right-click), then F1 and Ctrl+F1 key it out to the keyer port.
    <Fact>
    Public Sub KeysTheCwMacros()
        Dim d = IO.Directory.CreateDirectory(IO.Path.Combine(IO.Path.GetTempPath(), Guid.NewGuid().ToString("N"))).FullName
        socat = Process.Start("socat", $"pty,raw,echo=0,link={d}/A pty,raw,echo=0,link={d}/B")
        While Not IO.File.Exists(d & "/B") : Threading.Thread.Sleep(50) : End While
        Station($"winkport='{d}/A', OPQTH='PARIS', OPName='JO'")
        Dim rx As New IO.FileStream(d & "/B", IO.FileMode.Open), got(99) As Byte
        App.Forms.Formwork.Show()
        App.Forms.Formwork.calls.Text = "DL1ABC"
        Dim s = App.Forms.BKCWSEND
        s.Show()
        Click(s.FlowLayoutPanel1.Controls(0), MouseButtons.Right)
        Dim m = App.Forms.BKCWMacro1
        m.Macrof1.Text = "CQ DE ! #"
        m.TextBox1.Text = "$ TU %"
        m.Macrob1.PerformClick()
        Key(s, Keys.F1)
        Key(s, Keys.F1 Or Keys.Control)
        Pump(500)
        Assert.Equal(ChrW(0) & ChrW(2) & "CQ DE N0CALL PARISDL1ABC TU JO", Text.Encoding.ASCII.GetString(got, 0, rx.Read(got, 0, 99)))
        Assert.Empty(Messages)
        rx.Close()
    End Sub

    ' PSK: text typed ahead goes out when TX is pressed; the engine stand-in hands it back as received text.
    <Fact>
    Public Sub SendsTypedPskText()
        Register()
        Dim k = App.Forms.BKPSKRTTY
        k.Show()
        k.TxWindow.Text = "CQ CQ"
        Click(k.BtnTX, MouseButtons.Left)
        WaitFor(Function() k.RxWindow.Text = "CQ CQ")
        Assert.Equal("CQ CQ", k.RxWindow.Text)
        Assert.Empty(Messages)
    End Sub

    ' Function keys: F2 edited from the open PSK terminal (right-click), saved to the normal or contest INI,
    ' named on the terminal and sent by F2 with the placeholders expanded.
    <Theory>
    <InlineData("no", "C:\BKHAMLOG\N0CALL.ini")>
    <InlineData("yes", "C:\BKHAMLOG\contest\N0CALL\N0CALL.ini")>
    Public Sub ConfiguresAndSendsFunctionKeys(contest As String, ini As String)
        Station($"dxcontest='{contest}'")
        Dim k = App.Forms.BKPSKRTTY
        k.Show()
        Click(k.AxXMMVBtn2, MouseButtons.Right)
        Dim f = App.Forms.frmFunctionKeyConfigure
        f.txtFunctionKeyName2.Text = "CQ"
        f.txtFunctionKeyText2.Text = "CQ DE !"
        f.cmdOKOK.PerformClick()
        Assert.Equal("CQ|CQ DE !", P.AllMod.GetFromINI("FunctionKeyLabel", "FunctionKeyName2", "", ini) & "|" & P.AllMod.GetFromINI("FunctionKeyText", "FunctionKeyText2", "", ini))
        Assert.Equal("CQ", k.AxXMMVBtn2.Caption)
        Key(k, Keys.F2)
        WaitFor(Function() k.RxWindow.Text.Contains("N0CALL"))
        Assert.Equal("CQ DE N0CALL", Trim(k.RxWindow.Text.Replace(vbCrLf, "")))
        Assert.Empty(Messages)
    End Sub
End Class
