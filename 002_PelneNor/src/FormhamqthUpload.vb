' Exports logged contacts from a SQLite table to an ADIF (.ADI) file, uploads that file through
' the HamQTH page loaded in WebBrowser1, and then marks the exported rows as sent. The Load
' handler prepares the shared UPDATE command, sets both date boxes to today, and fills HAMGU and
' HAMGP from a stored info table. Button1_Click selects rows for one of three modes and binds them
' to DataGridView1. It writes the file, fills the web form, and uses the SendK thread to type the
' file path into the file chooser before submitting. It then calls AddData once per grid row
' inside one transaction. DataGridView1 is the single row source for both the file and the
' updates, so Load must run before any upload.
Imports System.Data.SQLite
Imports System.IO
Imports System.Globalization
Imports System.Text.RegularExpressions

Public Class FormhamqthUpload
    ReadOnly ver As String = My.Settings.VERSION
    Dim message As String
    ''' <summary>
    ''' One pooled connection, shared by the grid fill, the COUNT queries and the update
    ''' transaction. The database file name is built from strcallbk. Synchronous=Off and an
    ''' in-memory journal trade crash durability for write speed.
    ''' </summary>
    ReadOnly con As New SQLiteConnection(String.Format("Data Source= C:\BKHAMLOG\DB{0}.s3db; version=3;Pooling=True;Synchronous=Off;journal mode=Memory", strcallbk))
    Private InsertedCount As Integer = 0
    ''' <summary>
    ''' Bound to con but left empty here. Load supplies its UPDATE text and four parameters, and
    ''' Button1_Click attaches a transaction before AddData executes it.
    ''' </summary>
    ReadOnly cmdInsert As New SQLite.SQLiteCommand(String.Empty, con)
    Private Sub Button1_Click(sender As Object, e As EventArgs) Handles Button1.Click
        ' Nothing below runs unless CheckInternetConnection returns True.
        If CheckInternetConnection() Then
            ' Both fields are required before any mode runs. The later String.IsNullOrEmpty checks
            ' repeat only the HAMGU test.
            If (HAMGU.Text = String.Empty) Or (HAMGP.Text = String.Empty) Then
                message = "Must enter call sign."
                MsgBox(message, MsgBoxStyle.OkOnly, "Call Sign")
                Exit Sub
            End If
            ' Exactly one of three modes is expected: date range (CheckBox1), whole table
            ' (CheckBox2) or not yet sent (CheckBox4). Each branch repeats the same export, upload
            ' and mark steps and differs only in its WHERE filters.
            If CheckBox1.Checked = True Then
                If (String.IsNullOrEmpty(HAMGU.Text)) Then
                    message = "Must enter call sign."
                    MsgBox(message, MsgBoxStyle.OkOnly, "Call Sign")
                Else
                    Dim fecha As String = DateTime.Now.ToString("yyyy/MM/dd", CultureInfo.GetCultureInfo("en-US"))
                    fecha = Regex.Replace(fecha, "/", "")
                    ' Removing the slashes turns "2024/01/05" into "20240105". BETWEEN then
                    ' compares that text with DateNumber, including both end dates.
                    Dim Startd As String = Regex.Replace(Me.Startd.Text, "/", "")
                    Dim Endd As String = Regex.Replace(Me.Endd.Text, "/", "")
                    Dim sSQL9 As String = String.Format("SELECT CALLop,bands,modes,freq,DateNumber,time_on,Lfullname,submode FROM DB{0} WHERE [DateNumber] BETWEEN @Startd AND @Endd ", strcallbk)
                    ' Fill opens and closes con itself when it is closed. Binding the table makes
                    ' the grid columns follow the SELECT order, which the id array below and
                    ' AddData's cell indexes depend on.
                    Using cmd9 As New SQLiteDataAdapter(sSQL9, con)
                        cmd9.SelectCommand.Parameters.AddWithValue("@Startd", Startd)
                        cmd9.SelectCommand.Parameters.AddWithValue("@Endd", Endd)
                        Dim ds9 As New DataSet
                        cmd9.Fill(ds9, String.Format("DB{0}", strcallbk))
                        DataGridView1.DataSource = ds9.Tables(0)
                    End Using
                    ' "PELNENOR" is 8 characters, followed by a separating space. The version length is
                    ' computed, so a version of "1.2.3" gives <PROGRAM VERSION:5>.
                    Dim str4Begin As String = String.Format("<PROGRAMID:8>PELNENOR <PROGRAM VERSION:{0}>{1}{2}<eoh>", Len(ver), ver, vbNewLine)
                    Dim NOMFICH As String = (Regex.Replace(Me.Startd.Text, "/", "-"))
                    ' For a start date of "2024/01/05", the suggested name is strcallbk followed
                    ' by "-HamQTH-2024-01-05".
                    SaveFileDialog1.FileName = String.Format("{0}-HamQTH-{1}", strcallbk, NOMFICH)
                    SaveFileDialog1.Filter = "ADI files (*.ADI)|*.ADI"
                    ' Cancelling leaves the whole handler, so nothing is uploaded and no row is
                    ' marked.
                    If SaveFileDialog1.ShowDialog() <> DialogResult.OK Then Exit Sub
                    If (SaveFileDialog1.FileName) <> String.Empty Then
                        FileOpen(1, SaveFileDialog1.FileName, OpenMode.Output)
                        PrintLine(1, "ADIF Export from PELNENOR, conforming to ADIF standard specification V 2.00")
                        PrintLine(1, str4Begin)
                        Dim Data As String = String.Empty
                        ' id(col) gives the ADIF field name for grid column col. This relies on
                        ' the eight selected columns staying in this order: CALLop, bands, modes,
                        ' freq, DateNumber, time_on, Lfullname, submode.
                        Dim id(7) As String
                        id(0) = "CALL"
                        id(1) = "band"
                        id(2) = "mode"
                        id(3) = "freq"
                        id(4) = "qso_date"
                        id(5) = "time_on"
                        id(6) = "name"
                        id(7) = "submode"
                        ' Each grid row becomes one output line of " <name:length>value" fields
                        ' ending in <eor>.
                        For fila As Integer = 0 To DataGridView1.RowCount - 1
                            For col As Integer = 0 To DataGridView1.ColumnCount - 1
                                Dim a As Object = DataGridView1.Item(col, fila).Value
                                ' Any value that IsDate accepts is rewritten as year plus
                                ' zero-padded month and day. For example, 5 January 2024 gives
                                ' "2024" & "0" & "1" & "0" & "5" = "20240105".
                                If IsDate(a) Then
                                    Dim datestring5 As String = Convert.ToString(DateAndTime.Year(a)) & StrDup(2 - Len(DateAndTime.Month(a).ToString), "0") & DateAndTime.Month(a).ToString & StrDup(2 - Len(DateAndTime.Day(a).ToString), "0") & DateAndTime.Day(a).ToString
                                    a = datestring5
                                End If
                                ' Empty values, including DBNull (which Convert.ToString turns
                                ' into ""), are skipped, so no zero-length field is written.
                                If Len(Convert.ToString(a)) = "0" Then
                                    Continue For
                                End If
                                ' The length is the character count of the value. A mode of "SSB"
                                ' gives " <mode:3>SSB" and a freq of "14.200" gives "
                                ' <freq:6>14.200".
                                Data = Data + String.Format(" <{0}:{1}>{2}", id(col), Len(Convert.ToString(a)), Convert.ToString(a.ToString))
                            Next
                            PrintLine(1, Data + "<eor>")
                            ' Reset so the next row starts a fresh record.
                            Data = String.Empty
                        Next
                        FileClose(1)
                    End If
                    ' The page in WebBrowser1 must already contain elements with ids u, p and c,
                    ' otherwise GetElementById returns Nothing and these lines throw.
                    WebBrowser1.Document.GetElementById("u").InnerText = HAMGU.Text
                    WebBrowser1.Document.GetElementById("p").InnerText = HAMGP.Text
                    WebBrowser1.Document.GetElementById("c").InnerText = strcallbk

                    ' Only the first input of type file is examined. The Exit For below runs after
                    ' it whether or not its name is f.
                    For Each _HtmlElementsbyName As Object In Me.WebBrowser1.Document.GetElementsByTagName("input")
                        If _HtmlElementsbyName.GetAttribute("type") = "file" Then
                            If _HtmlElementsbyName.GetAttribute("name") = "f" Then
                                Dim t As Threading.Thread
                                ' The thread starts before the click so that it is already waiting
                                ' when the click opens the modal file chooser. SendK then types
                                ' the saved path and Enter into it.
                                t = New Threading.Thread(AddressOf SendK)
                                t.Start()
                                Using cmdR As New SQLiteCommand(String.Format(" SELECT COUNT(*) FROM DB{0} WHERE [DateNumber] BETWEEN @Startd AND @Endd", strcallbk), con)
                                    cmdR.Parameters.AddWithValue("@Startd", Startd)
                                    cmdR.Parameters.AddWithValue("@Endd", Endd)
                                    If con.State <> ConnectionState.Open Then
                                        con.Open()
                                    End If

                                    ' Arguments are evaluated left to right: the COUNT over the
                                    ' same filter as the grid runs first, then the click opens the
                                    ' chooser and blocks until SendK closes it. The message box
                                    ' appears only after that.
                                    MsgBox(String.Format("QSOs Send to HamQTH {0} {1} ", cmdR.ExecuteScalar, _HtmlElementsbyName.InvokeMember("click")))
                                End Using
                                ' By now the chooser has returned, so the worker is stopped and
                                ' send_log is clicked to submit the page.
                                t.Abort()
                                WebBrowser1.Document.GetElementById("send_log").InvokeMember("click")

                                ' Closing and then reopening leaves con open and free for
                                ' BeginTransaction, whatever state it was in before.
                                con.Close()
                                ' Value goes from 0 up to count minus 1 in the loop below, so it
                                ' never exceeds this Maximum.
                                ProgressBar1.Maximum = DataGridView1.Rows.Count - 0

                                If con.State <> ConnectionState.Open Then
                                    con.Open()
                                End If
                                ' FormDXclustbk.cmdConnect stays disabled while rows are marked.
                                ' It is re-enabled and pressed once the commit has finished.
                                FormDXclustbk.Button3.PerformClick()
                                FormDXclustbk.cmdConnect.Enabled = False
                                Dim rowIndex As Integer = 0
                                ' All UPDATEs share one transaction. If AddData throws, disposing
                                ' the uncommitted transaction rolls it back and no row is marked.
                                Using transactionTrace As SQLiteTransaction = con.BeginTransaction
                                    cmdInsert.Transaction = transactionTrace

                                    ' rowIndex, not Row, drives AddData. It starts at 0 and
                                    ' advances once per grid row, so it always matches the row
                                    ' being updated.
                                    For Each Row As DataGridViewRow In DataGridView1.Rows

                                        ProgressBar1.Value = rowIndex
                                        ' Shows the count before this row's update, so the label
                                        ' trails the work by one row.
                                        Label6.Text = InsertedCount
                                        AddData(rowIndex)
                                        rowIndex += 1
                                    Next
                                    transactionTrace.Commit()
                                End Using
                                MsgBox(String.Format(" QSOs UPDATE ", vbNewLine))
                                FormDXclustbk.cmdConnect.Enabled = True
                                FormDXclustbk.cmdConnect.PerformClick()
                                ' Closing raises FormClosed, which closes con.
                                Close()
                            End If
                            Exit For
                        End If

                    Next _HtmlElementsbyName
                End If
            ElseIf CheckBox2.Checked = True Then
                If (String.IsNullOrEmpty(HAMGU.Text)) Then
                    message = "Must enter call sign."
                    MsgBox(message, MsgBoxStyle.OkOnly, "Call Sign")
                Else
                    Dim fecha As String = DateTime.Now.ToString("yyyy/MM/dd", CultureInfo.GetCultureInfo("en-US"))
                    fecha = Regex.Replace(fecha, "/", "")
                    Dim Startd As String = Regex.Replace(Me.Startd.Text, "/", "")
                    Dim Endd As String = Regex.Replace(Me.Endd.Text, "/", "")
                    ' No WHERE clause, so every row in the table is exported, uploaded and later
                    ' marked as sent.
                    Dim sSQL9 As String = String.Format("SELECT CALLop,bands,modes,freq,DateNumber,time_on,Lfullname,submode FROM DB{0} ", strcallbk)
                    Using cmd9 As New SQLiteDataAdapter(sSQL9, con)
                        Dim ds9 As New DataSet
                        cmd9.Fill(ds9, String.Format("DB{0}", strcallbk))
                        DataGridView1.DataSource = ds9.Tables(0)
                    End Using
                    ' Same header layout as the CheckBox1 branch.
                    Dim str4Begin As String = String.Format("<PROGRAMID:8>PELNENOR <PROGRAM VERSION:{0}>{1} {2}<eoh>", Len(ver), ver, vbNewLine)
                    Dim NOMFICH As String = (Regex.Replace(Me.Startd.Text, "/", "-"))
                    SaveFileDialog1.FileName = String.Format("{0}-HamQTH-{1}", strcallbk, NOMFICH)
                    SaveFileDialog1.Filter = "ADI files (*.ADI)|*.ADI"
                    If SaveFileDialog1.ShowDialog() <> DialogResult.OK Then Exit Sub
                    If (SaveFileDialog1.FileName) <> String.Empty Then
                        FileOpen(1, SaveFileDialog1.FileName, OpenMode.Output)
                        PrintLine(1, "ADIF Export from PELNENOR, conforming to ADIF standard specification V 2.00")
                        PrintLine(1, str4Begin)
                        Dim Data As String = String.Empty
                        Dim id(7) As String
                        id(0) = "CALL"
                        id(1) = "band"
                        id(2) = "mode"
                        id(3) = "freq"
                        id(4) = "qso_date"
                        id(5) = "time_on"
                        id(6) = "name"
                        id(7) = "submode"
                        For fila As Integer = 0 To DataGridView1.RowCount - 1
                            For col As Integer = 0 To DataGridView1.ColumnCount - 1
                                Dim a As Object = DataGridView1.Item(col, fila).Value
                                If IsDate(a) Then
                                    Dim datestring5 As String = Convert.ToString(DateAndTime.Year(a)) & StrDup(2 - Len(DateAndTime.Month(a).ToString), "0") & DateAndTime.Month(a).ToString & StrDup(2 - Len(DateAndTime.Day(a).ToString), "0") & DateAndTime.Day(a).ToString
                                    a = datestring5
                                End If
                                If Len(Convert.ToString(a)) = "0" Then
                                    Continue For
                                End If
                                Data = Data + String.Format(" <{0}:{1}>{2}", id(col), Len(Convert.ToString(a)), Convert.ToString(a.ToString))
                            Next
                            PrintLine(1, Data + "<eor>")
                            Data = String.Empty
                        Next
                        FileClose(1)
                    End If
                    WebBrowser1.Document.GetElementById("u").InnerText = HAMGU.Text
                    WebBrowser1.Document.GetElementById("p").InnerText = HAMGP.Text
                    WebBrowser1.Document.GetElementById("c").InnerText = strcallbk

                    For Each _HtmlElementsbyName As Object In Me.WebBrowser1.Document.GetElementsByTagName("input")
                        If _HtmlElementsbyName.GetAttribute("type") = "file" Then
                            If _HtmlElementsbyName.GetAttribute("name") = "f" Then
                                Dim t As Threading.Thread
                                t = New Threading.Thread(AddressOf SendK)
                                t.Start()
                                ' Counts the whole table, matching the unfiltered grid.
                                Using cmdR As New SQLiteCommand(String.Format(" SELECT COUNT(*) FROM DB{0} ", strcallbk), con)
                                    If con.State <> ConnectionState.Open Then
                                        con.Open()
                                    End If

                                    MsgBox(String.Format("QSOs Send to HamQTH {0} {1} ", cmdR.ExecuteScalar, _HtmlElementsbyName.InvokeMember("click")))
                                End Using
                                t.Abort()
                                WebBrowser1.Document.GetElementById("send_log").InvokeMember("click")

                                con.Close()
                                ProgressBar1.Maximum = DataGridView1.Rows.Count - 0

                                If con.State <> ConnectionState.Open Then
                                    con.Open()
                                End If
                                FormDXclustbk.Button3.PerformClick()
                                FormDXclustbk.cmdConnect.Enabled = False
                                Dim rowIndex As Integer = 0
                                Using transactionTrace As SQLiteTransaction = con.BeginTransaction
                                    cmdInsert.Transaction = transactionTrace

                                    For Each Row As DataGridViewRow In DataGridView1.Rows

                                        ProgressBar1.Value = rowIndex
                                        Label6.Text = InsertedCount
                                        AddData(rowIndex)
                                        rowIndex += 1
                                    Next
                                    transactionTrace.Commit()
                                End Using
                                MsgBox(String.Format(" QSOs UPDATE ", vbNewLine))
                                FormDXclustbk.cmdConnect.Enabled = True
                                FormDXclustbk.cmdConnect.PerformClick()
                                Close()
                            End If
                            Exit For
                        End If

                    Next _HtmlElementsbyName
                End If
            ElseIf CheckBox4.Checked = True Then
                If (String.IsNullOrEmpty(HAMGU.Text)) Then
                    message = "Must enter call sign."
                    MsgBox(message, MsgBoxStyle.OkOnly, "Call Sign")
                Else
                    Dim fecha As String = DateTime.Now.ToString("yyyy/MM/dd", CultureInfo.GetCultureInfo("en-US"))
                    fecha = Regex.Replace(fecha, "/", "")
                    Dim Startd As String = Regex.Replace(Me.Startd.Text, "/", "")
                    Dim Endd As String = Regex.Replace(Me.Endd.Text, "/", "")
                    ' Selects only rows whose hamqth_qsl_sent is 'N'. AddData later sets these to
                    ' 'Y', so running this mode again skips what was already uploaded.
                    Dim sSQL9 As String = String.Format("SELECT CALLop,bands,modes,freq,DateNumber,time_on,Lfullname,submode FROM DB{0} WHERE hamqth_qsl_sent='N' ", strcallbk)
                    Using cmd9 As New SQLiteDataAdapter(sSQL9, con)
                        Dim ds9 As New DataSet
                        cmd9.Fill(ds9, String.Format("DB{0}", strcallbk))
                        DataGridView1.DataSource = ds9.Tables(0)
                    End Using
                    ' Same header layout as the CheckBox1 branch.
                    Dim str4Begin As String = String.Format("<PROGRAMID:8>PELNENOR <PROGRAM VERSION:{0}>{1}{2}<eoh>", Len(ver), ver, vbNewLine)
                    Dim NOMFICH As String = (Regex.Replace(Me.Startd.Text, "/", "-"))
                    SaveFileDialog1.FileName = String.Format("{0}-HamQTH-{1}", strcallbk, NOMFICH)
                    SaveFileDialog1.Filter = "ADI files (*.ADI)|*.ADI"
                    If SaveFileDialog1.ShowDialog() <> DialogResult.OK Then Exit Sub
                    If (SaveFileDialog1.FileName) <> String.Empty Then
                        FileOpen(1, SaveFileDialog1.FileName, OpenMode.Output)
                        PrintLine(1, "ADIF Export from PELNENOR, conforming to ADIF standard specification V 2.00")
                        PrintLine(1, str4Begin)
                        Dim Data As String = String.Empty
                        Dim id(7) As String
                        id(0) = "CALL"
                        id(1) = "band"
                        id(2) = "mode"
                        id(3) = "freq"
                        id(4) = "qso_date"
                        id(5) = "time_on"
                        id(6) = "name"
                        id(7) = "submode"
                        For fila As Integer = 0 To DataGridView1.RowCount - 1
                            For col As Integer = 0 To DataGridView1.ColumnCount - 1
                                Dim a As Object = DataGridView1.Item(col, fila).Value
                                If IsDate(a) Then
                                    Dim datestring5 As String = Convert.ToString(DateAndTime.Year(a)) & StrDup(2 - Len(DateAndTime.Month(a).ToString), "0") & DateAndTime.Month(a).ToString & StrDup(2 - Len(DateAndTime.Day(a).ToString), "0") & DateAndTime.Day(a).ToString
                                    a = datestring5
                                End If
                                If Len(Convert.ToString(a)) = "0" Then
                                    Continue For
                                End If
                                Data = Data + String.Format(" <{0}:{1}>{2}", id(col), Len(Convert.ToString(a)), Convert.ToString(a.ToString))
                            Next
                            PrintLine(1, Data + "<eor>")
                            Data = String.Empty
                        Next
                        FileClose(1)
                    End If
                    WebBrowser1.Document.GetElementById("u").InnerText = HAMGU.Text
                    WebBrowser1.Document.GetElementById("p").InnerText = HAMGP.Text
                    WebBrowser1.Document.GetElementById("c").InnerText = strcallbk

                    For Each _HtmlElementsbyName As Object In Me.WebBrowser1.Document.GetElementsByTagName("input")
                        If _HtmlElementsbyName.GetAttribute("type") = "file" Then
                            If _HtmlElementsbyName.GetAttribute("name") = "f" Then
                                Dim t As Threading.Thread
                                t = New Threading.Thread(AddressOf SendK)
                                t.Start()

                                ' Uses the same 'N' filter as the grid, so the reported count
                                ' equals the number of rows exported.
                                Using cmdR As New SQLiteCommand(String.Format(" SELECT COUNT(*) FROM DB{0} WHERE hamqth_qsl_sent='N' ", strcallbk), con)
                                    If con.State <> ConnectionState.Open Then
                                        con.Open()
                                    End If

                                    MsgBox(String.Format("QSOs Send to HamQTH {0} {1} ", cmdR.ExecuteScalar, _HtmlElementsbyName.InvokeMember("click")))
                                End Using
                                t.Abort()
                                WebBrowser1.Document.GetElementById("send_log").InvokeMember("click")

                                con.Close()
                                ProgressBar1.Maximum = DataGridView1.Rows.Count - 0

                                If con.State <> ConnectionState.Open Then
                                    con.Open()
                                End If
                                FormDXclustbk.Button3.PerformClick()
                                FormDXclustbk.cmdConnect.Enabled = False
                                Dim rowIndex As Integer = 0
                                Using transactionTrace As SQLiteTransaction = con.BeginTransaction
                                    cmdInsert.Transaction = transactionTrace

                                    For Each Row As DataGridViewRow In DataGridView1.Rows

                                        ProgressBar1.Value = rowIndex
                                        Label6.Text = InsertedCount
                                        AddData(rowIndex)
                                        rowIndex += 1
                                    Next
                                    transactionTrace.Commit()
                                End Using
                                MsgBox(String.Format(" QSOs UPDATE ", vbNewLine))
                                FormDXclustbk.cmdConnect.Enabled = True
                                FormDXclustbk.cmdConnect.PerformClick()
                                Close()
                            End If
                            Exit For
                        End If

                    Next _HtmlElementsbyName
                End If

            Else
                ' Reached when none of the three mode boxes is checked.
                MsgBox("Error")
            End If
        Else
            ' Shown when CheckInternetConnection returns False; no file is written.
            MsgBox("Computer is not connected to the internet !!!")
        End If
    End Sub

    ''' <summary>
    ''' Runs off the UI thread while the file chooser is open. It waits 1000 ms for the chooser to
    ''' appear, then types the saved path and Enter into whichever window is active. In SendKeys,
    ''' the characters + ^ % ~ ( ) { } [ ] have special meaning, so each is enclosed in braces to be
    ''' typed literally.
    ''' </summary>
    Private Sub SendK()
        System.Threading.Thread.Sleep(1000)
        ' SaveFileDialog1.FileName still holds the path chosen in Button1_Click when this worker
        ' reads it.
        System.Windows.Forms.SendKeys.SendWait(Regex.Replace(SaveFileDialog1.FileName, "[+^%~(){}\[\]]", "{$0}"))
        System.Windows.Forms.SendKeys.SendWait(vbCr)
    End Sub
    ''' <summary>
    ''' Marks grid row i as sent using the command prepared in Load. It must run while con is open
    ''' and cmdInsert.Transaction is set, which Button1_Click arranges before its loop.
    ''' </summary>
    Private Sub AddData(ByVal i As Integer)
        Debug.Print(String.Format("{0} | Start Add :{1:mm:ssss}", i, Now()))
        ' Every matched record is set to 'Y', whichever mode selected it.
        cmdInsert.Parameters("@hamqth_qsl_sent").Value = "Y"
        ' Cells 0, 4 and 5 are CALLop, DateNumber and time_on in the SELECT order. Together they
        ' form the WHERE key of the UPDATE.
        cmdInsert.Parameters("@CALLop").Value = DataGridView1.Rows(i).Cells(0).Value
        cmdInsert.Parameters("@DateNumber").Value = DataGridView1.Rows(i).Cells(4).Value
        ' time_on is trimmed before the equality match. A stored value with surrounding spaces
        ' would therefore not match.
        cmdInsert.Parameters("@time_on").Value = Trim(Convert.ToString(DataGridView1.Rows(i).Cells(5).Value))
        ' If no record matches, nothing changes and no error is raised. If several records share
        ' the key, all of them are set.
        cmdInsert.ExecuteNonQuery()
        ' Pumps pending messages so the progress bar and label repaint during the loop.
        Application.DoEvents()
        InsertedCount += 1
    End Sub
    ''' <summary>
    ''' Checking one mode box clears the other two. Clearing a box fires its own handler, which does
    ''' nothing when unchecked. All three can still be cleared, which leads to the "Error" message.
    ''' </summary>
    Private Sub CheckBox1_CheckedChanged(sender As Object, e As EventArgs) Handles CheckBox1.CheckedChanged
        If CheckBox1.Checked = True Then
            CheckBox2.Checked = False
            CheckBox4.Checked = False
        End If
    End Sub


    Private Sub CheckBox4_CheckedChanged(sender As Object, e As EventArgs) Handles CheckBox4.CheckedChanged
        If CheckBox4.Checked = True Then
            CheckBox2.Checked = False
            CheckBox1.Checked = False
        End If
    End Sub

    Private Sub CheckBox2_CheckedChanged(sender As Object, e As EventArgs) Handles CheckBox2.CheckedChanged
        If CheckBox2.Checked = True Then
            CheckBox1.Checked = False
            CheckBox4.Checked = False
        End If
    End Sub

    Private Sub FormclublogUpload_Load(sender As Object, e As EventArgs) Handles Me.Load
        ' The UPDATE is prepared once per form load, and AddData only changes the parameter
        ' values. The table name comes from strcallbk, like the SELECT queries.
        cmdInsert.CommandText = String.Format("UPDATE DB{0} SET hamqth_qsl_sent=@hamqth_qsl_sent WHERE CALLop=@CALLop and   DateNumber=@DateNumber  and  time_on=@time_on ", strcallbk)
        cmdInsert.Parameters.Clear()
        cmdInsert.Parameters.Add("@hamqth_qsl_sent", DbType.AnsiStringFixedLength)
        cmdInsert.Parameters.Add("@CALLop", DbType.AnsiStringFixedLength)
        cmdInsert.Parameters.Add("@DateNumber", DbType.AnsiStringFixedLength)
        cmdInsert.Parameters.Add("@time_on", DbType.AnsiStringFixedLength)
        ' The en-US culture makes "/" the date separator, so the slash removal in Button1_Click
        ' always yields yyyyMMdd text.
        Dim fecha As String = DateTime.Now.ToString("yyyy/MM/dd", CultureInfo.GetCultureInfo("en-US"))
        ' Both boxes default to today, so CheckBox1 mode starts out selecting only today's
        ' records.
        Startd.Text = fecha
        Dim fech As String = DateTime.Now.ToString("yyyy/MM/dd", CultureInfo.GetCultureInfo("en-US"))
        Endd.Text = fech

        Dim PathSav As String = GetSavePatinfoh()
        ' When the file at GetSavePatinfoh's path is missing, HAMGU and HAMGP keep whatever they
        ' held.
        If IO.File.Exists(PathSav) Then
            Dim conI As SQLiteConnection = GetConinfo()
            Dim sSQLinfo As String = String.Format("SELECT * FROM info{0} ORDER BY id", strcallbk)
            Dim cmdI As New SQLiteCommand(sSQLinfo, conI)
            If conI.State <> ConnectionState.Open Then
                conI.Open()
            End If
            Dim readinfo As SQLiteDataReader = cmdI.ExecuteReader
            ' Each row overwrites both fields, so the row with the highest id wins. With no rows,
            ' the fields are left as they were.
            While (readinfo.Read())
                HAMGU.Text = readinfo("hamqthu").ToString
                HAMGP.Text = readinfo("hamqthp").ToString
            End While
            readinfo.Close()
            cmdI.Dispose()
            conI.Close()
        End If
    End Sub

    ''' <summary>
    ''' Releases the shared connection whether the form closes after an upload or through Button2.
    ''' </summary>
    Private Sub FormhamqthUpload_FormClosed(sender As Object, e As FormClosedEventArgs) Handles Me.FormClosed
        con.Close()
    End Sub

    ''' <summary>
    ''' Closes without exporting, uploading or marking anything.
    ''' </summary>
    Private Sub Button2_Click(sender As Object, e As EventArgs) Handles Button2.Click
        Close()
    End Sub
End Class
