' Shows the most recent logged contacts for the current station from the per-callsign SQLite log,
' and lets the user filter them by callsign prefix, edit or delete one entry, and choose which
' grid columns are visible. Load reads a row limit from the settings database and starts Bg10.
' Each BackgroundWorker (Bg10 to Bg13) only passes a method back to the UI thread with Me.Invoke,
' so all database and grid work runs there. Double-clicking a row copies its values into the edit
' fields and its Qso_id into qsoid. The save and delete paths use that id and then start Bg13 to
' reload the grid and clear the fields.
Imports System.Data.SQLite
Imports System.Text.RegularExpressions


Public Class WORKQSO
    ''' <summary>
    ''' Each of these delegates wraps one UI-thread method so that a worker's DoWork can hand it to
    ''' Me.Invoke. The worker thread then only waits for that method to finish.
    ''' </summary>
    Private Delegate Sub checkstatusDelgetinfolast()
    ' -1 means no row limit in SQLite. It applies until the settings supply a value.
    Private Combomix As String = "-1"

    ''' <summary>
    ''' Fills the grid with the newest Combomix rows and builds the column menu. It is reached only
    ''' through Bg10, which Load starts.
    ''' </summary>
    Private Sub Checkstatusgetinfolast()
        ' If the log file for strcallbk does not exist, nothing is loaded and the column menu
        ' stays empty.
        Dim Config As String = String.Format("C:\BKHAMLOG\DB{0}.s3db", strcallbk)
        If IO.File.Exists(Config) = True Then
            Dim conStringget = (String.Format("Data Source= C:\BKHAMLOG\DB{0}.s3db", strcallbk))
            Using DB = New SQLiteConnection(conStringget)
                ' Combomix is inserted as text into LIMIT. With the default "-1" every row is
                ' returned, and a setting of "50" returns the 50 rows that sort first by qso_date,
                ' then timek, both descending.
                Dim sqlget = String.Format("select Qso_id,CALLop ,qso_date ,timek ,bands ,modes ,Lfullname,qsl_rcvd,qsl_sent,eqsl_qsl_rcvd,lotw_qsl_rcvd,freq FROM DB{0} order by qso_date DESC , timek desc limit {1}", strcallbk, Combomix)
                Dim dataAdapter = New SQLiteDataAdapter(sqlget, DB)
                Dim ds = New DataSet()
                ' Fill opens the closed connection itself and closes it again, which is why this
                ' path never calls Open.
                dataAdapter.Fill(ds, String.Format("DB{0}", strcallbk))
                '=======================================================================================================
                DataGridView1.DataSource = ds.Tables(String.Format("DB{0}", strcallbk)).DefaultView

                '=======================================================================================
                With DataGridView1
                    .RowHeadersVisible = False
                    ' Column indexes follow the SELECT order, so 0 is Qso_id and 11 is freq. Both
                    ' are hidden but still read by the double-click handler.
                    .Columns(0).Visible = CBool("false")
                    .Columns(1).HeaderCell.Value = ("Call Sign")
                    DataGridView1.Columns(1).Width = CInt("100")
                    .Columns(2).HeaderCell.Value = ("Date")
                    DataGridView1.Columns(2).Width = CInt("100")
                    .Columns(3).HeaderCell.Value = ("UTC")
                    DataGridView1.Columns(3).Width = CInt("100")
                    .Columns(4).HeaderCell.Value = ("Band")
                    DataGridView1.Columns(4).Width = CInt("100")
                    .Columns(5).HeaderCell.Value = ("Mode")
                    DataGridView1.Columns(5).Width = CInt("100")
                    .Columns(6).HeaderCell.Value = ("Name")
                    DataGridView1.Columns(6).Width = CInt("100")
                    .Columns(7).HeaderCell.Value = ("QSL R")
                    DataGridView1.Columns(7).Width = CInt("100")
                    .Columns(8).HeaderCell.Value = ("QSL S")
                    DataGridView1.Columns(8).Width = CInt("100")
                    .Columns(9).HeaderCell.Value = ("EQSL R")
                    DataGridView1.Columns(9).Width = CInt("100")
                    .Columns(10).HeaderCell.Value = ("LOTW R")
                    DataGridView1.Columns(10).Width = CInt("100")
                    .Columns(11).Visible = CBool("false")

                    ' This overwrites the count that Load set before the grid was filled.
                    Label18.Text = DataGridView1.Rows.Count
                    Me.Text = String.Format("Number of QSO : {0}  ", Label18.Text)
                End With
            End Using
            ' The check margin makes each item's Checked state visible as a tick.
            mnuColumn.ShowCheckMargin = True

            Dim i2 As Integer
            ' The items take the header texts set above, such as "Call Sign", and columns 0 and 11
            ' keep their field names. The toggle and ApplyColumnMenu find columns by this text,
            ' and items are appended rather than replaced on each call.
            For i2 = 0 To DataGridView1.ColumnCount - 1
                Dim mnu = New ToolStripMenuItem(DataGridView1.Columns(i2).HeaderText)
                mnuColumn.Items.Add(mnu)
                mnu.Checked = True
            Next

        End If
    End Sub

    Private Sub Bg10_DoWork(sender As Object, e As System.ComponentModel.DoWorkEventArgs) Handles Bg10.DoWork
        ' Invoke blocks the worker until the UI thread runs the fill. When started from Load, this
        ' happens only after Load has returned.
        Me.Invoke(New checkstatusDelgetinfolast(AddressOf Checkstatusgetinfolast))
    End Sub

    ''' <summary>
    ''' Flips the visibility of the column whose header text equals the clicked item's text, and
    ''' flips the item's check state to match.
    ''' </summary>
    Private Sub MnuColumn_ItemClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.ToolStripItemClickedEventArgs) Handles mnuColumn.ItemClicked
        Dim ts As ToolStripMenuItem
        Dim i As Integer
        ts = e.ClickedItem

        For i = 0 To DataGridView1.Columns.Count - 1
            ' Only the column whose header text matches the item is changed. The checked state
            ' decides whether that column is hidden or shown.
            If e.ClickedItem.ToString = DataGridView1.Columns.Item(i).HeaderText And ts.CheckState = CheckState.Checked Then
                DataGridView1.Columns(i).Visible = False
                ts.CheckState = CheckState.Unchecked
            ElseIf e.ClickedItem.ToString = DataGridView1.Columns.Item(i).HeaderText And ts.CheckState = CheckState.Unchecked Then
                DataGridView1.Columns(i).Visible = True
                ts.CheckState = CheckState.Checked
            End If


        Next i
    End Sub

    Private Sub DataGridView1_MouseDown1(sender As Object, e As MouseEventArgs) Handles DataGridView1.MouseDown
        ' The header menu is attached only for a right-click on a column header. A right-click
        ' anywhere else detaches it, so the menu does not appear over cells.
        If e.Button = MouseButtons.Right Then
            Dim ht As DataGridView.HitTestInfo = DataGridView1.HitTest(e.X, e.Y)
            If ht.Type = DataGridViewHitTestType.ColumnHeader Then
                DataGridView1.ContextMenuStrip = mnuColumn
            Else
                DataGridView1.ContextMenuStrip = Nothing
            End If
        End If
    End Sub

    ''' <summary>
    ''' Re-hides every column whose menu item is unchecked. The search and refresh paths call it
    ''' after rebinding DataSource and resetting the headers, so menu choices survive reloads. Items
    ''' and columns are matched by header text.
    ''' </summary>
    Friend Sub ApplyColumnMenu()
        For Each item As ToolStripItem In mnuColumn.Items
            Dim mi = TryCast(item, ToolStripMenuItem)
            If mi IsNot Nothing AndAlso Not mi.Checked Then
                For c As Integer = 0 To DataGridView1.Columns.Count - 1
                    If DataGridView1.Columns(c).HeaderText = mi.Text Then DataGridView1.Columns(c).Visible = False
                Next
            End If
        Next
    End Sub

    Private Sub WORKQSO_Load(sender As Object, e As EventArgs) Handles MyBase.Load

        ' Settings are read only if this path exists. Otherwise Combomix keeps "-1" and the grid
        ' loads without a limit.
        Dim filepatch As String = GetSavePatinfoh()
        If IO.File.Exists(filepatch) = True Then

            Using DBinfomix = New SQLiteConnection(String.Format("Data Source= C:\BKHAMLOG\settings\info{0}.s3db", strcallbk))
                Dim commandinfo = New SQLiteCommand(String.Format("SELECT * FROM info{0} ORDER BY id", strcallbk), DBinfomix)
                Dim sqlReader As SQLiteDataReader
                If DBinfomix.State <> ConnectionState.Open Then
                    DBinfomix.Open()
                End If
                sqlReader = commandinfo.ExecuteReader()
                ' Every settings row is read in id order, so Combomix ends up with the value from
                ' the last row.
                While sqlReader.Read
                    Combomix = (sqlReader.Item("Combomix")).ToString
                End While
            End Using
        End If
        ' The IsBusy check prevents a second RunWorkerAsync call, which would throw while the
        ' worker is still running.
        If Bg10.IsBusy <> True Then
            Bg10.RunWorkerAsync()
        End If

        ' This runs before the background fill can reach the UI thread, so the count shown here is
        ' replaced when Checkstatusgetinfolast finishes.
        Label18.Text = DataGridView1.Rows.Count
        Me.Text = String.Format("Number of QSO : {0}  ", Label18.Text)
    End Sub

    ''' <summary>
    ''' Searches the log by callsign prefix as the user types and suggests matching callsigns from
    ''' the MASTER table in ListBox3.
    ''' </summary>
    Private Sub TextBox1_TextChanged(sender As Object, e As EventArgs) Handles TextBox1.TextChanged
        ' The typed text is copied to Formwork.calls on every change, whatever its length.
        Formwork.calls.Text = TextBox1.Text
        Dim Config As String = String.Format("C:\BKHAMLOG\DB{0}.s3db", strcallbk)
        If IO.File.Exists(Config) = True Then
            ' Searching starts at three characters. With fewer, the grid keeps whatever it last
            ' showed.
            If TextBox1.TextLength > 2 Then
                Dim conStringgetx = (String.Format("Data Source= C:\BKHAMLOG\DB{0}.s3db", strcallbk))
                Using DB = New SQLiteConnection(conStringgetx)
                    ' Unlike the initial load, this query has no LIMIT, so every matching contact
                    ' is listed.
                    Dim sqlgetx = String.Format("SELECT Qso_id,CALLop ,qso_date ,timek ,bands ,modes ,Lfullname,qsl_rcvd,qsl_sent,eqsl_qsl_rcvd,lotw_qsl_rcvd,freq  FROM DB{0} Where CALLop like @CALLop order by qso_date DESC , timek desc", strcallbk)
                    Dim dataAdapter = New SQLiteDataAdapter(sqlgetx, DB)
                    ' The appended "%" makes this a prefix match: "SP5" becomes "SP5%" and matches
                    ' "SP5ABC". Any % or _ typed by the user also acts as a LIKE wildcard.
                    dataAdapter.SelectCommand.Parameters.AddWithValue("@CALLop", TextBox1.Text & "%")
                    Dim ds = New DataSet()
                    dataAdapter.Fill(ds, String.Format("DB{0}", strcallbk))
                    '=======================================================================================================
                    DataGridView1.DataSource = ds.Tables(String.Format("DB{0}", strcallbk)).DefaultView

                    '=======================================================================================
                    With DataGridView1
                        .Columns(0).Visible = CBool("false")
                        .Columns(1).HeaderCell.Value = ("Call Sign")
                        DataGridView1.Columns(1).Width = CInt("100")
                        .Columns(2).HeaderCell.Value = ("Date")
                        DataGridView1.Columns(2).Width = CInt("100")
                        .Columns(3).HeaderCell.Value = ("UTC")
                        DataGridView1.Columns(3).Width = CInt("100")
                        .Columns(4).HeaderCell.Value = ("Band")
                        DataGridView1.Columns(4).Width = CInt("100")
                        .Columns(5).HeaderCell.Value = ("Mode")
                        DataGridView1.Columns(5).Width = CInt("100")
                        .Columns(6).HeaderCell.Value = ("Name")
                        DataGridView1.Columns(6).Width = CInt("100")
                        .Columns(7).HeaderCell.Value = ("QSL R")
                        DataGridView1.Columns(7).Width = CInt("100")
                        .Columns(8).HeaderCell.Value = ("QSL S")
                        DataGridView1.Columns(8).Width = CInt("100")
                        .Columns(9).HeaderCell.Value = ("EQSL R")
                        DataGridView1.Columns(9).Width = CInt("100")
                        .Columns(10).HeaderCell.Value = ("LOTW R")
                        DataGridView1.Columns(10).Width = CInt("100")
                        .Columns(11).Visible = CBool("false")
                        Label18.Text = DataGridView1.Rows.Count
                        Me.Text = String.Format("Number of QSO : {0}  ", Label18.Text)
                    End With
                    ' Rebinding reset the columns, so the menu's hidden choices are applied again
                    ' here.
                    ApplyColumnMenu()
                End Using

            End If
        End If
        ' This lookup uses GetConLogData instead of the per-callsign log, so it runs even when the
        ' log file is missing.
        If TextBox1.TextLength > 2 Then
            Using Conlogdata2 As SQLiteConnection = GetConLogData()
                Dim sql2 = "select Callsign from MASTER Where Callsign like @Callsign"
                Dim dad2 As SQLiteDataAdapter = New SQLiteDataAdapter(sql2, Conlogdata2)
                dad2.SelectCommand.Parameters.AddWithValue("@Callsign", TextBox1.Text & "%")
                Dim ds As DataSet = New DataSet
                dad2.Fill(ds, "MASTER")
                With ListBox3
                    ListBox3.DataSource = ds.Tables(0)
                    ListBox3.DisplayMember = "Callsign"
                End With
            End Using
        End If
    End Sub
    Private Sub Fsz_MouseDown(sender As Object, e As MouseEventArgs) Handles fsz.MouseDown
        If e.Button = MouseButtons.Right Then
            Dim Fontsize_wqso = New Fontsize_wqso()
            Fontsize_wqso.Show()
        End If
    End Sub
    ''' <summary>
    ''' Copies the clicked row into the edit fields so that the save and delete paths can act on it.
    ''' </summary>
    Private Sub DataGridView1_CellContentDoubleClick(sender As Object, e As DataGridViewCellEventArgs) Handles DataGridView1.CellContentDoubleClick
        ' With Resume Next, a failing line, such as one for a cell whose Value is Nothing, is
        ' skipped and that field keeps its old text.
        On Error Resume Next
        qsoid.Text = DataGridView1.Item(0, e.RowIndex).Value.ToString()
        CallSign.Text = DataGridView1.Item(1, e.RowIndex).Value.ToString()
        qsoDate.Text = DataGridView1.Item(2, e.RowIndex).Value.ToString()
        UTC.Text = DataGridView1.Item(3, e.RowIndex).Value.ToString()
        Bands.Text = DataGridView1.Item(4, e.RowIndex).Value.ToString()
        Modes.Text = DataGridView1.Item(5, e.RowIndex).Value.ToString()
        Names.Text = DataGridView1.Item(6, e.RowIndex).Value.ToString()
        ' freq comes from hidden column 11, so editing still round-trips the frequency.
        freqs.Text = DataGridView1.Item(11, e.RowIndex).Value.ToString()

    End Sub
    Private Delegate Sub checkstatusDelgetaddinfosave()

    ''' <summary>
    ''' Writes the edit fields back to the row whose Qso_id is in qsoid, then queues a reload
    ''' through Bg13.
    ''' </summary>
    Private Sub Checkstatusgetaddinfosave()
        ' The guard checks only CallSign. qsoid is never cleared in this file, so it keeps the
        ' last double-clicked id.
        If CallSign.Text = String.Empty Then Return
        ' Also stores compact copies of the date and time. The date loses its "/" or "-" separators
        ' and the time loses its ":", so "12:34" becomes "1234".
        Dim valueyear = Regex.Replace(qsoDate.Text, "[-/]", String.Empty)
        Dim valueutc = Regex.Replace(UTC.Text, ":", String.Empty)

        Using DB = New SQLiteConnection
            DB.ConnectionString = String.Format("Data Source= C:\BKHAMLOG\DB{0}.s3db", strcallbk)
            If DB.State <> ConnectionState.Open Then
                DB.Open()
            End If

            Dim command = DB.CreateCommand

            ' Names.Text is written to both Lfullname and nameop. DateNumber and time_on receive
            ' the compact date and time computed above.
            command.CommandText = String.Format("update DB{0} set CALLop=@CALLop,qso_date=@qso_date  ,timek=@timek  ,bands=@bands ,modes=@modes  ,Lfullname=@Lfullname ,freq=@freq  ,DateNumber=@DateNumber  ,time_on=@time_on ,nameop=@nameop  where Qso_id=@Qso_id", strcallbk)
            command.Parameters.Add("@CALLop", DbType.AnsiStringFixedLength).Value = CallSign.Text
            command.Parameters.Add("@qso_date", DbType.AnsiStringFixedLength).Value = qsoDate.Text
            command.Parameters.Add("@timek", DbType.AnsiStringFixedLength).Value = UTC.Text
            command.Parameters.Add("@bands", DbType.AnsiStringFixedLength).Value = Bands.Text
            command.Parameters.Add("@modes", DbType.AnsiStringFixedLength).Value = Modes.Text
            command.Parameters.Add("@Lfullname", DbType.AnsiStringFixedLength).Value = Names.Text
            command.Parameters.Add("@freq", DbType.AnsiStringFixedLength).Value = freqs.Text
            command.Parameters.Add("@DateNumber", DbType.AnsiStringFixedLength).Value = valueyear
            command.Parameters.Add("@time_on", DbType.AnsiStringFixedLength).Value = valueutc
            command.Parameters.Add("@nameop", DbType.AnsiStringFixedLength).Value = Names.Text
            ' Qso_id is bound as text, taken from the hidden column's value as shown in the grid.
            command.Parameters.Add("@Qso_id", DbType.AnsiStringFixedLength).Value = qsoid.Text
            command.ExecuteNonQuery()
            DB.Close()
        End Using

        ' The reload starts only after the update has completed, so it shows the saved values.
        If Bg13.IsBusy <> True Then
            Bg13.RunWorkerAsync()
        End If
    End Sub
    Private Sub Bg11_DoWork(sender As Object, e As System.ComponentModel.DoWorkEventArgs) Handles Bg11.DoWork
        Me.Invoke(New checkstatusDelgetaddinfosave(AddressOf Checkstatusgetaddinfosave))
    End Sub
    Private Delegate Sub checkstatusDelgetRefreshData()
    ''' <summary>
    ''' Repeats the initial query with the same Combomix limit, re-applies the column menu and
    ''' clears the edit fields.
    ''' </summary>
    Private Sub CheckstatusgetRefreshData()
        Using DB = New SQLiteConnection(String.Format("Data Source= C:\BKHAMLOG\DB{0}.s3db", strcallbk))

            Dim sql = String.Format("select Qso_id,CALLop ,qso_date ,timek ,bands ,modes ,Lfullname,qsl_rcvd,qsl_sent,eqsl_qsl_rcvd,lotw_qsl_rcvd,freq FROM DB{0} order by qso_date DESC , timek desc limit {1}", strcallbk, Combomix)
            Dim dataAdapter = New SQLiteDataAdapter(sql, DB)
            Dim ds = New DataSet()
            dataAdapter.Fill(ds, String.Format("DB{0}", strcallbk))
            DataGridView1.DataSource = ds.Tables(String.Format("DB{0}", strcallbk)).DefaultView
            With DataGridView1
                .Columns(0).Visible = CBool("false")
                .Columns(1).HeaderCell.Value = ("Call Sign")
                DataGridView1.Columns(1).Width = CInt("100")
                .Columns(2).HeaderCell.Value = ("Date")
                DataGridView1.Columns(2).Width = CInt("100")
                .Columns(3).HeaderCell.Value = ("UTC")
                DataGridView1.Columns(3).Width = CInt("100")
                .Columns(4).HeaderCell.Value = ("Band")
                DataGridView1.Columns(4).Width = CInt("100")
                .Columns(5).HeaderCell.Value = ("Mode")
                DataGridView1.Columns(5).Width = CInt("100")
                .Columns(6).HeaderCell.Value = ("Name")
                DataGridView1.Columns(6).Width = CInt("100")
                .Columns(7).HeaderCell.Value = ("QSL R")
                DataGridView1.Columns(7).Width = CInt("100")
                .Columns(8).HeaderCell.Value = ("QSL S")
                DataGridView1.Columns(8).Width = CInt("100")
                .Columns(9).HeaderCell.Value = ("EQSL R")
                DataGridView1.Columns(9).Width = CInt("100")
                .Columns(10).HeaderCell.Value = ("LOTW R")
                DataGridView1.Columns(10).Width = CInt("100")
                .Columns(11).Visible = CBool("false")

                Label18.Text = DataGridView1.Rows.Count
                Me.Text = String.Format("Number of QSO : {0}  ", Label18.Text)
            End With
            ApplyColumnMenu()
        End Using
        ' qsoid is not cleared here, unlike the visible fields.
        CallSign.Text = String.Empty
        qsoDate.Text = String.Empty
        UTC.Text = String.Empty
        Bands.Text = String.Empty
        Modes.Text = String.Empty
        freqs.Text = String.Empty
        Names.Text = String.Empty
    End Sub
    Private Sub Bg13_DoWork(sender As Object, e As System.ComponentModel.DoWorkEventArgs) Handles Bg13.DoWork
        Me.Invoke(New checkstatusDelgetRefreshData(AddressOf CheckstatusgetRefreshData))
    End Sub
    Private Delegate Sub checkstatusDelgetaddinfodeleat()
    ''' <summary>
    ''' Asks for confirmation, then deletes the row with the id in qsoid and updates the total count
    ''' shown on WORKinfo.
    ''' </summary>
    Private Sub Checkstatusgetaddinfodeleat()
        If CallSign.Text = String.Empty Then Return
        ' A No answer returns before the database is opened.
        Dim page As String = MsgBox("Are you sure to delete this data? ", MsgBoxStyle.Information + MsgBoxStyle.YesNo, "Warning")
        Select Case page
            Case MsgBoxResult.No
                Return
        End Select
        Using DB = New SQLiteConnection
            DB.ConnectionString = String.Format("Data Source= C:\BKHAMLOG\DB{0}.s3db", strcallbk)
            If DB.State <> ConnectionState.Open Then
                DB.Open()
            End If
            Dim command = DB.CreateCommand
            ' The row is matched only by Qso_id, so the fields shown do not have to match the
            ' stored row.
            command.CommandText = String.Format("DELETE FROM DB{0} where Qso_id=@Qso_id", strcallbk)
            command.Parameters.AddWithValue("@Qso_id", qsoid.Text)
            command.ExecuteNonQuery()

            ' This method is already running on the UI thread through Bg12's Invoke, so the reload
            ' queued here can run only after this method returns, after the count and field
            ' clearing below.
            If Bg13.IsBusy <> True Then
                Bg13.RunWorkerAsync()
            End If
            ' COUNT(*) counts every row in the log, so it can differ from the grid count when
            ' Combomix limits the rows shown.
            Dim sqlgetcount = New SQLiteCommand(String.Format(" SELECT COUNT(*) FROM DB{0}", strcallbk), DB)
            WORKinfo.Label63.Text = String.Format("Loaded QSOs : {0}", sqlgetcount.ExecuteScalar)
            DB.Close()
        End Using
        CallSign.Text = String.Empty
        qsoDate.Text = String.Empty
        UTC.Text = String.Empty
        Bands.Text = String.Empty
        Modes.Text = String.Empty
        freqs.Text = String.Empty
        Names.Text = String.Empty

    End Sub

    Private Sub Bg12_DoWork(sender As Object, e As System.ComponentModel.DoWorkEventArgs) Handles Bg12.DoWork
        Me.Invoke(New checkstatusDelgetaddinfodeleat(AddressOf Checkstatusgetaddinfodeleat))
    End Sub

    ''' <summary>
    ''' Opens a new Fontsize_wqso window on every click. No existing instance is reused.
    ''' </summary>
    Private Sub Fsz_Click(sender As Object, e As EventArgs) Handles fsz.Click
        Dim Fontsize_wqso = New Fontsize_wqso()
        Fontsize_wqso.Show()
    End Sub

    ''' <summary>
    ''' Clears the visible edit fields but leaves qsoid, so a later save still targets the last
    ''' selected id unless CallSign is empty.
    ''' </summary>
    Private Sub LinkLabel2_LinkClicked(sender As Object, e As LinkLabelLinkClickedEventArgs) Handles LinkLabel2.LinkClicked
        CallSign.Text = String.Empty
        qsoDate.Text = String.Empty
        UTC.Text = String.Empty
        Bands.Text = String.Empty
        Modes.Text = String.Empty
        freqs.Text = String.Empty
        Names.Text = String.Empty
    End Sub
    Private ReadOnly R As New ResizeControls

    Private Sub WORKQSO_Resize(sender As Object, e As EventArgs) Handles Me.Resize
        Me.StartPosition = FormStartPosition.CenterScreen
        R.ad()
    End Sub

    Private Sub WORKQSO_HandleCreated(sender As Object, e As EventArgs) Handles Me.HandleCreated
        R.Container = Me
    End Sub
    Private Sub WORKQSO_FormClosing(ByVal sender As Object, ByVal e As FormClosingEventArgs) Handles MyBase.FormClosing
        ' Stores the form's position and size in the settings row whose id comes from Getid.
        Using DB = New SQLiteConnection(String.Format("Data Source= C:\BKHAMLOG\settings\info{0}.s3db", strcallbk))
            Dim command = New SQLiteCommand(String.Format("UPDATE info{0} SET WORKQSOX=@WORKQSOX, WORKQSOY=@WORKQSOY, WORKQSOSizeWidth=@WORKQSOSizeWidth, WORKQSOSizeHeight=@WORKQSOSizeHeight WHERE id=@id ", strcallbk), DB)
            If DB.State <> ConnectionState.Open Then
                DB.Open()
            End If
            command.Parameters.AddWithValue("@WORKQSOX", Me.Location.X)
            command.Parameters.AddWithValue("@WORKQSOY", Me.Location.Y)
            command.Parameters.AddWithValue("@WORKQSOSizeWidth", Me.Size.Width)
            command.Parameters.AddWithValue("@WORKQSOSizeHeight", Me.Size.Height)
            command.Parameters.AddWithValue("@id", Getid)
            command.ExecuteNonQuery()
            DB.Close()
        End Using
    End Sub

    Private Sub Command8_Click(sender As Object, e As EventArgs) Handles Command8.Click
        ' Saving is ignored while an earlier save is still running. Bg11 stays busy until the
        ' invoked update method finishes.
        If Bg11.IsBusy <> True Then
            Bg11.RunWorkerAsync()
        End If
    End Sub

    Private Sub Command7_Click(sender As Object, e As EventArgs) Handles Command7.Click
        ' Deleting is likewise ignored while Bg12 is busy, which includes the time the
        ' confirmation box is open.
        If Bg12.IsBusy <> True Then
            Bg12.RunWorkerAsync()
        End If
    End Sub

    Private Sub ListBox3_SelectedIndexChanged(sender As Object, e As EventArgs) Handles ListBox3.SelectedIndexChanged

    End Sub
End Class
