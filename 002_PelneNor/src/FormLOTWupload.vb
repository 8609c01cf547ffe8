' Exports logged contacts from the SQLite table DB{strcallbk} into an ADIF file, hands that file
' to the TQSL program for upload, and then marks the exported contacts as sent. On load, the form
' reads the login and TQSL folder values from a separate info database and prepares one reusable
' UPDATE command. The export button picks one of three row sets, according to which checkbox is
' ticked: a date range, the whole table, or rows whose lotw_qsl_sent is 'N'. The chosen rows are
' bound to DataGridView1, which serves both as the source for the ADIF writer and as the list
' AddData walks to set lotw_qsl_sent to 'Y' inside one transaction. All these queries share the
' connection con, which is closed when the form closes.
Imports System.Data.SQLite
Imports System.IO

Public Class FormLOTWupload

    ''' <summary>
    ''' Ticking this box clears the other two, so at most one export mode is chosen at a time.
    ''' Unticking it leaves the others unchanged, so all three can end up cleared, a case
    ''' Exadf_Click answers with an error box.
    ''' </summary>
    Private Sub CheckBox1_CheckedChanged(sender As Object, e As EventArgs) Handles CheckBox1.CheckedChanged
        If CheckBox1.Checked = True Then
            CheckBox2.Checked = False
            CheckBox4.Checked = False
        End If

    End Sub

    ''' <summary>
    ''' Same mutual exclusion as CheckBox1, for the mode that exports only rows still marked 'N'.
    ''' </summary>
    Private Sub CheckBox4_CheckedChanged(sender As Object, e As EventArgs) Handles CheckBox4.CheckedChanged
        If CheckBox4.Checked = True Then
            CheckBox2.Checked = False
            CheckBox1.Checked = False
        End If

    End Sub

    ''' <summary>
    ''' Same mutual exclusion for the whole-table mode. Clearing another box raises that box's
    ''' handler too, but the handler does nothing when its box is unticked, so the handlers do not
    ''' loop.
    ''' </summary>
    Private Sub CheckBox2_CheckedChanged(sender As Object, e As EventArgs) Handles CheckBox2.CheckedChanged
        If CheckBox2.Checked = True Then
            CheckBox1.Checked = False
            CheckBox4.Checked = False
        End If
    End Sub

    ''' <summary>
    ''' Version text written into the ADIF header, where its character count becomes the PROGRAM
    ''' VERSION field length.
    ''' </summary>
    Private ReadOnly ver As String = My.Settings.VERSION
    Private message As String

    Private Sub FormclublogUpload_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        ' The UPDATE is built once here and reused by AddData for every row, which only swaps the
        ' parameter values. A contact is matched by call, date number and start time together, so
        ' all rows sharing those three values are marked at once.
        cmdInsert.CommandText = String.Format("UPDATE DB{0} SET lotw_qsl_sent=@lotw_qsl_sent WHERE CALLop=@CALLop and   DateNumber=@DateNumber  and  time_on=@time_on ", strcallbk)

        cmdInsert.Parameters.Clear()

        cmdInsert.Parameters.Add("@lotw_qsl_sent", DbType.AnsiStringFixedLength)
        cmdInsert.Parameters.Add("@CALLop", DbType.AnsiStringFixedLength)
        cmdInsert.Parameters.Add("@DateNumber", DbType.AnsiStringFixedLength)
        cmdInsert.Parameters.Add("@time_on", DbType.AnsiStringFixedLength)

        ' The en-US culture fixes the separator in the custom format as a slash, so the boxes read
        ' yyyy/MM/dd whatever the regional settings; the export later strips those slashes.
        Dim cul = Globalization.CultureInfo.GetCultureInfo("en-US")

        ' Both range ends default to today, so an unchanged range exports only the current day's
        ' contacts.
        Dim datestr = Date.Now.ToString("yyyy/MM/dd", cul)
        Startd.Text = datestr
        Dim datestr2 = Date.Now.ToString("yyyy/MM/dd", cul)
        Endd.Text = datestr2
        Dim path As String
        path = String.Format("C:\BKHAMLOG\settings\info{0}.s3db", strcallbk)

        ' Without the info database the three fields stay empty, and the export button then stops
        ' at its empty-field check.
        If System.IO.File.Exists(path) = True Then

            Dim reader As SQLite.SQLiteDataReader
            Dim conn = GetConinfo()

            ' Reads every row of the info table in id order, over the connection returned by
            ' GetConinfo, which is opened only if it is not already open.
            Dim cmd As SQLiteCommand = New SQLiteCommand(String.Format("SELECT * FROM info{0} ORDER BY id", strcallbk), conn)
            If conn.State <> ConnectionState.Open Then
                conn.Open()

            End If

            reader = cmd.ExecuteReader()


            ' Each row overwrites the same boxes, so when there are several rows the one with the
            ' highest id wins.
            While reader.Read

                lotwu.Text = reader("lotwname").ToString
                lotwp.Text = reader("lotwpas").ToString
                TQSL.Text = reader("TQSL")

            End While
            ' Reader, command and the GetConinfo connection are released here; that connection is
            ' separate from con.
            reader.Close()
            cmd.Dispose()
            conn.Close()
        End If

    End Sub

    Private Sub Button2_Click(sender As Object, e As EventArgs) Handles Button2.Click

        Me.Close()

    End Sub

    ''' <summary>
    ''' Closes the shared connection that the export branches open on demand.
    ''' </summary>
    Private Sub FormLOTWupload_FormClosed(sender As Object, e As FormClosedEventArgs) Handles Me.FormClosed
        con.Close()
    End Sub
    ''' <summary>
    ''' Count of rows AddData has updated. It is shown in Label6 before each update, so the label
    ''' trails by one, and nothing in this form resets it.
    ''' </summary>
    Private InsertedCount As Integer = 0
    ''' <summary>
    ''' Single connection used by the form's queries and by cmdInsert; the branches open it when
    ''' needed, and FormClosed closes it.
    ''' </summary>
    Private ReadOnly con As SQLiteConnection = New SQLiteConnection(String.Format("Data Source= C:\BKHAMLOG\DB{0}.s3db; version=3;Pooling=True;Synchronous=Off;journal mode=Memory", strcallbk))
    ''' <summary>
    ''' Starts with empty text; Load fills in the UPDATE statement and its four parameters before
    ''' any export can run.
    ''' </summary>
    Private ReadOnly cmdInsert As SQLiteCommand = New SQLiteCommand(String.Empty, con)

    Private Sub Exadf_Click(sender As Object, e As EventArgs) Handles exadf.Click

        ' Three gates run before any mode: an internet check, non-empty login, password and TQSL
        ' folder fields, and tqsl.exe present under the Program Files TrustedQSL folder.
        If CheckInternetConnection() Then
        Else
            MsgBox("Computer is not connected to the internet !!!")
            Exit Sub
        End If

        ' If any one of the three fields is empty, the export stops here.
        If lotwu.Text = String.Empty Or lotwp.Text = String.Empty Or TQSL.Text = String.Empty Then
            message = "Must enter call sign."
            MsgBox(message, , "Call Sign")
            Exit Sub
        Else

        End If

        If My.Computer.FileSystem.FileExists(Environment.GetFolderPath(Environment.SpecialFolder.ProgramFiles) & "\TrustedQSL\tqsl.exe") Then

        Else
            MsgBox("Please Download TQSL ")
            Exit Sub
        End If

        ' Date-range mode: only contacts whose DateNumber lies between the two boxes are exported
        ' and later marked.
        If CheckBox1.Checked = True Then

            If String.IsNullOrEmpty(lotwu.Text) Then
                message = "Must enter call sign."
                MsgBox(message, , "Call Sign")
                Exit Sub
            Else


                ' Removing the slashes turns yyyy/MM/dd into yyyyMMdd, the form compared against
                ' DateNumber; BETWEEN includes both ends. dat keeps the parts separated by dashes
                ' and is used only to name the file.
                Dim Sdat As String = System.Text.RegularExpressions.Regex.Replace(Startd.Text, "/", "")
                Dim Edat As String = System.Text.RegularExpressions.Regex.Replace(Endd.Text, "/", "")
                Dim dat = System.Text.RegularExpressions.Regex.Replace(Startd.Text, "/", "-")

                ' Column order matters: the ADIF loop maps column j to arradif(j), and AddData
                ' reads cells 0, 3 and 4 as call, date number and start time.
                Dim adifiledat = (String.Format("SELECT CALLop,bands,modes,DateNumber,time_on,dxcc,country,PFX,cqz,ituz,GRIDSQUARE,Lfullname,submode FROM DB{0} WHERE [DateNumber] BETWEEN @Sdat AND @Edat ", strcallbk))

                Using sda As New SQLiteDataAdapter(adifiledat, con)
                    sda.SelectCommand.Parameters.AddWithValue("@Sdat", Sdat)
                    sda.SelectCommand.Parameters.AddWithValue("@Edat", Edat)
                    Dim ds = New DataSet
                    sda.Fill(ds, String.Format("DB{0}", strcallbk))
                    ' The writer and AddData both read the grid, so the rows bound here are
                    ' exactly the rows exported and later marked.
                    DataGridView1.DataSource = ds.Tables(0)
                End Using

                ' PROGRAMID:8 matches the eight characters of PELNENOR; the version length is
                ' computed, so the header stays consistent when the setting changes.
                Dim adifheader As String = $"<PROGRAMID:8>PELNENOR <PROGRAM VERSION:{Len(ver)}>{ver}{vbCrLf}<eoh>"


                SaveFileDialog1.FileName = $"{strcallbk}-LOTW-{dat}"
                SaveFileDialog1.Filter = "ADI files (*.ADI)|*.ADI"
                ' Cancelling here leaves both the file system and the database untouched, because
                ' nothing has been written or updated yet.
                If SaveFileDialog1.ShowDialog() <> DialogResult.OK Then Exit Sub

                If SaveFileDialog1.FileName <> String.Empty Then

                    ' Output mode creates the file, or truncates an existing one, under file
                    ' number 1, the same number every PrintLine and FileClose below uses.
                    FileOpen(1, SaveFileDialog1.FileName, OpenMode.Output)
                    Try
                    PrintLine(1, "ADIF Export from PELNENOR, conforming to ADIF standard specification V 2.00")
                    PrintLine(1, adifheader)
                    Dim Writeadif As String = String.Empty
                    ' Index j names the ADIF field for grid column j, so these thirteen names must
                    ' follow the SELECT column order; DateNumber goes out as qso_date and
                    ' Lfullname as name.
                    Dim arradif(12) As String

                    arradif(0) = "CALL"
                    arradif(1) = "band"
                    arradif(2) = "mode"
                    arradif(3) = "qso_date"
                    arradif(4) = "time_on"
                    arradif(5) = "dxcc"
                    arradif(6) = "country"
                    arradif(7) = "PFX"
                    arradif(8) = "cqz"
                    arradif(9) = "ituz"
                    arradif(10) = "GRIDSQUARE"
                    arradif(11) = "name"
                    arradif(12) = "submode"

                    For r As Integer = 0 To DataGridView1.RowCount - 1
                        For j As Integer = 0 To DataGridView1.ColumnCount - 1


                            ' Values are trimmed so that surrounding spaces are neither written
                            ' nor counted in the field length.
                            Dim V = Trim(Convert.ToString(DataGridView1(j, r).Value))

                            ' A value that parses as a date is rewritten as yyyyMMdd. StrDup pads
                            ' month and day, so month 3 gets 2 - 1 = 1 zero and becomes 03.
                            If IsDate(V) Then
                                Dim dllll = (String.Concat(DateAndTime.Year(V).ToString, StrDup((2 - Len(DateAndTime.Month(V).ToString)), "0") & DateAndTime.Month(V).ToString & StrDup((2 - Len(DateAndTime.Day(V).ToString)), "0") & DateAndTime.Day(V).ToString))
                                V = dllll
                            End If

                            ' Empty values are skipped, so no zero-length field is written for
                            ' them.
                            If Len(Convert.ToString(V)) = "0" Then
                                Continue For
                            Else
                                ' Each field is appended as <name:length>value; for example, a
                                ' band value 20M becomes " <band:3>20M". Each grid row becomes one
                                ' line ending in <eor>.
                                Writeadif &= $" <{arradif(j)}:{Len(Convert.ToString(V))}>{Convert.ToString(V.ToString())}"
                                Continue For
                            End If

                        Next
                        PrintLine(1, Writeadif & "<eor>")
                        Writeadif = String.Empty

                    Next

                    Finally
                        ' Finally releases file number 1 even if a write throws, so a later
                        ' FileOpen on number 1 is not blocked.
                        FileClose(1)
                    End Try

                    ' The count repeats the date filter against the table, so the figure shown is
                    ' the number of matching contacts.
                    Using cmdCount As SQLiteCommand = New SQLiteCommand(String.Format(" SELECT COUNT(*) FROM DB{0} WHERE [DateNumber] BETWEEN @Sdat AND @Edat", strcallbk), con)
                        cmdCount.Parameters.AddWithValue("@Sdat", Sdat)
                        cmdCount.Parameters.AddWithValue("@Edat", Edat)
                        ' con may still be closed here, because the DataAdapter opens and closes
                        ' the connection itself when it finds it closed.
                        If con.State <> ConnectionState.Open Then
                            con.Open()
                        End If

                        MsgBox($"QSOs Send to LOTW   {cmdCount.ExecuteScalar()}  ")
                    End Using

                    ' Unlike the earlier Program Files check, this one uses the folder typed into
                    ' the TQSL box, and the program is started from that folder.
                    If My.Computer.FileSystem.FileExists(TQSL.Text & "\tqsl.exe") Then


                        ' /u uploads, /d skips the date-range prompt and /l selects the TQSL
                        ' station location named strcallbk. The export waits for tqsl to exit,
                        ' and the contacts below are marked sent only when its exit code is 0.
                        Using tqslProc As Process = Process.Start($"{TQSL.Text}\tqsl.exe", $" /d /u /l  {strcallbk}   ""{SaveFileDialog1.FileName}""  ")
                            tqslProc.WaitForExit()
                            If tqslProc.ExitCode <> 0 Then Exit Sub
                        End Using

                    Else
                        MsgBox("Must enterPath TQSL or Download TQSL ")
                        Exit Sub
                    End If

                    con.Close()

                    ' Value is set before each update, from 0 up to the row count minus one, which
                    ' stays within this maximum.
                    ProgressBar1.Maximum = DataGridView1.Rows.Count - 0

                    If con.State <> ConnectionState.Open Then
                        con.Open()
                    End If

                    ' The other form's Button3 is clicked and its cmdConnect disabled for the
                    ' duration of the update; after the commit, cmdConnect is enabled again and
                    ' clicked.
                    FormDXclustbk.Button3.PerformClick()
                    FormDXclustbk.cmdConnect.Enabled = False

                    Dim i As Integer = 0

                    ' All updates share one transaction and are committed together. If AddData
                    ' throws, Commit is never reached and disposing the transaction leaves every
                    ' row unmarked.
                    Using transaction As SQLiteTransaction = con.BeginTransaction
                        cmdInsert.Transaction = transaction
                        ' Rows are addressed by the counter i, which AddData uses to read the
                        ' cells; i matches the For Each position because both start at row 0.
                        For Each row As DataGridViewRow In DataGridView1.Rows

                            ' Add data to table
                            ProgressBar1.Value = i
                            Label6.Text = InsertedCount
                            AddData(i)
                            i += 1

                        Next
                        transaction.Commit()
                    End Using

                    MsgBox(String.Format(" QSOs UPDATE ", vbCrLf))

                    FormDXclustbk.cmdConnect.Enabled = True
                    FormDXclustbk.cmdConnect.PerformClick()
                End If

            End If

            ' Closing the form raises FormClosed, which closes con.
            Me.Close()
        ElseIf CheckBox2.Checked = True Then

            ' Whole-table mode follows the same export, count, upload and marking steps as the
            ' date-range mode, but without a row filter.
            If String.IsNullOrEmpty(lotwu.Text) Then
                message = "Must enter call sign."
                MsgBox(message, , "Call Sign")
                Exit Sub
            Else

                Dim Sdat As String = System.Text.RegularExpressions.Regex.Replace(Startd.Text, "/", "")
                Dim Edat As String = System.Text.RegularExpressions.Regex.Replace(Endd.Text, "/", "")

                ' With no WHERE clause, every contact in the table is exported and later set to
                ' 'Y', whatever its current lotw_qsl_sent value.
                Dim adifiledat = (String.Format("SELECT CALLop,bands,modes,DateNumber,time_on,dxcc,country,PFX,cqz,ituz,GRIDSQUARE,Lfullname,submode FROM DB{0} ", strcallbk))

                Using sda As New SQLiteDataAdapter(adifiledat, con)
                    Dim ds = New DataSet
                    sda.Fill(ds, String.Format("DB{0}", strcallbk))
                    DataGridView1.DataSource = ds.Tables(0)
                End Using

                ' This header puts a space after the version, before the line break; the length
                ' field still counts only the version itself.
                Dim adifheader As String = $"<PROGRAMID:8>PELNENOR <PROGRAM VERSION:{Len(ver)}>{ver} {vbCrLf}<eoh>"
                ' In this mode the start date only names the file; it does not filter the rows.
                Dim dat = System.Text.RegularExpressions.Regex.Replace(Startd.Text, "/", "-")

                SaveFileDialog1.FileName = $"{strcallbk}-LOTW-{dat}"
                SaveFileDialog1.Filter = "ADI files (*.ADI)|*.ADI"
                If SaveFileDialog1.ShowDialog() <> DialogResult.OK Then Exit Sub

                If SaveFileDialog1.FileName <> String.Empty Then

                    FileOpen(1, SaveFileDialog1.FileName, OpenMode.Output)
                    PrintLine(1, "ADIF Export from PELNENOR, conforming to ADIF standard specification V 2.00")
                    PrintLine(1, adifheader)
                    Dim Writeadif As String = String.Empty
                    Dim arradif(12) As String

                    arradif(0) = "CALL"
                    arradif(1) = "band"
                    arradif(2) = "mode"
                    arradif(3) = "qso_date"
                    arradif(4) = "time_on"
                    arradif(5) = "dxcc"
                    arradif(6) = "country"
                    arradif(7) = "PFX"
                    arradif(8) = "cqz"
                    arradif(9) = "ituz"
                    arradif(10) = "GRIDSQUARE"
                    arradif(11) = "name"
                    arradif(12) = "submode"

                    For r As Integer = 0 To DataGridView1.RowCount - 1
                        For j As Integer = 0 To DataGridView1.ColumnCount - 1


                            ' Unlike the date-range loop, values are not trimmed here, so any
                            ' surrounding spaces are written out and counted in the field length.
                            Dim V = DataGridView1(j, r).Value

                            If IsDate(V) Then
                                Dim dllll = (String.Concat(DateAndTime.Year(V).ToString, StrDup((2 - Len(DateAndTime.Month(V).ToString)), "0") & DateAndTime.Month(V).ToString & StrDup((2 - Len(DateAndTime.Day(V).ToString)), "0") & DateAndTime.Day(V).ToString))
                                V = dllll
                            End If

                            If Len(Convert.ToString(V)) = "0" Then
                                Continue For
                            Else
                                Writeadif &= $" <{arradif(j)}:{Len(Convert.ToString(V))}>{Convert.ToString(V.ToString())}"
                                Continue For
                            End If

                        Next

                        PrintLine(1, Writeadif & "<eor>")
                        Writeadif = String.Empty

                    Next

                    FileClose(1)

                End If

                ' Counting the table with no filter matches the unfiltered SELECT above.
                Using cmdCount As SQLiteCommand = New SQLiteCommand(String.Format(" SELECT COUNT(*) FROM DB{0}", strcallbk), con)
                    cmdCount.Parameters.AddWithValue("@Sdat", Sdat)
                    cmdCount.Parameters.AddWithValue("@Edat", Edat)
                    If con.State <> ConnectionState.Open Then
                        con.Open()
                    End If
                    MsgBox($"QSOs Send to LOTW   {cmdCount.ExecuteScalar()}  ")
                End Using

                If My.Computer.FileSystem.FileExists(TQSL.Text & "\tqsl.exe") Then


                    ' A nonzero TQSL exit code leaves the whole table as it was, because the
                    ' marking below is skipped.
                    Using tqslProc As Process = Process.Start($"{TQSL.Text}\tqsl.exe", $" /d /u /l  {strcallbk}   ""{SaveFileDialog1.FileName}""  ")
                        tqslProc.WaitForExit()
                        If tqslProc.ExitCode <> 0 Then Exit Sub
                    End Using

                Else
                    MsgBox("Must enterPath TQSL or Download TQSL ")
                    Exit Sub
                End If

                con.Close()

                ProgressBar1.Maximum = DataGridView1.Rows.Count - 0

                If con.State <> ConnectionState.Open Then
                    con.Open()
                End If

                FormDXclustbk.Button3.PerformClick()
                FormDXclustbk.cmdConnect.Enabled = False

                Dim i As Integer = 0

                ' One transaction marks every row in the grid; the progress and counter handling
                ' is the same as in the date-range mode.
                Using transaction As SQLiteTransaction = con.BeginTransaction
                    cmdInsert.Transaction = transaction
                    For Each row As DataGridViewRow In DataGridView1.Rows

                        ' Add data to table
                        ProgressBar1.Value = i
                        Label6.Text = InsertedCount
                        AddData(i)
                        i += 1

                    Next
                    transaction.Commit()
                End Using

                MsgBox(String.Format(" QSOs UPDATE ", vbCrLf))

                FormDXclustbk.cmdConnect.Enabled = True
                FormDXclustbk.cmdConnect.PerformClick()

            End If

            Me.Close()
        ElseIf CheckBox4.Checked = True Then

            ' Unsent-only mode: the rows are picked by their lotw_qsl_sent value rather than by
            ' date.
            If String.IsNullOrEmpty(lotwu.Text) Then
                message = "Must enter call sign."
                MsgBox(message, , "Call Sign")
                Exit Sub
            Else

                Dim Sdat As String = System.Text.RegularExpressions.Regex.Replace(Startd.Text, "/", "")
                Dim Edat As String = System.Text.RegularExpressions.Regex.Replace(Endd.Text, "/", "")


                ' Only rows whose lotw_qsl_sent equals 'N' are selected, so rows with any other
                ' value, NULL included, are neither exported nor marked.
                Dim adifiledat = (String.Format("SELECT CALLop,bands,modes,DateNumber,time_on,dxcc,country,PFX,cqz,ituz,GRIDSQUARE,Lfullname,submode FROM DB{0} WHERE lotw_qsl_sent='N' ", strcallbk))

                Using sda As New SQLiteDataAdapter(adifiledat, con)
                    Dim ds = New DataSet
                    sda.Fill(ds, String.Format("DB{0}", strcallbk))
                    DataGridView1.DataSource = ds.Tables(0)
                End Using

                Dim adifheader As String = $"<PROGRAMID:8>PELNENOR <PROGRAM VERSION:{Len(ver)}>{ver}{vbCrLf}<eoh>"
                ' The date box only names the file in this mode; it does not filter the rows.
                Dim dat = System.Text.RegularExpressions.Regex.Replace(Startd.Text, "/", "-")

                SaveFileDialog1.FileName = $"{strcallbk}-LOTW-{dat}"

                SaveFileDialog1.Filter = "ADI files (*.ADI)|*.ADI"
                If SaveFileDialog1.ShowDialog() <> DialogResult.OK Then Exit Sub

                If SaveFileDialog1.FileName <> String.Empty Then

                    FileOpen(1, SaveFileDialog1.FileName, OpenMode.Output)
                    PrintLine(1, "ADIF Export from PELNENOR, conforming to ADIF standard specification V 2.00")
                    PrintLine(1, adifheader)
                    Dim Writeadif As String = String.Empty
                    Dim arradif(12) As String

                    arradif(0) = "CALL"
                    arradif(1) = "band"
                    arradif(2) = "mode"
                    arradif(3) = "qso_date"
                    arradif(4) = "time_on"
                    arradif(5) = "dxcc"
                    arradif(6) = "country"
                    arradif(7) = "PFX"
                    arradif(8) = "cqz"
                    arradif(9) = "ituz"
                    arradif(10) = "GRIDSQUARE"
                    arradif(11) = "name"
                    arradif(12) = "submode"

                    For r As Integer = 0 To DataGridView1.RowCount - 1
                        For j As Integer = 0 To DataGridView1.ColumnCount - 1


                            Dim V = DataGridView1(j, r).Value

                            If IsDate(V) Then
                                Dim dllll = (String.Concat(DateAndTime.Year(V).ToString, StrDup((2 - Len(DateAndTime.Month(V).ToString)), "0") & DateAndTime.Month(V).ToString & StrDup((2 - Len(DateAndTime.Day(V).ToString)), "0") & DateAndTime.Day(V).ToString))
                                V = dllll
                            End If

                            If Len(Convert.ToString(V)) = "0" Then
                                Continue For
                            Else
                                Writeadif &= $" <{arradif(j)}:{Len(Convert.ToString(V))}>{Convert.ToString(V.ToString())}"
                                Continue For
                            End If

                        Next

                        PrintLine(1, Writeadif & "<eor>")
                        Writeadif = String.Empty

                    Next

                    FileClose(1)
                End If

                ' The count uses the same filter before any row is marked, so it matches the
                ' number of rows bound to the grid.
                Using cmdCount As SQLiteCommand = New SQLiteCommand(String.Format(" SELECT COUNT(*) FROM DB{0} WHERE lotw_qsl_sent='N' ", strcallbk), con)
                    If con.State <> ConnectionState.Open Then
                        con.Open()
                    End If
                    MsgBox($"QSOs Send to LOTW   {cmdCount.ExecuteScalar()}  ")
                End Using

                If My.Computer.FileSystem.FileExists(TQSL.Text & "\tqsl.exe") Then


                    ' After a zero exit code, the exported rows are switched from 'N' to 'Y'
                    ' below, so a repeat run no longer selects them.
                    Using tqslProc As Process = Process.Start($"{TQSL.Text}\tqsl.exe", $" /d /u /l  {strcallbk}   ""{SaveFileDialog1.FileName}""  ")
                        tqslProc.WaitForExit()
                        If tqslProc.ExitCode <> 0 Then Exit Sub
                    End Using

                Else
                    MsgBox("Must enterPath TQSL or Download TQSL ")
                    Exit Sub
                End If

                con.Close()

                ProgressBar1.Maximum = DataGridView1.Rows.Count - 0

                If con.State <> ConnectionState.Open Then
                    con.Open()
                End If

                FormDXclustbk.Button3.PerformClick()
                FormDXclustbk.cmdConnect.Enabled = False

                Dim i As Integer = 0

                ' Commit runs once, after the loop; every row in the grid was 'N' when it was
                ' selected.
                Using transaction As SQLiteTransaction = con.BeginTransaction
                    cmdInsert.Transaction = transaction
                    For Each row As DataGridViewRow In DataGridView1.Rows

                        ' Add data to table
                        ProgressBar1.Value = i
                        Label6.Text = InsertedCount
                        AddData(i)
                        i += 1

                    Next
                    transaction.Commit()
                End Using

                MsgBox(String.Format(" QSOs UPDATE ", vbCrLf))

                FormDXclustbk.cmdConnect.Enabled = True
                FormDXclustbk.cmdConnect.PerformClick()

            End If

            Me.Close()

        Else
            ' Reached when no checkbox is ticked, since the handlers allow all three to be
            ' cleared.
            MsgBox("Error")

        End If

    End Sub


    ''' <summary>
    ''' Sets lotw_qsl_sent to 'Y' for the contact in grid row i by refilling the parameters of the
    ''' command prepared in Load. The caller must already have opened con and attached the current
    ''' transaction to cmdInsert.
    ''' </summary>
    Private Sub AddData(i As Integer)
        ' Debug.Print is compiled only into debug builds, so this timing trace does not appear in
        ' release builds.
        Debug.Print($"{i} | Start Add :{Now:mm:ssss}")

        cmdInsert.Parameters("@lotw_qsl_sent").Value = "Y"
        ' By SELECT column order, cells 0, 3 and 4 hold CALLop, DateNumber and time_on; time_on is
        ' trimmed before matching, while call and date number are passed as stored.
        cmdInsert.Parameters("@CALLop").Value = DataGridView1.Rows(i).Cells(0).Value
        cmdInsert.Parameters("@DateNumber").Value = DataGridView1.Rows(i).Cells(3).Value
        cmdInsert.Parameters("@time_on").Value = Trim(Convert.ToString(DataGridView1.Rows(i).Cells(4).Value))

        cmdInsert.ExecuteNonQuery()
        ' DoEvents lets the progress bar and label repaint between rows; it also handles pending
        ' clicks while the transaction is still open.
        Application.DoEvents()
        InsertedCount += 1    ' Count each inserted row

    End Sub

End Class
