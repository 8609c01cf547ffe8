' Starts the server stand-ins (stubs/Services) once per test run and points the program's settings at them. They end
' with the test process. Store: their folder (records.txt, <service>.txt, lotw.txt, mail/). Port: the HTTP port.
Public Module Services
    Public Store As String
    Public Port As Integer

    Public Sub Start()
        If Store IsNot Nothing Then Return
        Dim l As New Net.Sockets.TcpListener(Net.IPAddress.Loopback, 0)
        l.Start()
        Port = CType(l.LocalEndpoint, Net.IPEndPoint).Port
        l.Stop()
        Store = Path.Combine(Path.GetTempPath(), "services-" & Guid.NewGuid().ToString("N"))
        Environment.SetEnvironmentVariable("SERVICES_DATA", Store)
        Process.Start(New ProcessStartInfo("mono", $"""{RepoDir()}/stubs/Services/bin/Debug/net48/Services.exe"" ""{Store}"" {Port} {Process.GetCurrentProcess().Id}") With {.UseShellExecute = False})
        Dim f = Path.Combine(Store, "settings.txt")
        While Not File.Exists(f)
            Threading.Thread.Sleep(100)
        End While
        For Each s In File.ReadAllLines(f)
            CallByName(Global.PelneNor.My.MySettings.Default, s.Remove(s.IndexOf("="c)), CallType.Let, s.Substring(s.IndexOf("="c) + 1))
        Next
    End Sub
End Module
