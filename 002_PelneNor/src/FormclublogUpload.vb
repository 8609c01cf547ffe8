' Exports logged contacts from the per-callsign SQLite log to an ADIF file and submits that file
' through an upload page hosted in the form's WebBrowser. Button1_Click runs one chosen mode (a
' date range, all rows, or rows whose clublog_qsl_sent is 'N'). It loads the matching rows into
' DataGridView1, writes the file from the grid, fills the page's fields, and opens the page's file
' chooser while SendK types the saved path into it on a second thread. It then sets
' clublog_qsl_sent to 'Y' for every grid row through cmdInsert, which FormclublogUpload_Load must
' have prepared first. The connection con is shared by the queries, the count and the update
' transaction.
Imports System
Imports System.IO
Imports System.Data
Imports System.Data.SQLite
Imports System.Globalization
Imports System.Threading
Imports System.Text.RegularExpressions

Public Class FormclublogUpload
    ''' <summary>
    ''' Holds the text of the last validation message before it is shown in a MsgBox.
    ''' </summary>
    Dim message As String
    ''' <summary>
    ''' Application version string, written into the ADIF header with its length prefix.
    ''' </summary>
    ReadOnly ver As String = My.Settings.VERSION

    'SQLite
    Private ReadOnly con As New SQLiteConnection(String.Format("Data Source= C:\BKHAMLOG\DB{0}.s3db; version=3;Pooling=True;Synchronous=Off;journal mode=Memory", strcallbk))
    ''' <summary>
    ''' Separate connection to the settings database, opened only in FormclublogUpload_Load to read
    ''' the stored login fields.
    ''' </summary>
    Private ReadOnly cnn As New SQLiteConnection(String.Format("Data Source= C:\BKHAMLOG\settings\info{0}.s3db", strcallbk))
    ''' <summary>
    ''' Counts rows passed to AddData over the life of this form instance and is shown in Label6
    ''' during the update loop.
    ''' </summary>
    Dim InsertedCount As Integer = 0
    ''' <summary>
    ''' Reusable UPDATE command bound to con; its SQL text and four parameters are set in
    ''' FormclublogUpload_Load, and each upload assigns it a transaction before AddData runs it row
    ''' by row.
    ''' </summary>
    Private ReadOnly cmdInsert As New SQLiteCommand(String.Empty, con)


    ''' <summary>
    ''' Runs the whole export, upload and mark-as-sent sequence. The three checkbox branches share
    ''' the same steps and differ only in the SELECT and COUNT filters.
    ''' </summary>
    Private Sub Button1_Click(sender As Object, e As EventArgs) Handles Button1.Click
        ' From here on, any failing statement jumps to ErrHandler and the rest of the upload is skipped.
        On Error GoTo ErrHandler
        ' Nothing is exported or written to the file unless CheckInternetConnection returns True.
        If CheckInternetConnection() Then
            ' Both login fields must hold text; the later per-branch check on clublogE repeats
            ' part of this test.
            If String.IsNullOrEmpty(clublogE.Text) Or String.IsNullOrEmpty(clublogP.Text) Then
                MsgBox("Must enter call sign.", MsgBoxStyle.OkOnly, "Call Sign")
            Else

                ' CheckBox1 mode limits rows to DateNumber values between the two date boxes.
                If CheckBox1.Checked Then
                    If String.IsNullOrEmpty(clublogE.Text) Then
                        message = "Must enter call sign."
                        MsgBox(message, MsgBoxStyle.OkOnly, "Call Sign")
                    Else
                        Dim formattedTime As String

                        formattedTime = DateTime.Now.ToString("yyyy/MM/dd", CultureInfo.GetCultureInfo("en-US"))

                        formattedTime = Regex.Replace(formattedTime, "/", String.Empty)

                        ' The date boxes hold text such as yyyy/MM/dd, so removing the slashes
                        ' gives yyyyMMdd, the form compared against DateNumber by BETWEEN.
                        Dim StartdV As String = Regex.Replace(Startd.Text, "/", String.Empty)
                        Dim EnddV As String = Regex.Replace(Endd.Text, "/", String.Empty)

                        Dim sSQL As String
                        ' The column order here fixes the grid column order, which the ADIF tag
                        ' array and AddData's cell indexes 0, 4 and 5 both depend on.
                        sSQL = String.Format("SELECT CALLop,bands,modes,station_callsign,DateNumber,time_on,Lfullname FROM DB{0} WHERE [DateNumber] BETWEEN @StartdV AND @EnddV ", strcallbk)

                        ' The adapter opens and closes con by itself when con is closed, so no
                        ' explicit Open is needed before Fill.
                        Using da As New SQLiteDataAdapter(sSQL, con)
                            da.SelectCommand.Parameters.AddWithValue("@StartdV", StartdV)
                            da.SelectCommand.Parameters.AddWithValue("@EnddV", EnddV)
                            Dim ds As New DataSet()
                            da.Fill(ds, String.Format("DB{0}", strcallbk))
                            ' The grid becomes the single source for both the file rows and the
                            ' later UPDATE loop.
                            DataGridView1.DataSource = ds.Tables(0)
                        End Using

                        Dim profil1 As String
                        ' Builds the header line: PELNENOR has 8 characters, matching the fixed
                        ' length, and a version string such as 1.2.3 yields <PROGRAM
                        ' VERSION:5>1.2.3, followed by a line break and <eoh>.
                        profil1 = String.Format("<PROGRAMID:8>PELNENOR <PROGRAM VERSION:{0}>{1}{2}<eoh>", Len(ver), ver, vbCrLf)
                        Dim sVAR1 As String
                        Dim sVAR2 As String
                        sVAR1 = Regex.Replace(Startd.Text, "/", "-")
                        ' Suggested file name is the station callsign, the word ClubLog and the
                        ' start date with slashes turned into dashes.
                        SaveFileDialog1.FileName = String.Format("{0}-ClubLog-{1}", strcallbk, sVAR1)
                        SaveFileDialog1.Filter = "ADI files (*.ADI)|*.ADI"
                        ' Cancelling the save dialog ends the handler before any file, web form or
                        ' database change happens.
                        If SaveFileDialog1.ShowDialog() <> System.Windows.Forms.DialogResult.OK Then Exit Sub
                        If SaveFileDialog1.FileName <> String.Empty Then
                            ' File number 1 is used for every write below and is released by
                            ' FileClose after the last record.
                            FileOpen(1, SaveFileDialog1.FileName, OpenMode.Output)
                            PrintLine(1, "ADIF Export from PELNENOR, conforming to ADIF standard specification V 2.00")
                            PrintLine(1, profil1)
                            sVAR2 = String.Empty
                            ' Tag names by grid column index: column j of the SELECT is written
                            ' under TDGWDB(j), so adding or reordering SELECT columns requires
                            ' changing this array in step.
                            Dim TDGWDB As String() = {
                                    "CALL",
                                    "band",
                                    "mode",
                                    "station_callsign",
                                    "qso_date",
                                    "time_on",
                                    "name"
                                }
                            ' One ADIF record per grid row, each ending with <eor> on its own
                            ' line.
                            For i As Integer = 0 To DataGridView1.RowCount - 1
                                For j As Integer = 0 To DataGridView1.ColumnCount - 1
                                    Dim pw As Object = DataGridView1(j, i).Value
                                    ' Any cell that VB recognizes as a date is rewritten as
                                    ' yyyyMMdd before output.
                                    If IsDate(pw) Then
                                        Dim sVARz As String
                                        ' Pads month and day to two digits: month 3 has length 1,
                                        ' so StrDup(1, "0") adds one zero and gives 03, while
                                        ' month 11 gets StrDup(0, "0"), which adds nothing.
                                        sVARz = Year(CDate(pw)).ToString() & StrDup(2 - Len(Month(CDate(pw)).ToString()), "0") & Month(CDate(pw)).ToString() & StrDup(2 - Len(DateAndTime.Day(CDate(pw)).ToString()), "0") & DateAndTime.Day(CDate(pw)).ToString()
                                        pw = sVARz
                                    End If
                                    ' Empty or null cells produce no field, because
                                    ' Convert.ToString of Nothing or DBNull gives an empty string
                                    ' of length 0.
                                    If Len(Convert.ToString(pw)) > "0" Then
                                        ' Each field is written as a space, then
                                        ' <tag:length>value; a CALL value of ABCD becomes
                                        ' <CALL:4>ABCD.
                                        sVAR2 += String.Format(" <{0}:{1}>{2}", TDGWDB(j), Len(Convert.ToString(pw)), Convert.ToString(pw.ToString))
                                    Else
                                        Continue For
                                    End If
                                Next
                                ' The record text is written and then cleared so the next row
                                ' starts empty.
                                PrintLine(1, sVAR2 + "<eor>")
                                sVAR2 = String.Empty
                            Next i
                            FileClose(1)
                        End If
                        ' Fills the upload page's fields by element id; if the page lacks one of
                        ' these ids, the Nothing result raises an error and ErrHandler shows it.
                        WebBrowser1.Document.GetElementById("email").InnerText = clublogE.Text
                        WebBrowser1.Document.GetElementById("password").InnerText = clublogP.Text
                        WebBrowser1.Document.GetElementById("callsign").InnerText = strcallbk
                        WebBrowser1.Document.GetElementById("api").InnerText = "YOUR_CLUBLOG_API_KEY"
                        ' Scans input elements for the file input named file; the Exit For after
                        ' the type check stops at the first file input, whether or not its name
                        ' matches.
                        For Each element In WebBrowser1.Document.GetElementsByTagName("input")


                            If element.GetAttribute("type") = "file" Then
                                If (element.GetAttribute("name") = "file") Then

                                    Dim aThread As System.Threading.Thread
                                    ' SendK runs on its own thread because the click below opens a
                                    ' modal file chooser that blocks this thread until the path
                                    ' has been typed and Enter pressed.
                                    aThread = New System.Threading.Thread(New ThreadStart(AddressOf SendK))
                                    aThread.Start()

                                    Using cmd As New SQLiteCommand(String.Format(" SELECT COUNT(*) FROM DB{0} WHERE [DateNumber] BETWEEN @StartdV AND @EnddV", strcallbk), con)
                                        cmd.Parameters.AddWithValue("@StartdV", StartdV)
                                        cmd.Parameters.AddWithValue("@EnddV", EnddV)
                                        If con.State <> ConnectionState.Open Then
                                            con.Open()
                                        End If
                                        ' String.Format arguments are evaluated left to right, so
                                        ' the COUNT runs first and the click that opens the
                                        ' chooser runs second; the message box appears only after
                                        ' the chooser closes.
                                        MsgBox(String.Format("QSOs Send to Club Log {0} {1} ", cmd.ExecuteScalar, element.InvokeMember("click")))
                                    End Using
                                    ' Stops the typing thread if it is still running after the
                                    ' chooser has returned.
                                    aThread.Abort()
                                    ' Submits the page form once the file input holds the chosen
                                    ' path.
                                    WebBrowser1.Document.GetElementById("submit").InvokeMember("Click")
                                    ' Closing and reopening gives the transaction below a freshly
                                    ' opened connection.
                                    con.Close()
                                    ' The progress bar range is the grid row count, matching the
                                    ' iz values passed to AddData.
                                    ProgressBar1.Maximum = DataGridView1.Rows.Count - 0
                                    If con.State <> ConnectionState.Open Then
                                        con.Open()
                                    End If
                                    ' The DXcluster form's Button3 is clicked and its cmdConnect
                                    ' disabled while the log is updated, then re-enabled and
                                    ' clicked after the commit.
                                    FormDXclustbk.Button3.PerformClick()
                                    FormDXclustbk.cmdConnect.Enabled = False
                                    Dim iz As Integer = 0
                                    ' One transaction around all UPDATEs lets SQLite commit once
                                    ' for the whole batch instead of once per row.
                                    Using transaction As SQLiteTransaction = con.BeginTransaction()
                                        ' cmdInsert must carry this transaction, or SQLite rejects
                                        ' the command while a transaction is open on con.
                                        cmdInsert.Transaction = transaction
                                        For Each ro As DataGridViewRow In DataGridView1.Rows
                                            ProgressBar1.Value = iz
                                            ' Shows the count of rows already processed before
                                            ' this row's update runs.
                                            Label6.Text = InsertedCount
                                            ' iz follows the For Each order, so AddData(iz) reads
                                            ' the same row as ro.
                                            AddData(iz)
                                            iz += 1
                                        Next
                                        ' Every grid row is committed as 'Y', whether or not the
                                        ' web submission succeeded.
                                        transaction.Commit()
                                    End Using

                                    MsgBox(String.Format(" QSOs UPDATE ", vbCrLf))
                                    FormDXclustbk.cmdConnect.Enabled = True
                                    FormDXclustbk.cmdConnect.PerformClick()
                                    ' Closing the form raises FormClosed, which closes con.
                                    Me.Close()
                                End If
                                Exit For
                            End If
                        Next
                    End If

                ElseIf CheckBox2.Checked Then
                    If String.IsNullOrEmpty(clublogE.Text) Then
                        message = "Must enter call sign."
                        MsgBox(message, MsgBoxStyle.OkOnly, "Call Sign")
                    Else
                        Dim formattedTime As String

                        formattedTime = DateTime.Now.ToString("yyyy/MM/dd", CultureInfo.GetCultureInfo("en-US"))

                        formattedTime = Regex.Replace(formattedTime, "/", String.Empty)

                        Dim StartdV As String = Regex.Replace(Startd.Text, "/", String.Empty)
                        Dim EnddV As String = Regex.Replace(Endd.Text, "/", String.Empty)

                        Dim sSQL As String
                        ' CheckBox2 mode has no WHERE clause, so every logged contact is exported
                        ' and later marked as sent.
                        sSQL = String.Format("SELECT CALLop,bands,modes,station_callsign,DateNumber,time_on,Lfullname FROM DB{0} ", strcallbk)

                        Using da As New SQLiteDataAdapter(sSQL, con)
                            Dim ds As New DataSet()
                            da.Fill(ds, String.Format("DB{0}", strcallbk))
                            DataGridView1.DataSource = ds.Tables(0)
                        End Using

                        Dim profil1 As String
                        profil1 = String.Format("<PROGRAMID:8>PELNENOR <PROGRAM VERSION:{0}>{1}{2}<eoh>", Len(ver), ver, vbCrLf)
                        Dim sVAR1 As String
                        Dim sVAR2 As String
                        sVAR1 = Regex.Replace(Startd.Text, "/", "-")
                        SaveFileDialog1.FileName = String.Format("{0}-ClubLog-{1}", strcallbk, sVAR1)
                        SaveFileDialog1.Filter = "ADI files (*.ADI)|*.ADI"
                        If SaveFileDialog1.ShowDialog() <> System.Windows.Forms.DialogResult.OK Then Exit Sub
                        If SaveFileDialog1.FileName <> String.Empty Then
                            FileOpen(1, SaveFileDialog1.FileName, OpenMode.Output)
                            PrintLine(1, "ADIF Export from PELNENOR, conforming to ADIF standard specification V 2.00")
                            PrintLine(1, profil1)
                            sVAR2 = String.Empty
                            Dim TDGWDB As String() = {
                                    "CALL",
                                    "band",
                                    "mode",
                                    "station_callsign",
                                    "qso_date",
                                    "time_on",
                                    "name"
                                }
                            For i As Integer = 0 To DataGridView1.RowCount - 1
                                For j As Integer = 0 To DataGridView1.ColumnCount - 1
                                    Dim pw As Object = DataGridView1(j, i).Value
                                    If IsDate(pw) Then
                                        Dim sVARz As String
                                        sVARz = Year(CDate(pw)).ToString() & StrDup(2 - Len(Month(CDate(pw)).ToString()), "0") & Month(CDate(pw)).ToString() & StrDup(2 - Len(DateAndTime.Day(CDate(pw)).ToString()), "0") & DateAndTime.Day(CDate(pw)).ToString()
                                        pw = sVARz
                                    End If
                                    If Len(Convert.ToString(pw)) > "0" Then
                                        sVAR2 += String.Format(" <{0}:{1}>{2}", TDGWDB(j), Len(Convert.ToString(pw)), Convert.ToString(pw.ToString))
                                    Else
                                        Continue For
                                    End If
                                Next
                                PrintLine(1, sVAR2 + "<eor>")
                                sVAR2 = String.Empty
                            Next i
                            FileClose(1)
                        End If
                        WebBrowser1.Document.GetElementById("email").InnerText = clublogE.Text
                        WebBrowser1.Document.GetElementById("password").InnerText = clublogP.Text
                        WebBrowser1.Document.GetElementById("callsign").InnerText = strcallbk
                        WebBrowser1.Document.GetElementById("api").InnerText = "YOUR_CLUBLOG_API_KEY"
                        For Each element In WebBrowser1.Document.GetElementsByTagName("input")


                            If element.GetAttribute("type") = "file" Then
                                If (element.GetAttribute("name") = "file") Then

                                    Dim aThread As System.Threading.Thread
                                    aThread = New System.Threading.Thread(New ThreadStart(AddressOf SendK))
                                    aThread.Start()

                                    ' The count in this mode covers the whole table, matching the
                                    ' unfiltered SELECT.
                                    Using cmd As New SQLiteCommand(String.Format(" SELECT COUNT(*) FROM DB{0} ", strcallbk), con)
                                        If con.State <> ConnectionState.Open Then
                                            con.Open()
                                        End If
                                        MsgBox(String.Format("QSOs Send to Club Log {0} {1} ", cmd.ExecuteScalar, element.InvokeMember("click")))
                                    End Using
                                    aThread.Abort()
                                    WebBrowser1.Document.GetElementById("submit").InvokeMember("Click")
                                    con.Close()
                                    ProgressBar1.Maximum = DataGridView1.Rows.Count - 0
                                    If con.State <> ConnectionState.Open Then
                                        con.Open()
                                    End If
                                    FormDXclustbk.Button3.PerformClick()
                                    FormDXclustbk.cmdConnect.Enabled = False
                                    Dim iz As Integer = 0
                                    Using transaction As SQLiteTransaction = con.BeginTransaction()
                                        cmdInsert.Transaction = transaction
                                        For Each ro As DataGridViewRow In DataGridView1.Rows
                                            ProgressBar1.Value = iz
                                            Label6.Text = InsertedCount
                                            AddData(iz)
                                            iz += 1
                                        Next
                                        transaction.Commit()
                                    End Using

                                    MsgBox(String.Format(" QSOs UPDATE ", vbCrLf))
                                    FormDXclustbk.cmdConnect.Enabled = True
                                    FormDXclustbk.cmdConnect.PerformClick()
                                    Me.Close()
                                End If
                                Exit For
                            End If
                        Next
                    End If

                ElseIf CheckBox4.Checked Then
                    If String.IsNullOrEmpty(clublogE.Text) Then
                        message = "Must enter call sign."
                        MsgBox(message, MsgBoxStyle.OkOnly, "Call Sign")
                    Else
                        Dim formattedTime As String

                        formattedTime = DateTime.Now.ToString("yyyy/MM/dd", CultureInfo.GetCultureInfo("en-US"))

                        formattedTime = Regex.Replace(formattedTime, "/", String.Empty)

                        Dim StartdV As String = Regex.Replace(Startd.Text, "/", String.Empty)
                        Dim EnddV As String = Regex.Replace(Endd.Text, "/", String.Empty)

                        Dim sSQL As String
                        ' CheckBox4 mode selects only contacts whose clublog_qsl_sent is 'N'; the
                        ' AddData loop then sets them to 'Y', so a repeated run finds none of
                        ' them.
                        sSQL = String.Format("SELECT CALLop,bands,modes,station_callsign,DateNumber,time_on,Lfullname FROM DB{0} WHERE clublog_qsl_sent='N' ", strcallbk)

                        Using da As New SQLiteDataAdapter(sSQL, con)
                            Dim ds As New DataSet()
                            da.Fill(ds, String.Format("DB{0}", strcallbk))
                            DataGridView1.DataSource = ds.Tables(0)
                        End Using

                        Dim profil1 As String
                        profil1 = String.Format("<PROGRAMID:8>PELNENOR <PROGRAM VERSION:{0}>{1}{2}<eoh>", Len(ver), ver, vbCrLf)
                        Dim sVAR1 As String
                        Dim sVAR2 As String
                        sVAR1 = Regex.Replace(Startd.Text, "/", "-")
                        SaveFileDialog1.FileName = String.Format("{0}-ClubLog-{1}", strcallbk, sVAR1)
                        SaveFileDialog1.Filter = "ADI files (*.ADI)|*.ADI"
                        If SaveFileDialog1.ShowDialog() <> System.Windows.Forms.DialogResult.OK Then Exit Sub
                        If SaveFileDialog1.FileName <> String.Empty Then
                            FileOpen(1, SaveFileDialog1.FileName, OpenMode.Output)
                            PrintLine(1, "ADIF Export from PELNENOR, conforming to ADIF standard specification V 2.00")
                            PrintLine(1, profil1)
                            sVAR2 = String.Empty
                            Dim TDGWDB As String() = {
                                    "CALL",
                                    "band",
                                    "mode",
                                    "station_callsign",
                                    "qso_date",
                                    "time_on",
                                    "name"
                                }
                            For i As Integer = 0 To DataGridView1.RowCount - 1
                                For j As Integer = 0 To DataGridView1.ColumnCount - 1
                                    Dim pw As Object = DataGridView1(j, i).Value
                                    If IsDate(pw) Then
                                        Dim sVARz As String
                                        sVARz = Year(CDate(pw)).ToString() & StrDup(2 - Len(Month(CDate(pw)).ToString()), "0") & Month(CDate(pw)).ToString() & StrDup(2 - Len(DateAndTime.Day(CDate(pw)).ToString()), "0") & DateAndTime.Day(CDate(pw)).ToString()
                                        pw = sVARz
                                    End If
                                    If Len(Convert.ToString(pw)) > "0" Then
                                        sVAR2 += String.Format(" <{0}:{1}>{2}", TDGWDB(j), Len(Convert.ToString(pw)), Convert.ToString(pw.ToString))
                                    Else
                                        Continue For
                                    End If
                                Next
                                PrintLine(1, sVAR2 + "<eor>")
                                sVAR2 = String.Empty
                            Next i
                            FileClose(1)
                        End If
                        WebBrowser1.Document.GetElementById("email").InnerText = clublogE.Text
                        WebBrowser1.Document.GetElementById("password").InnerText = clublogP.Text
                        WebBrowser1.Document.GetElementById("callsign").InnerText = strcallbk
                        WebBrowser1.Document.GetElementById("api").InnerText = "YOUR_CLUBLOG_API_KEY"
                        For Each element In WebBrowser1.Document.GetElementsByTagName("input")


                            If element.GetAttribute("type") = "file" Then
                                If (element.GetAttribute("name") = "file") Then

                                    Dim aThread As System.Threading.Thread
                                    aThread = New System.Threading.Thread(New ThreadStart(AddressOf SendK))
                                    aThread.Start()

                                    ' Counts with the same 'N' filter as the SELECT, so the
                                    ' message reports the number of exported rows.
                                    Using cmd As New SQLiteCommand(String.Format(" SELECT COUNT(*) FROM DB{0} WHERE clublog_qsl_sent='N' ", strcallbk), con)
                                        If con.State <> ConnectionState.Open Then
                                            con.Open()
                                        End If
                                        MsgBox(String.Format("QSOs Send to Club Log {0} {1} ", cmd.ExecuteScalar, element.InvokeMember("click")))
                                    End Using
                                    aThread.Abort()
                                    WebBrowser1.Document.GetElementById("submit").InvokeMember("Click")
                                    con.Close()
                                    ProgressBar1.Maximum = DataGridView1.Rows.Count - 0
                                    If con.State <> ConnectionState.Open Then
                                        con.Open()
                                    End If
                                    FormDXclustbk.Button3.PerformClick()
                                    FormDXclustbk.cmdConnect.Enabled = False
                                    Dim iz As Integer = 0
                                    Using transaction As SQLiteTransaction = con.BeginTransaction()
                                        cmdInsert.Transaction = transaction
                                        For Each ro As DataGridViewRow In DataGridView1.Rows
                                            ProgressBar1.Value = iz
                                            Label6.Text = InsertedCount
                                            AddData(iz)
                                            iz += 1
                                        Next
                                        transaction.Commit()
                                    End Using

                                    MsgBox(String.Format(" QSOs UPDATE ", vbCrLf))
                                    FormDXclustbk.cmdConnect.Enabled = True
                                    FormDXclustbk.cmdConnect.PerformClick()
                                    Me.Close()
                                End If
                                Exit For
                            End If
                        Next
                    End If


                Else
                    ' Reached when none of the three mutually exclusive checkboxes is checked.
                    MsgBox("Select an upload option.")
                End If
            End If

        Else
            MsgBox("Computer is not connected to the internet !!!")
        End If
        Exit Sub
' Shows the error text of whichever statement failed; everything done before the failure, such as
' a written file or a submitted form, remains.
ErrHandler:
        ' The message comes from the Err object filled by the failing statement.
        MsgBox(Err.Description)
    End Sub
    ''' <summary>
    ''' Runs on the background thread started in Button1_Click and types into whichever window has
    ''' focus, which is expected to be the file chooser.
    ''' </summary>
    Private Sub SendK()

        ' The one-second wait gives the chooser time to open and take focus after the click.
        Thread.Sleep(1000)

        ' SendKeys treats + ^ % ~ ( ) { } [ ] as commands, so each is wrapped in braces to send it
        ' literally; a path containing a+b is sent as a{+}b.
        SendKeys.SendWait(Regex.Replace(SaveFileDialog1.FileName, "[+^%~(){}\[\]]", "{$0}"))
        ' Enter confirms the chooser, which lets the blocked click call return on the UI thread.
        SendKeys.SendWait(vbCr)
    End Sub
    ''' <summary>
    ''' Marks one grid row as sent, locating the log row by call, date number and start time. It
    ''' relies on Load having built cmdInsert and on the caller having opened con and set the
    ''' transaction.
    ''' </summary>
    Private Sub AddData(i As Integer)
        ' Writes the row index and current minutes and seconds to the debug output for timing.
        Debug.Print("{0} | Start Add :{1:mm:ssss}", i, Now)
        cmdInsert.Parameters("@clublog_qsl_sent").Value = "Y"
        ' Cell indexes 0, 4 and 5 follow the SELECT order CALLop, DateNumber, time_on.
        cmdInsert.Parameters("@CALLop").Value = DataGridView1.Rows(i).Cells(0).Value
        cmdInsert.Parameters("@DateNumber").Value = DataGridView1.Rows(i).Cells(4).Value
        ' Trimming removes surrounding spaces from time_on before it is matched against the stored
        ' value.
        cmdInsert.Parameters("@time_on").Value = Trim(Convert.ToString(DataGridView1.Rows(i).Cells(5).Value))
        ' Updates every log row matching all three keys; if none match, nothing changes and no
        ' error is raised.
        cmdInsert.ExecuteNonQuery()
        ' Lets the form repaint the progress bar and label during the long loop on the UI thread.
        Application.DoEvents()
        InsertedCount += 1
    End Sub

    ''' <summary>
    ''' The three checkbox handlers keep at most one upload mode checked; unchecking another box
    ''' raises its handler, but that handler does nothing while its box is unchecked.
    ''' </summary>
    Private Sub CheckBox1_CheckedChanged(sender As Object, e As EventArgs) Handles CheckBox1.CheckedChanged
        If CheckBox1.Checked Then

            CheckBox2.Checked = False
            CheckBox4.Checked = False
        End If
    End Sub

    Private Sub CheckBox4_CheckedChanged(sender As Object, e As EventArgs) Handles CheckBox4.CheckedChanged
        If CheckBox4.Checked Then

            CheckBox2.Checked = False
            CheckBox1.Checked = False
        End If
    End Sub

    Private Sub CheckBox2_CheckedChanged(sender As Object, e As EventArgs) Handles CheckBox2.CheckedChanged
        If CheckBox2.Checked Then
            CheckBox1.Checked = False
            CheckBox4.Checked = False
        End If
    End Sub

    Private Sub FormclublogUpload_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        ' Builds cmdInsert once per form load; Button1_Click depends on this text and these
        ' parameter names existing before AddData runs.
        cmdInsert.CommandText = String.Format("UPDATE DB{0} SET clublog_qsl_sent=@clublog_qsl_sent WHERE CALLop=@CALLop and   DateNumber=@DateNumber  and  time_on=@time_on ", strcallbk)
        ' Clearing first prevents duplicate parameter names if Load runs again on the same
        ' command.
        cmdInsert.Parameters.Clear()
        cmdInsert.Parameters.Add("@clublog_qsl_sent", DbType.AnsiStringFixedLength)
        cmdInsert.Parameters.Add("@CALLop", DbType.AnsiStringFixedLength)
        cmdInsert.Parameters.Add("@DateNumber", DbType.AnsiStringFixedLength)
        cmdInsert.Parameters.Add("@time_on", DbType.AnsiStringFixedLength)

        Dim formattedTime As String

        ' Both date boxes start at today's date in yyyy/MM/dd, which produces a one-day range for
        ' CheckBox1 mode.
        formattedTime = DateTime.Now.ToString("yyyy/MM/dd", CultureInfo.GetCultureInfo("en-US"))
        Startd.Text = formattedTime
        Dim formattedTime1 As String

        formattedTime1 = DateTime.Now.ToString("yyyy/MM/dd", CultureInfo.GetCultureInfo("en-US"))
        Endd.Text = formattedTime1
        ' Stored login fields are read only when the settings database file exists; otherwise the
        ' text boxes stay empty.
        Dim dbPath As String = GetSavePatinfoh()
        If File.Exists(dbPath) Then
            Dim cmd As New SQLiteCommand(String.Format("SELECT * FROM info{0} ORDER BY id", strcallbk), cnn)
            If cnn.State <> ConnectionState.Open Then cnn.Open()
            Dim reader As SQLiteDataReader = cmd.ExecuteReader()

            ' Each row overwrites the boxes, so the row with the highest id supplies the final
            ' values.
            While reader.Read()
                clublogE.Text = reader("clublogE").ToString()
                clublogP.Text = reader("clublogP").ToString()
            End While
            reader.Close()
            cmd.Dispose()
            cnn.Close()
        End If

    End Sub

    ''' <summary>
    ''' Closes the form without exporting; FormClosed then closes con.
    ''' </summary>
    Private Sub Button2_Click(sender As Object, e As EventArgs) Handles Button2.Click
        Me.Close()
    End Sub

    ''' <summary>
    ''' Closes the shared log connection, which may have been left open by the count and update
    ''' steps.
    ''' </summary>
    Private Sub FormclublogUpload_FormClosed(sender As Object, e As FormClosedEventArgs) Handles Me.FormClosed
        con.Close()
    End Sub


End Class
