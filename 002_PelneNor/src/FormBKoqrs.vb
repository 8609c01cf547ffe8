' Windows form that builds a request to a QSL manager: it lists DX callsigns from a MySQL server,
' loads the operator's logged QSOs with the chosen station, keeps the ticked ones in a local
' SQLite table, and mails them with the operator's postal details. The user moves through the tab
' pages in order: pick a DX call, enter their own call, choose QSOs, fill in the address, then
' finish. BackgroundWorker1 loads the callsign list, BackgroundWorker2 loads the QSOs, and
' BackgroundWorker3 saves the details and builds the mail. Each worker hides its buttons while
' running and shows them again when it completes. The local BKoqrs table links the two grids: Load
' creates it if absent, one button fills it, another removes rows, BindGrid shows it, and the
' finish button empties it. Opencontest and Label10 carry the chosen DX call and the operator's
' call from one step to the next.
Imports MySql.Data.MySqlClient
Imports System.Data.SQLite
Imports System.IO
Imports System.Security.Cryptography
Imports AxMMVARILib
Imports System.Text.RegularExpressions
Imports System.ComponentModel
Public Class FormBKoqrs
    ''' <summary>
    ''' Server connection shared by BackgroundWorker1 and BackgroundWorker2; data adapters open and
    ''' close it themselves when it is closed, and the reader in BackgroundWorker1 opens it
    ''' explicitly.
    ''' </summary>
    Private ReadOnly connection As New MySqlConnection(My.Settings.OqrsMySql)
    ''' <summary>
    ''' Local basket file holding the QSOs chosen for the request; BindGrid and BtnGV1toGV2 work
    ''' through this connection.
    ''' </summary>
    Private ReadOnly conx As New SQLiteConnection("Data Source= C:\bklogdata\BKoqrs.s3db")
    ''' <summary>
    ''' Bound to conx once and reused for every insert; BtnGV1toGV2 clears and rebuilds its
    ''' parameters before each row.
    ''' </summary>
    Private ReadOnly nonqueryCommand As SQLiteCommand = conx.CreateCommand
    Private ReadOnly Smtp_Server As New Net.Mail.SmtpClient
    ''' <summary>
    ''' One message object kept for the form's lifetime; BackgroundWorker3 fills it and the
    ''' completion handler sends it.
    ''' </summary>
    Private ReadOnly e_mail As New System.Net.Mail.MailMessage
    ''' <summary>
    ''' Receives the server QSOs from BackgroundWorker2; Fill appends rows, so Button1 clears it
    ''' before each reload.
    ''' </summary>
    Private ReadOnly table As New DataTable
    ''' <summary>
    ''' Scratch copies of grid cell values used by the two move buttons; timek holds the normalised
    ''' UTC time.
    ''' </summary>
    Dim itm0d, itm1, itm2, itm3, itm4, itm5, timek As String
    ''' <summary>
    ''' Chosen DX callsign; used as the server filter, written into each inserted row, shown on
    ''' labels and put in the mail.
    ''' </summary>
    Dim Opencontest As String
    Private Sub BindGrid()
        ' Column indexes are offset by one because the unbound Remove check box added in Load sits
        ' at index 0, so 1 to 7 are the seven selected fields; dxc_id at 7 is hidden but still
        ' read by BtnGV2toGV1.
        Using da As New SQLiteDataAdapter("Select dxcallsign ,cals ,dati ,time ,mode ,band,dxc_id from BKoqrs", conx)
            Dim ds As New DataSet
            da.Fill(ds, "BKoqrs")
            DataGridView1.DataSource = ds
            DataGridView1.DataMember = "BKoqrs"
            DataGridView1.Columns(1).Visible = False
            DataGridView1.Columns(2).Visible = False
            DataGridView1.Columns(3).HeaderCell.Value = "Date"
            DataGridView1.Columns(3).Width = "100"
            DataGridView1.Columns(4).HeaderCell.Value = "UTC"
            DataGridView1.Columns(4).Width = "100"
            DataGridView1.Columns(5).HeaderCell.Value = "Mode"
            DataGridView1.Columns(5).Width = "100"
            DataGridView1.Columns(6).HeaderCell.Value = "Band"
            DataGridView1.Columns(6).Width = "100"
            DataGridView1.Columns(7).Visible = False
        End Using
    End Sub

    Private Sub FormBKoqrs_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' Any failing statement, such as a missing info table, is skipped so the rest of the setup
        ' still runs.
        On Error Resume Next
        Control.CheckForIllegalCrossThreadCalls = False
        ' The table is created only when sqlite_master has no table of that name.
        If IsExistTable("BKoqrs") Then

        Else
            CreateTable()
        End If
        ' Operator details come from a per-call info database when its file exists; the loop
        ' overwrites the fields on each row, so the row with the highest id wins.
        Dim countriesresultsFileName As String = String.Format("C:\BKHAMLOG\settings\info{0}.s3db", strcallbk)
        If File.Exists(countriesresultsFileName) Then
            Dim sqliteDatareader As SQLiteDataReader
            Using con As SQLiteConnection = GetConinfo()
                Dim sqlitecomm As New SQLiteCommand(
                             String.Format("SELECT * FROM info{0} ORDER BY id",
                            strcallbk), con)
                If Not con.State = ConnectionState.Open Then
                    con.Open()
                End If
                sqliteDatareader = sqlitecomm.ExecuteReader
                While sqliteDatareader.Read() = True
                    fname.Text = sqliteDatareader("fname").ToString
                    add1.Text = sqliteDatareader("add1").ToString
                    add2.Text = sqliteDatareader("add2").ToString
                    TextBoxcity.Text = sqliteDatareader("TextBoxcity").ToString
                    TextBoxstate.Text = sqliteDatareader("TextBoxstate").ToString
                    TextBoxzip.Text = sqliteDatareader("TextBoxzip").ToString
                    opemail.Text = sqliteDatareader("opemail").ToString
                    OPCountry.Text = sqliteDatareader("OPCountry").ToString
                End While
            End Using
        End If
        ' Seeded from whatever the combo shows now; Button3 sets it again once the user picks from
        ' the loaded list.
        Opencontest = ComboBox1.Text
        Label8.Text = Opencontest
        yourcall.Text = AllMod.strcallbk
        Timer1.Interval = 2000
        Timer1.Start()
        ' Without a connection the callsign list is never loaded and the combo stays empty.
        If (CheckInternetConnection()) Then
            BackgroundWorker1.RunWorkerAsync()
        End If
        ' Appended after dgvSelectAll's five existing columns, so it lands at index 5, the cell
        ' BtnGV1toGV2 reads as the tick.
        Dim add As New DataGridViewCheckBoxColumn()
        add.ValueType = GetType(System.Boolean)
        add.Name = "Add"
        add.HeaderText = "Add to print"
        dgvSelectAll.Columns.Add(add)
        dgvSelectAll.Columns(5).HeaderCell = New CheckHeaderCell()

        ' BindGrid and BtnGV2toGV1 treat index 0 as this check box and indexes 1 to 7 as the bound
        ' fields.
        Dim del As New DataGridViewCheckBoxColumn()
        del.ValueType = GetType(System.Boolean)
        del.Name = "Remove"
        del.HeaderText = "Remove"
        DataGridView1.Columns.Add(del)
        DataGridView1.Columns(0).HeaderCell = New CheckHeaderCell()
    End Sub
    Private Sub BackgroundWorker2_DoWork(ByVal sender As System.Object, ByVal e As System.ComponentModel.DoWorkEventArgs) Handles BackgroundWorker2.DoWork
        Button5.Visible = False
        Button4.Visible = False
        ' MySQL SUBSTRING is 1-based, so time is returned from its fourth character on. LIKE gets
        ' no wildcards added and acts as equality unless a value itself contains % or _.
        Using cmd As New MySqlCommand("SELECT id,dati,Substring(time, 4) AS time,mode,band FROM cq_qso Where dxcallsign like @dxcallsign and cals like @cals order by dati DESC ")
            cmd.Connection = connection
            cmd.CommandType = CommandType.Text
            cmd.Parameters.AddWithValue("@dxcallsign", Opencontest)
            cmd.Parameters.AddWithValue("@cals", Label10.Text)
            Using sda As New MySqlDataAdapter(cmd)
                sda.Fill(table)
                ' Maximum and the single progress report are both the row count, so the bar jumps
                ' straight to full; with zero rows both are 0.
                ProgressBar2.Maximum = table.Rows.Count - 0
                BackgroundWorker2.ReportProgress(table.Rows.Count - 0)
            End Using
        End Using
    End Sub
    Private Sub BackgroundWorker2_ProgressChanged(ByVal sender As System.Object,
                                          ByVal e As System.ComponentModel.ProgressChangedEventArgs) _
                                          Handles BackgroundWorker2.ProgressChanged
        ProgressBar2.Value = e.ProgressPercentage
        Label12.Text = e.ProgressPercentage &
        " Percent Completed!"
    End Sub

    ' RunWorkerCompleted event occur when done with the work.
    Private Sub BackgroundWorker2_RunWorkerCompleted(ByVal sender As System.Object,
                                          ByVal e As System.ComponentModel.RunWorkerCompletedEventArgs) _
                                          Handles BackgroundWorker2.RunWorkerCompleted
        ProgressBar2.Visible = False
        Label12.Text = "DONE!"
        Me.Cursor = Cursors.Default
        ' Each ItemArray holds id, dati, time, mode and band, filling the first five cells; the
        ' Add tick stays empty. Label11 ends up showing the grid's final row count.
        For Each rw As DataRow In table.Rows
            dgvSelectAll.Rows.Add(rw.ItemArray)
            Label11.Text = dgvSelectAll.Rows.Count - 0
            Label11.Text = String.Format("Number of QSO : {0}  ", Label11.Text)
        Next
        ' Shows QSOs already in the basket beside the freshly loaded list.
        BindGrid()
        Button5.Visible = True
        Button4.Visible = True
    End Sub
    Private Sub Button1_Click(sender As Object, e As EventArgs) Handles Button1.Click
        If yourcall.Text = String.Empty Then
            MsgBox("Must enter Your call")
        Else
            TabControl1.SelectedTab = TabPage3
            Label1.Text = Opencontest
            ' Label10 becomes the @cals filter in BackgroundWorker2 and the cals value of every
            ' inserted row.
            Label10.Text = yourcall.Text
            If (CheckInternetConnection()) Then
                ' A second load replaces the QSOs of the first.
                table.Clear()
                dgvSelectAll.Rows.Clear()
                BackgroundWorker2.RunWorkerAsync()
            End If
        End If
    End Sub

    Private Sub BackgroundWorker1_DoWork(ByVal sender As System.Object, ByVal e As System.ComponentModel.DoWorkEventArgs) Handles BackgroundWorker1.DoWork
        Button3.Visible = False
        Dim reader As MySqlDataReader
        Using adapter As New MySqlDataAdapter("select * from cq_dxstation", connection)
            ' This local table shadows the form-level one, so the QSO table is untouched.
            Dim table As New DataTable
            adapter.Fill(table)
            ' Maximum is the last index and each index is reported in turn, so the final report
            ' equals Maximum; for 3 rows Maximum is 2 and the reports are 0, 1, 2.
            ProgressBar1.Maximum = table.Rows.Count - 1
            For n As Integer = 0 To table.Rows.Count - 1
                ComboBox1.Items.Add(table.Rows(n)("dxcallsign").ToString)
                BackgroundWorker1.ReportProgress(n)
            Next
        End Using
        ' Label22 ends with the dataadd of the last row in id order; the connection is closed
        ' afterwards so BackgroundWorker2 can use it again.
        Using cmd As New MySqlCommand("SELECT * FROM lastadd ORDER BY id", connection)
            If Not connection.State = ConnectionState.Open Then
                connection.Open()
            End If
            reader = cmd.ExecuteReader
            While reader.Read() = True
                Label22.Text = reader("dataadd").ToString
            End While
            connection.Close()
        End Using
    End Sub
    Private Sub BackgroundWorker1_ProgressChanged(ByVal sender As System.Object,
                                           ByVal e As System.ComponentModel.ProgressChangedEventArgs) _
                                           Handles BackgroundWorker1.ProgressChanged
        ProgressBar1.Value = e.ProgressPercentage
        lblStatus.Text = e.ProgressPercentage &
        " Percent Completed!"
    End Sub

    ' RunWorkerCompleted event occur when done with the work.
    Private Sub BackgroundWorker1_RunWorkerCompleted(ByVal sender As System.Object,
                                            ByVal e As System.ComponentModel.RunWorkerCompletedEventArgs) _
                                            Handles BackgroundWorker1.RunWorkerCompleted
        ProgressBar1.Visible = False
        lblStatus.Text = "DONE!"
        Me.Cursor = Cursors.Default
        Button3.Visible = True
    End Sub
 
    Private Sub Button3_Click(sender As Object, e As EventArgs) Handles Button3.Click
        If ComboBox1.Text = String.Empty Then
            MsgBox("Please choose a call")
        Else
            TabControl1.SelectedTab = TabPage2
            ' The new value drives the server filter on the next load and the dxcallsign of later
            ' inserts.
            Opencontest = ComboBox1.Text
            Label8.Text = Opencontest
        End If
    End Sub

    Private Sub Button5_Click(sender As Object, e As EventArgs) Handles Button5.Click
        TabControl1.SelectedTab = TabPage2
    End Sub

    Private Sub Button4_Click(sender As Object, e As EventArgs) Handles Button4.Click
        ' The address step needs at least one QSO in the basket.
        If DataGridView1.RowCount = 0 Then
            MsgBox("Must enter QSO.")
        Else
            TabControl1.SelectedTab = TabPage4
            Labe1.Text = Opencontest
            Labe2.Text = yourcall.Text
        End If
    End Sub

    Private Sub Button7_Click(sender As Object, e As EventArgs) Handles Button7.Click
        TabControl1.SelectedTab = TabPage3
    End Sub

    Private Sub Button6_Click(sender As Object, e As EventArgs) Handles Button6.Click

        ' Only the name and e-mail are required; the other address fields may be empty.
        If fname.Text = String.Empty Then
            MsgBox("Must enter Full Name.")
        Else
            If opemail.Text = String.Empty Then
                MsgBox("Must enter Your e-mail address .")
            Else
                ' The worker saves the details and builds the mail; the tab switches at once
                ' without waiting for it.
                BackgroundWorker3.RunWorkerAsync()
                TabControl1.SelectedTab = TabPage5
            End If

        End If
    End Sub

    Private Sub Button9_Click(sender As Object, e As EventArgs) Handles Button9.Click
        TabControl1.SelectedTab = TabPage4
    End Sub

    Private Sub Button8_Click(sender As Object, e As EventArgs) Handles Button8.Click
        ' Opens a web page in the default browser, then empties the whole basket and closes the
        ' form, so no chosen QSOs are kept for a later request.
        Process.Start("https://www.paypal.com/cgi-bin/webscr?cmd=_s-xclick&hosted_button_id=YOUR_BUTTON_ID")
        Using gn5 As New SQLiteConnection
            gn5.ConnectionString = "Data Source= C:\bklogdata\BKoqrs.s3db"
            If gn5.State <> ConnectionState.Open Then gn5.Open()
            Dim cnn5 = gn5.CreateCommand
            cnn5.CommandText = "DELETE FROM BKoqrs"
            cnn5.ExecuteNonQuery()
            Application.DoEvents()
            Me.Close()
        End Using
    End Sub

    Private Sub Button2_Click(sender As Object, e As EventArgs) Handles Button2.Click
        TabControl1.SelectedTab = TabPage1
    End Sub

    Private Sub BtnGV1toGV2_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnGV1toGV2.Click
        On Error Resume Next
        Dim flag As Boolean = False
        If (conx.State <> ConnectionState.Open) Then
            conx.Open()
        End If
        ' Each row whose Add cell (index 5) is ticked is copied into the basket; an empty cell
        ' converts to False.
        nonqueryCommand.Prepare()
        For i = 0 To dgvSelectAll.Rows.Count - 1
            Dim cbRemove As Boolean = dgvSelectAll.Rows(i).Cells(5).Value
            If cbRemove = True Then
                flag = True
                ' dgvSelectAll cell order is id, dati, time, mode, band, so itm1 is the server id
                ' stored as dxc_id.
                itm2 = dgvSelectAll.Rows(i).Cells(1).Value
                itm3 = dgvSelectAll.Rows(i).Cells(2).Value
                itm4 = dgvSelectAll.Rows(i).Cells(3).Value
                itm5 = dgvSelectAll.Rows(i).Cells(4).Value
                itm1 = dgvSelectAll.Rows(i).Cells(0).Value
                ' Trim turns the length into text, which compares equal to 5. A 5-character time
                ' loses its colon ("14:05" becomes "1405"). An 8-character one keeps its last five
                ' characters ("12:34:56" becomes "34:56"). Any other length gives Nothing, which
                ' Trim stores as empty text.
                If Trim(itm3.Length) = 5 Then
                    timek = Regex.Replace(itm3, "(\d{2}):(\d{2})", "$1$2")
                Else
                    If itm3.Length = 8 Then
                        timek = itm3.Substring(3)
                    Else
                        timek = Nothing
                    End If
                End If

                Using sqliteCommand As New SQLiteCommand(String.Empty, conx)
                    ' Checks for a duplicate by counting basket rows that already carry this
                    ' server id.
                    sqliteCommand.CommandText = "SELECT COUNT(dxc_id) FROM BKoqrs WHERE (dxc_id = @dxc_id)"
                    sqliteCommand.Parameters.Add("@dxc_id", DbType.AnsiStringFixedLength, 50)
                    sqliteCommand.Prepare()
                    sqliteCommand.Parameters("@dxc_id").Value = itm1.Trim()
                    ' A count of zero inserts the row; otherwise a message is shown and the row is
                    ' skipped, so re-ticking a QSO never doubles it.
                    If sqliteCommand.ExecuteScalar() = 0 Then
                        nonqueryCommand.CommandText = "INSERT INTO BKoqrs (dxcallsign ,cals ,dati ,time ,mode ,band,dxc_id) Values (@dxcallsign ,@cals ,@dati ,@time ,@mode ,@band,@dxc_id)"
                        nonqueryCommand.Parameters.Clear()
                        nonqueryCommand.Parameters.Add("@dxcallsign", DbType.AnsiStringFixedLength, 50)
                        nonqueryCommand.Parameters.Add("@cals", DbType.AnsiStringFixedLength, 50)
                        nonqueryCommand.Parameters.Add("@dati", DbType.AnsiStringFixedLength, 50)
                        nonqueryCommand.Parameters.Add("@time", DbType.AnsiStringFixedLength, 50)
                        nonqueryCommand.Parameters.Add("@mode", DbType.AnsiStringFixedLength, 50)
                        nonqueryCommand.Parameters.Add("@band", DbType.AnsiStringFixedLength, 50)
                        nonqueryCommand.Parameters.Add("@dxc_id", DbType.AnsiStringFixedLength, 50)

                        ' dxcallsign and cals come from the current selection, not from the grid
                        ' row.
                        nonqueryCommand.Parameters("@dxcallsign").Value = Opencontest.Trim
                        nonqueryCommand.Parameters("@cals").Value = Label10.Text.Trim
                        nonqueryCommand.Parameters("@dati").Value = Trim(Convert.ToString(itm2))
                        nonqueryCommand.Parameters("@time").Value = Trim(Convert.ToString(timek))
                        nonqueryCommand.Parameters("@mode").Value = itm4.Trim
                        nonqueryCommand.Parameters("@band").Value = itm5.Trim
                        nonqueryCommand.Parameters("@dxc_id").Value = itm1.Trim
                        nonqueryCommand.ExecuteNonQuery()
                        Application.DoEvents()
                    Else
                        MsgBox(" in the list")
                    End If
                End Using
            End If
        Next
        ' BindGrid reloads the basket so the new rows appear.
        conx.Close()
        BindGrid()
        ' flag is set only when at least one row was ticked.
        If flag = False Then
            MessageBox.Show("Not Checked")
        End If
        Me.DataGridView1.Refresh()
    End Sub

    Private Sub BtnGV2toGV1_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnGV2toGV1.Click
        Dim flag As Boolean = False
        ' Uses its own connection, leaving conx and the shared insert command alone.
        Using cnn5 As New SQLiteConnection
            cnn5.ConnectionString = "Data Source= C:\bklogdata\BKoqrs.s3db"
            If cnn5.State <> ConnectionState.Open Then cnn5.Open()
            Dim cnn5comand = cnn5.CreateCommand

            For x = 0 To DataGridView1.Rows.Count - 1

                ' Cells(0) is the Remove tick and Cells(7) the hidden dxc_id. Every basket row
                ' with that id is deleted.
                Dim cbRemove As Boolean = DataGridView1.Rows(x).Cells(0).Value
                If cbRemove = True Then

                    flag = True
                    itm0d = Me.DataGridView1.Rows(x).Cells(7).Value
                    cnn5comand.CommandText = "DELETE FROM BKoqrs where dxc_id=@dxc_id"
                    cnn5comand.Parameters.Clear()
                    cnn5comand.Parameters.AddWithValue("@dxc_id", itm0d)
                    cnn5comand.ExecuteNonQuery()
                    Application.DoEvents()
                End If
            Next
            cnn5.Close()
        End Using
        BindGrid()

        If flag = False Then
            MessageBox.Show("Not Checked")

        End If
        Application.DoEvents()
        DataGridView1.Refresh()
    End Sub
    Private Sub BackgroundWorker3_DoWork(ByVal sender As System.Object, ByVal e As System.ComponentModel.DoWorkEventArgs) Handles BackgroundWorker3.DoWork
        Button8.Visible = False
        Button9.Visible = False
        ' Details are saved to the info database only when online; the mail is built either way.
        If (CheckInternetConnection()) Then

            Using con As SQLiteConnection = GetConinfo()
                Dim cmd As SQLiteCommand = con.CreateCommand
                cmd.CommandType = CommandType.Text
                ' The table name comes from strcallbk and all values are parameters; Getid picks
                ' the row to update.
                cmd.CommandText =
                          String.Format(
                              "update info{0} set fname=@fname,opemail=@opemail,add1=@add1,add2=@add2,TextBoxcity=@TextBoxcity,TextBoxstate=@TextBoxstate,TextBoxzip=@TextBoxzip,OPCountry=@OPCountry where id=@id",
                              strcallbk)
                cmd.Parameters.Add("@fname", DbType.AnsiStringFixedLength, 50)
                cmd.Parameters.Add("@opemail", DbType.AnsiStringFixedLength, 50)
                cmd.Parameters.Add("@add1", DbType.AnsiStringFixedLength, 50)
                cmd.Parameters.Add("@add2", DbType.AnsiStringFixedLength, 50)
                cmd.Parameters.Add("@TextBoxcity", DbType.AnsiStringFixedLength, 50)
                cmd.Parameters.Add("@TextBoxstate", DbType.AnsiStringFixedLength, 50)
                cmd.Parameters.Add("@TextBoxzip", DbType.AnsiStringFixedLength, 50)
                cmd.Parameters.Add("@OPCountry", DbType.AnsiStringFixedLength, 50)
                ' Prepared before values are assigned; @id is added afterwards with AddWithValue.
                cmd.Prepare()
                cmd.Parameters("@fname").Value = fname.Text.ToString
                cmd.Parameters("@opemail").Value = opemail.Text.ToString
                cmd.Parameters("@add1").Value = add1.Text.ToString
                cmd.Parameters("@add2").Value = add2.Text.ToString
                cmd.Parameters("@TextBoxcity").Value = TextBoxcity.Text.ToString
                cmd.Parameters("@TextBoxstate").Value = TextBoxstate.Text.ToString
                cmd.Parameters("@TextBoxzip").Value = TextBoxzip.Text.ToString
                cmd.Parameters("@OPCountry").Value = OPCountry.Text.ToString
                cmd.Parameters.AddWithValue("@id", Getid)
                If con.State = ConnectionState.Closed Then
                    con.Open()
                End If
                cmd.Connection = con
                cmd.ExecuteNonQuery()
                con.Close()
            End Using


        End If
        Try
            ' Port 587 with EnableSsl uses STARTTLS; host and password come from application
            ' settings.
            Smtp_Server.UseDefaultCredentials = False
            Smtp_Server.Credentials = New Net.NetworkCredential("service@contact.example", My.Settings.OqrsSmtpPassword)
            Smtp_Server.Port = 587
            Smtp_Server.EnableSsl = True
            Smtp_Server.Host = My.Settings.OqrsSmtpHost

            ' MailAddress throws on a malformed address. The Catch below shows it in a message
            ' box, and the mail is then not sent.
            e_mail.From = New System.Net.Mail.MailAddress(opemail.Text)
            e_mail.To.Add("service@contact.example")
            e_mail.Subject = "BK QSL MANAGER PelneNor " & yourcall.Text
            e_mail.IsBodyHtml = False
            ' Body is reassigned on each run, so QSO lines appended below start fresh; {1} is the
            ' line break between fields.
            e_mail.Body = String.Format("your call {0}{1} DX Call Signs {2}{1} Full Name: {3}{1} e-mail:  {4}{1} Address Line 1:  {5}{1} Address Line 2:  {6}{1} City/Town: {7}{1} State/Province/Region:  {8}{1} ZIP/Postal Code:  {9}{1} Country:  {10}{1}",
                                        yourcall.Text, vbCrLf, Opencontest, fname.Text, opemail.Text, add1.Text, add2.Text,
                                        TextBoxcity.Text, TextBoxstate.Text, TextBoxzip.Text, OPCountry.Text)
            ' The QSOs of the request: the list's date, UTC, mode and band.
            For Each rw As DataGridViewRow In DataGridView1.Rows
                e_mail.Body &= String.Format("{0} {1} {2} {3}{4}", rw.Cells(3).Value, rw.Cells(4).Value, rw.Cells(5).Value, rw.Cells(6).Value, vbCrLf)
            Next
            ' 100 is reported only after the mail is fully built; the Catch path skips it.
            ProgressBar3.Maximum = 100
            BackgroundWorker3.ReportProgress(100)
        Catch ex As Exception
            MsgBox(ex.ToString)
            ' Setting Cancel makes Cancelled true in the completion handler, which then skips
            ' sending.
            e.Cancel = True
        End Try
    End Sub
    Private Sub BackgroundWorker3_ProgressChanged(ByVal sender As System.Object,
                                               ByVal e As System.ComponentModel.ProgressChangedEventArgs) _
                                               Handles BackgroundWorker3.ProgressChanged
        ProgressBar3.Value = e.ProgressPercentage
        Labe3.Text = e.ProgressPercentage &
        " Percent Completed!"
    End Sub

    ' RunWorkerCompleted event occur when done with the work.
    Private Sub BackgroundWorker3_RunWorkerCompleted(ByVal sender As System.Object,
                                               ByVal e As System.ComponentModel.RunWorkerCompletedEventArgs) _
                                               Handles BackgroundWorker3.RunWorkerCompleted
        ProgressBar3.Visible = False
        ' Send runs here on the UI thread and blocks until the server answers.
        If Not e.Cancelled Then Smtp_Server.Send(e_mail)
        Button8.Visible = True
        Button9.Visible = True
        Labe3.Text = "DONE!"
        Me.Cursor = Cursors.Default
    End Sub
    ''' <summary>
    ''' Counts sqlite_master entries of type table with the given name on a separate connection; any
    ''' count above zero means the table exists.
    ''' </summary>
    Public Function IsExistTable(BKoqrs As String) As Boolean
        Using cn4 As New SQLiteConnection("Data Source= C:\bklogdata\BKoqrs.s3db")
            Dim sql As String = "Select COUNT(*)" &
                       "            FROM   [sqlite_master]     " &
                       "WHERE  [type]='table'             " &
                       "AND [name]=@tName   "
            Dim cmd As New SQLiteCommand(sql, cn4)
            cmd.Parameters.AddWithValue("@tName", BKoqrs)
            If cn4.State <> ConnectionState.Open Then cn4.Open()
            Dim i As Integer = cmd.ExecuteScalar
            cn4.Close()
            Return i > 0
        End Using
    End Function
    ''' <summary>
    ''' Returns True once the table is created and False on any exception, such as when it already
    ''' exists. Declared without a type, it returns an Object; Load ignores the result.
    ''' </summary>
    Public Function CreateTable()
        Try
            Using cn4 As New SQLiteConnection("Data Source= C:\bklogdata\BKoqrs.s3db")
                ' id is an autoincrement key the grid never shows; the seven nullable VARCHAR(50)
                ' columns match the insert in BtnGV1toGV2.
                Dim cm4 As New SQLiteCommand("CREATE TABLE [BKoqrs] " & _
                         "(id INTEGER  PRIMARY KEY AUTOINCREMENT" & _
                         " NOT NULL,dxcallsign VARCHAR(50)  NULL,cals VARCHAR(50)  NULL,dati VARCHAR(50)  NULL,time VARCHAR(50)  NULL,mode VARCHAR(50)  NULL,band VARCHAR(50)  NULL,dxc_id VARCHAR(50)  NULL)",
                                         cn4)
                If cn4.State <> ConnectionState.Open Then cn4.Open()
                cm4.ExecuteNonQuery()
                cn4.Close()
            End Using
            Return True
        Catch ex As Exception
            Return False
        End Try
    End Function
End Class
