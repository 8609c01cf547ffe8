' Exports contacts from the per-callsign SQLite log as an ADIF file, hands that file to a web
' upload page in the embedded browser, and then marks the exported contacts as sent in the log.
' The load handler must run first: it prepares the shared UPDATE command and fills the account
' fields from a settings database. The upload button picks rows according to the checked box,
' writes the file, fills the page's file picker through a background keystroke thread, and then
' runs all updates in one transaction. The log connection is a shared field that stays open
' between steps and is closed when the form closes.
Imports System.Threading
Imports System.IO
Imports System.Security.Permissions
Imports System.Globalization
Imports System.Data.SQLite
Imports System.Text.RegularExpressions
Imports System.Math

Public Class FormeQSLUpload
    ''' <summary>
    ''' Tag names written into the ADIF header. The user tag carries the callsign and the password
    ''' tag carries the text of eqslp.
    ''' </summary>
    Const strg As String = "EQSL_USER"
    Const strdx As String = "EQSL_PSWD"
    ''' <summary>
    ''' Application version from settings. Its character count becomes the length prefix of the
    ''' PROGRAM VERSION header field.
    ''' </summary>
    Dim ver As String = My.Settings.VERSION
    Dim message As String
    ''' <summary>
    ''' Running total of rows passed to AddData. It is shown in Label7 and is not reset within this
    ''' form, so it keeps growing across uploads.
    ''' </summary>
    Dim InsertedCount As Integer = 0
    ''' <summary>
    ''' Connection to the contact log whose file and table name both end in strcallbk. Button1_Click
    ''' and AddData share it, and FormClosed closes it.
    ''' </summary>
    Dim con As New SQLiteConnection(String.Format("Data Source= C:\BKHAMLOG\DB{0}.s3db; version=3;Pooling=True;Synchronous=Off;journal mode=Memory", strcallbk))
    ''' <summary>
    ''' Shared UPDATE command. Its text and parameters are set in the load handler, and AddData
    ''' looks the parameters up by name, so it must not run before the form has loaded.
    ''' </summary>
    Dim cmdInsert As New SQLiteCommand(String.Empty, con)
    ''' <summary>
    ''' Same file that cnn opens. It is only used to check that the file exists before the settings
    ''' are read.
    ''' </summary>
    Dim SavePath As String = String.Format("C:\BKHAMLOG\settings\info{0}.s3db", strcallbk)
    Dim cnn As New SQLiteConnection(String.Format("Data Source= C:\BKHAMLOG\settings\info{0}.s3db", strcallbk))
    ''' <summary>
    ''' Runs the upload. CheckBox1 exports only the date range, CheckBox2 exports the whole log, and
    ''' CheckBox4 exports only rows with eqsl_qsl_sent='N'. The three branches are otherwise
    ''' identical: query, write the ADIF file, attach it on the page, then mark the rows as sent.
    ''' </summary>
    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        If CheckInternetConnection() = True Then
            ' Or evaluates both sides. An empty user or password field stops the upload before any
            ' query runs.
            If eqslu.Text = String.Empty Or eqslp.Text = String.Empty Then
                message = "Must enter call sign."
                MsgBox(message, MsgBoxStyle.OkOnly, "Call Sign")
                Exit Sub
            ElseIf CheckBox1.Checked = True Then
                Dim lqsl As String

                Dim datql As String = DateTime.Now.ToString("yyyy/MM/dd", CultureInfo.GetCultureInfo("en-US"))
                datql = Regex.Replace(datql, "/", String.Empty)

                ' The date boxes hold dates as yyyy/MM/dd. Removing the slashes gives eight
                ' digits, which compare correctly as text against DateNumber, and BETWEEN includes
                ' both end days.
                Dim dts As String = Regex.Replace(Startd.Text, "/", String.Empty)
                Dim dte As String = Regex.Replace(Endd.Text, "/", String.Empty)

                lqsl = String.Format("SELECT CALLop,bands,modes,rst_sent,DateNumber,time_on,rst_rcvd,submode FROM DB{0} WHERE [DateNumber] BETWEEN @dts AND @dte ", strcallbk)
                ' The grid becomes the single source for both the file and the later updates. Its
                ' column order follows the SELECT list and must match the tag array a.
                Using da As New SQLiteDataAdapter(lqsl, con)
                    da.SelectCommand.Parameters.AddWithValue("@dts", dts)
                    da.SelectCommand.Parameters.AddWithValue("@dte", dte)
                    Dim ds As New DataSet
                    da.Fill(ds, String.Format("DB{0}", strcallbk))
                    DataGridView1.DataSource = ds.Tables(0)
                End Using
                ' Header text. Each tag has the form <NAME:length>value, so a callsign of 5
                ' characters is written as <EQSL_USER:5> followed by the callsign, and the
                ' password field is written the same way.
                Dim strADIF As String = String.Format("<PROGRAMID:8>PELNENOR <PROGRAM VERSION:" & Len(ver) & ">" & ver & "{0} <ADIF_VER:4>2.00{0} <{1}:{2}>{3}<{4}:{5}>{6} {0} <EOH> ", _
                                                      vbCrLf, strg, Len(strcallbk), Convert.ToString(strcallbk), strdx, Len(Convert.ToString(eqslp.Text)), Convert.ToString(eqslp.Text))
                Dim datfn As String = Regex.Replace(Startd.Text, "/", "-")
                'open file to write
                SaveFileDialog1.FileName = String.Format("{0}-EQSL-{1}", strcallbk, datfn)
                SaveFileDialog1.Filter = "ADI files (*.ADI)|*.ADI"

                ' Cancelling the dialog ends the whole upload with nothing written and nothing
                ' marked as sent.
                If SaveFileDialog1.ShowDialog() <> DialogResult.OK Then Exit Sub
                If SaveFileDialog1.FileName <> String.Empty Then
                    ' File number 1 is opened for output, which replaces any existing file, and
                    ' FileClose releases it before the upload starts.
                    FileOpen(1, SaveFileDialog1.FileName, OpenMode.Output)
                    PrintLine(1, "ADIF Export from PELNENOR, conforming to ADIF standard specification V 2.00")
                    PrintLine(1, strADIF)
                    Dim line As String = String.Empty
                    ' Tag names indexed by grid column. Index j must line up with the SELECT
                    ' order, which maps CALLop to CALL, bands to band, modes to mode and
                    ' DateNumber to qso_date.
                    Dim a(7) As String
                    a(0) = "CALL"
                    a(1) = "band"
                    a(2) = "mode"
                    a(3) = "rst_sent"
                    a(4) = "qso_date"
                    a(5) = "time_on"
                    a(6) = "rst_rcvd"
                    a(7) = "submode"
                    For i As Integer = 0 To DataGridView1.RowCount - 1
                        For j As Integer = 0 To DataGridView1.ColumnCount - 1
                            Dim val As Object = DataGridView1(j, i).Value
                            ' A cell that parses as a date is rewritten as yyyyMMdd. StrDup pads
                            ' single digits, so month 3 becomes 03 and day 7 becomes 07.
                            If IsDate(val) Then
                                Dim Dattime As String = Year(val).ToString & StrDup((2 - Len(Month(val).ToString)), "0") & Month(val).ToString & StrDup((2 - Len(DateAndTime.Day(val).ToString)), "0") & DateAndTime.Day(val).ToString
                                val = Dattime
                            End If
                            ' Empty values are skipped, so a contact has no field at all for a
                            ' blank column instead of a zero-length one.
                            If Len(Convert.ToString(val)) = "0" Then Continue For
                            ' Each field is written as a space, then <tag:length>value. For
                            ' example, an rst_sent of 59 becomes " <rst_sent:2>59". The row ends
                            ' with <eor> on its own printed line.
                            line &= String.Format(" <{0}:{1}>{2}", a(j), Len(Convert.ToString(val)), Convert.ToString(val.ToString))
                        Next j
                        PrintLine(1, line & "<eor>")
                        line = String.Empty
                    Next
                    FileClose()
                    ' Looks for the page's file input. Exit For stops the search after the first
                    ' file input, whether or not it is named Filename.
                    For Each element As Object In WebBrowser1.Document.GetElementsByTagName("input")
                        If element.GetAttribute("type") = "file" Then
                            If element.GetAttribute("name") = "Filename" Then
                                ' Clicking the file input opens a modal file chooser that blocks
                                ' this thread. This helper thread waits, types the saved path and
                                ' Enter into the chooser, and so lets the click return.
                                Dim sendkey As New System.Threading.Thread(AddressOf SendK)
                                sendkey.Start()
                                Using cmd As New SQLiteCommand(String.Format(" SELECT COUNT(*) FROM DB{0} WHERE [DateNumber] BETWEEN @dts AND @dte", strcallbk), con)
                                    cmd.Parameters.AddWithValue("@dts", dts)
                                    cmd.Parameters.AddWithValue("@dte", dte)
                                    If con.State <> ConnectionState.Open Then con.Open()
                                    ' The arguments are evaluated before the box shows.
                                    ' ExecuteScalar counts the matching rows, then InvokeMember
                                    ' clicks the file input, which blocks until SendK has filled
                                    ' in the chooser. The message then reports the count.
                                    MsgBox(String.Format("QSOs Send to eQSL  - {0} {1} ", cmd.ExecuteScalar, element.InvokeMember("click")))
                                End Using
                                ' By this point the chooser has closed. Abort ends the helper if
                                ' it is still running.
                                sendkey.Abort()
                                ' Submits the form through the element whose id is send_log, after
                                ' the file has been attached.
                                WebBrowser1.Document.GetElementById("send_log").InvokeMember("click")
                                con.Close()
                                ' One progress step per grid row, matching the count used in the
                                ' loop below.
                                ProgressBar1.Maximum = (DataGridView1.Rows.Count) - (0)
                                If con.State <> ConnectionState.Open Then con.Open()
                                ' Actions on the other form run before the updates. Its connect
                                ' button stays disabled until the updates are committed, and it is
                                ' then clicked again.
                                FormDXclustbk.Button3.PerformClick()
                                FormDXclustbk.cmdConnect.Enabled = False
                                Dim count As Integer = 0
                                ' All UPDATEs share one transaction and one commit. If an
                                ' exception leaves the Using block before Commit, the transaction
                                ' is disposed without committing, so none of the updates are kept.
                                Using transaction As SQLiteTransaction = con.BeginTransaction()
                                    cmdInsert.Transaction = transaction
                                    For Each item As DataGridViewRow In DataGridView1.Rows
                                        ' The progress value and Label7 are set before AddData
                                        ' runs, so they show the number of rows done before the
                                        ' current one.
                                        ProgressBar1.Value = count
                                        Label7.Text = InsertedCount
                                        AddData(count)
                                        count += 1
                                    Next
                                    transaction.Commit()
                                End Using
                                ' The format string has no placeholder, so vbCrLf is not shown and
                                ' the message text is fixed.
                                MsgBox(String.Format(" QSOs UPDATE ", vbCrLf), MsgBoxStyle.OkOnly)
                                FormDXclustbk.cmdConnect.Enabled = True
                                FormDXclustbk.cmdConnect.PerformClick()
                                ' Closing the form also runs FormClosed, which closes con.
                                Me.Close()
                            End If
                            Exit For
                        End If
                    Next
                End If
            ElseIf CheckBox2.Checked = True Then
                If String.IsNullOrEmpty(eqslu.Text) Then
                    message = "Must enter call sign."
                    MsgBox(message, MsgBoxStyle.OkOnly, "Call Sign")
                    Exit Sub
                Else
                    Dim llqsl As String
                    Dim datql As String = DateTime.Now.ToString("yyyy/MM/dd", CultureInfo.GetCultureInfo("en-US"))
                    datql = Regex.Replace(datql, "/", String.Empty)
                    Dim dts As String = Regex.Replace(Startd.Text, "/", String.Empty)
                    Dim dte As String = Regex.Replace(Endd.Text, "/", String.Empty)
                    ' No WHERE clause, so every contact in the log is exported. The date boxes
                    ' only affect the file name here.
                    llqsl = String.Format("SELECT CALLop,bands,modes,rst_sent,DateNumber,time_on,rst_rcvd,submode FROM DB{0} ", strcallbk)
                    Using da As New SQLiteDataAdapter(llqsl, con)
                        Dim ds As New DataSet
                        da.Fill(ds, String.Format("DB{0}", strcallbk))
                        DataGridView1.DataSource = ds.Tables(0)
                    End Using
                    Dim strADIF As String = String.Format("<PROGRAMID:8>PELNENOR <PROGRAM VERSION:" & Len(ver) & ">" & ver & "{0} <ADIF_VER:4>2.00{0} <{1}:{2}>{3}<{4}:{5}>{6} {0} <EOH> ", _
                                                      vbCrLf, strg, Len(strcallbk), Convert.ToString(strcallbk), strdx, Len(Convert.ToString(eqslp.Text)), Convert.ToString(eqslp.Text))
                    Dim datfn As String = Regex.Replace(Startd.Text, "/", "-")
                    'open file to write
                    SaveFileDialog1.FileName = String.Format("{0}-EQSL-{1}", strcallbk, datfn)
                    SaveFileDialog1.Filter = "ADI files (*.ADI)|*.ADI"
                    If SaveFileDialog1.ShowDialog() <> DialogResult.OK Then Exit Sub
                    If SaveFileDialog1.FileName <> String.Empty Then
                        FileOpen(1, SaveFileDialog1.FileName, OpenMode.Output)
                        PrintLine(1, "ADIF Export from PELNENOR, conforming to ADIF standard specification V 2.00")
                        PrintLine(1, strADIF)
                        Dim line As String = String.Empty
                        Dim a(7) As String
                        a(0) = "CALL"
                        a(1) = "band"
                        a(2) = "mode"
                        a(3) = "rst_sent"
                        a(4) = "qso_date"
                        a(5) = "time_on"
                        a(6) = "rst_rcvd"
                        a(7) = "submode"
                        For i As Integer = 0 To DataGridView1.RowCount - 1
                            For j As Integer = 0 To DataGridView1.ColumnCount - 1
                                Dim val As Object = DataGridView1(j, i).Value
                                If IsDate(val) Then
                                    Dim Dattime As String = Year(val).ToString & StrDup((2 - Len(Month(val).ToString)), "0") & Month(val).ToString & StrDup((2 - Len(DateAndTime.Day(val).ToString)), "0") & DateAndTime.Day(val).ToString
                                    val = Dattime
                                End If
                                If Len(Convert.ToString(val)) = "0" Then Continue For
                                line &= String.Format(" <{0}:{1}>{2}", a(j), Len(Convert.ToString(val)), Convert.ToString(val.ToString))
                            Next j
                            PrintLine(1, line & "<eor>")
                            line = String.Empty
                        Next
                        FileClose()
                        For Each element As Object In WebBrowser1.Document.GetElementsByTagName("input")
                            If element.GetAttribute("type") = "file" Then
                                If element.GetAttribute("name") = "Filename" Then
                                    Dim sendkey As New System.Threading.Thread(AddressOf SendK)
                                    sendkey.Start()
                                    ' The count has no filter either, so it matches the number of
                                    ' exported rows.
                                    Using cmd As New SQLiteCommand(String.Format(" SELECT COUNT(*) FROM DB{0} ", strcallbk), con)
                                        If con.State <> ConnectionState.Open Then con.Open()
                                        MsgBox(String.Format("QSOs Send to eQSL -  {0} {1} ", cmd.ExecuteScalar, element.InvokeMember("click")))
                                    End Using
                                    sendkey.Abort()
                                    WebBrowser1.Document.GetElementById("send_log").InvokeMember("click")
                                    con.Close()
                                    ProgressBar1.Maximum = (DataGridView1.Rows.Count) - (0)
                                    If con.State <> ConnectionState.Open Then con.Open()
                                    FormDXclustbk.Button3.PerformClick()
                                    FormDXclustbk.cmdConnect.Enabled = False
                                    Dim count As Integer = 0
                                    Using transaction As SQLiteTransaction = con.BeginTransaction()
                                        cmdInsert.Transaction = transaction
                                        For Each item As DataGridViewRow In DataGridView1.Rows
                                            ProgressBar1.Value = count
                                            Label7.Text = InsertedCount
                                            AddData(count)
                                            count += 1
                                        Next
                                        transaction.Commit()
                                    End Using
                                    MsgBox(String.Format(" QSOs UPDATE ", vbCrLf), MsgBoxStyle.OkOnly)
                                    FormDXclustbk.cmdConnect.Enabled = True
                                    FormDXclustbk.cmdConnect.PerformClick()
                                    Me.Close()
                                End If
                                Exit For
                            End If
                        Next
                    End If
                End If
            ElseIf CheckBox4.Checked = True Then
                If String.IsNullOrEmpty(eqslu.Text) Then
                    message = "Must enter call sign."
                    MsgBox(message, MsgBoxStyle.OkOnly, "Call Sign")
                    Exit Sub
                Else
                    Dim llqsl As String
                    Dim datql As String = DateTime.Now.ToString("yyyy/MM/dd", CultureInfo.GetCultureInfo("en-US"))
                    datql = Regex.Replace(datql, "/", String.Empty)
                    Dim dts As String = Regex.Replace(Startd.Text, "/", String.Empty)
                    Dim dte As String = Regex.Replace(Endd.Text, "/", String.Empty)
                    ' Selects only contacts whose eqsl_qsl_sent is N. After the upload those same
                    ' rows are set to Y, so the next run in this mode skips them.
                    llqsl = String.Format("SELECT CALLop,bands,modes,rst_sent,DateNumber,time_on,rst_rcvd,submode FROM DB{0} WHERE eqsl_qsl_sent='N' ", strcallbk)
                    Using da As New SQLiteDataAdapter(llqsl, con)
                        Dim ds As New DataSet
                        da.Fill(ds, String.Format("DB{0}", strcallbk))
                        DataGridView1.DataSource = ds.Tables(0)
                    End Using
                    Dim strADIF As String = String.Format("<PROGRAMID:8>PELNENOR <PROGRAM VERSION:" & Len(ver) & ">" & ver & "{0} <ADIF_VER:4>2.00{0} <{1}:{2}>{3}<{4}:{5}>{6} {0} <EOH> ", _
                                                      vbCrLf, strg, Len(strcallbk), Convert.ToString(strcallbk), strdx, Len(Convert.ToString(eqslp.Text)), Convert.ToString(eqslp.Text))
                    Dim datfn As String = Regex.Replace(Startd.Text, "/", "-")
                    'open file to write
                    SaveFileDialog1.FileName = String.Format("{0}-EQSL-{1}", strcallbk, datfn)
                    SaveFileDialog1.Filter = "ADI files (*.ADI)|*.ADI"
                    If SaveFileDialog1.ShowDialog() <> DialogResult.OK Then Exit Sub
                    If SaveFileDialog1.FileName <> String.Empty Then
                        FileOpen(1, SaveFileDialog1.FileName, OpenMode.Output)
                        PrintLine(1, "ADIF Export from PELNENOR, conforming to ADIF standard specification V 2.00")
                        PrintLine(1, strADIF)
                        Dim line As String = String.Empty
                        Dim a(7) As String
                        a(0) = "CALL"
                        a(1) = "band"
                        a(2) = "mode"
                        a(3) = "rst_sent"
                        a(4) = "qso_date"
                        a(5) = "time_on"
                        a(6) = "rst_rcvd"
                        a(7) = "submode"
                        For i As Integer = 0 To DataGridView1.RowCount - 1
                            For j As Integer = 0 To DataGridView1.ColumnCount - 1
                                Dim val As Object = DataGridView1(j, i).Value
                                If IsDate(val) Then
                                    Dim Dattime As String = Year(val).ToString & StrDup((2 - Len(Month(val).ToString)), "0") & Month(val).ToString & StrDup((2 - Len(DateAndTime.Day(val).ToString)), "0") & DateAndTime.Day(val).ToString
                                    val = Dattime
                                End If
                                If Len(Convert.ToString(val)) = "0" Then Continue For
                                line &= String.Format(" <{0}:{1}>{2}", a(j), Len(Convert.ToString(val)), Convert.ToString(val.ToString))
                            Next j
                            PrintLine(1, line & "<eor>")
                            line = String.Empty
                        Next
                        FileClose()
                        For Each element As Object In WebBrowser1.Document.GetElementsByTagName("input")
                            If element.GetAttribute("type") = "file" Then
                                If element.GetAttribute("name") = "Filename" Then
                                    Dim sendkey As New System.Threading.Thread(AddressOf SendK)
                                    sendkey.Start()
                                    ' Uses the same filter as the export query. The count is taken
                                    ' before the updates run, so it still reflects the unsent
                                    ' rows.
                                    Using cmd As New SQLiteCommand(String.Format(" SELECT COUNT(*) FROM DB{0} WHERE eqsl_qsl_sent='N' ", strcallbk), con)
                                        If con.State <> ConnectionState.Open Then con.Open()
                                        MsgBox(String.Format("QSOs Send to eQSL -  {0} {1} ", cmd.ExecuteScalar, element.InvokeMember("click")))
                                    End Using
                                    sendkey.Abort()
                                    WebBrowser1.Document.GetElementById("send_log").InvokeMember("click")
                                    con.Close()
                                    ProgressBar1.Maximum = (DataGridView1.Rows.Count) - (0)
                                    If con.State <> ConnectionState.Open Then con.Open()
                                    FormDXclustbk.Button3.PerformClick()
                                    FormDXclustbk.cmdConnect.Enabled = False
                                    Dim count As Integer = 0
                                    Using transaction As SQLiteTransaction = con.BeginTransaction()
                                        cmdInsert.Transaction = transaction
                                        For Each item As DataGridViewRow In DataGridView1.Rows
                                            ProgressBar1.Value = count
                                            Label7.Text = InsertedCount
                                            AddData(count)
                                            count += 1
                                        Next
                                        transaction.Commit()
                                    End Using
                                    MsgBox(String.Format(" QSOs UPDATE ", vbCrLf), MsgBoxStyle.OkOnly)
                                    FormDXclustbk.cmdConnect.Enabled = True
                                    FormDXclustbk.cmdConnect.PerformClick()
                                    Me.Close()
                                End If
                                Exit For
                            End If
                        Next
                    End If
                End If
            Else
                ' Reached only when none of the three boxes is checked.
                MsgBox("Error")
            End If
        Else
            MsgBox("Computer is not connected to the internet !!!")
            Exit Sub
        End If
    End Sub

    ''' <summary>
    ''' Runs on the helper thread. The one-second sleep gives the chooser time to open and take
    ''' focus before the keystrokes are sent to it.
    ''' </summary>
    Private Sub SendK()
        Threading.Thread.Sleep(1000)
        ' Characters that SendKeys treats as commands are wrapped in braces so they are typed
        ' literally. For example, a path containing a+b is sent as a{+}b.
        SendKeys.SendWait(Regex.Replace(SaveFileDialog1.FileName, "[+^%~(){}\[\]]", "{$0}"))
        SendKeys.SendWait(vbCr)
    End Sub

    ''' <summary>
    ''' Marks one exported contact as sent. It matches the contact on callsign, DateNumber and
    ''' time_on, using the grid row at the given index. It relies on the caller having opened con
    ''' and set cmdInsert.Transaction.
    ''' </summary>
    Private Sub AddData(ByVal i As Integer)
        Debug.Print(String.Format("{0} | Start Add :{1:mm:ssss}", i, Now))
        cmdInsert.Parameters("@eqsl_qsl_sent").Value = "Y"
        ' Cells 0, 4 and 5 are CALLop, DateNumber and time_on in the SELECT order. DateNumber is
        ' read back unchanged from the grid, not as the rewritten date used in the file.
        cmdInsert.Parameters("@CALLop").Value = DataGridView1.Rows(i).Cells(0).Value
        cmdInsert.Parameters("@DateNumber").Value = DataGridView1.Rows(i).Cells(4).Value
        ' time_on is trimmed so that padding in the grid does not stop it from matching the stored
        ' value.
        cmdInsert.Parameters("@time_on").Value = Trim(Convert.ToString(DataGridView1.Rows(i).Cells(5).Value))
        cmdInsert.ExecuteNonQuery()
        ' Lets the progress bar and label repaint during a long run of updates.
        Application.DoEvents()
        InsertedCount += 1
    End Sub
    ''' <summary>
    ''' Checking any of the three boxes clears the other two, so at most one mode is chosen.
    ''' Unchecking a box leaves none checked.
    ''' </summary>
    Private Sub CheckBox1_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBox1.CheckedChanged
        If CheckBox1.Checked = True Then
            CheckBox2.Checked = False
            CheckBox4.Checked = False
        End If
    End Sub
    Private Sub CheckBox4_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBox4.CheckedChanged
        If CheckBox4.Checked = True Then
            CheckBox2.Checked = False
            CheckBox1.Checked = False
        End If
    End Sub
    Private Sub CheckBox2_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBox2.CheckedChanged
        If CheckBox2.Checked = True Then
            CheckBox1.Checked = False
            CheckBox4.Checked = False
        End If
    End Sub
    ''' <summary>
    ''' Sets up the UPDATE command that AddData fills, sets both date boxes to today, and loads the
    ''' account fields from the settings file if it exists.
    ''' </summary>
    Private Sub FormclublogUpload_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' The WHERE clause matches on callsign, date and start time together, so only contacts
        ' with all three equal are marked as sent.
        cmdInsert.CommandText = String.Format("UPDATE DB{0} SET eqsl_qsl_sent=@eqsl_qsl_sent WHERE CALLop=@CALLop and   DateNumber=@DateNumber  and  time_on=@time_on ", strcallbk)
        cmdInsert.Parameters.Clear()
        cmdInsert.Parameters.Add("@eqsl_qsl_sent", DbType.AnsiStringFixedLength)
        cmdInsert.Parameters.Add("@CALLop", DbType.AnsiStringFixedLength)
        cmdInsert.Parameters.Add("@DateNumber", DbType.AnsiStringFixedLength)
        cmdInsert.Parameters.Add("@time_on", DbType.AnsiStringFixedLength)
        ' The en-US culture keeps the slash separator literal, so the date boxes always use the
        ' yyyy/MM/dd shape that Button1_Click strips to digits.
        Dim datst As String = DateTime.Now.ToString("yyyy/MM/dd", CultureInfo.GetCultureInfo("en-US"))
        Startd.Text = datst
        Dim datest As String = DateTime.Now.ToString("yyyy/MM/dd", CultureInfo.GetCultureInfo("en-US"))
        Endd.Text = datest
        If File.Exists(SavePath) = True Then
            Dim dr As SQLiteDataReader
            Dim cmd As New SQLiteCommand(String.Format("SELECT * FROM info{0} ORDER BY id", strcallbk), cnn)
            If cnn.State <> ConnectionState.Open Then cnn.Open()
            dr = cmd.ExecuteReader()
            ' Reads every settings row in id order. Each row overwrites the fields, so the values
            ' from the row with the highest id are the ones shown.
            While dr.Read()
                eqslQSLMSG.Text = dr("eqslQSLMSG").ToString
                eqslu.Text = dr("eqslname").ToString
                eqslp.Text = dr("eqslpas").ToString
                eqslq.Text = dr("eqslqth").ToString
            End While
            dr.Close()
            cmd.Dispose()
            cnn.Close()
        End If
    End Sub
    Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button2.Click
        Me.Close()
    End Sub
    ''' <summary>
    ''' Closes the shared log connection however the form is closed, including the closes from
    ''' Button2 and from the end of an upload.
    ''' </summary>
    Private Sub FormeQSLUpload_FormClosed(ByVal sender As System.Object, ByVal e As FormClosedEventArgs) Handles MyBase.FormClosed
        con.Close()
    End Sub


End Class
