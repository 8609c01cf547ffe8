' Downloads a LoTW confirmation report as an ADIF file, lists its records in a grid, and then
' marks the matching QSOs in the local SQLite log as LoTW-confirmed. The Load handler prepares the
' shared UPDATE command and fills the login and since-date fields from the info table, so it must
' run before Button1 uses that command. Button2 downloads and parses the file into
' DatLog.LOTWRecord. Button1 writes every grid row back to the log in one transaction, then saves
' the since-date for the next download.
Imports System.Globalization
Imports System.Text.RegularExpressions
Imports System.Data.SQLite
Imports System.IO

Public Class Formlotwdownload

    ''' <summary>
    ''' Raw text of the downloaded report, kept from Button2_Click.
    ''' </summary>
    Dim txt As String
    ''' <summary>
    ''' Report text split into one piece per ADIF record.
    ''' </summary>
    Dim ms() As String
    ''' <summary>
    ''' Grid row count as text, shown in Label63.
    ''' </summary>
    Dim okin As String = "0"

    ''' <summary>
    ''' Log database file for the current call sign; cmdInsert runs on this connection inside
    ''' Button1's transaction.
    ''' </summary>
    Private ReadOnly cn As New SQLiteConnection(String.Format("Data Source= C:\BKHAMLOG\DB{0}.s3db", strcallbk))
    ''' <summary>
    ''' One parameterised UPDATE, with its text and parameters set in the Load handler and reused
    ''' for every row.
    ''' </summary>
    Private ReadOnly cmdInsert As New SQLiteCommand(String.Empty, cn)
    ''' <summary>
    ''' Running count of rows sent to the database; Label4 shows the value before each row is added,
    ''' so it lags by one.
    ''' </summary>
    Private InsertedCount As Integer = 0
    Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button2.Click
        If CheckInternetConnection() Then
            Dim lotwdatelast As String
            ' The since-date is held as yyyy/MM/dd, and the query sends it with dashes as
            ' yyyy-MM-dd.
            lotwdatelast = Regex.Replace(lotwde.Text, "/", "-")
            If lotwname.Text = String.Empty Or lotwpas.Text = String.Empty Then
                MsgBox("Must enter call sign")
                Exit Sub
            Else
                Using WC As New Net.WebClient()
                    '   https://developer.mozilla.org/fr/docs/Web/Security/Server_Side_TLS
                    System.Net.ServicePointManager.SecurityProtocol = System.Net.SecurityProtocolType.Tls12
                    ' The report overwrites the same fixed file on each download, and Button1
                    ' deletes it when it finishes.
                    WC.DownloadFile(String.Format(My.Settings.LotwUrl & "?login={0}&password={1}&qso_query=1&qso_qslsince={2}", lotwname.Text, lotwpas.Text, lotwdatelast), "C:\BKHAMLOG\lotwreport.adi")
                End Using
                lblAttach.Text = "C:\BKHAMLOG\lotwreport.adi"
                txt = My.Computer.FileSystem.ReadAllText(lblAttach.Text)
                TextBox1.Text = txt
                ' This only warns when no confirmed record appears; parsing below still runs on
                ' whatever was downloaded.
                If InStr(TextBox1.Text, "<QSL_RCVD:1>Y") > 0 Then

                Else
                    MsgBox("No Records Found")
                End If

                ' ADIF records end with <eor> (any case), so the final piece is the trailing text
                ' after the last record; that is why the loop stops at Count - 2.
                ms = Split(txt, String.Empty & "eor>", , CompareMethod.Text)
                Button2.Enabled = True
                If lblAttach.Text = String.Empty Then Button1.Enabled = False Else Button1.Enabled = True

                For I As Integer = 0 To ms.Count - 2
                    ' Each field value is the text after the tag's closing ">" up to the next
                    ' whitespace followed by "<"; a missing tag yields an empty string.
                    Dim strp = Regex.Match(ms(I), "(?<=<call.+?>).+?(?=\s<)", RegexOptions.IgnoreCase).Value
                    Dim strq = Trim(Regex.Match(ms(I), "(?<=<qso_date.+?>).+?(?=\s<)", RegexOptions.IgnoreCase).Value)
                    Dim strr = Trim(Regex.Match(ms(I), "(?<=<time_on.+?>).+?(?=\s<)", RegexOptions.IgnoreCase).Value)
                    Dim strs = Regex.Match(ms(I), "(?<=<band.+?>).+?(?=\s<)", RegexOptions.IgnoreCase).Value
                    Dim strt = Regex.Match(ms(I), "(?<=<mode.+?>).+?(?=\s<)", RegexOptions.IgnoreCase).Value
                    Dim stru = Regex.Match(ms(I), "(?<=<dxcc.+?>).+?(?=\s<)", RegexOptions.IgnoreCase).Value
                    Dim strv = Regex.Match(ms(I), "(?<=<cqz.+?>).+?(?=\s<)", RegexOptions.IgnoreCase).Value
                    Dim strw = Regex.Match(ms(I), "(?<=<ituz.+?>).+?(?=\s<)", RegexOptions.IgnoreCase).Value
                    Dim strx = Regex.Match(ms(I), "(?<=<country.+?>).+?(?=\s<)", RegexOptions.IgnoreCase).Value
                    Dim stry = Regex.Match(ms(I), "(?<=<GRIDSQUARE.+?>).+?(?=\s<)", RegexOptions.IgnoreCase).Value
                    Dim strz = Regex.Match(ms(I), "(?<=<PFX.+?>).+?(?=\s<)", RegexOptions.IgnoreCase).Value
                    Dim strpq As String = Regex.Match(ms(I), "(?<=<freq.+?>).+?(?=\s<)", RegexOptions.IgnoreCase).Value
                    ' Every match of the value's last three characters, used as a regex pattern,
                    ' is removed, which shortens the stored time_on.
                    strr = Regex.Replace(strr, Strings.Right(strr, 3), String.Empty)
                    DatLog.LOTWRecord.AddLOTWRecordRow(strp.Trim, strq.Trim, strr, strs.Trim, strt, stru, CStr(strv.Trim), CStr(strw.Trim), CStr(strx.Trim), CStr(stry.Trim), CStr(strz.Trim), CStr(strpq.Trim))
                    LOTWRecordBindingSource.EndEdit()
                    ' The grid shows DatLog.LOTWRecord through the binding source, so its row
                    ' count less one is reported as the record count.
                    okin = CStr(Me.DataGridView1.Rows.Count - 1)
                    Label63.Text = String.Format(" There {0} records ", okin)
                    ProgressBar1.Maximum = ms.Count - 2
                    ' Once any record is added, Button2 stays disabled, so a second download
                    ' cannot be appended to the same table.
                    Me.Button2.Enabled = False

                Next
            End If
        Else
            MsgBox("Computer is not connected to the internet !!!")
            Exit Sub
        End If

    End Sub

    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        ProgressBar1.Maximum = DataGridView1.Rows.Count - 0
        ' The cluster connection on FormDXclustbk is shut down and its connect button disabled
        ' while the log is updated; both are restored at the end if the internet is reachable.
        If cn.State <> ConnectionState.Open Then cn.Open()
        FormDXclustbk.Button3.PerformClick()
        FormDXclustbk.cmdConnect.Enabled = False
        Dim i As Integer = 0
        ' Every row update runs in one transaction, so the rows are committed together by a single
        ' Commit.
        Using tr As SQLiteTransaction = cn.BeginTransaction()

            ' ... Instruct the Command to enlist in the transaction.
            cmdInsert.Transaction = tr
            ' Loop over records in file.
            For Each rowx As DataGridViewRow In DataGridView1.Rows ' enumerate rows in the DataGridView control 

                ' ... Process this row.
                ProgressBar1.Value = i
                Label4.Text = CStr(InsertedCount)
                ' Row i of the grid supplies the key values for one UPDATE.
                AddData(i)
                i += 1
            Next


            ' Commit transaction.
            tr.Commit()

        End Using
        Timer1.Enabled = True
        Me.Button1.Enabled = False
        Me.Button2.Enabled = False
        ' Storing the since-date in the info row with id Getid makes it the starting date for the
        ' next download.
        Dim conn123 As SQLiteConnection = GetConinfo()
        Dim cmd123 As SQLiteCommand = New SQLiteCommand(String.Format("UPDATE info{0} SET lotwde=@lotwde WHERE id=@id ", strcallbk), conn123)
        If conn123.State <> ConnectionState.Open Then
            conn123.Open()
        End If
        cmd123.Parameters.AddWithValue("@lotwde", lotwde.Text)
        cmd123.Parameters.AddWithValue("@id", Getid)
        cmd123.ExecuteNonQuery()
        cmd123.Dispose()
        conn123.Close()
        ' The form closes only when the report file still exists, and the file is deleted first.
        If IO.File.Exists("C:\BKHAMLOG\lotwreport.adi") Then
            IO.File.Delete("C:\BKHAMLOG\lotwreport.adi")
            Me.Close()
        End If

        MsgBox(String.Format(" QSOs UPDATE ", vbNewLine))

        If CheckInternetConnection() Then
            FormDXclustbk.cmdConnect.Enabled = True
            FormDXclustbk.cmdConnect.PerformClick()
        End If

    End Sub

    ''' <summary>
    ''' Sets the four parameters of cmdInsert from row i and executes it. Cells 1, 2 and 3 must hold
    ''' the call, date and time, because a row is updated only when CALLop, DateNumber and time_on
    ''' all match.
    ''' </summary>
    Private Sub AddData(ByVal i As Integer)

        Debug.Print(String.Format("{0} | Start UPDATE :{1:mm:ssss}", i, Now))
        Me.Button1.Enabled = False
        Me.Button2.Enabled = False
        cmdInsert.Parameters("@lotw_qsl_rcvd").Value = "Y"
        cmdInsert.Parameters("@CALLop").Value = DataGridView1.Rows(i).Cells(1).Value
        cmdInsert.Parameters("@DateNumber").Value = DataGridView1.Rows(i).Cells(2).Value
        cmdInsert.Parameters("@time_on").Value = DataGridView1.Rows(i).Cells(3).Value
        cmdInsert.ExecuteNonQuery()

        ' Lets the form repaint the progress bar and label between updates.
        Application.DoEvents()
        InsertedCount += 1

    End Sub

    Private Sub Formlotwdownload_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' The table name depends on strcallbk, so the command text is built here rather than in
        ' the field initialiser.
        cmdInsert.CommandText = String.Format("UPDATE DB{0} SET lotw_qsl_rcvd=@lotw_qsl_rcvd WHERE CALLop=@CALLop and   DateNumber=@DateNumber  and  time_on=@time_on ", strcallbk)
        cmdInsert.Parameters.Clear()
        cmdInsert.Parameters.Add("@lotw_qsl_rcvd", DbType.AnsiStringFixedLength)
        cmdInsert.Parameters.Add("@CALLop", DbType.AnsiStringFixedLength)
        cmdInsert.Parameters.Add("@DateNumber", DbType.AnsiStringFixedLength)
        cmdInsert.Parameters.Add("@time_on", DbType.AnsiStringFixedLength)


        Dim pat As String = GetSavePatinfoh()
        If (IO.File.Exists(pat)) Then
            Dim conn As SQLiteConnection = GetConinfo()
            '////////////////////////info//////////////////////////////
            Dim query1 As String = String.Format("SELECT * FROM info{0} ORDER BY id", strcallbk)
            Dim cmd As New SQLiteCommand(query1, conn)
            If conn.State <> ConnectionState.Open Then
                conn.Open()
            End If
            Dim SDR As SQLiteDataReader = cmd.ExecuteReader
            ' Every info row is read in id order, so the row with the highest id supplies the
            ' fields that are kept.
            While SDR.Read()
                lotwname.Text = SDR("lotwname").ToString()
                lotwpas.Text = SDR("lotwpas").ToString()
                lotwde.Text = SDR("lotwde").ToString()
            End While
        End If


        ' With no saved date, today's date is used, formatted in en-US as yyyy/MM/dd.
        If lotwde.Text = String.Empty Then
            Dim today As Date = DateTime.Now
            Dim x2 As String = today.ToString("yyyy/MM/dd", CultureInfo.GetCultureInfo("en-US"))
            lotwde.Text = x2
        Else
            Dim lotwdate As String
            lotwdate = lotwde.Text
            lotwde.Text = lotwdate
        End If
        ' lblAttach is empty until a report is downloaded, so Button1 stays disabled until then.
        If lblAttach.Text = String.Empty Then Button1.Enabled = False Else Button1.Enabled = True
    End Sub
End Class
