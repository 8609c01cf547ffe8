' Loads the rows of the BKprintok table from the database file named from AllMod.strcallbk, groups
' them by omcall into fixed-size sticker controls, and prints those stickers as a grid of rounded,
' bordered labels on A4 paper. Layout values come from a separate settings database at load, and
' the colour labels and font dialogs supply the drawing style. PrepareDataForPrint must run before
' each print because it rebuilds the sticker list and resets Last_Sticker_Index, which PrintPage
' advances across successive pages. After a confirmed print, each row listed in DataGridView1 is
' marked as sent in the main table.
Imports System.ComponentModel
Imports System.IO
Imports System.Data.SQLite

Imports System.Drawing
Imports System.Drawing.Printing
Imports System.Drawing.Drawing2D

Public Class BKprintold
    ''' <summary>
    ''' The database path is built once, when the form is constructed, so AllMod.strcallbk must
    ''' already be set at that point; the Adapter below shares this connection.
    ''' </summary>
    Private ReadOnly SQLiteconnstring As New SQLiteConnection(("Data Source= C:\BKHAMLOG\DB" & AllMod.strcallbk & ".s3db"))
    Dim itm2ID As String
    Public swlqso As String
    ''' <summary>
    ''' Reads BKprintok, but LoadData fills the result into the dataset's BKprint table.
    ''' </summary>
    Private ReadOnly Adapter As New SQLiteDataAdapter("SELECT * FROM BKprintok ", SQLiteconnstring)
    ''' <summary>
    ''' Snapshot of the size controls taken in PrepareDataForPrint, so PrintPage lays out with the
    ''' values present when the stickers were built.
    ''' </summary>
    Dim StickerWidth As Integer = 0
    Dim StickerHeight As Integer = 0
    ''' <summary>
    ''' Position in UserControlList of the next sticker to print; it carries over between PrintPage
    ''' calls and is reset only by PrepareDataForPrint.
    ''' </summary>
    Dim Last_Sticker_Index As Integer = 0
    ''' <summary>
    ''' Off-screen host panel for the sticker controls; it is replaced on every rebuild.
    ''' </summary>
    Dim FLPanel As Panel
    Dim UserControlList As List(Of UserControl)
    Private Sub BKprintfrest_Load(sender As System.Object, e As System.EventArgs) Handles MyBase.Load


        Me.Text = "BK printing label  " & strcallbk

        calls.Select()
        '///////////////check databases exist///////////////////
        If IsExistTable("BKprint") = True AndAlso IsExistTable2("BKprintok") = True Then
        Else
            ' Both tables are created when either one is missing; the create for a table that
            ' already exists fails inside CreateTable and only returns False.
            CreateTable("BKprint")
            CreateTable2("BKprintok")
        End If
        '///////////////////////////////////////////////////////////////////////////////////////////////
        '/////////////////////////for make the size of first paper by function////////////////////////////////

        PrintDocument1.OriginAtMargins = True
        ' OriginAtMargins makes drawing coordinates start at the top-left margin corner. Margins
        ' are in hundredths of an inch.
        ' This takes the first paper size whose RawKind matches A4.
        PrintDocument1.DefaultPageSettings.PaperSize = PrintDocument1 _
            .PrinterSettings _
            .PaperSizes _
            .Cast(Of PaperSize) _
            .Where(Function(PSz) PSz.RawKind = PaperKind.A4) _
            .FirstOrDefault()
        '////////////////////////////////////////////////////////////////////////////////////////////
        Dim dbPathstcd As String = "C:\BKHAMLOG\settings\info" & strcallbk & ".s3db"

        ' If the settings file is absent, the numeric controls keep their designer values, and
        ' those values then feed the margins and layout.
        If File.Exists(dbPathstcd) = True Then
            Dim Connstrcd As New SQLiteConnection("Data Source= C:\BKHAMLOG\settings\info" & strcallbk & ".s3db")
            Dim command1 As New SQLiteCommand("SELECT * FROM info" & strcallbk & " ORDER BY id", Connstrcd)
            If Connstrcd.State <> ConnectionState.Open Then
                Connstrcd.Open()
            End If
            Dim reader1 As SQLiteDataReader = command1.ExecuteReader
            ' Each row overwrites the controls, so the row with the highest id wins. A value
            ' outside a NumericUpDown's Minimum and Maximum throws here.
            While reader1.Read
                NUD_NumberOfRowsPerSticker.Value = reader1("NUD_NumberOfRowsPerSticker").ToString
                NUD_TheSpaceBetweenStickers.Value = reader1("NUD_TheSpaceBetweenStickers").ToString
                NUD_BorderSize.Value = reader1("NUD_BorderSize").ToString
                NUD_BorderRadius.Value = reader1("NUD_BorderRadius").ToString
                NUD_StickerWidth.Value = reader1("NUD_StickerWidth").ToString
                NUD_StickerHeight.Value = reader1("NUD_StickerHeight").ToString
                NUD_NumberOfStickersColumns.Value = reader1("NUD_NumberOfStickersColumns").ToString
                topx.Value = reader1("topx").ToString
                leftx.Value = reader1("leftx").ToString
                RightX.Value = reader1("Right").ToString
                BottomX.Value = reader1("Bottom").ToString
            End While
            reader1.Close()
            Connstrcd.Close()
        End If
        ' Margins takes left, right, top, bottom in hundredths of an inch, so the loaded values
        ' map to the page in that order.
        PrintDocument1.DefaultPageSettings.Margins = New Margins(leftx.Value, RightX.Value, topx.Value, BottomX.Value)
        Dim localTime As New DateTimeOffset(Now)
        Dim utcTime As DateTimeOffset = localTime.ToUniversalTime
        ' The current UTC date, which Goprint_Click later writes as qsl_sent_date.
        qso_date.Text = utcTime.DateTime.ToString("yyyy/MM/dd")


        '////generate checkbox/////////////////////////////////
        Dim _CheckBoxColumn2 As New DataGridViewCheckBoxColumn()
        _CheckBoxColumn2.ValueType = GetType(Boolean)
        _CheckBoxColumn2.Name = "Chk"
        _CheckBoxColumn2.HeaderText = "Add to print"
        DataGridView2.Columns.Add(_CheckBoxColumn2)

        Dim _CheckBoxColumn As New DataGridViewCheckBoxColumn()
        _CheckBoxColumn.ValueType = GetType(Boolean)
        _CheckBoxColumn.Name = "Chk"
        _CheckBoxColumn.HeaderText = "Remove"
        DataGridView1.Columns.Add(_CheckBoxColumn)

        ' The checkbox column is added before LoadData, so it exists before the bound columns
        ' appear in DataGridView1.
        LoadData()
        ' Shows how many rows the print list holds.
        Label6.Text = DataGridView1.Rows.Count - 0
    End Sub

    Private Sub LoadData()
        ' Clearing first makes the table hold only what the current Fill reads, rather than adding
        ' to earlier contents.
        QsoDataSet1.BKprint.Clear()
        Adapter.Fill(QsoDataSet1.BKprint)

        PrepareDataForPrint()

        ' Columns are hidden by position, so these indexes depend on the column order of the grid
        ' and its bound table.
        DataGridView1.Columns(10).Visible = False
        DataGridView1.Columns(0).Visible = False
        DataGridView1.Columns(9).Visible = False
        DataGridView1.Columns(4).Visible = False
        DataGridView1.Columns(5).Visible = False
        DataGridView1.Columns(6).Visible = False
        DataGridView1.Columns(7).Visible = False
        DataGridView1.Columns(8).Visible = False
        DataGridView1.Columns(1).Visible = False
        DataGridView1.Columns(2).Visible = False
    End Sub

    ''' <summary>
    ''' Called once per page. The print starts at Last_Sticker_Index and places stickers left to
    ''' right, wrapping after NUD_NumberOfStickersColumns, until the next row would pass the bottom
    ''' margin.
    ''' </summary>
    Private Sub PrintDocument1_PrintPage(sender As System.Object, e As System.Drawing.Printing.PrintPageEventArgs) Handles PrintDocument1.PrintPage
        e.Graphics.SmoothingMode = Drawing2D.SmoothingMode.HighQuality 'for more quality painting

        Dim StickerLocation As Point = Point.Empty

        ' This takes every remaining sticker; the loop below decides how many of them fit on this
        ' page.
        Dim PageStickerList As List(Of UserControl) = GetCurrentPageStickerList(Last_Sticker_Index)


        For i As Integer = 0 To PageStickerList.Count - 1
            ' Example with 3 columns: i = 4 gives row 1, column 1, so X = StickerWidth + 1 ×
            ' spacing and Y = StickerHeight + 1 × spacing.
            Dim CurrentRowIndex As Integer = i \ Convert.ToInt32(NUD_NumberOfStickersColumns.Value)
            Dim CurrentColumnIndex As Integer = i Mod Convert.ToInt32(NUD_NumberOfStickersColumns.Value)

            ' Spacing is added once per preceding column or row; the IIf only makes the zero case
            ' explicit, since n × spacing is already 0 for index 0.
            StickerLocation.X = (CurrentColumnIndex * StickerWidth) + CInt(IIf(CurrentColumnIndex = 0, 0, (NUD_TheSpaceBetweenStickers.Value * CurrentColumnIndex)))
            StickerLocation.Y = (CurrentRowIndex * StickerHeight) + CInt(IIf(CurrentRowIndex = 0, 0, (NUD_TheSpaceBetweenStickers.Value * CurrentRowIndex)))

            ' When the loop ends without overflowing, HasMorePages stays False and printing stops.
            ' On overflow the index is not advanced, so the sticker that did not fit is printed
            ' first on the next page. The first sticker of a page is always drawn, even when it is
            ' taller than the page, so that every page moves the index on.
            If i > 0 AndAlso e.MarginBounds.Top + (StickerLocation.Y + StickerHeight) > e.MarginBounds.Bottom Then 'the y range of current sticker is out of the page print area then ask for new page
                e.HasMorePages = True
                Exit For
            End If
            Draw_omcall_Sticker(StickerLocation, PageStickerList(i), e)
            Last_Sticker_Index += 1
        Next
    End Sub

    ''' <summary>
    ''' Returns every sticker from LastStickerIndex to the end of UserControlList, or an empty list
    ''' when the index has reached the count.
    ''' </summary>
    Private Function GetCurrentPageStickerList(LastStickerIndex As Integer) As List(Of UserControl)
        Dim CurrentPageStickerList As New List(Of UserControl)
        Dim NextSticker_Index As Integer = LastStickerIndex

        For i As Integer = NextSticker_Index To UserControlList.Count - 1
            CurrentPageStickerList.Add(UserControlList(i))
        Next

        Return CurrentPageStickerList
    End Function

    ''' <summary>
    ''' The list holds UserControl items, and each one is converted to Omcall_UserControl when it is
    ''' passed in. The sticker is drawn by reproducing its title label and grid cells at page
    ''' coordinates offset by StickerLocation.
    ''' </summary>
    Private Sub Draw_omcall_Sticker(StickerLocation As Point, ctrl As Omcall_UserControl, e As System.Drawing.Printing.PrintPageEventArgs)
        Dim StickerBoundry As New Rectangle(StickerLocation, ctrl.Size)

        'create path for the boundar(for border) and for clipping the region that is outside the boundry and for fill the back color
        Dim RoundedRectPath As Drawing2D.GraphicsPath = GetRoundedRectPath(StickerBoundry, Convert.ToInt32(NUD_BorderRadius.Value))

        ' Clipping to the rounded path keeps the square fill and the text from showing beyond the
        ' curved corners.
        e.Graphics.SetClip(RoundedRectPath)

        e.Graphics.FillRectangle(New SolidBrush(lbl_StickerBackColor.BackColor), StickerBoundry)

        'draw title
        Dim TitleFont As Font = ctrl.lbl_Title.Font
        Dim TitleFrontBrush As SolidBrush = New SolidBrush(lbl_TitleTextColor.BackColor)
        Dim TitleBackBrush As SolidBrush = New SolidBrush(lbl_TitleBackColor.BackColor)

        Dim lblTitleBoundray As Rectangle = New Rectangle(StickerLocation.X + ctrl.lbl_Title.Location.X, StickerLocation.Y + ctrl.lbl_Title.Location.Y, ctrl.lbl_Title.Width, ctrl.lbl_Title.Height)
        Dim TitleTextFormat As New StringFormat With {.Alignment = StringAlignment.Near, .LineAlignment = StringAlignment.Center} 'for the center of label

        e.Graphics.FillRectangle(TitleBackBrush, lblTitleBoundray)
        ' The 7-unit indent is applied after the background fill, so the fill still covers the
        ' full label width while the text sits inset; column 0 cells use the same indent.
        lblTitleBoundray.X += 7
        PrintString(e.Graphics, ctrl.lbl_Title.Text.Trim, TitleFont, TitleFrontBrush, lblTitleBoundray, TitleTextFormat)

        For Each dgvRow As DataGridViewRow In ctrl.omCall_DataGridView.Rows
            Draw_omcall_DgvRow(StickerLocation, dgvRow, e, ctrl.lbl_Title.Height)
        Next

        ' The border is drawn after the clip is removed; a pen is centred on the path, so its
        ' outer half would be cut off if the clip were still active.
        e.Graphics.ResetClip() 'return the clip area

        e.Graphics.DrawPath(New Pen(lbl_BorderColor.BackColor, NUD_BorderSize.Value), RoundedRectPath)
    End Sub

    ''' <summary>
    ''' Each non-empty cell is drawn where the sticker's own grid would display it, shifted down by
    ''' the title height because the grid's rectangles are relative to the grid itself.
    ''' </summary>
    Private Sub Draw_omcall_DgvRow(StickerLocation As Point, DgvRow As DataGridViewRow, e As System.Drawing.Printing.PrintPageEventArgs, lbl_TitleHeight As Integer)
        For Each Cell As DataGridViewCell In DgvRow.Cells
            If IsNothing(Cell.Value) Then Continue For

            ' The position comes from the grid's layout, which is why the sticker controls are
            ' placed on the form through FLPanel.
            Dim CellBoundry As Rectangle = Cell.DataGridView.GetCellDisplayRectangle(Cell.ColumnIndex, Cell.RowIndex, True)
            CellBoundry.X += StickerLocation.X
            CellBoundry.Y += StickerLocation.Y + lbl_TitleHeight
            If Cell.ColumnIndex = 0 Then CellBoundry.X += 7
            Dim CellFont As Font = Cell.InheritedStyle.Font
            Dim CellBrush As New SolidBrush(lbl_StickerTextColor.BackColor)

            Dim CellFormat As New StringFormat With {.Alignment = StringAlignment.Near, .LineAlignment = StringAlignment.Center}

            PrintString(e.Graphics, CStr(Cell.Value).Trim, CellFont, CellBrush, CellBoundry, CellFormat)
        Next
    End Sub

    ''' <summary>
    ''' Rebuilds UserControlList from the BKprint rows: one sticker per distinct omcall, or several
    ''' when that omcall has more rows than NUD_NumberOfRowsPerSticker. The build also resets the
    ''' print position and the size snapshot.
    ''' </summary>
    Private Sub PrepareDataForPrint()
        Last_Sticker_Index = 0
        StickerWidth = NUD_StickerWidth.Value
        StickerHeight = NUD_StickerHeight.Value

        UserControlList = New List(Of UserControl)

        '*****************
        Dim NumOfRows As Integer = NUD_NumberOfRowsPerSticker.Value
        Dim StickerSize As New Size(NUD_StickerWidth.Value, NUD_StickerHeight.Value)
        '*****************

        Dim ListOfOmcalls As New List(Of String)

        For Each Row As QsoDataSet.BKprintRow In QsoDataSet1.BKprint
            ' ListOfOmcalls ensures each omcall is handled once, at its first row; all of its rows
            ' are gathered by the Select below.
            If ListOfOmcalls.Contains(Row.omcall) = True Then Continue For

            ListOfOmcalls.Add(Row.omcall)

            ' Single quotes are doubled so that an omcall containing a quote still forms a valid
            ' filter expression.
            Dim FoundRows As DataRow() = QsoDataSet1.BKprint.Select(String.Format("omcall='{0}'", Row.omcall.Replace("'", "''")))

            If FoundRows.Count > NumOfRows Then
                ' This is a ceiling division. Example: 7 rows with 3 per sticker gives 7 \ 3 = 2
                ' plus 1 for the remainder, so 3 stickers.
                Dim NumberOfSticker As Integer = (FoundRows.Count \ NumOfRows) + CInt(IIf(FoundRows.Count Mod NumOfRows = 0, 0, 1))

                For i As Integer = 1 To NumberOfSticker
                    Dim ctrl As Omcall_UserControl = New Omcall_UserControl With {.Size = StickerSize}

                    ctrl.lbl_Title.Font = TitleFontDialog.Font
                    ' &= appends to whatever text the control's title label already holds.
                    ctrl.lbl_Title.Text &= String.Format("{0}", Row.omcall)

                    ctrl.omCall_DataGridView.DefaultCellStyle.Font = StickerFontDialog.Font

                    ' Sticker i takes rows (i−1)×NumOfRows to i×NumOfRows−1; for the third sticker
                    ' of 7 rows that is 6 to 8, and the check below stops after index 6.
                    Dim StartIndex As Integer = (i * NumOfRows) - NumOfRows
                    Dim EndIndex As Integer = (i * NumOfRows) - 1

                    For c As Integer = StartIndex To EndIndex
                        If c > FoundRows.Count - 1 Then Exit For
                        ctrl.AddPrintqsoRow(FoundRows(c))
                    Next

                    UserControlList.Add(ctrl)
                Next
            Else
                Dim ctrl As Omcall_UserControl = New Omcall_UserControl With {.Size = StickerSize}

                ctrl.lbl_Title.Font = TitleFontDialog.Font
                ctrl.lbl_Title.Text &= Row.omcall
                ctrl.omCall_DataGridView.DefaultCellStyle.Font = StickerFontDialog.Font

                For Each FRow As DataRow In FoundRows
                    ctrl.AddPrintqsoRow(FRow)
                Next

                UserControlList.Add(ctrl)
            End If
        Next

        ' The old panel is removed from the form before it is disposed, so the form never keeps a
        ' disposed child; disposing it also disposes the old sticker controls.
        If FLPanel IsNot Nothing Then
            Controls.Remove(FLPanel)
            FLPanel.Dispose()
        End If
        ' At −1000, −1000 the panel sits outside the visible client area, but the stickers stay in
        ' the form's control tree for layout.
        FLPanel = New Panel With {.Left = -1000, .Top = -1000}
        FLPanel.Controls.AddRange(UserControlList.ToArray)
        Me.Controls.Add(FLPanel)
    End Sub

#Region "ButtonClick"
    ''' <summary>
    ''' Cancelling the print dialog returns before the database update. After a confirmed print,
    ''' every row listed in DataGridView1 is marked as sent, keyed by the value in cell 1.
    ''' </summary>
    Private Sub Goprint_Click(sender As System.Object, e As System.EventArgs) Handles goprint.Click
        If PrintDialog1.ShowDialog() = DialogResult.OK Then
            ' The rebuild resets Last_Sticker_Index to 0 before printing; without it, a second
            ' print would start after the stickers already printed.
            PrepareDataForPrint() : PrintDocument1.Print()
        Else
            Exit Sub
        End If
        Dim SQLiteconnstr As SQLiteConnection = AllMod.Getdbcall
        Dim command16 As New SQLiteCommand("UPDATE DB" & AllMod.strcallbk & " SET qsl_sent=@qsl_sent,qsl_sent_date=@qsl_sent_date WHERE Qso_id=@Qso_id  ", SQLiteconnstr)
        If SQLiteconnstr.State <> ConnectionState.Open Then
            SQLiteconnstr.Open()
        End If
        ' The same command is reused for each row and executed once per row.
        For itmX = 0 To DataGridView1.Rows.Count - 1
            itm2ID = DataGridView1.Rows(itmX).Cells(1).Value
            command16.Parameters.AddWithValue("@qsl_sent", "Y")
            command16.Parameters.AddWithValue("@qsl_sent_date", qso_date.Text)
            command16.Parameters.AddWithValue("@Qso_id", itm2ID)
            command16.ExecuteNonQuery()
        Next
        SQLiteconnstr.Close()
    End Sub

    ''' <summary>
    ''' Shared handler for all five colour labels. Each label's BackColor is the colour setting
    ''' itself, and the drawing methods read it at print time.
    ''' </summary>
    Private Sub Lbl_BorderColor_Click(sender As System.Object, e As System.EventArgs) Handles lbl_BorderColor.Click, lbl_StickerBackColor.Click, lbl_StickerTextColor.Click, lbl_TitleTextColor.Click, lbl_TitleBackColor.Click
        Dim lbl As Label = DirectCast(sender, Label)

        ColorDialog1.Color = lbl.BackColor

        If ColorDialog1.ShowDialog() = DialogResult.OK Then
            lbl.BackColor = ColorDialog1.Color
        End If
    End Sub

    ''' <summary>
    ''' Builds the outline clockwise from four quarter arcs: top-left, top-right, bottom-right and
    ''' bottom-left. CloseFigure then joins the last arc back to the first, which fills in the
    ''' straight edges between them.
    ''' </summary>
    Private Function GetRoundedRectPath(rect As Rectangle, radius As Integer) As Drawing2D.GraphicsPath
        Dim diameter As Integer = 2 * radius
        Dim arcRect As New Rectangle(rect.Location, New Size(diameter, diameter))
        Dim path As New Drawing2D.GraphicsPath()
        ' Example: a rectangle at 0,0 sized 200×100 with radius 10 puts the arc squares at (0,0),
        ' (180,0), (180,80) and (0,80).
        path.AddArc(arcRect, 180, 90)
        arcRect.X = rect.Right - diameter
        path.AddArc(arcRect, 270, 90)
        arcRect.Y = rect.Bottom - diameter
        path.AddArc(arcRect, 0, 90)
        arcRect.X = rect.Left
        path.AddArc(arcRect, 90, 90)
        path.CloseFigure()
        Return path
    End Function

    ''' <summary>
    ''' Only the text box is updated here; PrepareDataForPrint reads TitleFontDialog.Font directly
    ''' when it builds the stickers.
    ''' </summary>
    Private Sub Btn_TitleFont_Click(sender As System.Object, e As System.EventArgs) Handles Btn_TitleFont.Click
        If TitleFontDialog.ShowDialog() = DialogResult.OK Then
            Dim f As Font = TitleFontDialog.Font
            TBox_TitleFont.Text = String.Format("{0}, {1}, {2}", f.Name, f.Size, f.Style)
            f = Nothing
        End If
    End Sub

    ''' <summary>
    ''' PrepareDataForPrint reads StickerFontDialog.Font as the default cell font of each sticker's
    ''' grid.
    ''' </summary>
    Private Sub Btn_StickerFont_Click(sender As System.Object, e As System.EventArgs) Handles Btn_StickerFont.Click
        If StickerFontDialog.ShowDialog() = DialogResult.OK Then
            Dim f As Font = StickerFontDialog.Font
            TBox_StickerFont.Text = String.Format("{0}, {1}, {2}", f.Name, f.Size, f.Style)
            f = Nothing
        End If
    End Sub

    Private Sub Exitx_Click(sender As System.Object, e As System.EventArgs) Handles exitx.Click
        Me.Close()
    End Sub
#End Region

   
#Region "PataBase"
    ''' <summary>
    ''' Counts the sqlite_master entries of type table with the given name, so the result is True
    ''' only when a table with that name exists. It opens and closes its own connection.
    ''' </summary>
    Function IsExistTable(BKprint As String) As Boolean
        Dim returnValue As Boolean = False
        Dim conStr As New SQLiteConnection("Data Source= C:\BKHAMLOG\DB" & AllMod.strcallbk & ".s3db")
        Dim sqlCreateTable As String = "Select COUNT(*) " & _
                 "           FROM   [sqlite_master] " & _
                 "    WHERE  [type]='table' " & _
                 "            AND [name]=@tName   "
        Dim cmd As New SQLiteCommand(sqlCreateTable, conStr)
        cmd.Parameters.AddWithValue("@tName", BKprint)
        If conStr.State <> ConnectionState.Open Then
            conStr.Open()
        End If
        Dim objResult As Object = cmd.ExecuteScalar()
        conStr.Close()
        Dim count As Integer = CInt(objResult)
        returnValue = (If(count > 0, True, False))
        Return returnValue
    End Function

    ''' <summary>
    ''' The table name is inserted into the SQL inside brackets rather than passed as a parameter.
    ''' Any failure, including an existing table, returns False instead of throwing; with no
    ''' declared type, the result is an Object.
    ''' </summary>
    Public Function CreateTable(BKprint As String)
        Try
            Dim conStr As New SQLiteConnection("Data Source= C:\BKHAMLOG\DB" & AllMod.strcallbk & ".s3db")
            ' Every column except the autoincrement id is nullable text, so inserted rows need not
            ' fill all fields.
            Dim sqlCreateTable As String = String.Format("CREATE TABLE [{0}] (id INTEGER  PRIMARY KEY AUTOINCREMENT NOT NULL,omcall VARCHAR(100)  NULL,qso_date VARCHAR(50)  NULL,timeutc VARCHAR(30)  NULL,bands VARCHAR(30)  NULL,modes VARCHAR(50)  NULL,rst_sent VARCHAR(50)  NULL,PSETNX VARCHAR(50)  NULL,swl VARCHAR(50)  NULL ,Qso_id VARCHAR(200)  NULL)", BKprint)
            Dim cmd As New SQLiteCommand(sqlCreateTable, conStr)
            If conStr.State <> ConnectionState.Open Then
                conStr.Open()
            End If
            cmd.ExecuteNonQuery()
            conStr.Close()
            Return True
        Catch ex As Exception
            Return False
        End Try
    End Function

    ''' <summary>
    ''' Identical to IsExistTable; Load uses it for the BKprintok name.
    ''' </summary>
    Function IsExistTable2(BKprintok As String) As Boolean
        Dim returnValue As Boolean = False
        Dim conStr As New SQLiteConnection("Data Source= C:\BKHAMLOG\DB" & AllMod.strcallbk & ".s3db")
        Dim sqlCreateTable As String = "Select COUNT(*) " & _
                 "           FROM   [sqlite_master] " & _
                 "    WHERE  [type]='table' " & _
                 "            AND [name]=@tName   "
        Dim cmd As New SQLiteCommand(sqlCreateTable, conStr)
        cmd.Parameters.AddWithValue("@tName", BKprintok)
        If conStr.State <> ConnectionState.Open Then
            conStr.Open()
        End If
        Dim objResult As Object = cmd.ExecuteScalar()
        conStr.Close()
        Dim count As Integer = CInt(objResult)
        returnValue = (If(count > 0, True, False))
        Return returnValue
    End Function

    ''' <summary>
    ''' Identical to CreateTable, with the same column set, so both table names share one layout
    ''' that the Adapter and the dataset's BKprint table rely on.
    ''' </summary>
    Function CreateTable2(BKprintok As String)
        Try
            Dim conStr As New SQLiteConnection("Data Source= C:\BKHAMLOG\DB" & AllMod.strcallbk & ".s3db")
            Dim sqlCreateTable2 As String = String.Format("CREATE TABLE [{0}] (id INTEGER  PRIMARY KEY AUTOINCREMENT NOT NULL,omcall VARCHAR(100)  NULL,qso_date VARCHAR(50)  NULL,timeutc VARCHAR(30)  NULL,bands VARCHAR(30)  NULL,modes VARCHAR(50)  NULL,rst_sent VARCHAR(50)  NULL,PSETNX VARCHAR(50)  NULL,swl VARCHAR(50)  NULL ,Qso_id VARCHAR(200)  NULL)", BKprintok)
            Dim cmd As New SQLiteCommand(sqlCreateTable2, conStr)
            If conStr.State <> ConnectionState.Open Then
                conStr.Open()
            End If
            cmd.ExecuteNonQuery()
            conStr.Close()
            Return True
        Catch ex As Exception
            Return False
        End Try
    End Function
#End Region

End Class
