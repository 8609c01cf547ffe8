' Sends the current contact to several online logbooks. Each upload reads the form's contact
' fields and shared fields, builds an ADIF record, puts it in a URL-encoded form body with the
' account details, and POSTs it with HttpWebRequest. The DoWork handlers of BackgroundWorker3 to 6
' each pass one upload (Clublog, Eqsl, Hamqth, Socialhams) to Me.Invoke, so the network call runs
' on the UI thread and its exceptions come back to the handler's catch. HrdLog has its own catch.
' The uploads rewrite the shared fields qsoDateDigits, freqMHz, adif, QSOADIF, strFormData and
' logincookie, so logincookie holds the cookies of whichever upload finished last.
Imports System.Net
Imports System.IO
Imports System.Text
Imports System.Text.RegularExpressions

Partial Public Class Formwork
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' A parameterless delegate matching HrdLog's signature, so HrdLog can be wrapped for
    ''' Control.Invoke.
    ''' </summary>
    Private Delegate Sub HrdLogow()
    ''' <summary>
    ''' Unlike the other uploads, HrdLog is gated by hrdcodeC and not by a settings flag. Its record
    ''' also carries frequency, reports, grid and the dxccno field, and the form posts Callsign,
    ''' Code, App and ADIFData. Any failure, including an HTTP error status, ends in the message box
    ''' below.
    ''' </summary>
    Private Sub HrdLog()
        Try


            ' In VB a Nothing string compares equal to "", so an empty or unset hrdcodeC ends the
            ' upload before any shared field is changed.
            If hrdcodeC = "" Then Exit Sub
            ' Worked example: "1234567" becomes "1234.567", "123456" becomes "123.456", "12345"
            ' becomes "12.345" and "1234" becomes "1.234". For any other length freqMHz keeps the
            ' value from the previous upload.
            ' A Nothing freqKHz throws here.
            If freqKHz.Length = 7 Then
                freqMHz = freqKHz.Insert(4, ".")
            ElseIf freqKHz.Length = 6 Then
                freqMHz = freqKHz.Insert(3, ".")
            ElseIf freqKHz.Length = 5 Then
                freqMHz = freqKHz.Insert(2, ".")
            ElseIf freqKHz.Length = 4 Then
                freqMHz = freqKHz.Insert(1, ".")
            End If


            ' Dashes become slashes and then every slash is removed, so text split by either mark
            ' ends up joined. For example, "12-34/56" gives "123456", which is stored in the
            ' shared qsoDateDigits.
            Dim strda As String = Regex.Replace(qso_date.Text, "-", "/")
            qsoDateDigits = Regex.Replace(strda, "/", "")
            ' Each field is written as "<tag:length>value", with the tag name taken from fields
            ' such as str, strb or strM. Len gives the character count, so an rstsent of "599" is
            ' written with the count 3. A Nothing value gives Len 0 and empty text, so the tag
            ' still appears with a count of zero. The record ends with "<eor>".
            QSOADIF = " <" + str + ":" + Convert.ToString(Len(Convert.ToString(ccaall))) + ">" + Convert.ToString(ccaall) + "<" + strb + ":" + Convert.ToString(Len(Convert.ToString(bands.Text))) + ">" + Convert.ToString(bands.Text) + "<" + strM + ":" + Convert.ToString(Len(Convert.ToString(qsoMode))) + ">" + Convert.ToString(qsoMode) + "<" + stQ + ":" + Convert.ToString(Len(Convert.ToString(qsoDateDigits))) + ">" + Convert.ToString(qsoDateDigits) + "<" + strS + ":" + Convert.ToString(Len(Convert.ToString(station_callsign))) + ">" + Convert.ToString(station_callsign) + "<" + strf + ":" + Convert.ToString(Len(Convert.ToString(freqMHz))) + ">" + Convert.ToString(freqMHz) + "<" + strrs + ":" + Convert.ToString(Len(Convert.ToString(rstsent))) + ">" + Convert.ToString(rstsent) + "<" + strr + ":" + Convert.ToString(Len(Convert.ToString(rstrcvd))) + ">" + Convert.ToString(rstrcvd) + "<" + strg + ":" + Convert.ToString(Len(Convert.ToString(gridsq))) + ">" + Convert.ToString(gridsq) + "<" + strdx + ":" + Convert.ToString(Len(Convert.ToString(dxccno))) + ">" + Convert.ToString(dxccno) + "<" + strT + ":" + Convert.ToString(Len(Convert.ToString(timk))) + ">" + Convert.ToString(timk) + "<eor>"
            Dim strHRD As String

            ' Every value goes through Uri.EscapeDataString, so the spaces, "<", ">" and "&"
            ' inside the ADIF text cannot split the form fields. For example, "<eor>" is sent as
            ' "%3Ceor%3E".
            strFormData = "Callsign=" & Uri.EscapeDataString(strcallbk) +
                  "&Code=" & Uri.EscapeDataString(hrdcodeC) +
                     "&App=" & Uri.EscapeDataString("PelneNor") +
            "&ADIFData=" & Uri.EscapeDataString(QSOADIF)


            ' Expect100Continue is a process-wide setting. Setting it to False makes the POST send
            ' its body at once instead of first waiting for a 100 Continue reply. The value also
            ' stays in effect for later requests, including Clublog's, which does not set it.
            ServicePointManager.Expect100Continue = False

            strHRD = strFormData

            Dim cookieJar As New CookieContainer()
            Dim encoding As UTF8Encoding = New UTF8Encoding
            ' After escaping, the body is plain ASCII, so its UTF-8 byte count equals its
            ' character count. ContentLength below is taken from this byte array.
            Dim data As Byte() = encoding.GetBytes(strHRD)
            Dim request As HttpWebRequest = WebRequest.Create(My.Settings.HrdlogUrl)

            request.Method = "POST"
            request.KeepAlive = True
            ' A new container is made for each upload, so no cookies from an earlier upload are
            ' sent. Only the cookies this response sets end up in logincookie.
            request.CookieContainer = cookieJar
            request.ContentType = "application/x-www-form-urlencoded"
            request.Referer = My.Settings.HrdlogUrl
            request.UserAgent = "Mozilla/5.0 (Windows; U; Windows NT 6.1; ru; rv:1.9.2.3) Gecko/20100401 Firefox/4.0 (.NET CLR 3.5.30729)"
            request.ContentLength = data.Length
            ' The request stream must receive exactly ContentLength bytes and be closed before
            ' GetResponse is called. Otherwise HttpWebRequest throws.
            Dim stream As Stream = request.GetRequestStream
            stream.Write(data, 0, data.Length)
            stream.Close()
            ' GetResponse throws a WebException for an error status code or an unreachable host,
            ' and that message is what the catch shows.
            Dim response As HttpWebResponse = request.GetResponse
            cookieJar.Add(response.Cookies)
            logincookie = cookieJar
            Dim sr As StreamReader = New StreamReader(response.GetResponseStream)
            Dim Data1 = sr.ReadToEnd()

        Catch ex As Exception
            MsgBox(ex.Message)
        End Try

    End Sub

    Private Delegate Sub Clublogow()
    ''' <summary>
    ''' DoWork runs on a worker thread. Me.Invoke blocks that thread until Clublog has finished on
    ''' the UI thread, and anything Clublog throws comes back out of Invoke into this catch.
    ''' </summary>
    Private Sub BackgroundWorker3_DoWork(sender As System.Object, e As System.ComponentModel.DoWorkEventArgs) Handles BackgroundWorker3.DoWork
        Try

            ' Because all uploads run through Invoke on the single UI thread, they execute one at
            ' a time. The shared fields freqMHz, qsoDateDigits and adif are therefore never written by two
            ' uploads at once.
            Me.Invoke(New Clublogow(AddressOf Clublog))
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' The upload runs only when the Clublogrtf setting is exactly "Y". Its record has no
    ''' frequency, reports or grid, and the form posts email, password, callsign, api and adif.
    ''' </summary>
    Private Sub Clublog()
        If My.Settings.Clublogrtf = "Y" Then
            Dim strdx As String = Regex.Replace(qso_date.Text, "-", "/")
            qsoDateDigits = Regex.Replace(strdx, "/", "")
            adif = " <" + str + ":" + Convert.ToString(Len(Convert.ToString(ccaall))) + ">" + Convert.ToString(ccaall) + "<" + strb + ":" + Convert.ToString(Len(Convert.ToString(bands.Text))) + ">" + Convert.ToString(bands.Text) + "<" + strM + ":" + Convert.ToString(Len(Convert.ToString(qsoMode))) + ">" + Convert.ToString(qsoMode) + "<" + stQ + ":" + Convert.ToString(Len(Convert.ToString(qsoDateDigits))) + ">" + Convert.ToString(qsoDateDigits) + "<" + strS + ":" + Convert.ToString(Len(Convert.ToString(station_callsign))) + ">" + Convert.ToString(station_callsign) + "<" + strT + ":" + Convert.ToString(Len(Convert.ToString(timk))) + ">" + Convert.ToString(timk) + "<eor>"
            Dim strclublog As String
            strFormData = "email=" & Uri.EscapeDataString(clublogEX) + "&password=" & Uri.EscapeDataString(clublogPX) + "&callsign=" & Uri.EscapeDataString(strcallbk) + "&api=" & Uri.EscapeDataString("YOUR_CLUBLOG_API_KEY") + "&adif=" & Uri.EscapeDataString(adif)
            strclublog = strFormData

            Dim cookieJar As New CookieContainer()
            Dim encoding As UTF8Encoding = New UTF8Encoding
            Dim data As Byte() = encoding.GetBytes(strclublog)
            ' ClublogUrl is used as is, so it must name the full upload address.
            Dim request As HttpWebRequest = WebRequest.Create(My.Settings.ClublogUrl)

            request.Method = "POST"
            request.KeepAlive = True
            request.CookieContainer = cookieJar
            request.ContentType = "application/x-www-form-urlencoded"
            request.Referer = My.Settings.ClublogUrl
            request.UserAgent = "Mozilla/5.0 (Windows; U; Windows NT 6.1; ru; rv:1.9.2.3) Gecko/20100401 Firefox/4.0 (.NET CLR 3.5.30729)"
            request.ContentLength = data.Length
            Dim stream As Stream = request.GetRequestStream
            stream.Write(data, 0, data.Length)
            stream.Close()
            Dim response As HttpWebResponse = request.GetResponse
            cookieJar.Add(response.Cookies)
            logincookie = cookieJar
            Dim sr As StreamReader = New StreamReader(response.GetResponseStream)
            Dim Data1 = sr.ReadToEnd()


        End If
    End Sub

    Private Delegate Sub Eqslow()
    ''' <summary>
    ''' Same pattern as BackgroundWorker3: the eQSL upload runs on the UI thread through Invoke, and
    ''' its failures are reported here.
    ''' </summary>
    Private Sub BackgroundWorker4_DoWork(sender As System.Object, e As System.ComponentModel.DoWorkEventArgs) Handles BackgroundWorker4.DoWork
        Try

            Me.Invoke(New Eqslow(AddressOf Eqsl))
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub
    ''' <summary>
    ''' Runs only when Eqslrtf is "Y". Unlike the other uploads, the body is a header part ending in
    ''' "&lt;EOH&gt;" followed by the record, all escaped as one ADIFData value. Ver's length goes
    ''' into the header, so a ver of "2.5" is written as "&lt;PROGRAM VERSION:3&gt;2.5".
    ''' </summary>
    Private Sub Eqsl()
        If My.Settings.Eqslrtf = "Y" Then
            Dim strdx As String = Regex.Replace(qso_date.Text, "-", "/")
            qsoDateDigits = Regex.Replace(strdx, "/", "")

            ' The declared lengths count characters: 8 for "PELNENOR" and 4 for "1.00". Each form
            ' value is escaped, so a "+" or "&" in a field reaches the log as typed.
            adif = "ADIFData=" + Uri.EscapeDataString("Test upload <PROGRAMID:8>PELNENOR <PROGRAM VERSION:" + Convert.ToString(Len(ver)) + ">" + ver + " <ADIF_VER:4>1.00 <EOH> " + """" + " <" + str + ":" + Convert.ToString(Len(Convert.ToString(ccaall))) + ">" + Convert.ToString(ccaall) + "<" + strb + ":" + Convert.ToString(Len(Convert.ToString(bands.Text))) + ">" + Convert.ToString(bands.Text) + "<" + strM + ":" + Convert.ToString(Len(Convert.ToString(qsoMode))) + ">" + Convert.ToString(qsoMode) + "<" + stQ + ":" + Convert.ToString(Len(Convert.ToString(qsoDateDigits))) + ">" + Convert.ToString(qsoDateDigits) + "<" + strrs + ":" + Convert.ToString(Len(Convert.ToString(rstsent))) + ">" + Convert.ToString(rstsent) + "<" + strr + ":" + Convert.ToString(Len(Convert.ToString(rstrcvd))) + ">" + Convert.ToString(rstrcvd) + "<" + strMSG + ":" + Convert.ToString(Len(Convert.ToString(eqslQSLMSGC))) + ">" + Convert.ToString(eqslQSLMSGC) + "<" + strT + ":" + Convert.ToString(Len(Convert.ToString(timk))) + ">" + Convert.ToString(timk) + "<eor>") + "&EQSL_USER=" + Uri.EscapeDataString(eqslux) + "&EQSL_PSWD=" + Uri.EscapeDataString(eqslpx) + ""
            ' The escaped ADIF, user and password are already joined into adif, so that string is
            ' the whole form body.
            ServicePointManager.Expect100Continue = False

            Dim stradif As String


            stradif = adif

            Dim cookieJar As New CookieContainer()
            Dim encoding As UTF8Encoding = New UTF8Encoding
            Dim data As Byte() = encoding.GetBytes(stradif)
            ' The page name is appended directly, so EqslUrl must end with a path separator for
            ' the address to be valid.
            Dim request As HttpWebRequest = WebRequest.Create(My.Settings.EqslUrl & "importADIF.cfm")

            request.Method = "POST"
            request.KeepAlive = True
            request.CookieContainer = cookieJar
            request.ContentType = "application/x-www-form-urlencoded"
            request.Referer = My.Settings.EqslUrl & "importADIF.cfm"
            request.UserAgent = "Mozilla/5.0 (Windows; U; Windows NT 6.1; ru; rv:1.9.2.3) Gecko/20100401 Firefox/4.0 (.NET CLR 3.5.30729)"
            request.ContentLength = data.Length
            Dim stream As Stream = request.GetRequestStream
            stream.Write(data, 0, data.Length)
            stream.Close()
            Dim response As HttpWebResponse = request.GetResponse
            cookieJar.Add(response.Cookies)
            logincookie = cookieJar
            Dim sr As StreamReader = New StreamReader(response.GetResponseStream)
            Dim Data1 = sr.ReadToEnd()

        End If

    End Sub

    Private Delegate Sub Hamqthow()
    ''' <summary>
    ''' Runs Hamqth on the UI thread via Invoke. A Nothing freqKHz or a network error ends up in
    ''' this catch.
    ''' </summary>
    Private Sub BackgroundWorker5_DoWork(sender As System.Object, e As System.ComponentModel.DoWorkEventArgs) Handles BackgroundWorker5.DoWork
        Try

            Me.Invoke(New Hamqthow(AddressOf Hamqth))
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub
    ''' <summary>
    ''' Runs only when Hamqthrtf is "Y". It is the only upload besides HrdLog that rewrites freqMHz,
    ''' and its record sends frequency but no reports.
    ''' </summary>
    Private Sub Hamqth()
        If My.Settings.Hamqthrtf = "Y" Then
            ' The same conversion as in HrdLog, e.g. "1234" becomes "1.234". Here a Nothing
            ' freqKHz throws out to the catch in BackgroundWorker5_DoWork.
            If freqKHz.Length = 7 Then
                freqMHz = freqKHz.Insert(4, ".")
            ElseIf freqKHz.Length = 6 Then
                freqMHz = freqKHz.Insert(3, ".")
            ElseIf freqKHz.Length = 5 Then
                freqMHz = freqKHz.Insert(2, ".")
            ElseIf freqKHz.Length = 4 Then
                freqMHz = freqKHz.Insert(1, ".")
            End If

            Dim strdx As String = Regex.Replace(qso_date.Text, "-", "/")
            qsoDateDigits = Regex.Replace(strdx, "/", "")
            ' If freqKHz had a length other than 4 to 7 above, the frequency written here is
            ' whatever an earlier HrdLog or Hamqth run left in freqMHz.
            adif = " <" + str + ":" + Convert.ToString(Len(Convert.ToString(ccaall))) + ">" + Convert.ToString(ccaall) + "<" + strb + ":" + Convert.ToString(Len(Convert.ToString(bands.Text))) + ">" + Convert.ToString(bands.Text) + "<" + strM + ":" + Convert.ToString(Len(Convert.ToString(qsoMode))) + ">" + Convert.ToString(qsoMode) + "<" + stQ + ":" + Convert.ToString(Len(Convert.ToString(qsoDateDigits))) + ">" + Convert.ToString(qsoDateDigits) + "<" + strf + ":" + Convert.ToString(Len(Convert.ToString(freqMHz))) + ">" + Convert.ToString(freqMHz) + "<" + strT + ":" + Convert.ToString(Len(Convert.ToString(timk))) + ">" + Convert.ToString(timk) + "<eor>"
            Dim strhanqth As String
            ' The form sends u, p and c for the account, the record as adif, and fixed prg and cmd
            ' values. Each part is escaped on its own before being joined with "&".
            strFormData = "u=" & Uri.EscapeDataString(hamqthux) + "&p=" & Uri.EscapeDataString(hamqthpx) + "&c=" & Uri.EscapeDataString(strcallbk) + "&adif=" & Uri.EscapeDataString(adif) + "&prg=" & Uri.EscapeDataString("PelneNor") + "&cmd=" & Uri.EscapeDataString("insert")
            ServicePointManager.Expect100Continue = False

            strhanqth = strFormData

            Dim cookieJar As New CookieContainer()
            Dim encoding As UTF8Encoding = New UTF8Encoding
            Dim data As Byte() = encoding.GetBytes(strhanqth)
            ' As with eQSL, the page name is appended directly to HamqthUrl, which must therefore
            ' end with a separator.
            Dim request As HttpWebRequest = WebRequest.Create(My.Settings.HamqthUrl & "qso_realtime.php")

            request.Method = "POST"
            request.KeepAlive = True
            request.CookieContainer = cookieJar
            request.ContentType = "application/x-www-form-urlencoded"
            request.Referer = My.Settings.HamqthUrl & "qso_realtime.php"
            request.UserAgent = "Mozilla/5.0 (Windows; U; Windows NT 6.1; ru; rv:1.9.2.3) Gecko/20100401 Firefox/4.0 (.NET CLR 3.5.30729)"
            request.ContentLength = data.Length
            Dim stream As Stream = request.GetRequestStream
            stream.Write(data, 0, data.Length)
            stream.Close()
            Dim response As HttpWebResponse = request.GetResponse
            cookieJar.Add(response.Cookies)
            logincookie = cookieJar
            Dim sr As StreamReader = New StreamReader(response.GetResponseStream)
            Dim Data1 = sr.ReadToEnd()

        End If
    End Sub

    Private Delegate Sub Socialhamssow()
    ''' <summary>
    ''' Runs Socialhams on the UI thread via Invoke and shows any exception it throws.
    ''' </summary>
    Private Sub BackgroundWorker6_DoWork(sender As System.Object, e As System.ComponentModel.DoWorkEventArgs) Handles BackgroundWorker6.DoWork
        Try

            Me.Invoke(New Socialhamssow(AddressOf Socialhams))
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub
    ''' <summary>
    ''' Runs only when socialhamsrtf is "Y", with the same header-plus-record layout as Eqsl. Here
    ''' the payload is the adif_rt_import field, and there is no message field in the record.
    ''' </summary>
    Private Sub Socialhams()
        If My.Settings.socialhamsrtf = "Y" Then
            Dim strdx As String = Regex.Replace(qso_date.Text, "-", "/")
            qsoDateDigits = Regex.Replace(strdx, "/", "")
            ' The header and record are escaped as one value, while the username and password are
            ' escaped separately and added as their own form fields.
            adif = "adif_rt_import=" + Uri.EscapeDataString("Test upload <PROGRAMID:8>PELNENOR <PROGRAM VERSION:" + Convert.ToString(Len(ver)) + ">" + ver + " <ADIF_VER:4>1.00 <EOH> " + """" + " <" + str + ":" + Convert.ToString(Len(Convert.ToString(ccaall))) + ">" + Convert.ToString(ccaall) + "<" + strb + ":" + Convert.ToString(Len(Convert.ToString(bands.Text))) + ">" + Convert.ToString(bands.Text) + "<" + strM + ":" + Convert.ToString(Len(Convert.ToString(qsoMode))) + ">" + Convert.ToString(qsoMode) + "<" + stQ + ":" + Convert.ToString(Len(Convert.ToString(qsoDateDigits))) + ">" + Convert.ToString(qsoDateDigits) + "<" + strrs + ":" + Convert.ToString(Len(Convert.ToString(rstsent))) + ">" + Convert.ToString(rstsent) + "<" + strr + ":" + Convert.ToString(Len(Convert.ToString(rstrcvd))) + ">" + Convert.ToString(rstrcvd) + "<" + strT + ":" + Convert.ToString(Len(Convert.ToString(timk))) + ">" + Convert.ToString(timk) + "<eor>") + "&SH_USERNAME=" + Uri.EscapeDataString(socialhamsUC) + "&SH_PWD=" + Uri.EscapeDataString(socialhamsPC) + ""

            ServicePointManager.Expect100Continue = False

            Dim stradif As String


            stradif = adif

            Dim cookieJar As New CookieContainer()
            Dim encoding As UTF8Encoding = New UTF8Encoding
            Dim data As Byte() = encoding.GetBytes(stradif)
            ' SocialhamsUrl is used unchanged as both the target and the Referer.
            Dim request As HttpWebRequest = WebRequest.Create(My.Settings.SocialhamsUrl)

            request.Method = "POST"
            request.KeepAlive = True
            request.CookieContainer = cookieJar
            request.ContentType = "application/x-www-form-urlencoded"
            request.Referer = My.Settings.SocialhamsUrl
            request.UserAgent = "Mozilla/5.0 (Windows; U; Windows NT 6.1; ru; rv:1.9.2.3) Gecko/20100401 Firefox/4.0 (.NET CLR 3.5.30729)"
            request.ContentLength = data.Length
            Dim stream As Stream = request.GetRequestStream
            stream.Write(data, 0, data.Length)
            stream.Close()
            Dim response As HttpWebResponse = request.GetResponse
            cookieJar.Add(response.Cookies)
            logincookie = cookieJar
            Dim sr As StreamReader = New StreamReader(response.GetResponseStream)
            Dim Data1 = sr.ReadToEnd()

        End If
    End Sub

    ''' <summary>
    ''' Delegate signatures for calls marshalled with Control.Invoke. SetTextCallback carries one
    ''' string, and the others take no arguments.
    ''' </summary>
    Public Delegate Sub SetTextCallback(newString As String)
    Public Delegate Sub ShowRigParamsDelegate()
    Public Delegate Sub ShowRigStatusDelegate()
    Private Delegate Sub checkstatus1()
    Public Delegate Sub checkstatusDelADD()
    Private Delegate Sub checkstatusDelgetRefreshData()
    Private Delegate Sub qrzcomsow()

End Class
