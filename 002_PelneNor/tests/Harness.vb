Imports System.Reflection

' Test helpers: a fresh data folder per test, and a watcher that closes the program's message boxes
' and records their text.
Public Module Harness
    Public ReadOnly Messages As New List(Of String)
    Private ReadOnly Seen As New HashSet(Of Form)
    Private WithEvents Watcher As Timer
    Private Answering As Boolean

    Public Function RepoDir() As String
        Dim d = New DirectoryInfo(Path.GetDirectoryName(GetType(Harness).Assembly.Location))
        While Not File.Exists(Path.Combine(d.FullName, "test.sh"))
            d = d.Parent
        End While
        Return d.FullName
    End Function

    ' Lays the reference data into a new folder and makes it the working folder, as start.sh does.
    Public Function NewDataFolder() As String
        ' Mono posts every BackgroundWorker completion through a control made on the first thread that creates one:
        ' make it on the test thread, not on the program's start thread, which ends.
        Dim first As New Control()
        Dim dir = Path.Combine(Path.GetTempPath(), "pelnenor-" & Guid.NewGuid().ToString("N"))
        Dim p = Process.Start(New ProcessStartInfo("bash", """" & Path.Combine(RepoDir(), "002_PelneNor/data/setup.sh") & """ """ & dir & """") With {.UseShellExecute = False})
        p.WaitForExit()
        Environment.CurrentDirectory = dir
        ' Mono's file dialogs open in the folder the last one used and hang when it is gone: start them here.
        GetType(Form).Assembly.GetType("System.Windows.Forms.MWFConfig")?.GetMethod("SetValue").Invoke(Nothing, {"FileDialog", "LastFolder", dir})
        Messages.Clear()
        If Watcher Is Nothing Then
            Watcher = New Timer With {.Interval = 100}
            Watcher.Start()
        End If
        Return dir
    End Function

    Private Sub Watcher_Tick(sender As Object, e As EventArgs) Handles Watcher.Tick
        For Each f As Form In Application.OpenForms.Cast(Of Form).ToList()
            If f.GetType().Name = "MessageBoxForm" Then
                Dim t = f.GetType().GetField("msgbox_text", BindingFlags.NonPublic Or BindingFlags.Instance)
                If Seen.Add(f) Then Messages.Add(CStr(t.GetValue(f)))
                If Answering OrElse f.DialogResult <> DialogResult.None Then Continue For
                If f.InvokeRequired Then f.BeginInvoke(New MethodInvoker(AddressOf f.Close)) Else f.Close()
            End If
        Next
    End Sub

    ' Registers a callsign through FormNregisterN. Its Next ends by closing the form and killing the process: an
    ' exception from FormClosing, passed on by the WinForms exception hook, ends the click in the code's own Catch instead.
    Public Sub RegisterCall(callsign As String)
        Dim r = Global.PelneNor.My.MyProject.Forms.FormNregisterN
        r.Show()
        r.OPCallSignbk.Text = callsign
        Dim stopper As FormClosingEventHandler = Sub() Throw New OperationCanceledException()
        Dim pass As Threading.ThreadExceptionEventHandler = Sub(s, e) Throw e.Exception
        AddHandler r.FormClosing, stopper
        AddHandler Application.ThreadException, pass
        r.nextButton.PerformClick()
        RemoveHandler Application.ThreadException, pass
        RemoveHandler r.FormClosing, stopper
        r.Close()
    End Sub

    ' Station N0CALL registered in a fresh data folder and chosen.
    Public Sub Register()
        NewDataFolder()
        RegisterCall("N0CALL")
        Global.PelneNor.My.MyProject.Forms.FormNregisterN = Nothing
        Global.PelneNor.AllMod.strcallbk = "N0CALL"
        Messages.Clear()
    End Sub

    ' Answers the next file dialog with a file name: Mono's dialog is a form with a name box and a button.
    Public Sub AnswerFileDialog(name As String)
        Dim t As New Windows.Forms.Timer With {.Interval = 200}
        AddHandler t.Tick, Sub()
                               Dim d = Application.OpenForms.Cast(Of Form).FirstOrDefault(Function(f) f.GetType().Name = "DialogForm")
                               If d Is Nothing Then Return
                               t.Stop()
                               d.Controls.OfType(Of ComboBox).First(Function(c) c.DropDownStyle = ComboBoxStyle.DropDown).Text = Path.GetFullPath(name)
                               d.Controls.OfType(Of Button).First(Function(b) b.Text.Contains("Open") OrElse b.Text.Contains("Save")).PerformClick()
                           End Sub
        t.Start()
    End Sub

    ' Answers the next message box Yes; the watcher leaves it open until then. Mono keeps closed boxes in OpenForms:
    ' only a box opened after this call is answered.
    Public Sub AnswerYes()
        Answering = True
        Dim before = Application.OpenForms.Cast(Of Form).ToList()
        Dim w As New Windows.Forms.Timer With {.Interval = 1}
        AddHandler w.Tick, Sub()
                               Dim box = Application.OpenForms.Cast(Of Form).FirstOrDefault(Function(f) f.GetType().Name = "MessageBoxForm" AndAlso Not before.Contains(f))
                               If box IsNot Nothing Then w.Stop() : box.DialogResult = DialogResult.Yes : Answering = False
                           End Sub
        w.Start()
    End Sub

    ' Lets the forms of this thread handle their pending messages for a while.
    Public Sub Pump(Optional ms As Integer = 300)
        Dim until = DateTime.Now.AddMilliseconds(ms)
        While DateTime.Now < until
            Application.DoEvents()
            Threading.Thread.Sleep(10)
        End While
    End Sub
End Module
