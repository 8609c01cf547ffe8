' Stands in for WSJT-X and JTDX (host programs): sends to 127.0.0.1 the UDP datagrams they send while working
' a contact and when it is logged.
'   WsjtSender status <id> <port> <call> <grid> <band> <mode>          Status (1): the contact being worked
'   WsjtSender log <id> <port> <call> <grid> <band> <mode> [adifport]   QSO Logged (5) and Logged ADIF (12);
'                                                                      the bare ADIF record to adifport
' id is the client name (WSJT-X, JTDX); band as in ADIF (20m); mode FT8 or FT4.
Imports System.Net.Sockets
Imports System.Text

Module Program
    ' The FT8 and FT4 dial frequencies (MHz) of each band.
    ReadOnly Dials As String() = {"160m 1.840 1.840", "80m 3.573 3.575", "60m 5.357 5.357", "40m 7.074 7.0475", "30m 10.136 10.140",
        "20m 14.074 14.080", "17m 18.100 18.104", "15m 21.074 21.140", "12m 24.915 24.919", "10m 28.074 28.180", "6m 50.313 50.318"}

    Function Main(a As String()) As Integer
        Dim id = a(1), port = CInt(a(2)), dxcall = a(3), grid = a(4), band = a(5), mode = a(6)
        Dim d = Dials.First(Function(x) x.Split(" "c)(0) = band.ToLower).Split(" "c)
        Dim hz = CULng(Val(d(If(mode = "FT4", 2, 1))) * 1000000)
        Using u As New UdpClient()
            If a(0) = "status" Then
                Send(u, port, 1, id, Sub(w)
                                         Put(w, hz, 8) : Str(w, mode) : Str(w, dxcall) : Str(w, "-10") : Str(w, mode) : w.Write(New Byte() {1, 0, 0})
                                         Put(w, 1500, 4) : Put(w, 1500, 4) : Str(w, "") : Str(w, "") : Str(w, grid)
                                     End Sub)
                Return 0
            End If
            Dim now = DateTime.UtcNow, f = (hz / 1000000).ToString("0.000000", Globalization.CultureInfo.InvariantCulture)
            Dim adif = Fld("call", dxcall) & Fld("gridsquare", grid) & If(mode = "FT4", Fld("mode", "MFSK") & Fld("submode", "FT4"), Fld("mode", mode)) &
                Fld("rst_sent", "-10") & Fld("rst_rcvd", "-10") & Fld("qso_date", now.ToString("yyyyMMdd")) & Fld("time_on", now.ToString("HHmmss")) &
                Fld("qso_date_off", now.ToString("yyyyMMdd")) & Fld("time_off", now.ToString("HHmmss")) & Fld("band", band) & Fld("freq", f) & "<eor>"
            Send(u, port, 5, id, Sub(w)
                                     Stamp(w, now) : Str(w, dxcall) : Str(w, grid) : Put(w, hz, 8) : Str(w, mode) : Str(w, "-10") : Str(w, "-10")
                                     For i = 1 To 3 : Str(w, "") : Next
                                     Stamp(w, now)
                                     For i = 1 To 6 : Str(w, "") : Next
                                 End Sub)
            Send(u, port, 12, id, Sub(w) Str(w, vbLf & "<adif_ver:5>3.1.0" & vbLf & "<programid:" & id.Length & ">" & id & vbLf & "<EOH>" & vbLf & adif))
            If a.Length > 7 Then u.Send(Encoding.UTF8.GetBytes(adif), Encoding.UTF8.GetByteCount(adif), "127.0.0.1", CInt(a(7)))
        End Using
        Return 0
    End Function

    Function Fld(name As String, value As String) As String
        Return "<" & name & ":" & value.Length & ">" & value & " "
    End Function

    ' A message: magic, schema 2, type, client id, then the fields, all big-endian as Qt streams them.
    Sub Send(u As UdpClient, port As Integer, type As Integer, id As String, body As Action(Of BinaryWriter))
        Dim m As New MemoryStream()
        Dim w As New BinaryWriter(m)
        Put(w, &HADBCCBDAUL, 4) : Put(w, 2, 4) : Put(w, type, 4) : Str(w, id)
        body(w)
        u.Send(m.ToArray(), CInt(m.Length), "127.0.0.1", port)
    End Sub

    Sub Put(w As BinaryWriter, v As ULong, n As Integer)
        For i = n - 1 To 0 Step -1
            w.Write(CByte((v >> (8 * i)) And 255UL))
        Next
    End Sub

    Sub Str(w As BinaryWriter, s As String)
        Dim b = Encoding.UTF8.GetBytes(s)
        Put(w, b.Length, 4) : w.Write(b)
    End Sub

    ' A QDateTime in UTC: Julian day, milliseconds since midnight, time spec 1.
    Sub Stamp(w As BinaryWriter, t As DateTime)
        Put(w, t.Date.ToOADate() + 2415019, 8) : Put(w, t.TimeOfDay.TotalMilliseconds, 4) : w.Write(CByte(1))
    End Sub
End Module
