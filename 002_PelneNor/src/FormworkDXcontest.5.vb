' Fills the score summary row of DataGridView2 from the contest's SQLite log, checks the typed
' callsign for a repeat contact, and lists earlier contacts whose callsign starts with the typed
' text. Every query opens the same database file, whose path is built from strcallbk and
' bklogcontest. The three DoWork handlers do no database work on the worker thread; each uses
' Invoke to run its method on the UI thread, because those methods read and write form controls.
' Invoke waits, so the worker finishes only after the UI-thread method returns. Changing the band
' list copies the band text to two other forms.
Imports System.Data.SQLite
Partial Public Class FormworkDXcontest
    Inherits System.Windows.Forms.Form

    'Mode

#Region "FUNCTION"


    ''' <summary>
    ''' Fills row 4 of DataGridView2 with one value per band plus a total. Which value is shown and
    ''' which cells are used depend on the exact, case-sensitive text of contestnx. The two RTTY
    ''' contests get summed points, and the VHF contest gets summed times with two extra band cells.
    ''' Every other name gets summed times.
    ''' </summary>
    Public Sub Button10k()
        ' Only these two names get points. Here each cell holds the sum of multi3 over that band's
        ' rows.
        If contestnx = "CQ WW RTTY Contest" OrElse contestnx = "DL-DX RTTY Contest" Then
            Dim strKetnoi As String
            Dim dienthoai400, dienthoai200, dienthoai1600, dienthoai800, dienthoai150, dienthoai100 As SQLiteCommand
            ' Each branch builds the same path, so all queries in one call read one log file: one
            ' folder per strcallbk and one DB file per bklogcontest.
            strKetnoi = String.Format("Data Source= C:\BKHAMLOG\contest\{0}\DB{1}.s3db", strcallbk, bklogcontest)
            Using conn As SQLiteConnection = New SQLiteConnection(strKetnoi)
            'xu ly sum(multi3)
            dienthoai400 = New SQLiteCommand("select SUM(multi3) FROM DBqsos where band='40M' ", conn)
            ' The connection is opened once, just before the first ExecuteScalar. Every later
            ' command in this branch runs on it until the Using block ends.
            If conn.State <> ConnectionState.Open Then conn.Open()
            ' SUM over no matching rows returns NULL, which arrives as DBNull, so a band with no
            ' contacts shows a blank cell instead of 0. ExecuteScalar runs the query again for
            ' each test and once more for the assignment, so the value written is the result of
            ' the last run.
            If IsDBNull(dienthoai400.ExecuteScalar) OrElse dienthoai400.ExecuteScalar Is Nothing OrElse dienthoai400.ExecuteScalar.ToString().Trim() = String.Empty Then
                DataGridView2.Rows(4).Cells(3).Value = String.Empty
            Else
                DataGridView2.Rows(4).Cells(3).Value = dienthoai400.ExecuteScalar
            End If

            dienthoai200 = New SQLiteCommand("select SUM(multi3) FROM DBqsos where band='20M' ", conn)
            If IsDBNull(dienthoai200.ExecuteScalar) OrElse dienthoai200.ExecuteScalar Is Nothing OrElse dienthoai200.ExecuteScalar.ToString().Trim() = String.Empty Then
                DataGridView2.Rows(4).Cells(4).Value = String.Empty
            Else
                DataGridView2.Rows(4).Cells(4).Value = dienthoai200.ExecuteScalar
            End If

            ' The queries are not in cell order. The cell index alone places each band: 160M in 1,
            ' 80M in 2, 40M in 3, 20M in 4, 15M in 5 and 10M in 6.
            dienthoai1600 = New SQLiteCommand("select SUM(multi3) FROM DBqsos where band='160M' ", conn)
            If IsDBNull(dienthoai1600.ExecuteScalar) OrElse dienthoai1600.ExecuteScalar Is Nothing OrElse dienthoai1600.ExecuteScalar.ToString().Trim() = String.Empty Then
                DataGridView2.Rows(4).Cells(1).Value = String.Empty
            Else
                DataGridView2.Rows(4).Cells(1).Value = dienthoai1600.ExecuteScalar
            End If

            dienthoai800 = New SQLiteCommand("select SUM(multi3) FROM DBqsos where band='80M' ", conn)
            If IsDBNull(dienthoai800.ExecuteScalar) OrElse dienthoai800.ExecuteScalar Is Nothing OrElse dienthoai800.ExecuteScalar.ToString().Trim() = String.Empty Then
                DataGridView2.Rows(4).Cells(2).Value = String.Empty
            Else
                DataGridView2.Rows(4).Cells(2).Value = dienthoai800.ExecuteScalar
            End If

            dienthoai150 = New SQLiteCommand("select SUM(multi3) FROM DBqsos where band='15M' ", conn)
            If IsDBNull(dienthoai150.ExecuteScalar) OrElse dienthoai150.ExecuteScalar Is Nothing OrElse dienthoai150.ExecuteScalar.ToString().Trim() = String.Empty Then
                DataGridView2.Rows(4).Cells(5).Value = String.Empty
            Else
                DataGridView2.Rows(4).Cells(5).Value = dienthoai150.ExecuteScalar
            End If

            dienthoai100 = New SQLiteCommand("select SUM(multi3) FROM DBqsos where band='10M' ", conn)
            If IsDBNull(dienthoai100.ExecuteScalar) OrElse dienthoai100.ExecuteScalar Is Nothing OrElse dienthoai100.ExecuteScalar.ToString().Trim() = String.Empty Then
                DataGridView2.Rows(4).Cells(6).Value = String.Empty
            Else
                DataGridView2.Rows(4).Cells(6).Value = dienthoai100.ExecuteScalar
            End If


            ' This query has no band filter, so the total in cell 7 also counts rows whose band is
            ' not one of the six listed.
            Dim dienthoaitotall As SQLiteCommand = New SQLiteCommand("select SUM(multi3) FROM DBqsos ", conn)
            If IsDBNull(dienthoaitotall.ExecuteScalar) OrElse dienthoaitotall.ExecuteScalar Is Nothing OrElse dienthoaitotall.ExecuteScalar.ToString().Trim() = String.Empty Then
                DataGridView2.Rows(4).Cells(7).Value = String.Empty
            Else
                DataGridView2.Rows(4).Cells(7).Value = dienthoaitotall.ExecuteScalar
            End If
            conn.Close()
            End Using
        ElseIf contestnx = "CQ World Wide VHF Contest" Then
            Dim strKetnoi As String
            Dim dienthoai400, dienthoai200, dienthoai1600, dienthoai800, dienthoai150, dienthoai100 As SQLiteCommand
            strKetnoi = String.Format("Data Source= C:\BKHAMLOG\contest\{0}\DB{1}.s3db", strcallbk, bklogcontest)
            Using conn As SQLiteConnection = New SQLiteConnection(strKetnoi)
            ' In this contest the cells hold summed operating time rather than points.
            ' STRFTIME('%s') turns each txttime into seconds, and the total is shown as HH:MM:SS. A
            ' time with no date counts as 2000-01-01, so the hours take that offset off each time.
            ' For example, 00:05:30 and 00:10:00 give 00:15:30, and 23:00 and 02:00 give 25:00:00.
            dienthoai400 = New SQLiteCommand("select printf('%02d', SUM(STRFTIME('%s',txttime) - STRFTIME('%s','00:00')) / 3600) || STRFTIME(':%M:%S', SUM(STRFTIME('%s',txttime)), 'unixepoch') FROM DBqsos where band='40M' ", conn)
            If conn.State <> ConnectionState.Open Then conn.Open()
            ' The minutes and seconds part sums the raw times without taking off the 2000-01-01
            ' offset. That works because the offset is a whole number of days, so it changes the
            ' day count but not the :%M:%S text.
            If IsDBNull(dienthoai400.ExecuteScalar) OrElse dienthoai400.ExecuteScalar Is Nothing OrElse dienthoai400.ExecuteScalar.ToString().Trim() = String.Empty Then
                DataGridView2.Rows(4).Cells(3).Value = String.Empty
            Else
                DataGridView2.Rows(4).Cells(3).Value = dienthoai400.ExecuteScalar
            End If

            ' The hours part uses integer division, so extra seconds are cut off, not rounded.
            ' printf '%02d' only pads to at least two digits, so 100 hours or more prints three
            ' digits, for example 100:00:00.
            dienthoai200 = New SQLiteCommand("select printf('%02d', SUM(STRFTIME('%s',txttime) - STRFTIME('%s','00:00')) / 3600) || STRFTIME(':%M:%S', SUM(STRFTIME('%s',txttime)), 'unixepoch') FROM DBqsos where band='20M' ", conn)
            If IsDBNull(dienthoai200.ExecuteScalar) OrElse dienthoai200.ExecuteScalar Is Nothing OrElse dienthoai200.ExecuteScalar.ToString().Trim() = String.Empty Then
                DataGridView2.Rows(4).Cells(4).Value = String.Empty
            Else
                DataGridView2.Rows(4).Cells(4).Value = dienthoai200.ExecuteScalar
            End If

            dienthoai1600 = New SQLiteCommand("select printf('%02d', SUM(STRFTIME('%s',txttime) - STRFTIME('%s','00:00')) / 3600) || STRFTIME(':%M:%S', SUM(STRFTIME('%s',txttime)), 'unixepoch') FROM DBqsos where band='160M' ", conn)
            If IsDBNull(dienthoai1600.ExecuteScalar) OrElse dienthoai1600.ExecuteScalar Is Nothing OrElse dienthoai1600.ExecuteScalar.ToString().Trim() = String.Empty Then
                DataGridView2.Rows(4).Cells(1).Value = String.Empty
            Else
                DataGridView2.Rows(4).Cells(1).Value = dienthoai1600.ExecuteScalar
            End If

            dienthoai800 = New SQLiteCommand("select printf('%02d', SUM(STRFTIME('%s',txttime) - STRFTIME('%s','00:00')) / 3600) || STRFTIME(':%M:%S', SUM(STRFTIME('%s',txttime)), 'unixepoch') FROM DBqsos where band='80M' ", conn)
            If IsDBNull(dienthoai800.ExecuteScalar) OrElse dienthoai800.ExecuteScalar Is Nothing OrElse dienthoai800.ExecuteScalar.ToString().Trim() = String.Empty Then
                DataGridView2.Rows(4).Cells(2).Value = String.Empty
            Else
                DataGridView2.Rows(4).Cells(2).Value = dienthoai800.ExecuteScalar
            End If

            dienthoai150 = New SQLiteCommand("select printf('%02d', SUM(STRFTIME('%s',txttime) - STRFTIME('%s','00:00')) / 3600) || STRFTIME(':%M:%S', SUM(STRFTIME('%s',txttime)), 'unixepoch') FROM DBqsos where band='15M' ", conn)
            If IsDBNull(dienthoai150.ExecuteScalar) OrElse dienthoai150.ExecuteScalar Is Nothing OrElse dienthoai150.ExecuteScalar.ToString().Trim() = String.Empty Then
                DataGridView2.Rows(4).Cells(5).Value = String.Empty
            Else
                DataGridView2.Rows(4).Cells(5).Value = dienthoai150.ExecuteScalar
            End If

            dienthoai100 = New SQLiteCommand("select printf('%02d', SUM(STRFTIME('%s',txttime) - STRFTIME('%s','00:00')) / 3600) || STRFTIME(':%M:%S', SUM(STRFTIME('%s',txttime)), 'unixepoch') FROM DBqsos where band='10M' ", conn)
            If IsDBNull(dienthoai100.ExecuteScalar) OrElse dienthoai100.ExecuteScalar Is Nothing OrElse dienthoai100.ExecuteScalar.ToString().Trim() = String.Empty Then
                DataGridView2.Rows(4).Cells(6).Value = String.Empty
            Else
                DataGridView2.Rows(4).Cells(6).Value = dienthoai100.ExecuteScalar
            End If
            Dim dienthoai6 As SQLiteCommand
            ' 6M appears only in this branch and takes cell 7, which holds the total in the other
            ' two branches.
            dienthoai6 = New SQLiteCommand("select printf('%02d', SUM(STRFTIME('%s',txttime) - STRFTIME('%s','00:00')) / 3600) || STRFTIME(':%M:%S', SUM(STRFTIME('%s',txttime)), 'unixepoch') FROM DBqsos where band='6M' ", conn)
            If IsDBNull(dienthoai6.ExecuteScalar) OrElse dienthoai6.ExecuteScalar Is Nothing OrElse dienthoai6.ExecuteScalar.ToString().Trim() = String.Empty Then
                DataGridView2.Rows(4).Cells(7).Value = String.Empty
            Else
                DataGridView2.Rows(4).Cells(7).Value = dienthoai6.ExecuteScalar
            End If
            Dim dienthoai2 As SQLiteCommand
            ' 2M is placed in cell 8.
            dienthoai2 = New SQLiteCommand("select printf('%02d', SUM(STRFTIME('%s',txttime) - STRFTIME('%s','00:00')) / 3600) || STRFTIME(':%M:%S', SUM(STRFTIME('%s',txttime)), 'unixepoch') FROM DBqsos where band='2M' ", conn)
            If IsDBNull(dienthoai2.ExecuteScalar) OrElse dienthoai2.ExecuteScalar Is Nothing OrElse dienthoai2.ExecuteScalar.ToString().Trim() = String.Empty Then
                DataGridView2.Rows(4).Cells(8).Value = String.Empty
            Else
                DataGridView2.Rows(4).Cells(8).Value = dienthoai2.ExecuteScalar
            End If
            ' This total has no band filter, so it counts every row, including bands without a
            ' cell of their own.
            Dim dienthoaitotall As SQLiteCommand = New SQLiteCommand("select printf('%02d', SUM(STRFTIME('%s',txttime) - STRFTIME('%s','00:00')) / 3600) || STRFTIME(':%M:%S', SUM(STRFTIME('%s',txttime)), 'unixepoch') FROM DBqsos ", conn)
            If IsDBNull(dienthoaitotall.ExecuteScalar) OrElse dienthoaitotall.ExecuteScalar Is Nothing OrElse dienthoaitotall.ExecuteScalar.ToString().Trim() = String.Empty Then
                DataGridView2.Rows(4).Cells(9).Value = String.Empty
            Else
                DataGridView2.Rows(4).Cells(9).Value = dienthoaitotall.ExecuteScalar
            End If
            conn.Close()
            End Using
        Else
            ' Reached for any other contest name, including an empty one. It uses the same HF cell
            ' layout as the RTTY branch, but with summed times instead of points.
            Dim strKetnoi As String
            Dim dienthoai400, dienthoai200, dienthoai1600, dienthoai800, dienthoai150, dienthoai100 As SQLiteCommand
            strKetnoi = String.Format("Data Source= C:\BKHAMLOG\contest\{0}\DB{1}.s3db", strcallbk, bklogcontest)
            Using conn As SQLiteConnection = New SQLiteConnection(strKetnoi)
            dienthoai400 = New SQLiteCommand("select printf('%02d', SUM(STRFTIME('%s',txttime) - STRFTIME('%s','00:00')) / 3600) || STRFTIME(':%M:%S', SUM(STRFTIME('%s',txttime)), 'unixepoch') FROM DBqsos where band='40M' ", conn)
            If conn.State <> ConnectionState.Open Then conn.Open()
            If IsDBNull(dienthoai400.ExecuteScalar) OrElse dienthoai400.ExecuteScalar Is Nothing OrElse dienthoai400.ExecuteScalar.ToString().Trim() = String.Empty Then
                DataGridView2.Rows(4).Cells(3).Value = String.Empty
            Else
                DataGridView2.Rows(4).Cells(3).Value = dienthoai400.ExecuteScalar
            End If

            dienthoai200 = New SQLiteCommand("select printf('%02d', SUM(STRFTIME('%s',txttime) - STRFTIME('%s','00:00')) / 3600) || STRFTIME(':%M:%S', SUM(STRFTIME('%s',txttime)), 'unixepoch') FROM DBqsos where band='20M' ", conn)
            If IsDBNull(dienthoai200.ExecuteScalar) OrElse dienthoai200.ExecuteScalar Is Nothing OrElse dienthoai200.ExecuteScalar.ToString().Trim() = String.Empty Then
                DataGridView2.Rows(4).Cells(4).Value = String.Empty
            Else
                DataGridView2.Rows(4).Cells(4).Value = dienthoai200.ExecuteScalar
            End If

            dienthoai1600 = New SQLiteCommand("select printf('%02d', SUM(STRFTIME('%s',txttime) - STRFTIME('%s','00:00')) / 3600) || STRFTIME(':%M:%S', SUM(STRFTIME('%s',txttime)), 'unixepoch') FROM DBqsos where band='160M' ", conn)
            If IsDBNull(dienthoai1600.ExecuteScalar) OrElse dienthoai1600.ExecuteScalar Is Nothing OrElse dienthoai1600.ExecuteScalar.ToString().Trim() = String.Empty Then
                DataGridView2.Rows(4).Cells(1).Value = String.Empty
            Else
                DataGridView2.Rows(4).Cells(1).Value = dienthoai1600.ExecuteScalar
            End If

            dienthoai800 = New SQLiteCommand("select printf('%02d', SUM(STRFTIME('%s',txttime) - STRFTIME('%s','00:00')) / 3600) || STRFTIME(':%M:%S', SUM(STRFTIME('%s',txttime)), 'unixepoch') FROM DBqsos where band='80M' ", conn)
            If IsDBNull(dienthoai800.ExecuteScalar) OrElse dienthoai800.ExecuteScalar Is Nothing OrElse dienthoai800.ExecuteScalar.ToString().Trim() = String.Empty Then
                DataGridView2.Rows(4).Cells(2).Value = String.Empty
            Else
                DataGridView2.Rows(4).Cells(2).Value = dienthoai800.ExecuteScalar
            End If

            dienthoai150 = New SQLiteCommand("select printf('%02d', SUM(STRFTIME('%s',txttime) - STRFTIME('%s','00:00')) / 3600) || STRFTIME(':%M:%S', SUM(STRFTIME('%s',txttime)), 'unixepoch') FROM DBqsos where band='15M' ", conn)
            If IsDBNull(dienthoai150.ExecuteScalar) OrElse dienthoai150.ExecuteScalar Is Nothing OrElse dienthoai150.ExecuteScalar.ToString().Trim() = String.Empty Then
                DataGridView2.Rows(4).Cells(5).Value = String.Empty
            Else
                DataGridView2.Rows(4).Cells(5).Value = dienthoai150.ExecuteScalar
            End If

            dienthoai100 = New SQLiteCommand("select printf('%02d', SUM(STRFTIME('%s',txttime) - STRFTIME('%s','00:00')) / 3600) || STRFTIME(':%M:%S', SUM(STRFTIME('%s',txttime)), 'unixepoch') FROM DBqsos where band='10M' ", conn)
            If IsDBNull(dienthoai100.ExecuteScalar) OrElse dienthoai100.ExecuteScalar Is Nothing OrElse dienthoai100.ExecuteScalar.ToString().Trim() = String.Empty Then
                DataGridView2.Rows(4).Cells(6).Value = String.Empty
            Else
                DataGridView2.Rows(4).Cells(6).Value = dienthoai100.ExecuteScalar
            End If


            ' The total goes to cell 7 here, as in the RTTY branch, because this layout has no 6M
            ' or 2M cells.
            Dim dienthoaitotall As SQLiteCommand = New SQLiteCommand("select printf('%02d', SUM(STRFTIME('%s',txttime) - STRFTIME('%s','00:00')) / 3600) || STRFTIME(':%M:%S', SUM(STRFTIME('%s',txttime)), 'unixepoch') FROM DBqsos ", conn)
            If IsDBNull(dienthoaitotall.ExecuteScalar) OrElse dienthoaitotall.ExecuteScalar Is Nothing OrElse dienthoaitotall.ExecuteScalar.ToString().Trim() = String.Empty Then
                DataGridView2.Rows(4).Cells(7).Value = String.Empty
            Else
                DataGridView2.Rows(4).Cells(7).Value = dienthoaitotall.ExecuteScalar
            End If
            conn.Close()
            End Using
        End If

    End Sub

#End Region
#Region "CheckQsoDL"
    ''' <summary>
    ''' Does no work on the worker thread. Invoke runs CheckstatusDBL on the UI thread and blocks
    ''' until it returns, since that method reads callss and bands and sets Label14.
    ''' </summary>
    Private Sub Bg3_DoWork(sender As Object, e As System.ComponentModel.DoWorkEventArgs) Handles Bg3.DoWork
        Invoke(New checkstatusDelDBL(AddressOf CheckstatusDBL))
    End Sub
    ''' <summary>
    ''' Marks the callsign in callss as a repeat when the log already holds a matching row. The
    ''' label shows red "DOUBLE" on any match and is cleared otherwise. The callsign is compared
    ''' with =, so only an exact match counts, and an empty box is queried like any other value.
    ''' </summary>
    Private Sub CheckstatusDBL()
        ' In this contest a callsign counts as a repeat once it has been logged at all, on any
        ' band and in any mode.
        If contestnx = "YU DX HF CONTEST" Then
            Using conni As SQLiteConnection = New SQLiteConnection(String.Format("Data Source= C:\BKHAMLOG\contest\{0}\DB{1}.s3db", strcallbk, bklogcontest))
                If conni.State <> ConnectionState.Open Then conni.Open()
                Dim commandCountRowsval As SQLiteCommand = New SQLiteCommand("SELECT COUNT(*) FROM DBqsos WHERE CALLop = @CALLop ", conni)
                commandCountRowsval.Parameters.AddWithValue("CALLop", callss.Text)
                ' COUNT(*) always returns one row, so Convert.ToInt32 never sees NULL. Any count
                ' above zero, whether 1 or 5, gives the same warning.
                Dim countval = Convert.ToInt32(commandCountRowsval.ExecuteScalar())
                If countval <> 0 Then
                    Label14.Text = "DOUBLE"
                    Label14.BackColor = Color.Red
                Else
                    Label14.Text = String.Empty
                    Label14.BackColor = Color.Empty
                End If

            End Using
        Else
            ' For every other contest a repeat needs the same callsign, band and mode. For
            ' example, a call already logged on 20M is not flagged when entered on 40M in the same
            ' mode.
            Using conni As SQLiteConnection = New SQLiteConnection(String.Format("Data Source= C:\BKHAMLOG\contest\{0}\DB{1}.s3db", strcallbk, bklogcontest))
                If conni.State <> ConnectionState.Open Then conni.Open()
                Dim commandCountRowsval As SQLiteCommand = New SQLiteCommand("SELECT COUNT(*) FROM DBqsos WHERE CALLop = @CALLop AND Band = @Band AND MODE = @MODE", conni)
                commandCountRowsval.Parameters.AddWithValue("CALLop", callss.Text)
                commandCountRowsval.Parameters.AddWithValue("Band", bands.Text)
                ' The mode comes from sMODECUSB, not from a control, so it must be current before
                ' this runs or the check compares against a stale mode.
                commandCountRowsval.Parameters.AddWithValue("MODE", sMODECUSB)
                Dim countval = Convert.ToInt32(commandCountRowsval.ExecuteScalar())
                If countval <> 0 Then
                    Label14.Text = "DOUBLE"
                    Label14.BackColor = Color.Red
                Else
                    Label14.Text = String.Empty
                    Label14.BackColor = Color.Empty
                End If
            End Using
        End If
    End Sub

#End Region
#Region "CallStructureSQL"
    ''' <summary>
    ''' Same pattern as Bg3_DoWork: Checkstatussow runs on the UI thread through Invoke, because it
    ''' reads callss and rebinds a grid on another form.
    ''' </summary>
    Private Sub BackgroundWorker1_DoWork(sender As Object, e As System.ComponentModel.DoWorkEventArgs) Handles BackgroundWorker1.DoWork
        Invoke(New checkstatusDelsow(AddressOf Checkstatussow))
    End Sub
    ''' <summary>
    ''' Shows earlier contacts whose callsign starts with the text in callss, newest first by
    ''' qso_date and then UTC. The results go into the grid on FormDXcontestsQSOLAST.
    ''' </summary>
    Public Sub Checkstatussow()
        If callss.Text = String.Empty Then Exit Sub
        ' Only three or more characters trigger a lookup. With one or two characters the method
        ' returns without touching the grid, so the previous list stays on screen.
        If callss.TextLength > 2 Then
            ' The connection is never opened here. DataAdapter.Fill opens a closed connection
            ' itself and closes it again afterwards.
            Dim conn As SQLiteConnection = New SQLiteConnection(String.Format("Data Source= C:\BKHAMLOG\contest\{0}\DB{1}.s3db", strcallbk, bklogcontest))
            Dim Query = "select id,CALLop,qso_date,UTC,Band,MODE,sent_number,rcvd_number,point,MOHT,DAY,op_callsign,sent_rst,rcvd_rst,multi1,multi2,country,Year FROM DBqsos Where CALLop like @CALLop order by qso_date DESC , UTC desc"
            Dim da As SQLiteDataAdapter = New SQLiteDataAdapter(Query, conn)
            ' The appended % makes this a prefix match: "DL1" matches "DL1ABC" and "DL1XY". A % or
            ' _ typed by the user also acts as a wildcard, and SQLite LIKE ignores ASCII case by
            ' default.
            da.SelectCommand.Parameters.AddWithValue("@CALLop", callss.Text & "%")
            Dim ds As New DataSet
            ' The table name given here must match the name looked up on the next line, or Tables
            ' returns Nothing.
            da.Fill(ds, "DBqsos") 'apply
            ' Binding a new DefaultView replaces the grid's previous rows each time the lookup
            ' runs.
            FormDXcontestsQSOLAST.DataGridView1.DataSource = ds.Tables("DBqsos").DefaultView
            ' Columns are addressed by position, which follows the order of the select list.
            ' Reordering or adding fields in Query would put these headers and widths on the wrong
            ' columns.
            With FormDXcontestsQSOLAST.DataGridView1
                .RowHeadersVisible = False
                ' Column 0 is id, kept in the data but hidden from view.
                .Columns(0).Visible = False
                .Columns(1).HeaderCell.Value = "Callsign"
                ' CInt("100") parses the string to the integer 100. The other widths follow the
                ' same pattern.
                FormDXcontestsQSOLAST.DataGridView1.Columns(1).Width = CInt("100")
                .Columns(2).HeaderCell.Value = "Date"
                FormDXcontestsQSOLAST.DataGridView1.Columns(2).Width = CInt("100")
                .Columns(3).HeaderCell.Value = "UTC"
                FormDXcontestsQSOLAST.DataGridView1.Columns(3).Width = CInt("100")
                .Columns(4).HeaderCell.Value = "Band"
                FormDXcontestsQSOLAST.DataGridView1.Columns(4).Width = CInt("60")
                .Columns(5).HeaderCell.Value = "MODE"
                FormDXcontestsQSOLAST.DataGridView1.Columns(5).Width = CInt("80")
                .Columns(6).HeaderCell.Value = "Sent Exchange"
                FormDXcontestsQSOLAST.DataGridView1.Columns(6).Width = CInt("100")
                .Columns(7).HeaderCell.Value = "Rcvd Exchange"
                FormDXcontestsQSOLAST.DataGridView1.Columns(7).Width = CInt("100")
                .Columns(8).HeaderCell.Value = "Point"
                FormDXcontestsQSOLAST.DataGridView1.Columns(8).Width = CInt("50")
                ' Columns 9 to 17 (MOHT through Year) are still loaded into the table but hidden,
                ' so only callsign, date, UTC, band, mode, both exchanges and points are shown.
                .Columns(9).Visible = False
                .Columns(10).Visible = False
                .Columns(11).Visible = False
                .Columns(12).Visible = False
                .Columns(13).Visible = False
                .Columns(14).Visible = False
                .Columns(15).Visible = False
                .Columns(16).Visible = False
                .Columns(17).Visible = False
            End With

        End If
    End Sub
#End Region
#Region "DXCLUSTER"
    'sendbank clust
    Private Sub Bands_SelectedIndexChanged(sender As Object, e As EventArgs) Handles bands.SelectedIndexChanged
        ' Copies the chosen band into FormDXclustbk and into TextBox4 of
        ' FormDXcontestinfodxclaster, so both follow this form's band on every change.
        FormDXclustbk.bands.Text = bands.Text
        FormDXcontestinfodxclaster.TextBox4.Text = bands.Text
    End Sub
#End Region
    ''' <summary>
    ''' Like the other DoWork handlers, this only marshals CheckstatusRefreshData onto the UI thread
    ''' with Invoke, and the worker waits until it returns.
    ''' </summary>
    Private Sub Bg6_DoWork(sender As Object, e As System.ComponentModel.DoWorkEventArgs) Handles Bg6.DoWork
        Invoke(New checkstatusDelRefreshData(AddressOf CheckstatusRefreshData))
    End Sub

End Class
