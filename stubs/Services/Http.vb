' The HTTP services, by the first part of the path: "" internet check, qrz, qrzcq and hamqth/xml.php callbooks,
' qrzlog, hrdlog, clublog, eqsl/importADIF.cfm, hamqth/qso_realtime.php and socialhams QSO uploads, lotw report,
' eqsl/DownloadInBox.cfm inbox, and files of the store (update/..., eqsl/downloadedfiles/...).
' Store: records.txt (accounts and callbook entries), <service>.txt (uploaded QSOs: owner|yyyyMMdd|ADIF record).
Imports System.Net
Imports System.Text.RegularExpressions

Module Http
    ReadOnly Sessions As New Dictionary(Of String, String)
    ReadOnly Books As New Dictionary(Of String, String()) From {
        {"qrz", {"QRZDatabase", "Callsign", "Session", "Key", "Error", "fname", "addr2", "state", "grid", "qslmgr", "lat", "lon", "iota"}},
        {"qrzcq", {"QRZCQDatabase", "Callsign", "Session", "Key", "Error", "name", "qth", "state", "locator", "qsl_via", "latitude", "longitude", "iota"}},
        {"hamqth", {"HamQTH", "search", "session", "session_id", "error", "adr_name", "qth", "us_state", "grid", "qsl_via", "latitude", "longitude", "iota"}}}

    Sub Start(port As Integer)
        Dim l As New HttpListener
        l.Prefixes.Add($"http://127.0.0.1:{port}/")
        l.Start()
        Call New Threading.Thread(Sub()
                                      Do
                                          Dim c = l.GetContext()
                                          Threading.ThreadPool.QueueUserWorkItem(Sub() Serve(c))
                                      Loop
                                  End Sub) With {.IsBackground = True}.Start()
    End Sub

    Private Sub Serve(c As HttpListenerContext)
        Dim b As Byte()
        Try
            Dim q As New Dictionary(Of String, String)(StringComparer.OrdinalIgnoreCase)
            For Each kv In c.Request.Url.Query.TrimStart("?"c).Split("&"c, ";"c).Concat(New StreamReader(c.Request.InputStream).ReadToEnd().Split("&"c))
                If kv.Contains("=") Then q(kv.Remove(kv.IndexOf("="c))) = Web.HttpUtility.UrlDecode(kv.Substring(kv.IndexOf("="c) + 1))
            Next
            Dim p = c.Request.Url.AbsolutePath.Substring(1) & "/"
            Dim s = p.Remove(p.IndexOf("/"c)), f = Path.Combine(Store, p.TrimEnd("/"c))
            SyncLock Sessions
                b = If(File.Exists(f), File.ReadAllBytes(f), Text.Encoding.UTF8.GetBytes(Answer(s, p.Substring(s.Length + 1).TrimEnd("/"c), q)))
            End SyncLock
        Catch ex As Exception
            c.Response.StatusCode = 404
            b = Text.Encoding.UTF8.GetBytes(ex.Message)
        End Try
        c.Response.OutputStream.Write(b, 0, b.Length)
        c.Response.Close()
    End Sub

    Private Function Answer(s As String, rest As String, q As Dictionary(Of String, String)) As String
        If s = "" Then Return "OK"
        If s = "lotw" Then Return Lotw(q)
        If rest = "DownloadInBox.cfm" Then Return Inbox(q)
        If Books.ContainsKey(s) AndAlso rest <> "qso_realtime.php" Then Return Callbook(Books(s), q)
        If Not {"qrzlog", "hrdlog", "clublog", "eqsl", "hamqth", "socialhams"}.Contains(s) Then Throw New FileNotFoundException("Not found")
        Dim rec = Regex.Replace(Arg(q, "ADIF", "ADIFData", "adif_rt_import"), "(?is)^.*<eoh>[\s""]*", "").Trim()
        File.AppendAllText(Path.Combine(Store, s & ".txt"), $"{Arg(q, "callsign", "c", "EQSL_USER", "SH_USERNAME", "KEY")}|{Date.UtcNow:yyyyMMdd}|{rec}{vbLf}")
        Return $"RESULT=OK&LOGID={Qsos(s).Count}&COUNT=1"
    End Function

    Private Function Arg(q As Dictionary(Of String, String), ParamArray names As String()) As String
        Return names.Select(Function(n) If(q.ContainsKey(n), q(n), "")).FirstOrDefault(Function(v) v <> "")
    End Function

    Private Function Records(kind As String) As IEnumerable(Of String())
        Return File.ReadAllLines(Path.Combine(Store, "records.txt")).Select(Function(l) l.Split("|"c)).Where(Function(f) f(0) = kind)
    End Function

    Private Function Account(user As String, password As String) As Boolean
        Return Records("user").Any(Function(f) UCase(f(1)) = UCase(user) AndAlso f(2) = password)
    End Function

    Private Function X(n As String, v As String) As String
        Return $"<{n}>{v}</{n}>{vbLf}"
    End Function

    ' Log-in (user name and password) gives a session key; a look-up with a known key answers the callbook entry.
    Private Function Callbook(n As String(), q As Dictionary(Of String, String)) As String
        Dim user = Arg(q, "username", "u"), key = Arg(q, "s", "id"), a As String
        If user <> "" Then
            key = Guid.NewGuid().ToString("N")
            If Account(user, Arg(q, "password", "p")) Then Sessions(key) = user
            a = X(n(2), If(Sessions.ContainsKey(key), X(n(3), key), X(n(4), "Username/password incorrect")))
        ElseIf key Is Nothing OrElse Not Sessions.ContainsKey(key) Then
            a = X(n(2), X(n(4), "Session Timeout"))
        Else
            Dim r = Records("call").FirstOrDefault(Function(f) UCase(f(1)) = UCase(q("callsign")))
            a = If(r Is Nothing, X(n(2), X(n(4), "Not found: " & q("callsign"))),
                X(n(1), X("call", r(1)) & String.Concat(Enumerable.Range(2, 8).Select(Function(i) X(n(i + 3), Global.System.Security.SecurityElement.Escape(r(i)))))))
        End If
        Return "<?xml version=""1.0""?>" & vbLf & X(n(0), vbLf & a)
    End Function

    Private Function Fields(adif As String) As Dictionary(Of String, String)
        Dim d As New Dictionary(Of String, String)(StringComparer.OrdinalIgnoreCase)
        For Each m As Match In Regex.Matches(adif, "<(\w+):(\d+)[^>]*>")
            d(m.Groups(1).Value) = Mid(adif, m.Index + m.Length + 1, CInt(m.Groups(2).Value))
        Next
        Return d
    End Function

    Private Function V(d As Dictionary(Of String, String), k As String) As String
        Return If(d.ContainsKey(k), d(k), "")
    End Function

    Private Function Adif(d As Dictionary(Of String, String), sep As String) As String
        Return String.Concat(d.Select(Function(f) $"<{f.Key}:{f.Value.Length}>{f.Value}{sep}")) & "<eor>" & vbLf
    End Function

    ' The uploaded QSOs of a service: owner, upload date, fields.
    Private Function Qsos(s As String) As List(Of Tuple(Of String, String, Dictionary(Of String, String)))
        Dim f = Path.Combine(Store, s & ".txt")
        Return If(File.Exists(f), File.ReadAllLines(f), {}).Select(Function(l) l.Split({"|"c}, 3)).Where(Function(l) l.Length = 3) _
            .Select(Function(l) Tuple.Create(UCase(l(0)), l(1), Fields(l(2)))).ToList()
    End Function

    ' The confirmations of the user's QSOs: both stations uploaded the QSO (same band, mode and date, 30 minutes apart at most).
    Private Function Lotw(q As Dictionary(Of String, String)) As String
        Dim user = UCase(q("login")), since = Replace(Arg(q, "qso_qslsince"), "-", ""), all = Qsos("lotw")
        If Not Account(user, q("password")) Then Return "<HTML><BODY>Username/password incorrect</BODY></HTML>"
        Dim r = "ARRL Logbook of the World Status Report" & vbLf & "<PROGRAMID:4>LoTW" & vbLf & "<eoh>" & vbLf
        For Each a In all.Where(Function(t) t.Item1 = user)
            Dim m = all.Where(Function(t) t.Item1 = UCase(V(a.Item3, "call")) AndAlso UCase(V(t.Item3, "call")) = user AndAlso
                {"band", "mode", "qso_date"}.All(Function(k) UCase(V(t.Item3, k)) = UCase(V(a.Item3, k))) AndAlso
                Math.Abs(Minutes(V(t.Item3, "time_on")) - Minutes(V(a.Item3, "time_on"))) <= 30).Select(Function(t) If(t.Item2 > a.Item2, t.Item2, a.Item2)).Min()
            If m IsNot Nothing AndAlso m >= since Then
                a.Item3("QSL_RCVD") = "Y"
                a.Item3("QSLRDATE") = m.Insert(6, "-").Insert(4, "-")
                a.Item3("time_on") = V(a.Item3, "time_on").PadRight(6, "0"c)
                r &= Adif(a.Item3, vbCrLf)
            End If
        Next
        Return r
    End Function

    Private Function Minutes(t As String) As Integer
        t = Regex.Replace(t, "\D", "").PadRight(4, "0"c)
        Return CInt(t.Remove(2)) * 60 + CInt(t.Substring(2, 2))
    End Function

    ' The QSOs others uploaded with the user, since RcvdSince, as an ADIF file of the store linked from the answer.
    Private Function Inbox(q As Dictionary(Of String, String)) As String
        If Not Account(q("UserName"), q("Password")) Then Return "<HTML><BODY>Error: No such Username/Password found</BODY></HTML>"
        Dim r = "eQSL inbox" & vbLf & "<PROGRAMID:4>eQSL<EOH>" & vbLf, n = $"downloadedfiles/{q("UserName")}{Date.UtcNow.Ticks}.adi"
        For Each t In Qsos("eqsl").Where(Function(e) UCase(V(e.Item3, "call")) = UCase(q("UserName")) AndAlso e.Item2 >= q("RcvdSince"))
            t.Item3("call") = t.Item1
            r &= Adif(t.Item3, " ")
        Next
        Directory.CreateDirectory(Path.Combine(Store, "eqsl", "downloadedfiles"))
        File.WriteAllText(Path.Combine(Store, "eqsl", n), r)
        Return $"<HTML><BODY>Your ADIF log file has been built: <A HREF=""{n}"">.ADI file</A></BODY></HTML>"
    End Function
End Module
