' Stands in for a DX cluster telnet server: asks for a call at log-in, then sends every user's
' "DX <freq> <call> <comment>" (or "DX <call> <freq> ...") to all logged-in users as a "DX de" spot line.
Imports System.Net
Imports System.Net.Sockets
Imports System.Text
Imports System.Threading

Public Module Cluster
    Private ReadOnly users As New List(Of NetworkStream)

    Public Sub Start(port As Integer)
        Dim l As New TcpListener(IPAddress.Loopback, port)
        l.Start()
        Run(Sub()
                Do
                    Dim c = l.AcceptTcpClient()
                    Run(Sub() Serve(c))
                Loop
            End Sub)
    End Sub

    Private Sub Run(a As ThreadStart)
        Dim t As New Thread(a) With {.IsBackground = True}
        t.Start()
    End Sub

    Private Sub Serve(c As TcpClient)
        Dim s = c.GetStream()
        Try
            Dim r As New StreamReader(s, Encoding.ASCII)
            Send(s, "login: ")
            Dim [call] = UCase(Trim(r.ReadLine()))
            Send(s, "Hello " & [call] & vbCrLf & [call] & " de CLUSTER >" & vbCrLf)
            SyncLock users
                users.Add(s)
            End SyncLock
            Do
                Dim t = r.ReadLine()
                If t Is Nothing Then Exit Do
                Dim w = Trim(t).Split(New Char() {" "c}, 4, StringSplitOptions.RemoveEmptyEntries)
                If w.Length >= 3 AndAlso UCase(w(0)) = "DX" Then
                    If Not IsNumeric(w(1)) Then w = {w(0), w(2), w(1), If(w.Length > 3, w(3), "")}
                    Dim line = String.Format("DX de {0,-9}{1,10:0.0} {2,-12} {3,-30} {4:HHmm}Z" & vbCrLf, Left([call] & ":", 9),
                                             Val(w(1)), Left(UCase(w(2)), 12), Left(If(w.Length > 3, w(3), ""), 30), DateTime.UtcNow)
                    SyncLock users
                        For Each u In users
                            Send(u, line)
                        Next
                    End SyncLock
                End If
            Loop
        Catch
        End Try
        SyncLock users
            users.Remove(s)
        End SyncLock
        c.Close()
    End Sub

    Private Sub Send(s As NetworkStream, text As String)
        Dim b = Encoding.ASCII.GetBytes(text)
        Try
            s.Write(b, 0, b.Length)
        Catch
        End Try
    End Sub
End Module
