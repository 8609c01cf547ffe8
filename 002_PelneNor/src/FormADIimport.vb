Imports System.IO
Imports System.Text.RegularExpressions
Imports System.Data.SQLite
Imports CallPars

Public Class FormADIimport

    Dim txt As String
    Dim ms As String()
    Dim timek As String
    Dim timekW As String
    Private CallParser As CallsignParser
    Private ReadOnly con As SQLiteConnection = Getdbcall()

    Private ReadOnly cmdCheckCount As New SQLiteCommand(String.Empty, con)
    Private ReadOnly cmdInsert As New SQLiteCommand(String.Empty, con)
    Private ErrorCount As Integer = 0
    Private InsertedCount As Integer = 0

    Private Sub Button2_Click(sender As Object, e As EventArgs) Handles Button2.Click

        Dim db As String
        db = String.Format("C:\BKHAMLOG\DB{0}.s3db", strcallbk)
        If Not File.Exists(db) Then
            MsgBox(" Error  " + vbCrLf + vbCrLf + " Please create new log ")
            Me.Close()
            Exit Sub
        End If

        Dim dia As New OpenFileDialog() With {
            .Filter = "ADI files (*.ADI)|*.ADI"
        }

        If dia.ShowDialog() <> DialogResult.OK Then Exit Sub
        lblAttach.Text = dia.FileName

        txt = My.Computer.FileSystem.ReadAllText(dia.FileName)
        ms = Split(txt, "" + "eor>", -1, CompareMethod.Text)
        MsgBox($"{vbCrLf}{ ms.Count - 1 } QSOs imported in file {vbCrLf}{vbCrLf} We will shut down DX Cluster and run after the completion of the process {vbCrLf}{vbCrLf}press ok to start ")
        FormDXclustbk.Button3.PerformClick()

        ProgressBar1.Maximum = ms.Count - 1
        Button2.Enabled = False
        Try
        If Not (con.State = ConnectionState.Open) Then con.Open()
        Dim i As Integer = 0
        Using trans = con.BeginTransaction()

            cmdCheckCount.Transaction = trans
            cmdInsert.Transaction = trans
            ' The records are the pieces before each <eor>: the piece after the last one holds none.
            For Each Fields In ms.Take(ms.Count - 1)
                ProgressBar1.Value = i
                Label1.Text = InsertedCount
                Label5.Text = ErrorCount
                AddData(i)
                i += 1
            Next
            trans.Commit()
        End Using

        Dim cmnd75w As SQLite.SQLiteCommand
        cmnd75w = New SQLite.SQLiteCommand(String.Format(" Delete FROM DB{0} Where CALLop Is NULL Or Trim(CALLop) = ''", strcallbk), con)
        cmnd75w.ExecuteNonQuery()

        Dim cmnd752w As SQLite.SQLiteCommand
        cmnd752w = New SQLite.SQLiteCommand(String.Format(" Delete FROM DB{0} WHERE qso_date=@qso_date", strcallbk), con)
        cmnd752w.Parameters.AddWithValue("@qso_date", "0001/00/01")
        cmnd752w.ExecuteNonQuery()

        Dim cmnd76w As SQLite.SQLiteCommand
        cmnd76w = New SQLite.SQLiteCommand(String.Format(" SELECT COUNT(*) FROM DB{0}", strcallbk), con)
        MsgBox($"{vbCrLf}{InsertedCount} QSOs imported {vbCrLf}{vbCrLf}{ErrorCount} QSOs skipped ( alrady in log ) {vbCrLf}{vbCrLf}{cmnd76w.ExecuteScalar} QSOs in log ")

        WORKinfo.Label63.Text = $"Loaded QSOs : {cmnd76w.ExecuteScalar}"
        If Not Formwork.Bg10.IsBusy = True Then
            Formwork.Bg10.RunWorkerAsync()
        End If
        Finally
            con.Close()
            Button2.Enabled = True
        End Try

        'PUT IN CLUSTER
        If CheckInternetConnection() = True Then
            FormDXclustbk.cmdConnect.PerformClick()
        End If
        Close()

    End Sub

    Private Sub AddData(i As Integer)

        Debug.Print(i.ToString & " | " & "Start Add :" & Now.ToString("mm:ssss"))

        Dim CallOperator As String = Regex.Match(ms(i), "(?<=<call.+?>).+?(?=<)", RegexOptions.IgnoreCase Or RegexOptions.Singleline).Value
        Dim strName As String = Regex.Match(ms(i), "(?<=<qso_date.+?>).+?(?=<)", RegexOptions.IgnoreCase Or RegexOptions.Singleline).Value
        Dim datawsjtx As String = Trim(Regex.Match(ms(i), "(?<=<time_on.+?>).+?(?=<)", RegexOptions.IgnoreCase Or RegexOptions.Singleline).Value)
        Dim bandsw As String = Regex.Match(ms(i), "(?<=<band.+?>).+?(?=<)", RegexOptions.IgnoreCase Or RegexOptions.Singleline).Value
        Dim modew As String = Regex.Match(ms(i), "(?<=<mode.+?>).+?(?=<)", RegexOptions.IgnoreCase Or RegexOptions.Singleline).Value
        Dim oper As String = Regex.Match(ms(i), "(?<=<station_callsign.+?>).+?(?=<)", RegexOptions.IgnoreCase Or RegexOptions.Singleline).Value
        Dim dxccw As String = Regex.Match(ms(i), "(?<=<dxcc.+?>).+?(?=<)", RegexOptions.IgnoreCase Or RegexOptions.Singleline).Value
        Dim cqzw As String = Regex.Match(ms(i), "(?<=<cqz.+?>).+?(?=<)", RegexOptions.IgnoreCase Or RegexOptions.Singleline).Value
        Dim ituzw As String = Regex.Match(ms(i), "(?<=<ituz.+?>).+?(?=<)", RegexOptions.IgnoreCase Or RegexOptions.Singleline).Value
        Dim rstsr As String = Regex.Match(ms(i), "(?<=<rst_sent.+?>).+?(?=<)", RegexOptions.IgnoreCase Or RegexOptions.Singleline).Value
        Dim lotw_qsl_sentw As String = Regex.Match(ms(i), "(?<=<lotw_qsl_sent.+?>).+?(?=<)", RegexOptions.IgnoreCase Or RegexOptions.Singleline).Value
        Dim lotw_qsl_rcvdw As String = Regex.Match(ms(i), "(?<=<lotw_qsl_rcvd.+?>).+?(?=<)", RegexOptions.IgnoreCase Or RegexOptions.Singleline).Value
        Dim eqsl_qsl_sentw As String = Regex.Match(ms(i), "(?<=<eqsl_qsl_sent.+?>).+?(?=<)", RegexOptions.IgnoreCase Or RegexOptions.Singleline).Value
        Dim eqsl_qsl_rcvdw As String = Regex.Match(ms(i), "(?<=<eqsl_qsl_rcvd.+?>).+?(?=<)", RegexOptions.IgnoreCase Or RegexOptions.Singleline).Value
        Dim qsl_rcvdw As String = Regex.Match(ms(i), "(?<=<qsl_rcvd.+?>).+?(?=<)", RegexOptions.IgnoreCase Or RegexOptions.Singleline).Value
        Dim qsl_printw As String = Regex.Match(ms(i), "(?<=<qsl_print.+?>).+?(?=<)", RegexOptions.IgnoreCase Or RegexOptions.Singleline).Value
        Dim QTHw As String = Regex.Match(ms(i), "(?<=<qth.+?>).+?(?=<)", RegexOptions.IgnoreCase Or RegexOptions.Singleline).Value
        Dim Latw As String = Regex.Match(ms(i), "(?<=<lat.+?>).+?(?=<)", RegexOptions.IgnoreCase Or RegexOptions.Singleline).Value
        Dim Lonw As String = Regex.Match(ms(i), "(?<=<lon.+?>).+?(?=<)", RegexOptions.IgnoreCase Or RegexOptions.Singleline).Value
        Dim QRAw As String = Regex.Match(ms(i), "(?<=<GRIDSQUARE.+?>).+?(?=<)", RegexOptions.IgnoreCase Or RegexOptions.Singleline).Value
        Dim qsl_viaw As String = Regex.Match(ms(i), "(?<=<qsl_via.+?>).+?(?=<)", RegexOptions.IgnoreCase Or RegexOptions.Singleline).Value
        Dim name As String = Regex.Match(ms(i), "(?<=<name.+?>).+?(?=<)", RegexOptions.IgnoreCase Or RegexOptions.Singleline).Value
        Dim qsl_sentw As String = Regex.Match(ms(i), "(?<=<qsl_sent.+?>).+?(?=<)", RegexOptions.IgnoreCase Or RegexOptions.Singleline).Value
        Dim freqw As String = Regex.Match(ms(i), "(?<=<freq.+?>).+?(?=<)", RegexOptions.IgnoreCase Or RegexOptions.Singleline).Value
        Dim iotaw As String = Regex.Match(ms(i), "(?<=<iota.+?>).+?(?=<)", RegexOptions.IgnoreCase Or RegexOptions.Singleline).Value
        Dim statew As String = Regex.Match(ms(i), "(?<=<state.+?>).+?(?=<)", RegexOptions.IgnoreCase Or RegexOptions.Singleline).Value
        Dim qsl_sent_datew As String = Regex.Match(ms(i), "(?<=<qsl_sent_date.+?>).+?(?=<)", RegexOptions.IgnoreCase Or RegexOptions.Singleline).Value
        Dim Continentw As String = Regex.Match(ms(i), "(?<=<cont.+?>).+?(?=<)", RegexOptions.IgnoreCase Or RegexOptions.Singleline).Value
        Dim hamqth_qsl_sentw As String = Regex.Match(ms(i), "(?<=<hamqth_qsl_sent.+?>).+?(?=<)", RegexOptions.IgnoreCase Or RegexOptions.Singleline).Value
        Dim submodew As String = Regex.Match(ms(i), "(?<=<submode.+?>).+?(?=<)", RegexOptions.IgnoreCase Or RegexOptions.Singleline).Value
        Dim qso_date_start As String = strName.Trim
        Dim qso_date_start_formatted As String = Regex.Replace(qso_date_start, "(\d{4})(\d{2})(\d{2})", "$1/$2/$3")

        Dim time_on As String = datawsjtx.Trim
        If Trim(time_on.Length) = 4 Then
            timek = Regex.Replace(datawsjtx, "(\d{2})(\d{2})", "$1:$2")

        ElseIf time_on.Length = 6 Then
            timek = Regex.Replace(datawsjtx, "(\d{2})(\d{2})(\d{2})", "$1:$2")

        ElseIf time_on.Length = 7 Then
            timek = Regex.Replace(time_on, Strings.Right(time_on, 3), String.Empty)
        Else
            timek = Nothing
        End If

        If Trim(time_on.Length) = 4 Then
            timekW = Regex.Replace(datawsjtx, "(\d{2})(\d{2})", "$1$2")

        ElseIf time_on.Length = 6 Then
            timekW = Regex.Replace(datawsjtx, "(\d{2})(\d{2})(\d{2})", "$1$2")

        ElseIf time_on.Length = 7 Then
            timekW = Regex.Replace(time_on, Strings.Right(time_on, 3), String.Empty)
        Else
            timekW = Nothing
        End If

        Dim PrfixW As String = String.Empty
        Dim CountryW As String = String.Empty
        Dim CoordW As String = String.Empty
        Dim Pfx As PrefixInfo

        CallParser.Callsign = Trim(CallOperator)

        For Nummm = 0 To CallParser.HitCount - 1
            Pfx = CallParser(Nummm)
            CoordW = CoordW + "Lat=" & Pfx.Latitude & ("  Lon=") & Pfx.Longitude & ("    Prefix=") & Pfx.Prefix & ("    Territory=") & Pfx.Territory & (" / Province=") & Pfx.Province & (" / City=") & Pfx.City + vbCrLf
            PrfixW = Pfx.Prefix
            CountryW = Pfx.Territory
        Next


        Dim lotw_qsl_sentwv As String
        If lotw_qsl_sentw.Trim = String.Empty Then
            lotw_qsl_sentwv = "N"
        Else
            lotw_qsl_sentwv = lotw_qsl_sentw.Trim

        End If

        Dim lotw_qsl_rcvdwv As String
        If lotw_qsl_rcvdw.Trim = String.Empty Then
            lotw_qsl_rcvdwv = "N"
        Else
            lotw_qsl_rcvdwv = lotw_qsl_rcvdw.Trim
        End If

        Dim eqsl_qsl_sentwv As String
        If eqsl_qsl_sentw.Trim = String.Empty Then
            eqsl_qsl_sentwv = "N"
        Else
            eqsl_qsl_sentwv = eqsl_qsl_sentw.Trim
        End If

        Dim eqsl_qsl_rcvdwv As String
        If eqsl_qsl_rcvdw.Trim = String.Empty Then
            eqsl_qsl_rcvdwv = "N"
        Else
            eqsl_qsl_rcvdwv = eqsl_qsl_rcvdw.Trim
        End If

        Dim qsl_sentwv As String
        If qsl_sentw.Trim = String.Empty Then
            qsl_sentwv = "N"
        Else
            qsl_sentwv = qsl_sentw.Trim
        End If

        Dim qsl_rcvdwv As String
        If qsl_rcvdw.Trim = String.Empty Then
            qsl_rcvdwv = "N"
        Else
            qsl_rcvdwv = qsl_rcvdw.Trim
        End If

        cmdCheckCount.Parameters("@CALLop").Value = CallOperator.Trim
        cmdCheckCount.Parameters("@DateNumber").Value = strName.Trim
        cmdCheckCount.Parameters("@time_on").Value = Trim(Convert.ToString(timekW))
        Dim Count As Integer = cmdCheckCount.ExecuteScalar
        If Count = 0 Then
            cmdInsert.Parameters("@CALLop").Value = CallOperator.Trim
            cmdInsert.Parameters("@qso_date").Value = qso_date_start_formatted.Trim
            cmdInsert.Parameters("@timek").Value = Trim(Convert.ToString(timek))
            cmdInsert.Parameters("@bands").Value = bandsw.Trim
            cmdInsert.Parameters("@modes").Value = modew.Trim
            cmdInsert.Parameters("@Lfullname").Value = name.Trim
            cmdInsert.Parameters("@station_callsign").Value = strcallbk.Trim
            cmdInsert.Parameters("@dxcc").Value = dxccw.Trim
            cmdInsert.Parameters("@cqz").Value = cqzw.Trim
            cmdInsert.Parameters("@ituz").Value = ituzw.Trim
            cmdInsert.Parameters("@rst_sent").Value = rstsr.Trim
            cmdInsert.Parameters("@rst_rcvd").Value = "59"

            cmdInsert.Parameters("@lotw_qsl_sent").Value = lotw_qsl_sentwv
            cmdInsert.Parameters("@lotw_qsl_rcvd").Value = lotw_qsl_rcvdwv
            cmdInsert.Parameters("@eqsl_qsl_sent").Value = eqsl_qsl_sentwv
            cmdInsert.Parameters("@eqsl_qsl_rcvd").Value = eqsl_qsl_rcvdwv
            cmdInsert.Parameters("@qsl_sent").Value = qsl_sentwv
            cmdInsert.Parameters("@qsl_rcvd").Value = qsl_rcvdwv

            cmdInsert.Parameters("@qsl_sent_date").Value = qsl_sent_datew.Trim
            cmdInsert.Parameters("@qsl_print").Value = qsl_printw.Trim
            cmdInsert.Parameters("@country").Value = CountryW
            cmdInsert.Parameters("@qth").Value = QTHw.Trim
            cmdInsert.Parameters("@LAT").Value = Latw.Trim
            cmdInsert.Parameters("@LON").Value = Lonw.Trim
            cmdInsert.Parameters("@GRIDSQUARE").Value = QRAw.Trim
            cmdInsert.Parameters("@Lqslmgr").Value = qsl_viaw.Trim
            cmdInsert.Parameters("@PFX").Value = PrfixW
            cmdInsert.Parameters("@freq").Value = freqw.Trim
            cmdInsert.Parameters("@DateNumber").Value = strName.Trim
            cmdInsert.Parameters("@iota").Value = iotaw.Trim
            cmdInsert.Parameters("@bk_qsl_sent").Value = "N"
            cmdInsert.Parameters("@time_on").Value = timekW
            cmdInsert.Parameters("@state").Value = statew.Trim
            cmdInsert.Parameters("@operato").Value = strcallbk
            cmdInsert.Parameters("@nameop").Value = name.Trim
            cmdInsert.Parameters("@Continent").Value = Continentw.Trim
            cmdInsert.Parameters("@clublog_qsl_sent").Value = "N"
            cmdInsert.Parameters("@hamqth_qsl_sent").Value = "N"
            cmdInsert.Parameters("@submode").Value = submodew.Trim
            cmdInsert.ExecuteNonQuery()
            Application.DoEvents()
            InsertedCount += 1
        Else
            ErrorCount += 1
        End If

    End Sub


    Private Sub Ubdetcol()
        If My.Settings.updatedtableFT4 <> "1" Then
            Dim db As String
            db = String.Format("C:\BKHAMLOG\settings\info{0}.s3db", strcallbk)
            If File.Exists(db) Then

                Dim sb As New SQLiteConnection
                sb.ConnectionString = String.Format("Data Source= C:\BKHAMLOG\DB{0}.s3db", (strcallbk))
                If Not (sb.State = ConnectionState.Open) Then sb.Open()
                Dim fnc As SQLiteCommand = sb.CreateCommand
                fnc.CommandText = String.Format("ALTER TABLE DB{0} Add submode VARCHAR(50)  NULL", strcallbk)
                Try
                    fnc.ExecuteNonQuery()
                Catch ex As Exception
                    If ex.HResult = -2147467259 Then
                        My.Settings.updatedtableFT4 = 1
                        My.Settings.Save()
                    End If
                End Try
                sb.Close()
            End If
        End If

    End Sub


    Private Sub FormADIimport_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        My.Settings.updatedtableFT4 = 0
        My.Settings.Save()
        Call Ubdetcol()

        CallParser = CreateObject("CallPars.CallsignParser")
        CallParser.PrefixFile = "C:\bklogdata\prefix.lst"

        cmdCheckCount.CommandText = String.Format("SELECT COUNT(CALLop) FROM DB{0} WHERE (CALLop = @CALLop) AND (DateNumber = @DateNumber) AND (time_on = @time_on)", strcallbk)
        cmdCheckCount.Parameters.Clear()
        cmdCheckCount.Parameters.Add("@CALLop", System.Data.DbType.AnsiStringFixedLength)
        cmdCheckCount.Parameters.Add("@DateNumber", System.Data.DbType.AnsiStringFixedLength)
        cmdCheckCount.Parameters.Add("@time_on", System.Data.DbType.AnsiStringFixedLength)

        cmdInsert.CommandText = String.Format("INSERT INTO DB{0} (CALLop,qso_date,timek,bands,modes,Lfullname,station_callsign,dxcc,cqz,ituz,rst_sent,rst_rcvd,lotw_qsl_sent,lotw_qsl_rcvd,eqsl_qsl_sent,eqsl_qsl_rcvd,qsl_sent,qsl_rcvd,qsl_sent_date,qsl_print,country,qth,LAT,LON,GRIDSQUARE,Lqslmgr,PFX,freq,DateNumber,iota,bk_qsl_sent,time_on,state,operato,nameop,Continent,hamqth_qsl_sent,clublog_qsl_sent,submode) Values (@CALLop,@qso_date,@timek,@bands,@modes,@Lfullname,@station_callsign,@dxcc,@cqz,@ituz,@rst_sent,@rst_rcvd,@lotw_qsl_sent,@lotw_qsl_rcvd,@eqsl_qsl_sent,@eqsl_qsl_rcvd,@qsl_sent,@qsl_rcvd,@qsl_sent_date,@qsl_print,@country,@qth,@LAT,@LON,@GRIDSQUARE,@Lqslmgr,@PFX,@freq,@DateNumber,@iota,@bk_qsl_sent,@time_on,@state,@operato,@nameop,@Continent,@hamqth_qsl_sent,@clublog_qsl_sent,@submode)", strcallbk)
        cmdInsert.Parameters.Clear()
        cmdInsert.Parameters.Add("@CALLop", System.Data.DbType.AnsiStringFixedLength)
        cmdInsert.Parameters.Add("@qso_date", System.Data.DbType.AnsiStringFixedLength)
        cmdInsert.Parameters.Add("@timek", System.Data.DbType.AnsiStringFixedLength)
        cmdInsert.Parameters.Add("@bands", System.Data.DbType.AnsiStringFixedLength)
        cmdInsert.Parameters.Add("@modes", System.Data.DbType.AnsiStringFixedLength)
        cmdInsert.Parameters.Add("@Lfullname", System.Data.DbType.AnsiStringFixedLength)
        cmdInsert.Parameters.Add("@station_callsign", System.Data.DbType.AnsiStringFixedLength)
        cmdInsert.Parameters.Add("@dxcc", System.Data.DbType.AnsiStringFixedLength)
        cmdInsert.Parameters.Add("@cqz", System.Data.DbType.AnsiStringFixedLength)
        cmdInsert.Parameters.Add("@ituz", System.Data.DbType.AnsiStringFixedLength)
        cmdInsert.Parameters.Add("@rst_sent", System.Data.DbType.AnsiStringFixedLength)
        cmdInsert.Parameters.Add("@rst_rcvd", System.Data.DbType.AnsiStringFixedLength)
        cmdInsert.Parameters.Add("@lotw_qsl_sent", System.Data.DbType.AnsiStringFixedLength)
        cmdInsert.Parameters.Add("@lotw_qsl_rcvd", System.Data.DbType.AnsiStringFixedLength)
        cmdInsert.Parameters.Add("@eqsl_qsl_sent", System.Data.DbType.AnsiStringFixedLength)
        cmdInsert.Parameters.Add("@eqsl_qsl_rcvd", System.Data.DbType.AnsiStringFixedLength)
        cmdInsert.Parameters.Add("@qsl_sent", System.Data.DbType.AnsiStringFixedLength)
        cmdInsert.Parameters.Add("@qsl_rcvd", System.Data.DbType.AnsiStringFixedLength)
        cmdInsert.Parameters.Add("@qsl_sent_date", System.Data.DbType.AnsiStringFixedLength)
        cmdInsert.Parameters.Add("@qsl_print", System.Data.DbType.AnsiStringFixedLength)
        cmdInsert.Parameters.Add("@country", System.Data.DbType.AnsiStringFixedLength)
        cmdInsert.Parameters.Add("@qth", System.Data.DbType.AnsiStringFixedLength)
        cmdInsert.Parameters.Add("@LAT", System.Data.DbType.AnsiStringFixedLength)
        cmdInsert.Parameters.Add("@LON", System.Data.DbType.AnsiStringFixedLength)
        cmdInsert.Parameters.Add("@GRIDSQUARE", System.Data.DbType.AnsiStringFixedLength)
        cmdInsert.Parameters.Add("@Lqslmgr", System.Data.DbType.AnsiStringFixedLength)
        cmdInsert.Parameters.Add("@PFX", System.Data.DbType.AnsiStringFixedLength)
        cmdInsert.Parameters.Add("@freq", System.Data.DbType.AnsiStringFixedLength)
        cmdInsert.Parameters.Add("@DateNumber", System.Data.DbType.AnsiStringFixedLength)
        cmdInsert.Parameters.Add("@iota", System.Data.DbType.AnsiStringFixedLength)
        cmdInsert.Parameters.Add("@bk_qsl_sent", System.Data.DbType.AnsiStringFixedLength)
        cmdInsert.Parameters.Add("@time_on", System.Data.DbType.AnsiStringFixedLength)
        cmdInsert.Parameters.Add("@state", System.Data.DbType.AnsiStringFixedLength)
        cmdInsert.Parameters.Add("@operato", System.Data.DbType.AnsiStringFixedLength)
        cmdInsert.Parameters.Add("@nameop", System.Data.DbType.AnsiStringFixedLength)
        cmdInsert.Parameters.Add("@Continent", System.Data.DbType.AnsiStringFixedLength)
        cmdInsert.Parameters.Add("@hamqth_qsl_sent", System.Data.DbType.AnsiStringFixedLength)
        cmdInsert.Parameters.Add("@clublog_qsl_sent", System.Data.DbType.AnsiStringFixedLength)
        cmdInsert.Parameters.Add("@submode", System.Data.DbType.AnsiStringFixedLength)

    End Sub

End Class
