' Builds a QSL label printing queue for the current log (named by strcallbk) and prints it as
' rounded stickers on A4. QSOs found by call-sign search in DataGridView2 are copied into the
' BKprint table, which LoadData reads back into QsoDataSet1 and shows in DataGridView1.
' PrepareDataForPrint groups those rows into off-screen Omcall_UserControl stickers, and PrintPage
' draws them page by page, using Last_Sticker_Index to remember progress between pages. After
' printing, the log rows are marked as QSL sent and the queue is copied into BKprintok. BKprint is
' emptied when the form closes.
Imports System.IO
Imports System.Drawing.Printing
Imports System.Drawing.Drawing2D
Imports System.Data.SQLite

Public Class BKprintfrest
    ''' <summary>
    ''' Connection to the per-call log database; the Adapter field reads it through
    ''' SQLiteconnstring1, so it must be declared before Adapter.
    ''' </summary>
    Dim SQLiteconnstring As New SQLiteConnection(String.Format("Data Source= C:\BKHAMLOG\DB{0}.s3db", strcallbk))
    Dim itm2ID As String
    Dim itm2 As String
    Dim itm3 As String
    Dim itm4 As String
    Dim itm5 As String
    Dim itm6 As String
    Dim itm7 As String
    Dim itm8 As String
    Dim itm9 As String
    Dim itm101 As String
    Dim itm10 As String
    Dim itm0d As String
    ''' <summary>
    ''' Public so other code can read the SWL text used for the last queued row.
    ''' </summary>
    Public swlqso As String
    Dim YESX As String
    ''' <summary>
    ''' Shared connection returned by Getdbcall; the three command fields below bind to it through
    ''' Con1 at construction, and their SQL and parameters are only set later in Load.
    ''' </summary>
    Private ReadOnly con As SQLiteConnection = Getdbcall()
    ''' <summary>
    ''' Counts BKprint rows matching call, date and time; used to stop the same QSO from being
    ''' queued twice.
    ''' </summary>
    Private ReadOnly cmdCheckCount As New SQLiteCommand("", Con1)
    Private ReadOnly cmdInsert As New SQLiteCommand("", Con1)
    Private ReadOnly cmdInsert1 As New SQLiteCommand("", Con1)
    Public ErrorCount As Integer = 0
    Public InsertedCount As Integer = 0
    ''' <summary>
    ''' Fills QsoDataSet1.BKprint with the whole queue; LoadData clears the table first so repeated
    ''' fills do not stack rows.
    ''' </summary>
    Private ReadOnly Adapter As New SQLiteDataAdapter("SELECT * FROM BKprint ", SQLiteconnstring1)
    ''' <summary>
    ''' Cached from the size controls by PrepareDataForPrint so that PrintPage lays out every page
    ''' with the same grid size.
    ''' </summary>
    Dim StickerWidth As Integer = 0
    Dim StickerHeight As Integer = 0
    ''' <summary>
    ''' Index into UserControlList of the next sticker to print; it persists across PrintPage calls
    ''' and is reset to zero only by PrepareDataForPrint.
    ''' </summary>
    Dim Last_Sticker_Index As Integer = 0

    'Global Objects
    Private FLPanel As Panel
    ''' <summary>
    ''' Stickers in print order, rebuilt by every PrepareDataForPrint call.
    ''' </summary>
    Private UserControlList As List(Of UserControl)

    'creates an event that is triggered when the button is clicked
    Private Sub BtbDisplay_Click(sender As Object, e As EventArgs) Handles BtbDisplay.Click
        ' Disabled while the loop runs so that the Application.DoEvents calls cannot start a
        ' second pass from another click.
        BtbDisplay.Enabled = False
        Dim found As Boolean = False
        ' The check and insert commands use Con1 and need it open before ExecuteScalar and
        ' ExecuteNonQuery.
        If Not (Con1.State = ConnectionState.Open) Then
            Con1.Open()
        End If
        ' Column 0 is the unbound Add to print checkbox; an empty cell converts to False, so
        ' unchecked rows are skipped.
        For r As Integer = 0 To DataGridView2.Rows.Count - 1
            Dim test As Boolean = CBool(DataGridView2.Rows(r).Cells(0).Value) ' for each rows select 
            If test = True Then
                found = True
                itm2 = CStr(DataGridView2.Rows(r).Cells(2).Value)
                itm3 = CStr(DataGridView2.Rows(r).Cells(3).Value)
                itm4 = CStr(DataGridView2.Rows(r).Cells(4).Value)
                itm5 = CStr(DataGridView2.Rows(r).Cells(5).Value)
                itm6 = CStr(DataGridView2.Rows(r).Cells(6).Value)
                itm7 = CStr(DataGridView2.Rows(r).Cells(7).Value)
                itm8 = CStr(DataGridView2.Rows(r).Cells(8).Value)
                itm101 = CStr(DataGridView2.Rows(r).Cells(1).Value)
                swlqso = swl.Text
                If CheckBox1.Checked = True Then
                    YESX = "TNX QSL"
                Else
                    YESX = "PSE QSL"
                End If
                If CheckBox2.Checked = True Then
                    YESX = "PSE QSL"
                Else
                    YESX = "TNX QSL"
                End If
                If swl.Text = String.Empty Then 'swl
                Else
                    swlqso = swl.Text
                End If
                'set values of omcall,qso_date and timeutc parameters
                cmdCheckCount.Parameters("@omcall").Value = itm2.Trim()
                ' The same trimmed call, date and time go into the insert below, so the duplicate
                ' test and the stored row use one key.
                cmdCheckCount.Parameters("@qso_date").Value = itm3.Trim()
                cmdCheckCount.Parameters("@timeutc").Value = Trim(Convert.ToString(itm4))
                ' A count of zero means the QSO is not queued yet; otherwise the user is told the
                ' call is already in the print list and nothing is written.
                If cmdCheckCount.ExecuteScalar() = 0 Then
                    cmdInsert.Parameters("@omcall").Value = itm2.Trim()
                    cmdInsert.Parameters("@qso_date").Value = itm3.Trim()
                    cmdInsert.Parameters("@timeutc").Value = Trim(Convert.ToString(itm4))
                    cmdInsert.Parameters("@bands").Value = itm5.Trim()
                    cmdInsert.Parameters("@modes").Value = itm6.Trim()
                    cmdInsert.Parameters("@rst_sent").Value = itm7.Trim()
                    cmdInsert.Parameters("@PSETNX").Value = YESX.Trim() 'received qsl for mycallsign
                    cmdInsert.Parameters("@swl").Value = swlqso.Trim() 'swl 
                    cmdInsert.Parameters("@Qso_id").Value = itm101.Trim()
                    cmdInsert.ExecuteNonQuery()
                    ' Lets the form repaint between inserts when many rows are checked.
                    Application.DoEvents()
                Else
                    MsgBox(itm2.Trim() & " in print list")
                End If
            End If
        Next
        ' Closed before LoadData, which fills through the Adapter's own connection.
        Con1.Close()
        ' Reloads the queue and rebuilds the stickers, so DataGridView1 and the next print show
        ' the new rows.
        LoadData()
        Label6.Text = DataGridView1.Rows.Count - 0 'print
        If found = False Then
            MessageBox.Show("Not Checked")
        End If
        Dim cn As New SQLiteConnection()
        Dim cmd As SQLiteCommand
        cn.ConnectionString = String.Format("Data Source= C:\BKHAMLOG\DB{0}.s3db", strcallbk)
        If Not (cn.State = ConnectionState.Open) Then
            cn.Open()
        End If
        cmd = cn.CreateCommand()
        ' Empties BKprintok on a separate short-lived connection after each queueing pass.
        cmd.CommandText = "DELETE FROM BKprintok"
        cmd.ExecuteNonQuery()
        cn.Close()
        Application.DoEvents()
        ' Resets the search box and result grid so the next call sign can be typed straight away.
        BtbDisplay.Enabled = True
        calls.Text = String.Empty
        Label1.Text = String.Empty
        DataGridView2.DataSource = Nothing
        DataGridView2.Refresh()
        calls.Select()
    End Sub

    Private Sub BKprintfrest_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        ' Runs once when the form opens: makes sure the tables exist, prepares the commands,
        ' restores saved sticker layout, and loads the queue.
        Me.Text = "BK printing label  " & strcallbk
        calls.Select()   ' Set focus call
        ' If either table is missing both creates are attempted; the one that already exists fails
        ' inside CreateTable or CreateTable2, which then returns False, and that result is not
        ' checked.
        If IsExistTable("BKprint") AndAlso IsExistTable2("BKprintok") Then
        Else
            CreateTable("BKprint")
            CreateTable2("BKprintok")
        End If
        ' With OriginAtMargins set, Graphics coordinates in PrintPage start at the top-left
        ' margin, so sticker positions are measured from the margins set below.
        PrintDocument1.OriginAtMargins = True

        ' Picks the printer's A4 entry by its raw kind from the sizes the selected printer
        ' reports.
        PrintDocument1.DefaultPageSettings.PaperSize = _
          PrintDocument1.PrinterSettings.PaperSizes.Cast(Of System.Drawing.Printing.PaperSize).Where(Function(PSz) PSz.RawKind = CInt(System.Drawing.Printing.PaperKind.A4)).FirstOrDefault  ' sets the papersize to A4

        'declare parameter @omcall,@qso_date,@timeutc
        cmdCheckCount.CommandText = String.Format("SELECT COUNT(omcall) FROM BKprint WHERE (omcall = @omcall) AND (qso_date = @qso_date) AND (timeutc = @timeutc)", strcallbk)
        ' Parameters are typed once here; each use only assigns Value, so the command can run once
        ' per checked row without being rebuilt.
        cmdCheckCount.Parameters.Clear()
        cmdCheckCount.Parameters.Add("@omcall", DbType.AnsiStringFixedLength)
        cmdCheckCount.Parameters.Add("@qso_date", DbType.AnsiStringFixedLength)
        cmdCheckCount.Parameters.Add("@timeutc", DbType.AnsiStringFixedLength)

        ' cmdInsert writes the queue table BKprint; cmdInsert1 below has the same columns but
        ' targets BKprintok.
        cmdInsert.CommandText = "INSERT INTO BKprint (omcall ,qso_date ,timeutc ,bands ,modes ,rst_sent,PSETNX,swl,Qso_id) Values (@omcall ,@qso_date ,@timeutc ,@bands ,@modes ,@rst_sent,@PSETNX,@swl,@Qso_id)"
        cmdInsert.Parameters.Clear()
        cmdInsert.Parameters.Add("@omcall", DbType.AnsiStringFixedLength)
        cmdInsert.Parameters.Add("@qso_date", DbType.AnsiStringFixedLength)
        cmdInsert.Parameters.Add("@timeutc", DbType.AnsiStringFixedLength)
        cmdInsert.Parameters.Add("@bands", DbType.AnsiStringFixedLength)
        cmdInsert.Parameters.Add("@modes", DbType.AnsiStringFixedLength)
        cmdInsert.Parameters.Add("@rst_sent", DbType.AnsiStringFixedLength)
        cmdInsert.Parameters.Add("@PSETNX", DbType.AnsiStringFixedLength)
        cmdInsert.Parameters.Add("@swl", DbType.AnsiStringFixedLength)
        cmdInsert.Parameters.Add("@Qso_id", DbType.AnsiStringFixedLength)
        cmdInsert1.CommandText = "INSERT INTO BKprintok (omcall ,qso_date ,timeutc ,bands ,modes ,rst_sent,PSETNX,swl,Qso_id) Values (@omcall ,@qso_date ,@timeutc ,@bands ,@modes ,@rst_sent,@PSETNX,@swl,@Qso_id)"
        cmdInsert1.Parameters.Clear()
        cmdInsert1.Parameters.Add("@omcall", DbType.AnsiStringFixedLength)
        cmdInsert1.Parameters.Add("@qso_date", DbType.AnsiStringFixedLength)
        cmdInsert1.Parameters.Add("@timeutc", DbType.AnsiStringFixedLength)
        cmdInsert1.Parameters.Add("@bands", DbType.AnsiStringFixedLength)
        cmdInsert1.Parameters.Add("@modes", DbType.AnsiStringFixedLength)
        cmdInsert1.Parameters.Add("@rst_sent", DbType.AnsiStringFixedLength)
        cmdInsert1.Parameters.Add("@PSETNX", DbType.AnsiStringFixedLength)
        cmdInsert1.Parameters.Add("@swl", DbType.AnsiStringFixedLength)
        cmdInsert1.Parameters.Add("@Qso_id", DbType.AnsiStringFixedLength)

        'loads info from info db
        Dim MyPath As String = String.Format("C:\BKHAMLOG\settings\info{0}.s3db", strcallbk)
        ' Layout settings are optional: without the info file the controls keep their designer
        ' values.
        If File.Exists(MyPath) Then

            Dim cn1 As New SQLiteConnection(String.Format("Data Source= C:\BKHAMLOG\settings\info{0}.s3db", strcallbk))
            Dim cmd As New SQLiteCommand(String.Format("SELECT * FROM info{0} ORDER BY id", strcallbk), cn1)

            If Not (cn1.State = ConnectionState.Open) Then
                cn1.Open()
            End If

            Dim myReader1 As SQLiteDataReader = cmd.ExecuteReader()
            ' Every row is read in id order and each overwrites the controls, so the last row's
            ' values are the ones kept.
            While myReader1.Read

                ' The text is converted to the Decimal Value; a stored number outside the
                ' control's Minimum to Maximum range raises ArgumentOutOfRangeException.
                NUD_NumberOfRowsPerSticker.Value = myReader1("NUD_NumberOfRowsPerSticker").ToString

                NUD_TheSpaceBetweenStickers.Value = myReader1("NUD_TheSpaceBetweenStickers").ToString

                NUD_BorderSize.Value = myReader1("NUD_BorderSize").ToString

                NUD_BorderRadius.Value = myReader1("NUD_BorderRadius").ToString

                NUD_StickerWidth.Value = myReader1("NUD_StickerWidth").ToString

                NUD_StickerHeight.Value = myReader1("NUD_StickerHeight").ToString

                NUD_NumberOfStickersColumns.Value = myReader1("NUD_NumberOfStickersColumns").ToString

                topx.Value = myReader1("topx").ToString
                leftx.Value = myReader1("leftx").ToString
                RightX.Value = myReader1("Right").ToString
                BottomX.Value = myReader1("Bottom").ToString


            End While
            myReader1.Close()
            cn1.Close()
        End If

        ' Margins are applied after the saved values load so the stored offsets take effect;
        ' Margins takes left, right, top, bottom in that order.
        PrintDocument1.DefaultPageSettings.Margins = _
            New Margins(leftx.Value, RightX.Value, topx.Value, BottomX.Value)

        ' qso_date ends up as today's UTC date and is later written as qsl_sent_date by
        ' Goprint_Click.
        Dim utcNow As New DateTimeOffset(Now)
        Dim myTime = utcNow.ToUniversalTime
        ' In a custom format the slash is the current culture's date separator, so under a culture
        ' that uses dots the text is written with dots.
        qso_date.Text = myTime.DateTime.ToString("yyyy/MM/dd")

        ' Unbound checkbox column added before the grid is bound, so it sits at index 0 and the
        ' search columns start at index 1.
        Dim NewColumn1 As New DataGridViewCheckBoxColumn With {
            .ValueType = GetType(Boolean),
            .Name = "Select All",
            .HeaderText = "Add to print"}

        DataGridView2.Columns.Add(NewColumn1)

        Dim NewColumn2 As New DataGridViewCheckBoxColumn With {
           .ValueType = GetType(Boolean),
           .Name = "Select All",
           .HeaderText = "Remove"}

        DataGridView1.Columns.Add(NewColumn2)
        LoadData()
        Label6.Text = DataGridView1.Rows.Count - 0

        ' Column 11 of DataGridView1 is the Remove checkbox that Removep_Click reads.
        DataGridView2.Columns(0).HeaderCell = New CheckHeaderCell()
        DataGridView1.Columns(11).HeaderCell = New CheckHeaderCell()

    End Sub

    ''' <summary>
    ''' Refills the queue from BKprint and rebuilds the stickers; every change to the queue goes
    ''' through here.
    ''' </summary>
    Private Sub LoadData()
        QsoDataSet1.BKprint.Clear()
        Adapter.Fill(QsoDataSet1.BKprint)
        PrepareDataForPrint()
    End Sub

    Private Sub Goprint_Click(sender As Object, e As EventArgs) Handles goprint.Click

        ' Stickers are rebuilt just before printing so the latest colors, fonts and size settings
        ' are used; a cancelled dialog returns without marking or copying anything.
        If PrintDialog1.ShowDialog() = DialogResult.OK Then
            PrepareDataForPrint()
            PrintDocument1.Print()
        Else
            Exit Sub
        End If


        ' After printing, every queued row, checked or not, is marked in the main log as sent with
        ' today's UTC date.
        Dim con As SQLiteConnection = Getdbcall()
        Dim cmd1 As New SQLiteCommand(String.Format("UPDATE DB{0} SET qsl_sent=@qsl_sent,qsl_sent_date=@qsl_sent_date WHERE Qso_id=@Qso_id  ", strcallbk), con)
        If Not (con.State = ConnectionState.Open) Then
            con.Open()
        End If
        ' Rows are matched to the log by the Qso_id held in cell 1.
        For a As Integer = 0 To DataGridView1.Rows.Count - 1
            itm2ID = CStr(DataGridView1.Rows(a).Cells(1).Value)
            cmd1.Parameters.AddWithValue("@qsl_sent", "Y")
            cmd1.Parameters.AddWithValue("@qsl_sent_date", qso_date.Text)
            cmd1.Parameters.AddWithValue("@Qso_id", itm2ID)
            cmd1.ExecuteNonQuery()
        Next

        con.Close()
        ' Second pass copies every printed row into BKprintok on the shared connection.
        If Not (Con1.State = ConnectionState.Open) Then
            Con1.Open()
        End If
        ' Cell indexes follow DataGridView1's bound layout, which differs from the search grid's,
        ' so the call is read from cell 3 here and the PSE or TNX text from cell 10.
        For r As Integer = 0 To DataGridView1.Rows.Count - 1
            itm2 = CStr(DataGridView1.Rows(r).Cells(10).Value)
            itm3 = CStr(DataGridView1.Rows(r).Cells(3).Value)
            itm5 = CStr(DataGridView1.Rows(r).Cells(5).Value)
            itm6 = CStr(DataGridView1.Rows(r).Cells(6).Value)
            itm7 = CStr(DataGridView1.Rows(r).Cells(7).Value)
            itm8 = CStr(DataGridView1.Rows(r).Cells(8).Value)
            itm9 = CStr(DataGridView1.Rows(r).Cells(9).Value)
            itm10 = CStr(DataGridView1.Rows(r).Cells(2).Value) 'swl
            itm101 = CStr(DataGridView1.Rows(r).Cells(1).Value)

            cmdInsert1.Parameters("@omcall").Value = itm3.Trim() 'omcall
            cmdInsert1.Parameters("@qso_date").Value = itm5.Trim() 'qso_date
            cmdInsert1.Parameters("@timeutc").Value = Trim(Convert.ToString(itm6)) 'timeutc
            cmdInsert1.Parameters("@bands").Value = itm7.Trim() 'bands
            cmdInsert1.Parameters("@modes").Value = itm8.Trim() 'modes
            cmdInsert1.Parameters("@rst_sent").Value = itm9.Trim() 'rst_sent
            cmdInsert1.Parameters("@PSETNX").Value = itm2.Trim() 'received qsl for mycallsign
            cmdInsert1.Parameters("@swl").Value = itm10.Trim() 'swl 
            cmdInsert1.Parameters("@Qso_id").Value = itm101.Trim()
            cmdInsert1.ExecuteNonQuery()
            Application.DoEvents()

        Next
        Con1.Close()
        Label1.Text = String.Empty
        calls.Text = String.Empty

        ' BKprint itself is left as is; it is only emptied when the form closes or rows are
        ' removed.
        DataGridView2.DataSource = Nothing
        DataGridView2.Refresh()
    End Sub

    ''' <summary>
    ''' Shared by five color labels; each label's own BackColor stores the chosen color, and the
    ''' drawing code reads it from there.
    ''' </summary>
    Private Sub Lbl_BorderColor_Click(sender As Object, e As EventArgs) Handles lbl_BorderColor.Click, lbl_StickerBackColor.Click, lbl_StickerTextColor.Click, lbl_TitleBackColor.Click, lbl_TitleTextColor.Click
        Dim Control As Label = sender
        ColorDialog1.Color = Control.BackColor
        If ColorDialog1.ShowDialog() = Windows.Forms.DialogResult.OK Then
            Control.BackColor = ColorDialog1.Color
        End If
    End Sub

    ''' <summary>
    ''' Traces a rounded rectangle clockwise from the top-left corner, one quarter arc per corner,
    ''' moving a square of side 2×radius. Example: rect 0,0,100,50 with radius 10 gives arc squares
    ''' at (0,0), (80,0), (80,30) and (0,30).
    ''' </summary>
    Private Function GetRoundedRectPath(rect As Rectangle, radius As Integer) As GraphicsPath
        Dim diameter As Integer = 2 * radius
        Dim arcRectangle As Rectangle = New Rectangle(rect.Location,
            New Size(diameter, diameter))
        Dim path As GraphicsPath = New GraphicsPath()
        path.AddArc(arcRectangle, 180, 90)

        ' Top-right corner: the arc sweeps from 270 to 360 degrees.
        arcRectangle.X = rect.Right - diameter
        path.AddArc(arcRectangle, 270, 90)

        arcRectangle.Y = rect.Bottom - diameter
        path.AddArc(arcRectangle, 0, 90)

        arcRectangle.X = rect.Left
        path.AddArc(arcRectangle, 90, 90)

        ' Closing the figure adds the straight edges between the arcs.
        path.CloseFigure()

        Return path
    End Function
#Region "Change Font "

    ''' <summary>
    ''' Only shows the chosen font; the font itself is read from TitleFontDialog when
    ''' PrepareDataForPrint next builds the stickers.
    ''' </summary>
    Private Sub Btn_TitleFont_Click(sender As Object, e As EventArgs) Handles Btn_TitleFont.Click
        If TitleFontDialog.ShowDialog() = Windows.Forms.DialogResult.OK Then
            With TitleFontDialog.Font
                TBox_TitleFont.Text = String.Format("{0}, {1}, {2}", .Name, .Size, .Style)
            End With
        End If
    End Sub

    Private Sub Btn_StickerFont_Click(sender As Object, e As EventArgs) Handles Btn_StickerFont.Click
        If StickerFontDialog.ShowDialog() = Windows.Forms.DialogResult.OK Then
            With StickerFontDialog.Font
                TBox_StickerFont.Text = String.Format("{0}, {1}, {2}", .Name, .Size, .Style)
            End With
        End If
    End Sub

#End Region


    ''' <summary>
    ''' Runs on every keystroke and is also called directly by the QSL buttons to refresh the
    ''' results after an update.
    ''' </summary>
    Public Sub Calls_TextChanged(sender As Object, e As EventArgs) Handles calls.TextChanged
        Dim MyPath As String = String.Format("C:\BKHAMLOG\DB{0}.s3db", strcallbk)
        If File.Exists(MyPath) Then
            ' Searches start at three characters, so short prefixes do not query the whole log.
            If calls.TextLength > 2 Then
                Dim con As SQLiteConnection = Getdbcall()
                Dim stm2 As String = String.Format("SELECT Qso_id,CALLop ,qso_date ,timek ,bands ,modes ,rst_sent,rst_rcvd,qsl_sent,qsl_rcvd,freq,qsl_sent,qsl_rcvd,qsl_sent_date  FROM DB{0} Where CALLop like  @calls order by qso_date DESC , timek desc", strcallbk)
                Dim da2 As New SQLiteDataAdapter(stm2, con)
                ' The text is passed as the LIKE pattern with no wildcards added, so it matches
                ' the whole call (ASCII case ignored) unless the user types % or _ themselves.
                da2.SelectCommand.Parameters.AddWithValue("@calls", calls.Text)
                Dim ds As New DataSet()
                da2.Fill(ds, String.Format("DB{0}", strcallbk))
                DataGridView2.DataSource = ds
                DataGridView2.DataMember = String.Format("DB{0}", strcallbk)
                ' Index 1 is Qso_id, hidden but read by the update and edit buttons; the query
                ' names qsl_sent and qsl_rcvd twice, so the first pair at 9 and 10 is hidden and
                ' the second pair at 12 and 13 is shown.
                DataGridView2.Columns(1).Visible = False
                DataGridView2.Columns(2).HeaderCell.Value = "Call Sign"    'omcall
                DataGridView2.Columns(2).Width = "100"
                DataGridView2.Columns(3).HeaderCell.Value = "Date"
                DataGridView2.Columns(3).Width = "100"    'qso_date
                DataGridView2.Columns(4).HeaderCell.Value = "UTC"
                DataGridView2.Columns(4).Width = "50"    'time
                DataGridView2.Columns(5).HeaderCell.Value = "Band"
                DataGridView2.Columns(5).Width = "50"    'bands
                DataGridView2.Columns(6).HeaderCell.Value = "Mode"
                DataGridView2.Columns(6).Width = "50"    'mode
                DataGridView2.Columns(7).HeaderCell.Value = "rst sent"
                DataGridView2.Columns(7).Width = "30"    'rst sent
                DataGridView2.Columns(8).HeaderCell.Value = "rst rcvd"
                DataGridView2.Columns(8).Width = "30"    'rst_rcvd
                DataGridView2.Columns(9).Visible = False 'qsl_sent
                DataGridView2.Columns(10).Visible = False 'qsl_rcvd
                DataGridView2.Columns(11).Visible = False 'freq
                DataGridView2.Columns(12).HeaderCell.Value = "QSL sent" 'qsl_sent
                DataGridView2.Columns(12).Width = "30"
                DataGridView2.Columns(13).HeaderCell.Value = "QSL rcvd" 'qsl_rcvd
                DataGridView2.Columns(13).Width = "30"
                DataGridView2.Columns(14).HeaderCell.Value = "QSL sent date" 'qsl_sent_date
                DataGridView2.Columns(14).Width = "90"
                ' Shows how many rows the search returned.
                Label1.Text = DataGridView2.Rows.Count - 0   'display1
            End If
        End If
    End Sub

    ''' <summary>
    ''' Saves the grid settings (columns, rows per sticker, spacing) into the info row chosen by
    ''' Getid.
    ''' </summary>
    Private Sub Button3_Click(sender As Object, e As EventArgs) Handles Button3.Click
        Dim cn As SQLiteConnection
        Dim cmd As SQLiteCommand
        cn = GetConinfo()
        cmd = New SQLiteCommand(String.Format("UPDATE info{0} SET NUD_NumberOfStickersColumns=@NUD_NumberOfStickersColumns,NUD_NumberOfRowsPerSticker=@NUD_NumberOfRowsPerSticker,NUD_TheSpaceBetweenStickers=@NUD_TheSpaceBetweenStickers  WHERE id=@id ", strcallbk), cn)
        If Not (cn.State = ConnectionState.Open) Then
            cn.Open()
        End If
        cmd.Parameters.AddWithValue("@NUD_NumberOfStickersColumns", NUD_NumberOfStickersColumns.Text)
        cmd.Parameters.AddWithValue("@NUD_NumberOfRowsPerSticker", NUD_NumberOfRowsPerSticker.Text)
        cmd.Parameters.AddWithValue("@NUD_TheSpaceBetweenStickers", NUD_TheSpaceBetweenStickers.Text)
        cmd.Parameters.AddWithValue("@id", Getid)
        cmd.ExecuteNonQuery()
        cmd.Dispose()
        cn.Close()
    End Sub

    ''' <summary>
    ''' Saves the border width and corner radius into the same info row.
    ''' </summary>
    Private Sub Button4_Click(sender As Object, e As EventArgs) Handles Button4.Click
        Dim cn As SQLiteConnection
        Dim cmd As SQLiteCommand
        cn = GetConinfo()
        cmd = New SQLiteCommand(String.Format("UPDATE info{0} SET NUD_BorderSize=@NUD_BorderSize,NUD_BorderRadius=@NUD_BorderRadius WHERE id=@id ", strcallbk), cn)
        If Not (cn.State = ConnectionState.Open) Then
            cn.Open()
        End If
        cmd.Parameters.AddWithValue("@NUD_BorderSize", NUD_BorderSize.Text)
        cmd.Parameters.AddWithValue("@NUD_BorderRadius", NUD_BorderRadius.Text)
        cmd.Parameters.AddWithValue("@id", Getid)
        cmd.ExecuteNonQuery()
        cmd.Dispose()
        cn.Close()
    End Sub

    Private Sub Button5_Click(sender As Object, e As EventArgs) Handles Button5.Click
        Dim cn As SQLiteConnection
        Dim cmd As SQLiteCommand
        cn = GetConinfo()
        ' Saves sticker size and the top and left margins; the right and bottom margins are read
        ' on Load but are not written by any of the three save buttons.
        cmd = New SQLiteCommand(String.Format("UPDATE info{0} SET NUD_StickerWidth=@NUD_StickerWidth,NUD_StickerHeight=@NUD_StickerHeight,topx=@topx,leftx=@leftx WHERE id=@id ", strcallbk), cn)
        If Not (cn.State = ConnectionState.Open) Then
            cn.Open()
        End If
        cmd.Parameters.AddWithValue("@NUD_StickerWidth", NUD_StickerWidth.Text)
        cmd.Parameters.AddWithValue("@NUD_StickerHeight", NUD_StickerHeight.Text)
        cmd.Parameters.AddWithValue("@topx", topx.Value)
        cmd.Parameters.AddWithValue("@leftx", leftx.Value)
        cmd.Parameters.AddWithValue("@id", Getid)
        cmd.ExecuteNonQuery()
        cmd.Dispose()
        cn.Close()
    End Sub

    ''' <summary>
    ''' Deletes the queue rows ticked in the Remove column, by their BKprint id, then reloads the
    ''' queue.
    ''' </summary>
    Private Sub Removep_Click(sender As Object, e As EventArgs) Handles Removep.Click
        Removep.Enabled = False
        Dim found As Boolean = False
        Dim cn As New SQLiteConnection()
        Dim cmd As SQLiteCommand
        cn.ConnectionString = String.Format("Data Source= C:\BKHAMLOG\DB{0}.s3db", strcallbk)
        If Not (cn.State = ConnectionState.Open) Then
            cn.Open()
        End If
        cmd = cn.CreateCommand()

        For r As Integer = 0 To DataGridView1.Rows.Count - 1
            ' Column 11 is the Remove checkbox; cell 0 holds the BKprint id.
            Dim delchk = CBool(DataGridView1.Rows(r).Cells(11).Value) ' for each rows select in 
            If delchk = True Then
                found = True
                itm0d = CStr(DataGridView1.Rows(r).Cells(0).Value) 'id 
                cmd.CommandText = "DELETE FROM BKprint where id=@id"
                cmd.Parameters.Clear()
                cmd.Parameters.AddWithValue("@id", itm0d)
                cmd.ExecuteNonQuery()
                Application.DoEvents()
            End If
        Next
        cn.Close()
        If found = False Then
            MessageBox.Show("Not Checked")
        End If
        Application.DoEvents()
        ' Reload rebuilds the stickers so a later print no longer includes the removed rows.
        LoadData()
        Label6.Text = DataGridView1.Rows.Count - 0 'print
        Removep.Enabled = True

    End Sub

    ''' <summary>
    ''' Marks each checked search row as QSL sent in the main log without queueing it for printing.
    ''' </summary>
    Private Sub Qslsend_Click(sender As Object, e As EventArgs) Handles qslsend.Click
        Dim found As Boolean = False
        Dim con As SQLiteConnection = Getdbcall()
        Dim cmd2 As New SQLiteCommand(String.Format("UPDATE DB{0} SET qsl_sent=@qsl_sent WHERE Qso_id=@Qso_id ", strcallbk), con)
        If Not (con.State = ConnectionState.Open) Then
            con.Open()
        End If
        For r As Integer = 0 To DataGridView2.Rows.Count - 1
            Dim test As Boolean = CBool(DataGridView2.Rows(r).Cells(0).Value) ' for each rows select 
            If test = True Then
                found = True
                itm2ID = CStr(DataGridView2.Rows(r).Cells(1).Value) 'qso_id
                cmd2.Parameters.AddWithValue("@qsl_sent", "Y") 'qsl_sent
                cmd2.Parameters.AddWithValue("@Qso_id", itm2ID)

                cmd2.ExecuteNonQuery()
            End If
        Next
        con.Close()
        If found = False Then
            MessageBox.Show("Not Checked")
        End If
        ' Called directly to requery with the same search text so the new flags show in the grid.
        Calls_TextChanged(New System.Object, New System.EventArgs)
    End Sub

    ''' <summary>
    ''' Same as Qslsend_Click but sets qsl_rcvd.
    ''' </summary>
    Private Sub Qslrcv_Click(sender As Object, e As EventArgs) Handles qslrcv.Click
        Dim found As Boolean = False
        Dim con As SQLiteConnection = Getdbcall()
        Dim cmd2 As New SQLiteCommand(String.Format("UPDATE DB{0} SET qsl_rcvd=@qsl_rcvd WHERE Qso_id=@Qso_id ", strcallbk), con)
        If Not (con.State = ConnectionState.Open) Then
            con.Open()
        End If
        For r As Integer = 0 To DataGridView2.Rows.Count - 1
            Dim test As Boolean = CBool(DataGridView2.Rows(r).Cells(0).Value) ' for each rows select 
            If test = True Then
                found = True
                itm2ID = CStr(DataGridView2.Rows(r).Cells(1).Value) 'qso_id
                cmd2.Parameters.AddWithValue("@qsl_rcvd", "Y")
                cmd2.Parameters.AddWithValue("@Qso_id", itm2ID) ' qso_id 

                cmd2.ExecuteNonQuery()
            End If
        Next
        con.Close()
        If found = False Then
            MessageBox.Show("Not Checked")
        End If
        Calls_TextChanged(New System.Object, New System.EventArgs)
    End Sub

    Private Sub Exitx_Click(sender As Object, e As EventArgs) Handles exitx.Click
        Me.Close()
    End Sub

    'Add or edit QSO to the print
    Private Sub Addqso_Click(sender As Object, e As EventArgs) Handles addqso.Click
        InfobkPadd.Show()
    End Sub
    ''' <summary>
    ''' Copies each checked search row into the edit form and shows it; cell 11 is freq in the
    ''' search column layout.
    ''' </summary>
    Private Sub Esitqso_Click(sender As Object, e As EventArgs) Handles esitqso.Click
        Dim found As Boolean = False
        For r As Integer = 0 To DataGridView2.Rows.Count - 1
            Dim test As Boolean = CBool(DataGridView2.Rows(r).Cells(0).Value) ' for each rows select 
            If test = True Then
                found = True
                infobkPedit.Qso_id.Text = DataGridView2.Rows(r).Cells(1).Value.ToString()
                infobkPedit.calls.Text = DataGridView2.Rows(r).Cells(2).Value.ToString()
                infobkPedit.qso_date.Text = DataGridView2.Rows(r).Cells(3).Value.ToString()
                infobkPedit.time_on.Text = DataGridView2.Rows(r).Cells(4).Value.ToString()
                infobkPedit.bands.Text = DataGridView2.Rows(r).Cells(5).Value.ToString()
                infobkPedit.modes.Text = DataGridView2.Rows(r).Cells(6).Value.ToString()
                infobkPedit.rst_sent.Text = DataGridView2.Rows(r).Cells(7).Value.ToString()
                infobkPedit.rst_rcvd.Text = DataGridView2.Rows(r).Cells(8).Value.ToString()
                infobkPedit.freq.Text = DataGridView2.Rows(r).Cells(11).Value.ToString()
                infobkPedit.Show()
            End If

        Next
        If found = False Then
            MessageBox.Show("Not Checked")
        End If
    End Sub

    ''' <summary>
    ''' Called once per page; draws stickers from Last_Sticker_Index on, in a grid of
    ''' NUD_NumberOfStickersColumns columns, until the next one would pass the bottom margin.
    ''' </summary>
    Private Sub PrintDocument1_PrintPage(sender As Object, e As PrintPageEventArgs) Handles PrintDocument1.PrintPage
        e.Graphics.SmoothingMode = SmoothingMode.HighQuality
        'Setting default values
        Dim StickerLocation As Point = Point.Empty

        ' Gets every remaining sticker; the loop below decides how many fit on this page.
        Dim CurrentPageUserControlsList As List(Of UserControl) = GetCurrentPageStickerList(Last_Sticker_Index)
        'loop to draw stickers
        For CtrlIdx As Integer = 0 To CurrentPageUserControlsList.Count - 1

            ' Example with 3 columns: CtrlIdx 4 gives row 1 and column 1.
            Dim row As Integer = CtrlIdx \ CInt(NUD_NumberOfStickersColumns.Value)
            Dim col As Integer = CtrlIdx Mod CInt(NUD_NumberOfStickersColumns.Value)

            ' Each column after the first adds one spacing gap. Example: width 200, height 100,
            ' spacing 10, row 1, column 1 gives X = 200 + 10 = 210 and Y = 100 + 10 = 110.
            StickerLocation.X = col * StickerWidth + CInt(IIf(col = 0, 0, NUD_TheSpaceBetweenStickers.Value * col))
            StickerLocation.Y = row * StickerHeight + CInt(IIf(row = 0, 0, NUD_TheSpaceBetweenStickers.Value * row))

            'check if we reached the bottom of the page
            If CtrlIdx > 0 AndAlso e.MarginBounds.Top + (StickerLocation.Y + StickerHeight) > e.MarginBounds.Bottom Then
                ' Last_Sticker_Index is not advanced for the sticker that did not fit, so it
                ' becomes the first sticker on the next page. The first sticker of a page is always
                ' drawn, even when it is taller than the page, so that every page moves the index on.
                e.HasMorePages = True 'more pages i need to print
                Exit For
            End If
            ' Index moves on only after the sticker is drawn, so a reprint must start from
            ' PrepareDataForPrint resetting it. Example: page height 1000, sticker height 300,
            ' spacing 10 puts rows at Y 0, 310 and 620; row 3 at 930 would end at 1230, so it
            ' starts the next page.
            Draw_omcall_Sticker(StickerLocation, CurrentPageUserControlsList(CtrlIdx), e)
            Last_Sticker_Index += 1
        Next

    End Sub

    'loop through the omcall list and get the list of all the omcall on each current page
    Private Function GetCurrentPageStickerList(LastStickerIndex As Integer) As List(Of UserControl)
        ' Copies from the given index to the end of UserControlList; an index at or past the end
        ' gives an empty list and PrintPage draws nothing.
        Dim current_list As New List(Of UserControl)
        Dim startIndex As Integer = LastStickerIndex

        For i As Integer = startIndex To UserControlList.Count - 1
            current_list.Add(UserControlList(i))
        Next

        Return current_list
    End Function

    ''' <summary>
    ''' Draws one sticker: the background and content are clipped to the rounded outline, then the
    ''' border is drawn after the clip is reset so the stroke is not cut.
    ''' </summary>
    Private Sub Draw_omcall_Sticker(StickerLocation As Point, ctrl As Omcall_UserControl, e As PrintPageEventArgs)
        Dim NewRect As New Rectangle(StickerLocation, ctrl.Size)
        Dim StickerPath As GraphicsPath = GetRoundedRectPath(NewRect, NUD_BorderRadius.Value)
        ' The clip keeps the square corners of the fill and title band inside the rounded shape.
        e.Graphics.SetClip(StickerPath)
        e.Graphics.FillRectangle(New SolidBrush(lbl_StickerBackColor.BackColor), NewRect)

        Dim lbl_Title_Font As Font = ctrl.lbl_Title.Font
        Dim title_text_Brush As New SolidBrush(lbl_TitleTextColor.BackColor)
        Dim title_back_Brush As New SolidBrush(lbl_TitleBackColor.BackColor)

        ' The title rectangle is the label's position inside the control, shifted to the sticker's
        ' place on the page.
        Dim TitleRect As New Rectangle(StickerLocation.X + ctrl.lbl_Title.Location.X, StickerLocation.Y + ctrl.lbl_Title.Location.Y, ctrl.lbl_Title.Width, ctrl.lbl_Title.Height)
        Dim sf As New StringFormat With {
                .Alignment = StringAlignment.Near,
                .LineAlignment = StringAlignment.Center
            }

        e.Graphics.FillRectangle(title_back_Brush, TitleRect)
        ' Text starts 7 units in from the band's left edge, matching the first-column inset in
        ' Draw_omcall_DgvRow.
        TitleRect.X += 7
        PrintString(e.Graphics, ctrl.lbl_Title.Text.Trim, lbl_Title_Font, title_text_Brush, TitleRect, sf)

        For Each DgvRow As DataGridViewRow In ctrl.omCall_DataGridView.Rows
            ' Rows are placed using the grid's own cell rectangles, offset below the title by its
            ' height.
            Draw_omcall_DgvRow(StickerLocation, DgvRow, e, ctrl.lbl_Title.Height)
        Next

        ' The border is drawn with the chosen width centred on the path, so with no clip both
        ' halves of the stroke show.
        e.Graphics.ResetClip()
        e.Graphics.DrawPath(New Pen(lbl_BorderColor.BackColor, NUD_BorderSize.Value), StickerPath)
    End Sub

    ''' <summary>
    ''' Prints each cell's text at the spot the cell takes in the hidden grid, in the sticker text
    ''' color.
    ''' </summary>
    Private Sub Draw_omcall_DgvRow(StickerLocation As Point, DgvRow As DataGridViewRow, e As PrintPageEventArgs, lbl_TitleHeight As Integer)
        For Each Dgvcell As DataGridViewCell In DgvRow.Cells
            ' Empty cells are skipped rather than drawn as blank text.
            If IsNothing(Dgvcell.Value) Then Continue For
            ' Cell rectangles come from the grid laid out inside the off-screen panel, which is
            ' why PrepareDataForPrint attaches the stickers to the form.
            Dim cell_DisplayRect As Rectangle = Dgvcell.DataGridView.GetCellDisplayRectangle(Dgvcell.ColumnIndex, Dgvcell.RowIndex, True)

            cell_DisplayRect.X += StickerLocation.X
            ' Grid coordinates are moved to the page and pushed down by the title height so rows
            ' start just under the title band.
            cell_DisplayRect.Y += StickerLocation.Y + lbl_TitleHeight
            ' The first column gets the same 7-unit inset as the title text so both line up.
            If Dgvcell.ColumnIndex = 0 Then
                cell_DisplayRect.X += 7
            End If

            Dim cell_Font As Font = Dgvcell.InheritedStyle.Font
            Dim cell_text_Brush As New SolidBrush(lbl_StickerTextColor.BackColor)
            Dim cell_sf As New StringFormat With {
                    .Alignment = StringAlignment.Near,
                    .LineAlignment = StringAlignment.Center
                }

            PrintString(e.Graphics, CStr(Dgvcell.Value).Trim, cell_Font, cell_text_Brush, cell_DisplayRect, cell_sf)

        Next

    End Sub
    ''' <summary>
    ''' Read by the Adapter field initializer; setting it later does not change the connection the
    ''' Adapter already holds.
    ''' </summary>
    Public Property SQLiteconnstring1() As SQLiteConnection
        Get
            Return SQLiteconnstring
        End Get
        Set(ByVal Value As SQLiteConnection)
            SQLiteconnstring = Value
        End Set
    End Property

    ''' <summary>
    ''' Exposes the shared connection that the three command fields were built on.
    ''' </summary>
    Public ReadOnly Property Con1() As SQLiteConnection
        Get
            Return con
        End Get
    End Property

    ''' <summary>
    ''' Turns QsoDataSet1.BKprint into sticker controls: one group per call (or per swl value when
    ''' Check10mssb is ticked), split into stickers of at most Numberofrowspersticker rows, then
    ''' hosted off-screen.
    ''' </summary>
    Private Sub PrepareDataForPrint()
        ' Resetting here makes the next print start from the first sticker.
        Last_Sticker_Index = 0
        StickerWidth = CInt(NUD_StickerWidth.Value)
        StickerHeight = CInt(NUD_StickerHeight.Value)
        UserControlList = New List(Of UserControl)
        ' Must be at least 1: the chunking below divides by it and a zero would raise
        ' DivideByZeroException.
        Dim Numberofrowspersticker As Integer = CInt(NUD_NumberOfRowsPerSticker.Value)
        'Define the size of the controls
        Dim NewControlsSize As New Size(CInt(NUD_StickerWidth.Value), CInt(NUD_StickerHeight.Value))

        'Define a list to prevent dublicate omcall
        Dim omcall_List As New List(Of String)
        'Create the userControls
        For Each omcalldr As QsoDataSet.BKprintRow In QsoDataSet1.BKprint
            Dim omcall_rows As DataRow()
            ' omcall_List holds keys already handled so each call or swl value gets its stickers
            ' once, at the position of its first row.
            If Check10mssb.Checked = False Then
                If omcall_List.Contains(omcalldr.omcall) Then Continue For
                omcall_List.Add(omcalldr.omcall)
                omcall_rows = QsoDataSet1.BKprint.Select(String.Format("omcall='{0}'", omcalldr.omcall))
            Else
                ' Single quotes are doubled so the value can sit inside the quoted filter
                ' expression.
                If omcall_List.Contains(omcalldr.swl) Then Continue For
                omcall_List.Add(omcalldr.swl)
                omcall_rows = QsoDataSet1.BKprint.Select(String.Format("swl='{0}'", omcalldr.swl.Replace("'", "''")))
            End If

            ' Only groups larger than one sticker are split; a group of exactly
            ' Numberofrowspersticker rows takes the single-sticker branch below.
            If omcall_rows.Count > Numberofrowspersticker Then
                ' Sticker count is rows divided by capacity, rounded up. Example: 7 rows with 3
                ' per sticker gives 7\3 = 2, plus 1 for the remainder, so 3 stickers.
                For ctrlnum As Integer = 1 To omcall_rows.Count \ Numberofrowspersticker + If(omcall_rows.Count Mod Numberofrowspersticker = 0, 0, 1)
                    Dim ctrl As New Omcall_UserControl With {
                                .Size = NewControlsSize
                                }
                    ctrl.lbl_Title.Font = TitleFontDialog.Font
                    ctrl.lbl_Title.Text &= ($"{omcalldr.omcall}")

                    ctrl.omCall_DataGridView.DefaultCellStyle.Font = StickerFontDialog.Font
                    ' Sticker n covers rows (n-1)×capacity to n×capacity-1; with capacity 3, the
                    ' third sticker covers 6 to 8.
                    Dim StartingIndex As Integer = ctrlnum * Numberofrowspersticker - Numberofrowspersticker
                    Dim EndingIndex As Integer = ctrlnum * Numberofrowspersticker - 1
                    For rowNum As Integer = StartingIndex To EndingIndex
                        ' Stops on a short last sticker: with 7 rows the third sticker holds only
                        ' row 6.
                        If rowNum > omcall_rows.Count - 1 Then Exit For
                        ctrl.AddPrintqsoRow(omcall_rows(rowNum))
                    Next
                    UserControlList.Add(ctrl)
                Next

            Else
                ' Group fits on one sticker, so all its rows go onto it.
                Dim ctrl As New Omcall_UserControl With {
                                .Size = NewControlsSize
                                }
                ctrl.lbl_Title.Font = TitleFontDialog.Font
                ctrl.lbl_Title.Text &= omcalldr.omcall
                ctrl.omCall_DataGridView.DefaultCellStyle.Font = StickerFontDialog.Font

                For Each omcallrow In omcall_rows
                    ctrl.AddPrintqsoRow(omcallrow)
                Next
                UserControlList.Add(ctrl)
            End If
        Next

        'Preparing the Controls to draw
        If FLPanel IsNot Nothing Then
            ' The previous panel and its stickers are removed and disposed so each rebuild does
            ' not pile controls onto the form.
            Controls.Remove(FLPanel)
            FLPanel.Dispose()
        End If
        ' The panel sits at -1000,-1000, outside the visible area, so stickers are parented to the
        ' form (and lay out their grids) without being seen.
        FLPanel = New Panel With {
        .Left = -1000,
        .Top = -1000
    }

        ' Control order matches UserControlList, which is also the print order.
        FLPanel.Controls.AddRange(UserControlList.ToArray)
        Controls.Add(FLPanel)

    End Sub

    ''' <summary>
    ''' Keeps CheckBox1 and CheckBox2 mutually exclusive; unchecking the other box raises its own
    ''' handler, which runs the same tests again.
    ''' </summary>
    Private Sub CheckBox1_CheckedChanged(sender As Object, e As EventArgs) Handles CheckBox1.CheckedChanged
        If CheckBox1.Checked = True Then
            YESX = "TNX QSL"
        End If

        If CheckBox2.Checked = True Then
            YESX = "PSE QSL"
        End If
        If CheckBox1.Checked = False Then
            YESX = "PSE QSL"
        End If

        If CheckBox2.Checked = False Then
            YESX = "PSE QSL"
        End If
        ' Checking one box clears the other; both may be left unchecked.
        If CheckBox1.Checked = True Then
            CheckBox2.Checked = False
        End If
        If CheckBox2.Checked = True Then
            CheckBox1.Checked = False
        End If
    End Sub

    ''' <summary>
    ''' Mirror of CheckBox1_CheckedChanged, testing CheckBox2 first when clearing so the box just
    ''' ticked wins.
    ''' </summary>
    Private Sub CheckBox2_CheckedChanged(sender As Object, e As EventArgs) Handles CheckBox2.CheckedChanged
        If CheckBox1.Checked = True Then
            YESX = "TNX QSL"
        End If

        If CheckBox2.Checked = True Then
            YESX = "PSE QSL"
        End If
        If CheckBox1.Checked = False Then
            YESX = "PSE QSL"
        End If

        If CheckBox2.Checked = False Then
            YESX = "PSE QSL"
        End If
        If CheckBox2.Checked = True Then
            CheckBox1.Checked = False
        End If
        If CheckBox1.Checked = True Then
            CheckBox2.Checked = False
        End If
    End Sub


    'creates an event that is triggered when the button is clicked
    Private Sub Button1_Click(sender As Object, e As EventArgs) Handles Button1.Click
        ' Same as BtbDisplay_Click but also marks each checked QSO as QSL received in the main log
        ' before queueing it.
        Button1.Enabled = False ' Disable the button
        Dim found As Boolean = False
        Dim con As SQLiteConnection = Getdbcall()
        Dim cmd2 As New SQLiteCommand(String.Format("UPDATE DB{0} SET qsl_rcvd=@qsl_rcvd WHERE Qso_id=@Qso_id ", strcallbk), con)
        If Not (con.State = ConnectionState.Open) Then
            con.Open()
        End If
        If Not (Con1.State = ConnectionState.Open) Then
            Con1.Open()
        End If
        For r As Integer = 0 To DataGridView2.Rows.Count - 1
            Dim test As Boolean = CBool(DataGridView2.Rows(r).Cells(0).Value) ' for each rows select 
            If test = True Then
                found = True
                itm2 = CStr(DataGridView2.Rows(r).Cells(2).Value)
                itm3 = CStr(DataGridView2.Rows(r).Cells(3).Value)
                itm4 = CStr(DataGridView2.Rows(r).Cells(4).Value)
                itm5 = CStr(DataGridView2.Rows(r).Cells(5).Value)
                itm6 = CStr(DataGridView2.Rows(r).Cells(6).Value)
                itm7 = CStr(DataGridView2.Rows(r).Cells(7).Value)
                itm8 = CStr(DataGridView2.Rows(r).Cells(8).Value)
                itm101 = CStr(DataGridView2.Rows(r).Cells(1).Value)
                swlqso = swl.Text
                If CheckBox1.Checked = True Then
                    YESX = "TNX QSL"
                Else
                    YESX = "PSE QSL"
                End If
                If CheckBox2.Checked = True Then
                    YESX = "PSE QSL"
                Else
                    YESX = "TNX QSL"
                End If
                If swl.Text = String.Empty Then 'swl
                Else
                    swlqso = swl.Text
                End If
                ' Cell 1 holds Qso_id in the search layout.
                itm2ID = CStr(DataGridView2.Rows(r).Cells(1).Value) 'qso_id
                cmd2.Parameters.AddWithValue("@qsl_rcvd", "Y")
                cmd2.Parameters.AddWithValue("@Qso_id", itm2ID) ' qso_id 

                ' The received flag is written even when the QSO turns out to be in the queue
                ' already.
                cmd2.ExecuteNonQuery()

                cmdCheckCount.Parameters("@omcall").Value = itm2.Trim()
                cmdCheckCount.Parameters("@qso_date").Value = itm3.Trim()
                cmdCheckCount.Parameters("@timeutc").Value = Trim(Convert.ToString(itm4))
                ' Zero matches means the row is not queued yet; otherwise only the message is
                ' shown.
                If cmdCheckCount.ExecuteScalar() = 0 Then
                    cmdInsert.Parameters("@omcall").Value = itm2.Trim()
                    cmdInsert.Parameters("@qso_date").Value = itm3.Trim()
                    cmdInsert.Parameters("@timeutc").Value = Trim(Convert.ToString(itm4))
                    cmdInsert.Parameters("@bands").Value = itm5.Trim()
                    cmdInsert.Parameters("@modes").Value = itm6.Trim()
                    cmdInsert.Parameters("@rst_sent").Value = itm7.Trim()
                    cmdInsert.Parameters("@PSETNX").Value = YESX.Trim() 'received qsl for mycallsign
                    cmdInsert.Parameters("@swl").Value = swlqso.Trim() 'swl 
                    cmdInsert.Parameters("@Qso_id").Value = itm101.Trim()
                    cmdInsert.ExecuteNonQuery()
                    Application.DoEvents()
                Else
                    MsgBox(itm2.Trim() & " in print list")
                End If
            End If
        Next
        con.Close()
        Con1.Close()
        LoadData()
        Label6.Text = DataGridView1.Rows.Count - 0 'print
        If found = False Then
            MessageBox.Show("Not Checked")
        End If
        ' As in BtbDisplay_Click, BKprintok is emptied after each pass.
        Dim cn As New SQLiteConnection()
        Dim cmd As SQLiteCommand
        cn.ConnectionString = String.Format("Data Source= C:\BKHAMLOG\DB{0}.s3db", strcallbk)
        If Not (cn.State = ConnectionState.Open) Then
            cn.Open()
        End If
        cmd = cn.CreateCommand()
        cmd.CommandText = "DELETE FROM BKprintok"
        cmd.ExecuteNonQuery()
        cn.Close()
        Application.DoEvents()
        Button1.Enabled = True
        Label1.Text = String.Empty
        calls.Text = String.Empty
        DataGridView2.DataSource = Nothing
        DataGridView2.Refresh()
        calls.Select()

    End Sub

#Region "Create db table start"

    'Check if the table is exist then send True
    Public Function IsExistTable(BKprint As String) As Boolean
        'create a connection object for the database
        Dim con = New SQLiteConnection(String.Format("Data Source= C:\BKHAMLOG\DB{0}.s3db", strcallbk))

        'Check if the table is exist in sqlite_master table
        'that contains the schema for the database
        Dim sql = "Select COUNT(*)" &
              "            FROM   [sqlite_master]" &
              "     WHERE  [type]='table'" &
              "             AND [name]=@tName  " &
              " "

        'create command object
        Dim cmd = New SQLiteCommand(sql, con)

        'create SQLiteParameter for [@tName]
        cmd.Parameters.AddWithValue("@tName", BKprint)

        'open the connection
        If con.State <> ConnectionState.Open Then
            ' The query counts rows of type table with the given name in sqlite_master, so the
            ' result is 1 when the table exists and 0 otherwise.
            con.Open()
        End If

        'retrieve a single value from sqlite_master
        Dim retval = CInt(cmd.ExecuteScalar())

        'close the connection
        con.Close()

        'The value to be returned when the table exists 
        'It will be 1,if the table Is available in database
        Return retval > 0
    End Function

    'Create a table 
    Public Function CreateTable(BKprint As String)
        ' Creates a table with the queue's column layout under the given name; any failure,
        ' including a table that already exists, is caught and reported as False.
        Try
            'Create a connection object for the db
            Dim con = New SQLiteConnection(String.Format("Data Source= C:\BKHAMLOG\DB{0}.s3db", strcallbk))

            'Create a sql statement to create a table
            Dim sql = String.Format("CREATE TABLE [{0}] (id INTEGER  PRIMARY KEY AUTOINCREMENT NOT NULL," &
           "omcall VARCHAR(100)  NULL," &
           "qso_date VARCHAR(50)  NULL," &
           "timeutc VARCHAR(30)  NULL," &
           "bands VARCHAR(30)  NULL," &
           "modes VARCHAR(50)  NULL," &
           "rst_sent VARCHAR(50)  NULL," &
           "PSETNX VARCHAR(50)  NULL," &
           "swl VARCHAR(50)  NULL ," &
           "Qso_id VARCHAR(200)  NULL)", BKprint)

            'create the command object
            Dim cmd = New SQLiteCommand(sql, con)

            'open connection
            If con.State <> ConnectionState.Open Then
                con.Open()
            End If

            'execute the command
            cmd.ExecuteNonQuery()

            'close the connection
            con.Close()

            'returning true indicates the table creation successful
            Return True
        Catch ep As Exception
            ' The exception is swallowed, so callers only see False.
            Return False
        End Try
    End Function

    'Check if the table is exist then send True
    Public Function IsExistTable2(BKprintok As String) As Boolean
        'create a connection object for the database
        Dim con = New SQLiteConnection(String.Format("Data Source= C:\BKHAMLOG\DB{0}.s3db", strcallbk))

        'Check if the table is exist in sqlite_master table
        'that contains the schema for the database
        Dim sql = "Select COUNT(*)" &
              "            FROM   [sqlite_master]" &
              "     WHERE  [type]='table'" &
              "             AND [name]=@tName  " &
              " "

        'create command object
        Dim cmd = New SQLiteCommand(sql, con)

        'create SQLiteParameter for [@tName]
        cmd.Parameters.AddWithValue("@tName", BKprintok)

        'open the connection
        If con.State <> ConnectionState.Open Then
            ' Same check as IsExistTable, used on Load for BKprintok.
            con.Open()
        End If

        'retrieve a single value from sqlite_master
        Dim retval = CInt(cmd.ExecuteScalar())

        'close the connection
        con.Close()

        'The value to be returned when the table exists 
        'It will be 1,if the table Is available in database
        Return retval > 0
    End Function
    ''' <summary>
    ''' Same layout as CreateTable, so rows copied from BKprint to BKprintok need no mapping.
    ''' </summary>
    Public Function CreateTable2(BKprintok As String)
        Try
            'Create a connection object for the db
            Dim con = New SQLiteConnection(String.Format("Data Source= C:\BKHAMLOG\DB{0}.s3db", strcallbk))

            'Create a sql statement to create a table
            Dim sql = String.Format("CREATE TABLE [{0}] (id INTEGER  PRIMARY KEY AUTOINCREMENT NOT NULL," &
           "omcall VARCHAR(100)  NULL," &
           "qso_date VARCHAR(50)  NULL," &
           "timeutc VARCHAR(30)  NULL," &
           "bands VARCHAR(30)  NULL," &
           "modes VARCHAR(50)  NULL," &
           "rst_sent VARCHAR(50)  NULL," &
           "PSETNX VARCHAR(50)  NULL," &
           "swl VARCHAR(50)  NULL ," &
           "Qso_id VARCHAR(200)  NULL)", BKprintok)

            'create the command object
            Dim cmd = New SQLiteCommand(sql, con)

            'open connection
            If con.State <> ConnectionState.Open Then
                con.Open()
            End If

            'execute the command
            cmd.ExecuteNonQuery()

            'close the connection
            con.Close()

            'returning true indicates the table creation successful
            Return True
        Catch ep As Exception
            ' As in CreateTable, any error ends here as False.
            Return False
        End Try
    End Function

#End Region

    ''' <summary>
    ''' Empties BKprint whenever the form closes, so the print queue does not carry over to the next
    ''' session.
    ''' </summary>
    Private Sub BKprintfrest_FormClosing(sender As Object, e As FormClosingEventArgs) Handles MyBase.FormClosing
        Dim cn As New SQLiteConnection()
        Dim cmd As SQLiteCommand
        cn.ConnectionString = String.Format("Data Source= C:\BKHAMLOG\DB{0}.s3db", strcallbk)
        If Not (cn.State = ConnectionState.Open) Then
            cn.Open()
        End If
        cmd = cn.CreateCommand()
        ' Rows in BKprintok are kept here; they are cleared only after a queueing pass.
        cmd.CommandText = "DELETE FROM BKprint"
        cmd.ExecuteNonQuery()
        cn.Close()
        Application.DoEvents()
    End Sub
End Class
