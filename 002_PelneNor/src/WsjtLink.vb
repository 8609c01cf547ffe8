Imports System.Data.SQLite
Imports System.IO
Imports System.Net
Imports System.Net.Sockets
Imports System.Text
Imports System.Text.RegularExpressions

''' <summary>
''' The UDP link of the WSJT-X / JTDX contact windows. A message is a big-endian stream: magic 0xadbccbda,
''' schema, type, client id, then the fields of its type. Status (1) and QSO Logged (5) show the contact;
''' Logged ADIF (12), or a bare ADIF record as sent to WSJT-X's secondary server, is logged.
''' </summary>
Module WsjtLink

    ''' <summary>
    ''' Listens on the address and port kept in two columns of info&lt;callsign&gt;.
    ''' </summary>
    Public Function Listen(ipColumn As String, portColumn As String) As UdpClient
        Using con As SQLiteConnection = GetConinfo(), cmd As New SQLiteCommand(String.Format("SELECT {0},{1} FROM info{2}", ipColumn, portColumn, strcallbk), con)
            con.Open()
            Using V As SQLiteDataReader = cmd.ExecuteReader
                V.Read()
                Return New UdpClient(New IPEndPoint(IPAddress.Parse(V(0).ToString), CInt(V(1))))
            End Using
        End Using
    End Function

    ''' <summary>
    ''' Handles the datagrams waiting on u: the contact goes into show (when given), the logged QSO into the
    ''' log (when logs is set).
    ''' </summary>
    Public Sub Poll(u As UdpClient, show As Label, logs As Boolean)
        Dim ep As IPEndPoint = Nothing
        While u.Available > 0
            Dim b As Byte() = u.Receive(ep)
            Dim r As New BinaryReader(New MemoryStream(b))
            If b.Length < 12 OrElse Num(r, 4) <> &HADBCCBDAUL Then
                If logs Then LogAdif(Encoding.UTF8.GetString(b))
                Continue While
            End If
            Num(r, 4)
            Dim type As ULong = Num(r, 4)
            Utf8(r)
            Dim f As ULong, mode, dx, grid As String
            If type = 1 AndAlso show IsNot Nothing Then
                ' Dial frequency, mode, DX call, report, Tx mode, three flags, Rx/Tx offsets, DE call and grid, DX grid.
                f = Num(r, 8) : mode = Utf8(r) : dx = Utf8(r) : Utf8(r) : Utf8(r) : r.ReadBytes(11) : Utf8(r) : Utf8(r)
                grid = Utf8(r)
            ElseIf type = 5 AndAlso show IsNot Nothing Then
                ' Time off (Julian day, ms, time spec, offset when the spec is 2), DX call and grid, Tx frequency, mode.
                r.ReadBytes(12)
                If r.ReadByte() = 2 Then r.ReadBytes(4)
                dx = Utf8(r) : grid = Utf8(r) : f = Num(r, 8) : mode = Utf8(r)
            Else
                If type = 12 AndAlso logs Then LogAdif(Utf8(r))
                Continue While
            End If
            show.Text = String.Format("Call : {0}{5}Grid : {1}{5}Frequency : {2} MHz{5}Mode : {3}{5}{4}", dx, grid, Format(f / 1000000, "0.000000"), mode, If(type = 5, "QSO logged", "Working"), vbCrLf)
        End While
    End Sub

    Private Function Num(r As BinaryReader, n As Integer) As ULong
        For Each x As Byte In r.ReadBytes(n)
            Num = Num * 256UL + x
        Next
    End Function

    Private Function Utf8(r As BinaryReader) As String
        Dim n As ULong = Num(r, 4)
        Return If(n = &HFFFFFFFFUL, String.Empty, Encoding.UTF8.GetString(r.ReadBytes(CInt(n))))
    End Function

    Private Function Field(adif As String, name As String) As String
        Dim m As Match = Regex.Match(adif, "<" & name & ":(\d+)(:\w)?>", RegexOptions.IgnoreCase)
        Return If(m.Success, adif.Substring(m.Index + m.Length, CInt(m.Groups(1).Value)).Trim, String.Empty)
    End Function

    ''' <summary>
    ''' Saves an ADIF record into DB&lt;callsign&gt; as the QSO window saves a contact, with the prefix data of
    ''' CallPars, then refreshes the QSO count in Work Info and the log through Formwork.Bg10, as the QSO window does.
    ''' </summary>
    Public Sub LogAdif(adif As String)
        Dim cl As String = Field(adif, "call"), d As String = Field(adif, "qso_date"), t As String = Field(adif, "time_on")
        Dim CallParser As CallPars.CallsignParser = CreateObject("CallPars.CallsignParser")
        CallParser.PrefixFile = "C:\bklogdata\prefix.lst"
        CallParser.Callsign = cl
        ' As in the QSO window, the last hit's data is saved.
        Dim dxcc As String = "", cqz As String = "", ituz As String = "", country As String = "", lat As String = "", lon As String = "", pfx As String = "", cont As String = ""
        For i As Integer = 0 To CallParser.HitCount - 1
            Dim p As CallPars.PrefixInfo = CallParser.Item(i)
            dxcc = p.ADIF : cqz = p.CQ : ituz = p.ITU : country = p.Territory : lat = p.Latitude : lon = p.Longitude : pfx = p.Prefix : cont = p.Continent
        Next
        Dim cols As String() = "CALLop,qso_date,timek,bands,modes,submode,Lfullname,station_callsign,dxcc,cqz,ituz,rst_sent,rst_rcvd,lotw_qsl_sent,lotw_qsl_rcvd,eqsl_qsl_sent,eqsl_qsl_rcvd,qsl_sent,qsl_rcvd,country,qth,LAT,LON,GRIDSQUARE,Lqslmgr,PFX,freq,DateNumber,iota,bk_qsl_sent,time_on,state,operato,nameop,Continent,clublog_qsl_sent,hamqth_qsl_sent".Split(","c)
        ' freq is whole kHz, as the QSO window keeps it.
        Dim vals As Object() = {cl, d.Insert(6, "/").Insert(4, "/"), t.Substring(0, 2) & ":" & t.Substring(2, 2), UCase(Field(adif, "band")), Field(adif, "mode"), Field(adif, "submode"),
            Field(adif, "name"), strcallbk, dxcc, cqz, ituz, Field(adif, "rst_sent"), Field(adif, "rst_rcvd"), "N", "N", "N", "N", "N", "N",
            country, Field(adif, "qth"), lat, lon, Field(adif, "gridsquare"), String.Empty, pfx, CStr(CLng(Val(Field(adif, "freq")) * 1000000) \ 1000), d,
            Field(adif, "iota"), "N", t.Substring(0, 4), Field(adif, "state"), strcallbk, Field(adif, "name"), cont, "N", "N"}
        Using con As SQLiteConnection = Getdbcall()
            con.Open()
            Using cmd As New SQLiteCommand(String.Format("INSERT INTO DB{0}({1}) Values (@{2})", strcallbk, String.Join(",", cols), String.Join(",@", cols)), con)
                For i As Integer = 0 To cols.Length - 1
                    cmd.Parameters.AddWithValue("@" & cols(i), vals(i))
                Next
                cmd.ExecuteNonQuery()
            End Using
            WORKinfo.Label63.Text = String.Format("Loaded QSOs : {0}", New SQLiteCommand(String.Format("SELECT COUNT(*) FROM DB{0}", strcallbk), con).ExecuteScalar())
        End Using
        If Not Formwork.Bg10.IsBusy Then
            Formwork.Bg10.RunWorkerAsync()
        End If
    End Sub
End Module
