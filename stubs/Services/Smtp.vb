' The mail servers: a sink on 127.0.0.1:587 that takes STARTTLS (a self-signed certificate made with openssl on the
' first start, and added to the user's Mono certificate store so that the program trusts it as a mail server's) and
' any AUTH, and stores each mail it accepts as a file in <store>/mail. cert-sync leaves the user's store holding just the
' certificates it is given, one a subject: it is given those already there too, and each certificate has its own subject.
Imports System.Net.Sockets

Module Smtp
    Dim Cert As Security.Cryptography.X509Certificates.X509Certificate2

    Sub Start()
        If Not File.Exists(Path.Combine(Store, "smtp.pfx")) Then
            Process.Start(New ProcessStartInfo("sh", "-c ""openssl req -x509 -newkey rsa:2048 -nodes -days 3650 -subj /CN=127.0.0.1/O=" & Guid.NewGuid().ToString("N") & " -addext subjectAltName=IP:127.0.0.1 -keyout smtp.key -out smtp.crt 2>/dev/null && openssl pkcs12 -export -passout pass: -certpbe PBE-SHA1-3DES -keypbe PBE-SHA1-3DES -macalg sha1 -inkey smtp.key -in smtp.crt -out smtp.pfx && (cat ${XDG_CONFIG_HOME:-$HOME/.config}/.mono/new-certs/Trust/* smtp.crt > trust.pem 2>/dev/null; cert-sync --quiet --user trust.pem)""") With {.WorkingDirectory = Store, .UseShellExecute = False}).WaitForExit()
        End If
        Cert = New Security.Cryptography.X509Certificates.X509Certificate2(Path.Combine(Store, "smtp.pfx"), "")
        Dim l As New TcpListener(Net.IPAddress.Loopback, 587)
        l.Start()
        Call New Threading.Thread(Sub()
                                      Do
                                          Dim c = l.AcceptTcpClient()
                                          Threading.ThreadPool.QueueUserWorkItem(Sub() Session(c))
                                      Loop
                                  End Sub) With {.IsBackground = True}.Start()
    End Sub

    Private Sub Session(c As TcpClient)
        Dim s As Stream = c.GetStream(), r As StreamReader = Nothing, w As StreamWriter = Nothing
        Dim open = Sub()
                       r = New StreamReader(s)
                       w = New StreamWriter(s) With {.AutoFlush = True, .NewLine = vbCrLf}
                   End Sub
        open()
        w.WriteLine("220 127.0.0.1 ESMTP")
        Try
            Do
                Dim l = r.ReadLine(), a = l.Split(" "c)
                Select Case UCase(a(0))
                    Case "EHLO"
                        w.WriteLine("250-127.0.0.1" & vbCrLf & If(TypeOf s Is Net.Security.SslStream, "", "250-STARTTLS" & vbCrLf) & "250 AUTH LOGIN PLAIN")
                    Case "STARTTLS"
                        w.WriteLine("220 Ready to start TLS")
                        s = New Net.Security.SslStream(s)
                        CType(s, Net.Security.SslStream).AuthenticateAsServer(Cert)
                        open()
                    Case "AUTH"
                        For i = a.Length To If(UCase(a(1)) = "LOGIN", 3, 2)
                            w.WriteLine("334 ")
                            r.ReadLine()
                        Next
                        w.WriteLine("235 Authenticated")
                    Case "DATA"
                        w.WriteLine("354 End with .")
                        Dim m As New Text.StringBuilder
                        l = r.ReadLine()
                        While l <> "."
                            m.AppendLine(If(l.StartsWith("."), l.Substring(1), l))
                            l = r.ReadLine()
                        End While
                        Directory.CreateDirectory(Path.Combine(Store, "mail"))
                        File.WriteAllText(Path.Combine(Store, "mail", Date.UtcNow.Ticks & ".eml"), m.ToString())
                        w.WriteLine("250 Stored")
                    Case "QUIT"
                        w.WriteLine("221 Bye")
                        Exit Do
                    Case Else
                        w.WriteLine("250 OK")
                End Select
            Loop
        Catch
        End Try
        c.Close()
    End Sub
End Module
