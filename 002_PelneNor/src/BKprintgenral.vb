' Prints a sheet of rounded stickers from the rows of a local SQLite print table, one sticker per
' distinct omcall value. On load the form makes sure two tables exist, sets the page from the
' margin spinners, and restores layout settings from a settings database keyed by strcallbk. It
' then fills the dataset, and PrepareDataForPrint turns the rows into Omcall_UserControlTest
' controls hosted off-screen. PrintPage lays those controls out in a grid page by page. It relies
' on PageCount and Last_Sticker_Index, which PrepareDataForPrint resets, so each preview or print
' must be preceded by a fresh preparation. Drawing copies each control's title and grid cells onto
' the page inside a rounded clip.
Imports System.Data.SQLite
Imports System.Drawing.Printing
Imports System.ComponentModel
Imports System.Drawing.Drawing2D
Public Class BKprintgenral

    Private FormFullyLoaded As Boolean = False
    ''' <summary>
    ''' Pages rendered in the current pass, counted up by each PrintPage call and reset by
    ''' PrepareDataForPrint; it sets the page spinner's maximum and the total label.
    ''' </summary>
    Private PageCount As Integer = 0
    ''' <summary>
    ''' Sticker size taken from the spinners by PrepareDataForPrint, so a whole render pass uses one
    ''' size even if a spinner changes meanwhile.
    ''' </summary>
    Private StickerWidth As Integer = 0
    Private StickerHeight As Integer = 0
    ''' <summary>
    ''' Index in UserControlList of the next sticker to draw. It survives between PrintPage calls,
    ''' which is how a page break carries over to the following page.
    ''' </summary>
    Private Last_Sticker_Index As Integer = 0
    ''' <summary>
    ''' Off-screen host for the sticker controls, replaced on every preparation.
    ''' </summary>
    Private FLPanel As Panel
    ''' <summary>
    ''' Sticker controls in print order, filled by PrepareDataForPrint and read by
    ''' GetCurrentPageStickerList.
    ''' </summary>
    Private UserControlList As List(Of UserControl)


    Private Sub Form1_Load(sender As System.Object, e As System.EventArgs) Handles MyBase.Load
        Me.Text = "BK printing label  " & strcallbk
        ' Both creates run when either table is missing; CreateTable returns False on any error,
        ' so the table that already exists fails quietly while the missing one gets created.
        If IsExistTable("BKprint") = True AndAlso IsExistTable2("BKprintok") = True Then

        Else

            CreateTable("BKprint")
            CreateTable2("BKprintok")
        End If

        Using conn As New SQLiteConnection("Data Source= C:\bklogdata\BKLprint.s3db")
            Using cmd As New SQLiteCommand(String.Empty, conn)

                Using cmd2 As New SQLiteCommand(String.Empty, conn)

                    cmd2.CommandText = "INSERT INTO BKLprint (omcall ,qso_date ,timeutc ,bands ,modes ,rst_sent,PSETNX,swl,Qso_id) Values (@omcall ,@qso_date ,@timeutc ,@bands ,@modes ,@rst_sent,@PSETNX,@swl,@Qso_id)"

                    cmd2.Parameters.Clear()
                    cmd2.Parameters.Add("@omcall", DbType.AnsiStringFixedLength)
                    cmd2.Parameters.Add("@qso_date", DbType.AnsiStringFixedLength)
                    cmd2.Parameters.Add("@timeutc", DbType.AnsiStringFixedLength)
                    cmd2.Parameters.Add("@bands", DbType.AnsiStringFixedLength)
                    cmd2.Parameters.Add("@modes", DbType.AnsiStringFixedLength)
                    cmd2.Parameters.Add("@rst_sent", DbType.AnsiStringFixedLength)
                    cmd2.Parameters.Add("@PSETNX", DbType.AnsiStringFixedLength)
                    cmd2.Parameters.Add("@swl", DbType.AnsiStringFixedLength)
                    cmd2.Parameters.Add("@Qso_id", DbType.AnsiStringFixedLength)
                End Using
            End Using
        End Using
        With PrintDocument1
            .OriginAtMargins = True
            ' The margins come from the spinners before the saved values are read below, so
            ' restored margins reach the document only when a button handler applies them again.
            .DefaultPageSettings.Margins = New Margins(leftx.Value, RightX.Value, topx.Value, BottomX.Value)
            '---------------------------
            .DefaultPageSettings.PaperSize = (From PSz In .PrinterSettings.PaperSizes.Cast(Of PaperSize)() Where PSz.RawKind = PaperKind.A4).FirstOrDefault()

        End With
        Dim strpath As String = String.Format("C:\BKHAMLOG\settings\info{0}.s3db", strcallbk)
        ' When there is no settings file for this strcallbk, the spinners keep their designer
        ' values.
        If System.IO.File.Exists(strpath) = True Then
            Using conn As New SQLiteConnection(String.Format("Data Source= C:\BKHAMLOG\settings\info{0}.s3db", strcallbk))
                Using cmd As New SQLiteCommand(String.Format("SELECT * FROM info{0} ORDER BY id", strcallbk), conn)
                    If conn.State <> ConnectionState.Open Then
                        conn.Open()
                    End If
                    Dim rs As SQLiteDataReader = cmd.ExecuteReader()
                    ' Every row overwrites the spinners, so with several rows the last one by id
                    ' wins. The strings are converted to the spinners' Decimal values, and a value
                    ' outside a spinner's Minimum/Maximum throws.
                    While rs.Read()
                        NUD_NumberOfRowsPerSticker.Value = rs.Item("NUD_NumberOfRowsPerSticker").ToString
                        NUD_TheSpaceBetweenStickers.Value = rs.Item("NUD_TheSpaceBetweenStickers").ToString
                        NUD_BorderSize.Value = rs.Item("NUD_BorderSize").ToString
                        NUD_BorderRadius.Value = rs.Item("NUD_BorderRadius").ToString
                        NUD_StickerWidth.Value = rs.Item("NUD_StickerWidth").ToString
                        NUD_StickerHeight.Value = rs.Item("NUD_StickerHeight").ToString
                        NUD_NumberOfStickersColumns.Value = rs.Item("NUD_NumberOfStickersColumns").ToString
                        topx.Value = rs.Item("topx").ToString
                        leftx.Value = rs.Item("leftx").ToString
                        ' The stored columns are named Right and Bottom, not RightX and BottomX.
                        RightX.Value = rs.Item("Right").ToString
                        BottomX.Value = rs.Item("Bottom").ToString
                    End While
                End Using
            End Using
        End If
        ' Must come after the settings are restored, because PrepareDataForPrint copies the
        ' sticker size from the spinners.
        LoadData()

        FormFullyLoaded = True

    End Sub

    ''' <summary>
    ''' Reloads the print rows into the dataset, rebuilds the stickers and hands the document to the
    ''' preview control, which then renders it.
    ''' </summary>
    Private Sub LoadData()

        Using conn As New SQLiteConnection("Data Source= C:\bklogdata\BKLprint.s3db")
            Using da As New SQLiteDataAdapter("SELECT * FROM BKLprint ", conn)
                ' Clearing first keeps a repeated load from appending the same rows twice.
                QsoDataSet1.BKLprint.Clear()
                da.Fill(QsoDataSet1.BKLprint)

                PrepareDataForPrint()
                PrintPreviewControl1.Zoom = PageWidthSize()
                ' Assigning the document makes the preview render it, running PrintPage with the
                ' counters that PrepareDataForPrint just reset.
                PrintPreviewControl1.Document = PrintDocument1
                ' Columns are hidden by position, so the grid needs at least eleven columns.
                DataGridView1.Columns(10).Visible = False
                DataGridView1.Columns(0).Visible = False
                DataGridView1.Columns(2).Visible = False
                DataGridView1.Columns(4).Visible = False
                DataGridView1.Columns(1).Visible = False

            End Using
        End Using
    End Sub
    ''' <summary>
    ''' Runs once per page. Each call counts the page, raises the spinner maximum and shows the
    ''' total, using the label's Tag as the text prefix.
    ''' </summary>
    Private Sub PrintDocument1_PrintPage(sender As System.Object, e As System.Drawing.Printing.PrintPageEventArgs) Handles PrintDocument1.PrintPage

        ' Adjust the maximum value
        PageCount += 1
        NUD_PreviewPageNumber.Maximum = PageCount
        lbl_TotalPages.Text = lbl_TotalPages.Tag.ToString & PageCount

        e.Graphics.SmoothingMode = SmoothingMode.HighQuality

        Dim StickerLocation As Point = Point.Empty

        ' Holds every sticker not yet drawn; the loop below stops at the first one that does not
        ' fit.
        Dim list As List(Of UserControl) = GetCurrentPageStickerList(Last_Sticker_Index)
        For i As Integer = 0 To list.Count - 1
            ' Fills the page row by row. Example: 3 columns, width 250, height 150, gap 10, i = 5
            ' gives Row 1, Column 2, X = 2*250 + 2*10 = 520, Y = 150 + 10 = 160.
            Dim Row As Integer = i \ CInt(NUD_NumberOfStickersColumns.Value)
            Dim Column As Integer = i Mod CInt(NUD_NumberOfStickersColumns.Value)
            '----------------------------------------------------
            'حساب فقط للاعمدة
            StickerLocation.X = (Column * StickerWidth) + CInt(IIf(Column = 0, 0, (NUD_TheSpaceBetweenStickers.Value * Column)))
            '--------------------------------------------------------
            ' حساب فقط للصفوف 
            StickerLocation.Y = (Row * StickerHeight) + CInt(IIf(Row = 0, 0, (NUD_TheSpaceBetweenStickers.Value * Row)))
            ' The graphics origin sits at the top-left margin because OriginAtMargins is True, so
            ' the sticker's page position is MarginBounds.Top plus its Y. If the sticker would
            ' cross the bottom margin, the page ends here. Last_Sticker_Index is not advanced, so
            ' that same sticker opens the next page. The first sticker of a page is always drawn,
            ' even when it is taller than the page, so that every page moves the index on.
            If i > 0 AndAlso e.MarginBounds.Top + (StickerLocation.Y + StickerHeight) > e.MarginBounds.Bottom Then
                'New Page
                e.HasMorePages = True
                Exit Sub
            End If

            ' If the loop ends without the early exit, HasMorePages stays False and the pass ends
            ' on this page.
            Draw_omcall_Sticker(StickerLocation, list(i), e)
            Last_Sticker_Index += 1

        Next
    End Sub
    ''' <summary>
    ''' Returns a new list of the stickers from LastStickerIndex to the end. It is empty once the
    ''' index reaches the count, and PrintPage then draws nothing.
    ''' </summary>
    Private Function GetCurrentPageStickerList(ByVal LastStickerIndex As Integer) As List(Of UserControl)
        Dim l As New List(Of UserControl)

        Dim Start As Integer = LastStickerIndex
        For i As Integer = Start To UserControlList.Count - 1
            l.Add(UserControlList.Item(i))
        Next
        Return l
    End Function

    ''' <summary>
    ''' ctrl receives a UserControl from the list and is converted implicitly; every entry
    ''' PrepareDataForPrint adds is an Omcall_UserControlTest. The background, title and cells are
    ''' drawn inside the rounded clip. The border is drawn after ResetClip so its stroke, which
    ''' straddles the path, is not cut in half.
    ''' </summary>
    Private Sub Draw_omcall_Sticker(ByVal StickerLocation As Point, ByVal ctrl As Omcall_UserControlTest, ByVal e As PrintPageEventArgs)
        Dim StickerRect As Rectangle = New Rectangle(StickerLocation, ctrl.Size)

        Dim AllPath As GraphicsPath = GetRoundedRectPath(StickerRect, NUD_BorderRadius.Value)

        e.Graphics.SetClip(AllPath)
        e.Graphics.FillRectangle(New SolidBrush(lbl_StickerBackColor.BackColor), StickerRect)

        Dim TitleFont As Font = ctrl.lbl_Title.Font
        Dim TitleTextBrush As New SolidBrush(lbl_TitleTextColor.BackColor)
        Dim TitleBackBrush As New SolidBrush(lbl_TitleBackColor.BackColor)
        Dim TitleRect As Rectangle = New Rectangle(StickerLocation.X + ctrl.lbl_Title.Location.X, StickerLocation.Y + ctrl.lbl_Title.Location.Y, ctrl.lbl_Title.Width, ctrl.lbl_Title.Height)

        Dim TitleStrFormat As New StringFormat() With {.Alignment = StringAlignment.Near, .LineAlignment = StringAlignment.Center}


        e.Graphics.FillRectangle(TitleBackBrush, TitleRect)

        ' Only the text moves right by 7; the title background has already been filled at the
        ' unshifted rectangle.
        TitleRect.X += 7
        PrintString(e.Graphics, ctrl.lbl_Title.Text.Trim, TitleFont, TitleTextBrush, TitleRect, TitleStrFormat)

        For Each DgvRow As DataGridViewRow In ctrl.omCall_DataGridView.Rows
            ' Grid cell rectangles are relative to the grid, so each row is shifted down by the
            ' title height.
            Draw_omcall_DgvRow(StickerLocation, DgvRow, e, ctrl.lbl_Title.Height)
        Next

        e.Graphics.ResetClip()

        e.Graphics.DrawPath(New Pen(lbl_BorderColor.BackColor, NUD_BorderSize.Value), AllPath)

    End Sub
    ''' <summary>
    ''' Maps each cell's display rectangle onto the page by adding the sticker origin and the title
    ''' height. This places the grid at the sticker's left edge, directly under the title.
    ''' </summary>
    Private Sub Draw_omcall_DgvRow(ByVal StickerLocation As Point, ByVal DgvRow As DataGridViewRow, ByVal e As PrintPageEventArgs, ByVal lbl_TitleHeight As Integer)
        For Each c As DataGridViewCell In DgvRow.Cells
            If IsNothing(c.Value) = True Then Continue For
            ' The rectangle depends on the grid's current layout. With cutOverflow True, a partly
            ' shown cell is trimmed to its visible part, and a cell that is not displayed gets an
            ' empty rectangle.
            Dim Bounds As Rectangle = c.DataGridView.GetCellDisplayRectangle(c.ColumnIndex, c.RowIndex, True)
            Bounds.X += StickerLocation.X
            Bounds.Y += CInt(StickerLocation.Y + lbl_TitleHeight)
            ' The first column gets the same 7-pixel inset as the title text.
            If c.ColumnIndex = 0 Then Bounds.X += 7
            Dim CellFont As Font = c.InheritedStyle.Font
            Dim CellBrush As New SolidBrush(lbl_StickerTextColor.BackColor)
            Dim StrFormat As New StringFormat() With {.Alignment = StringAlignment.Near, .LineAlignment = StringAlignment.Center}
            PrintString(e.Graphics, CStr(c.Value).Trim, CellFont, CellBrush, Bounds, StrFormat)
        Next
    End Sub

    ''' <summary>
    ''' Resets the page state and rebuilds one sticker control per omcall group, or several when a
    ''' group has more rows than fit on one sticker. Stickers follow the order in which each omcall
    ''' value first appears in the table.
    ''' </summary>
    Private Sub PrepareDataForPrint()

        PrintPreviewControl1.Zoom = PageWidthSize()
        PageCount = 0
        Last_Sticker_Index = 0

        StickerWidth = NUD_StickerWidth.Value
        StickerHeight = NUD_StickerHeight.Value

        UserControlList = New List(Of UserControl)
        Dim MaxRows As Integer = NUD_NumberOfRowsPerSticker.Value
        Dim StickerSize As New Size(NUD_StickerWidth.Value, NUD_StickerHeight.Value)

        Dim TotalDatacallsign As New List(Of String)


        For Each row As QsoDataSet.BKLprintRow In QsoDataSet1.BKLprint
            ' TotalDatacallsign records omcall values already handled, so each group is built
            ' once.
            If TotalDatacallsign.Contains(row.omcall) Then
                Continue For
            End If
            TotalDatacallsign.Add(row.omcall)
            ' Single quotes are doubled so that an omcall value containing an apostrophe stays a
            ' valid DataTable.Select filter.
            Dim Omcall_Data_List As DataRow() = QsoDataSet1.BKLprint.Select(String.Format("omcall='{0}'", row.omcall.Replace("'", "''")))

            If Omcall_Data_List.Count > MaxRows Then
                ' Ceiling division. Example: 23 rows with MaxRows 10 gives 2 + 1 = 3 sections,
                ' holding rows 0–9, 10–19 and 20–22.
                Dim SectionCount As Integer = (Omcall_Data_List.Count \ MaxRows) + CInt(IIf(Omcall_Data_List.Count Mod MaxRows = 0, 0, 1))

                For Section As Integer = 1 To SectionCount
                    Dim omcall_ctrl As New Omcall_UserControlTest With {.Size = StickerSize}
                    omcall_ctrl.lbl_Title.Font = TitleFontDialog.Font
                    ' Appends to the control's existing title text, adding a " - n" section
                    ' number; a group that fits on one sticker gets no number.
                    omcall_ctrl.lbl_Title.Text += String.Format("{0} - {1}", row.omcall, Section)
                    omcall_ctrl.omCall_DataGridView.DefaultCellStyle.Font = StickerFontDialog.Font

                    ' Start = (Section - 1) * MaxRows and Last = Section * MaxRows - 1; the check
                    ' below ends the last section early at the end of the list.
                    Dim Start As Integer = Section * MaxRows - MaxRows
                    Dim Last As Integer = Section * MaxRows - 1

                    For i As Integer = Start To Last
                        If i > Omcall_Data_List.Count - 1 Then
                            Exit For
                        Else
                            omcall_ctrl.AddPrintqsoRow(Omcall_Data_List(i))
                        End If
                    Next

                    UserControlList.Add(omcall_ctrl)
                Next
            Else
                Dim omcall_ctrl As New Omcall_UserControlTest With {.Size = StickerSize}
                omcall_ctrl.lbl_Title.Font = TitleFontDialog.Font
                omcall_ctrl.lbl_Title.Text += row.omcall
                omcall_ctrl.omCall_DataGridView.DefaultCellStyle.Font = StickerFontDialog.Font
                For Each Row2 As DataRow In Omcall_Data_List
                    omcall_ctrl.AddPrintqsoRow(Row2)
                Next
                UserControlList.Add(omcall_ctrl)
            End If
        Next

        ' Disposing the old panel also disposes the sticker controls it holds from the previous
        ' preparation.
        If FLPanel IsNot Nothing Then
            Controls.Remove(FLPanel)
            FLPanel.Dispose()
        End If
        ' Placed far off-screen so the controls are created and laid out, giving their grids
        ' display rectangles, without being seen on the form.
        FLPanel = New Panel() With {.Left = -1000, .Top = -1000}
        FLPanel.Controls.AddRange(UserControlList.ToArray)
        Controls.Add(FLPanel)

    End Sub

    ''' <summary>
    ''' Rebuilds the stickers, applies the current margins and A4 size, then forces the preview to
    ''' render again from page one.
    ''' </summary>
    Private Sub Btn_TestOptions_Click(sender As Object, e As EventArgs) Handles Btn_TestOptions.Click
        PrepareDataForPrint()

        With PrintDocument1
            .OriginAtMargins = True
            .DefaultPageSettings.Margins = New Margins(leftx.Value, RightX.Value, topx.Value, BottomX.Value)
            .DefaultPageSettings.PaperSize = (From PSz In .PrinterSettings.PaperSizes.Cast(Of PaperSize)() Where PSz.RawKind = PaperKind.A4).FirstOrDefault()
        End With
        PrintPreviewControl1.InvalidatePreview()

    End Sub

    ''' <summary>
    ''' The preview dialog is modal, so the cleanup after it runs only once the dialog closes; the
    ''' next preview or print rebuilds everything through PrepareDataForPrint.
    ''' </summary>
    Private Sub Button1_Click(sender As System.Object, e As System.EventArgs) Handles Button1.Click
        PrepareDataForPrint()
        With PrintDocument1
            .OriginAtMargins = True
            .DefaultPageSettings.Margins = New Margins(leftx.Value, RightX.Value, topx.Value, BottomX.Value)
            .DefaultPageSettings.PaperSize = (From PSz In .PrinterSettings.PaperSizes.Cast(Of PaperSize)() Where PSz.RawKind = PaperKind.A4).FirstOrDefault()
        End With
        PrintPreviewDialog1.WindowState = FormWindowState.Maximized
        ' Fixed zoom for the dialog, separate from the zoom spinner that drives the embedded
        ' preview.
        PrintPreviewDialog1.PrintPreviewControl.Zoom = 1.8
        PrintPreviewDialog1.ShowDialog()
        For Each ctrl In FLPanel.Controls
            ctrl.Dispose()
        Next
        FLPanel.Dispose()
        UserControlList.Clear()
        UserControlList = Nothing
    End Sub

    Private Sub Button2_Click(sender As System.Object, e As System.EventArgs) Handles Button2.Click
        Me.Close()
    End Sub
    ''' <summary>
    ''' Zoom for the embedded preview; a spinner value of zero or less falls back to 1, which is
    ''' 100%.
    ''' </summary>
    Private Function PageWidthSize() As Double
        If NUD_PreviewZoom.Value <= 0 Then
            Return 1
        Else
            Return NUD_PreviewZoom.Value
        End If
    End Function

    ''' <summary>
    ''' Prints only when the print dialog returns OK, and rebuilds first so the page and sticker
    ''' counters start fresh. This path does not apply the margin spinners again.
    ''' </summary>
    Private Sub Button4_Click(sender As System.Object, e As System.EventArgs) Handles Button4.Click
        If PrintDialog1.ShowDialog = System.Windows.Forms.DialogResult.OK Then
            PrepareDataForPrint()
            ' The printer's controller again: Mono's preview control leaves its own on the document it shares.
            PrintDocument1.PrintController = New PrintControllerWithStatusDialog(New StandardPrintController())
            PrintDocument1.Print()
        End If
    End Sub

    Private Sub NUD_PreviewPageNumber_ValueChanged(sender As System.Object, e As System.EventArgs) Handles NUD_PreviewPageNumber.ValueChanged
        ' StartPage counts from zero, while the spinner shows page numbers from one.
        PrintPreviewControl1.StartPage = NUD_PreviewPageNumber.Value - 1
    End Sub

    ''' <summary>
    ''' One handler serves all five colour swatches. Each label's BackColor is the stored colour
    ''' that the drawing code reads.
    ''' </summary>
    Private Sub Lbl_BorderColor_Click(sender As System.Object, e As System.EventArgs) Handles lbl_BorderColor.Click, lbl_StickerTextColor.Click, lbl_StickerBackColor.Click, lbl_TitleBackColor.Click, lbl_TitleTextColor.Click
        Dim lbl As Label = CType(sender, Label)
        ColorDialog1.Color = lbl.BackColor
        If ColorDialog1.ShowDialog() = System.Windows.Forms.DialogResult.OK Then
            lbl.BackColor = ColorDialog1.Color
        End If
    End Sub


    ''' <summary>
    ''' Builds a closed rounded rectangle from four quarter arcs, clockwise from the top left. Each
    ''' arc sits in a square of side 2 * radius at its corner, and GDI+ joins the arcs with straight
    ''' edges. Example: rect (0,0,200,100) with radius 10 puts the arc squares at (0,0), (180,0),
    ''' (180,80) and (0,80).
    ''' </summary>
    Private Function GetRoundedRectPath(ByVal rect As Rectangle, ByVal radius As Integer) As GraphicsPath
        Dim diameter As Integer = 2 * radius
        Dim arcRectangle As New Rectangle(rect.Location, New System.Drawing.Size(diameter, diameter))

        Dim path As New GraphicsPath()
        ' top left arc
        path.AddArc(arcRectangle, 180, 90)
        ' top right arc
        arcRectangle.X = rect.Right - diameter
        path.AddArc(arcRectangle, 270, 90)
        ' bottom right arc
        arcRectangle.Y = rect.Bottom - diameter
        path.AddArc(arcRectangle, 0, 90)
        ' bottom left arc
        arcRectangle.X = rect.Left
        path.AddArc(arcRectangle, 90, 90)
        path.CloseFigure()

        Return path
    End Function

    ''' <summary>
    ''' The chosen font stays in the dialog and is read by PrepareDataForPrint, so it takes effect
    ''' at the next rebuild; the text box only describes it.
    ''' </summary>
    Private Sub Btn_TitleFont_Click(sender As System.Object, e As System.EventArgs) Handles Btn_TitleFont.Click
        If TitleFontDialog.ShowDialog = System.Windows.Forms.DialogResult.OK Then
            With TitleFontDialog.Font
                TBox_TitleFont.Text = String.Format("{0}, {1}, {2}", .Name, .Size, .Style)
            End With
        End If

    End Sub
    Private Sub Btn_StickerFont_Click(sender As Object, e As System.EventArgs) Handles Btn_StickerFont.Click
        If StickerFontDialog.ShowDialog = System.Windows.Forms.DialogResult.OK Then
            With StickerFontDialog.Font
                TBox_StickerFont.Text = String.Format("{0}, {1}, {2}", .Name, .Size, .Style)
            End With
        End If
    End Sub

    ''' <summary>
    ''' Shows the dataset's row count after its Tag prefix whenever the bound list changes.
    ''' </summary>
    Private Sub PrintqsoBindingSource_ListChanged(sender As Object, e As System.ComponentModel.ListChangedEventArgs) Handles PrintqsoBindingSource.ListChanged
        lbl_Data_TotalRows.Text = lbl_Data_TotalRows.Tag.ToString & QsoDataSet1.BKLprint.Count
    End Sub

    ''' <summary>
    ''' Saves the layout spinners into the existing settings row whose id Getid returns. It only
    ''' updates, so nothing is saved when no row has that id. Most values are sent as spinner Text
    ''' and the margins as Value.
    ''' </summary>
    Private Sub Button3_Click(sender As System.Object, e As System.EventArgs) Handles Button3.Click
        Dim con = GetConinfo()
        Dim cmd = New SQLiteCommand(String.Format("UPDATE info{0} SET NUD_NumberOfStickersColumns=@NUD_NumberOfStickersColumns,NUD_NumberOfRowsPerSticker=@NUD_NumberOfRowsPerSticker,NUD_TheSpaceBetweenStickers=@NUD_TheSpaceBetweenStickers,NUD_BorderSize=@NUD_BorderSize,NUD_BorderRadius=@NUD_BorderRadius,NUD_StickerWidth=@NUD_StickerWidth,NUD_StickerHeight=@NUD_StickerHeight,topx=@topx,leftx=@leftx,Bottom=@Bottom,Right=@Right  WHERE id=@id ", strcallbk), con)
        If con.State <> ConnectionState.Open Then
            con.Open()
        End If
        cmd.Parameters.AddWithValue("@NUD_NumberOfStickersColumns", NUD_NumberOfStickersColumns.Text)
        cmd.Parameters.AddWithValue("@NUD_NumberOfRowsPerSticker", NUD_NumberOfRowsPerSticker.Text)
        cmd.Parameters.AddWithValue("@NUD_TheSpaceBetweenStickers", NUD_TheSpaceBetweenStickers.Text)
        cmd.Parameters.AddWithValue("@NUD_BorderSize", NUD_BorderSize.Text)
        cmd.Parameters.AddWithValue("@NUD_BorderRadius", NUD_BorderRadius.Text)
        cmd.Parameters.AddWithValue("@NUD_StickerWidth", NUD_StickerWidth.Text)
        cmd.Parameters.AddWithValue("@NUD_StickerHeight", NUD_StickerHeight.Text)
        cmd.Parameters.AddWithValue("@topx", topx.Value)
        cmd.Parameters.AddWithValue("@leftx", leftx.Value)
        cmd.Parameters.AddWithValue("@Bottom", BottomX.Value)
        cmd.Parameters.AddWithValue("@Right", RightX.Value)

        cmd.Parameters.AddWithValue("@id", Getid)
        cmd.ExecuteNonQuery()
        cmd.Dispose()

        con.Close()
    End Sub
    ''' <summary>
    ''' Counts sqlite_master entries of type table with the given name and reports whether there is
    ''' at least one. The name is bound as a parameter rather than spliced into the SQL.
    ''' </summary>
    Public Function IsExistTable(ByVal BKprint As String) As Boolean
        Dim connectioncheck As New SQLiteConnection(String.Format("Data Source= C:\BKHAMLOG\DB{0}.s3db", strcallbk))
        Dim commandtext As String = "Select COUNT(*)            FROM   [sqlite_master]     WHERE  [type]='table'             AND [name]=@tName   "
        Dim commandcheck As New SQLiteCommand(commandtext, connectioncheck)
        commandcheck.Parameters.AddWithValue("@tName", BKprint)
        If connectioncheck.State <> ConnectionState.Open Then
            connectioncheck.Open()
        End If
        Dim _Exist As Integer = commandcheck.ExecuteScalar()
        connectioncheck.Close()
        Return _Exist > 0
    End Function

    ''' <summary>
    ''' The table name is spliced into the SQL inside brackets, since SQLite cannot take identifiers
    ''' as parameters. Any exception, including a table that already exists, returns False.
    ''' </summary>
    Public Function CreateTable(ByVal BKprint As String)
        Try
            Dim connection As New SQLiteConnection(String.Format("Data Source= C:\BKHAMLOG\DB{0}.s3db", strcallbk))
            Dim commandtext As String = String.Format("CREATE TABLE [{0}] (id INTEGER  PRIMARY KEY AUTOINCREMENT NOT NULL,omcall VARCHAR(100)  NULL,qso_date VARCHAR(50)  NULL,timeutc VARCHAR(30)  NULL,bands VARCHAR(30)  NULL,modes VARCHAR(50)  NULL,rst_sent VARCHAR(50)  NULL,PSETNX VARCHAR(50)  NULL,swl VARCHAR(50)  NULL ,Qso_id VARCHAR(200)  NULL)", BKprint)
            Dim command As New SQLiteCommand(commandtext, connection)
            If connection.State <> ConnectionState.Open Then
                connection.Open()
            End If
            command.ExecuteNonQuery()
            connection.Close()
            Return True
        Catch ex As Exception
            Return False
        End Try

    End Function
    ''' <summary>
    ''' Same check as IsExistTable, used for the second table.
    ''' </summary>
    Public Function IsExistTable2(ByVal BKprintok As String) As Boolean
        Dim connectioncheck As New SQLiteConnection(String.Format("Data Source= C:\BKHAMLOG\DB{0}.s3db", strcallbk))
        Dim commandtext As String = "Select COUNT(*)            FROM   [sqlite_master]     WHERE  [type]='table'             AND [name]=@tName   "
        Dim commandcheck As New SQLiteCommand(commandtext, connectioncheck)
        commandcheck.Parameters.AddWithValue("@tName", BKprintok)
        If connectioncheck.State <> ConnectionState.Open Then
            connectioncheck.Open()
        End If
        Dim _Exist As Integer = commandcheck.ExecuteScalar()
        connectioncheck.Close()
        Return _Exist > 0
    End Function

    ''' <summary>
    ''' Creates the second table with the same columns as CreateTable, and likewise returns False on
    ''' any error.
    ''' </summary>
    Public Function CreateTable2(ByVal BKprintok As String)
        Try
            Dim connection As New SQLiteConnection(String.Format("Data Source= C:\BKHAMLOG\DB{0}.s3db", strcallbk))
            Dim commandtext As String = String.Format("CREATE TABLE [{0}] (id INTEGER  PRIMARY KEY AUTOINCREMENT NOT NULL,omcall VARCHAR(100)  NULL,qso_date VARCHAR(50)  NULL,timeutc VARCHAR(30)  NULL,bands VARCHAR(30)  NULL,modes VARCHAR(50)  NULL,rst_sent VARCHAR(50)  NULL,PSETNX VARCHAR(50)  NULL,swl VARCHAR(50)  NULL ,Qso_id VARCHAR(200)  NULL)", BKprintok)
            Dim command As New SQLiteCommand(commandtext, connection)
            If connection.State <> ConnectionState.Open Then
                connection.Open()
            End If
            command.ExecuteNonQuery()
            connection.Close()
            Return True
        Catch ex As Exception
            Return False
        End Try

    End Function
End Class
