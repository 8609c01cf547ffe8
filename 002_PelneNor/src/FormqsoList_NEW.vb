' Lists logged QSO records from a per-call-sign SQLite file in a paged ListView, and lets the user
' filter, open and delete them. Each loader (year fill, year combo, call-sign search, single-date
' filter and date-range filter) runs one query into the shared DataTable dt. On a non-empty result
' it resets page to 1, sets totalpages from the row count and calls Viewpage, which copies a
' 50-row slice into lst1. The first, previous, next and last buttons only move page within
' 1..totalpages and call Viewpage again, so dt must already be loaded. Double-click and Edit copy
' the selected row's 31 cells into the Info form by position, which ties them to the column order
' Viewpage writes.
Imports System.Data.SQLite
Imports System.Globalization
Imports System.Text.RegularExpressions
Public Class FormqsoList_NEW
    Private message As String
    ''' <summary>
    ''' Holds the whole result of the last query. Viewpage reads only from here, so moving between
    ''' pages never queries the database again.
    ''' </summary>
    Private dt As New DataTable
    ''' <summary>
    ''' Current page, 1-based. Every loader sets it to 1 and Viewpage may clamp it down to
    ''' totalpages.
    ''' </summary>
    Private page As Integer = 1
    ''' <summary>
    ''' Zero means nothing has been loaded yet, and Viewpage then only shows "0 / 0".
    ''' </summary>
    Private totalpages As Integer = 0
    ''' <summary>
    ''' Rows per page. It drives both the totalpages calculation in every loader and the slice
    ''' bounds in Viewpage.
    ''' </summary>
    Private Const perpage As Integer = 50
    ''' <summary>
    ''' Holds the yyyyMMdd text for the Today and On date filters in Button1_Click.
    ''' </summary>
    Private cv As String
    ''' <summary>
    ''' Loads every row whose qso_date text contains year_ anywhere, newest Qso_id first, into a new
    ''' DataTable that replaces dt instead of clearing it. Example: 120 matching rows gives
    ''' totalpages = Ceiling(120 / 50) = 3.
    ''' </summary>
    Private Sub Cbox(ByVal year_ As String)
        concc = New SQLiteConnection(strcc)

        Dim sql As String
        ' A table name cannot be bound as a parameter, so it is formatted into the SQL text, while
        ' the year is bound and wrapped in % with SQLite's || concatenation.
        sql = String.Format("Select * from [DB{0}] where ((qso_date)like '%' || @year || '%') order by Qso_id desc", strcallbk)
        dacc = New SQLiteDataAdapter(sql, concc)
        dacc.SelectCommand.Parameters.AddWithValue("@year", year_)
        dt = New DataTable
        Dim recordsAffected As Integer = dacc.Fill(dt)
        If recordsAffected > 0 Then
            totalpages = Math.Ceiling(dt.Rows.Count / perpage)
            page = 1
            Viewpage(page)
        End If

        ' This takes the count of items now in lst1, which is the rows of page 1 (at most 50), not
        ' dt.Rows.Count.
        Label13.Text = lst1.Items.Count - 0
        Me.Text = String.Format("Number of QSO : {0}  ", Label13.Text)

    End Sub
    ''' <summary>
    ''' Evaluated once, when the form instance is constructed.
    ''' </summary>
    Private ReadOnly Year_in_Digits = Year(Now)
    ''' <summary>
    ''' Field initializers run when the form is constructed, so strcallbk must already hold its
    ''' value then. It names both the .s3db file and the DB table that every query here uses.
    ''' </summary>
    Private ReadOnly strcc As String = String.Format("Data Source= C:\BKHAMLOG\DB{0}.s3db", strcallbk)
    Dim concc As SQLiteConnection
    Dim dacc As SQLiteDataAdapter


    ''' <summary>
    ''' Fills the date boxes with today, loads the two option lists, forces the en-US culture and
    ''' shows the current year's QSOs.
    ''' </summary>
    Private Sub FormDXcontestseditlast_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' Today's date as yyyy/MM/dd with en-US formatting, the same shape the date filters later
        ' strip the slashes from to get yyyyMMdd.
        Dim str As String = System.DateTime.Now.ToString("yyyy/MM/dd", CultureInfo.GetCultureInfo("en-US").DateTimeFormat)
        qso_date2.Text = str
        Dim str1 As String = System.DateTime.Now.ToString("yyyy/MM/dd", CultureInfo.GetCultureInfo("en-US").DateTimeFormat)
        Startd.Text = str1
        Dim str2 As String = System.DateTime.Now.ToString("yyyy/MM/dd", CultureInfo.GetCultureInfo("en-US").DateTimeFormat)
        Endd.Text = str2

        ' BSearch_Click picks its branch by testing ComboBox1.Text with Contains against these
        ' exact texts, so renaming an item disables its branch.
        ComboBox1.Items.Add("Contains")
        ComboBox1.Items.Add("Starts With")
        ComboBox1.Items.Add("Ends With")
        ComboBox1.Items.Add("Not Contain")
        ComboBox1.Items.Add("Equals")

        ' Button1_Click and ComboBox2_SelectedIndexChanged match these texts, so they must change
        ' together.
        ComboBox2.Items.Add("Today")
        ComboBox2.Items.Add("Yesterday")
        ComboBox2.Items.Add("On")
        If ComboBox2.Text = "Yesterday" Then
            qso_date2.Enabled = False
        End If
        If ComboBox2.Text = "Today" Then
            qso_date2.Enabled = False
        End If
        If ComboBox2.Text = "on" Then
            qso_date2.Enabled = True
        End If

        lst1.FullRowSelect = True
        lbl_start.Text = "0 / 0"
        ' Sets the culture of the UI thread, so later formatting and parsing on this thread follow
        ' en-US whatever the machine's regional settings are.
        Threading.Thread.CurrentThread.CurrentCulture = CultureInfo.CreateSpecificCulture("en-US")
        Fill(Year_in_Digits)
        Application.DoEvents()
    End Sub


    ''' <summary>
    ''' Reloads the rows whose qso_date contains year_, newest qso_date first, into the existing dt.
    ''' The adapter gets a connection string, so Fill opens and closes its own connection. Delete
    ''' and Refresh also call this, so both always return to the year view on page 1.
    ''' </summary>
    Sub Fill(ByVal year_ As String)

        lst1.FullRowSelect = True
        lbl_start.Text = "0 / 0"

        Dim sdalog As New SQLiteDataAdapter(String.Format("SELECT * FROM  [DB{0}]  where ((qso_date)like '%' || @year || '%') order by qso_date desc", strcallbk), strcc)
        sdalog.SelectCommand.Parameters.AddWithValue("@year", year_)

        lst1.Items.Clear()
        ' Clear removes the rows but keeps the columns dt already has.
        dt.Clear()
        Dim recordsAffected As Integer = sdalog.Fill(dt)
        If recordsAffected > 0 Then
            totalpages = Math.Ceiling(dt.Rows.Count / perpage)
            page = 1
            Viewpage(page)
        End If

        Label13.Text = lst1.Items.Count - 0
        Me.Text = String.Format("Number of QSO : {0}  ", Label13.Text)
    End Sub

    ''' <summary>
    ''' Picking a year in c rebuilds the list from that year through Cbox.
    ''' </summary>
    Private Sub C_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles c.SelectedIndexChanged
        lst1.Items.Clear()
        Cbox(c.Text)
    End Sub

    Private Sub Btn_next_Click(sender As Object, e As EventArgs) Handles btn_next.Click

        Nextpage()
    End Sub

    Private Sub Btn_prev_Click(sender As Object, e As EventArgs) Handles btn_prev.Click
        Previouspage()
    End Sub

    Private Sub Btn_last_Click(sender As Object, e As EventArgs) Handles btn_last.Click
        Lastspage()
    End Sub

    Private Sub Btn_first_Click(sender As Object, e As EventArgs) Handles btn_first.Click
        Firstspage()
    End Sub

    ''' <summary>
    ''' Jumps to page 1. With nothing loaded, Viewpage just shows "0 / 0".
    ''' </summary>
    Private Sub Firstspage()
        page = 1
        Call Viewpage(page)
    End Sub
    ''' <summary>
    ''' With totalpages at 0 this sets page to 0, and Viewpage exits after showing "0 / 0".
    ''' </summary>
    Private Sub Lastspage()
        page = totalpages
        Call Viewpage(page)
    End Sub
    ''' <summary>
    ''' The guard keeps page at or above 1, so pressing Previous on page 1 does nothing.
    ''' </summary>
    Private Sub Previouspage()
        If page > 1 Then
            page -= 1

            Call Viewpage(page)
        End If
    End Sub
    ''' <summary>
    ''' The guard keeps page at or below totalpages, so pressing Next on the last page does nothing.
    ''' </summary>
    Private Sub Nextpage()
        If page < totalpages Then
            page += 1
            Call Viewpage(page)
        End If
    End Sub
    ''' <summary>
    ''' Shows page p of dt. Page p (1-based) covers the zero-based rows (p-1)*50 through
    ''' (p-1)*50+49. Example: 120 rows and p = 3 give s = 100 and e = 149, and the loop stops at n =
    ''' 120 after adding 20 items.
    ''' </summary>
    Private Sub Viewpage(ByVal p As Integer)
        lbl_start.Text = "0 / 0"
        If totalpages = 0 Then Exit Sub
        ' Clamps a page past the end to the last page and keeps the page field in step.
        If p > totalpages Then
            p = totalpages
            page = p
        End If

        lbl_start.Text = String.Format("{0} / {1}", page, totalpages)
        ' Converts to a zero-based page index, so page 1 starts at row 0.
        p -= 1
        lst1.Items.Clear()
        Dim s As Double = Val(p * perpage)
        Dim e As Double = Val(p * perpage + perpage - 1)

        For n As Double = s To e
            ' Ends the loop early on a partial last page.
            If n >= dt.Rows.Count Then
                Exit For
            End If
            Dim row As DataRow = dt.Rows(n)
            ' Writes 31 sub-items in a fixed order, indices 0 to 30. Lst1_DoubleClick and
            ' BEdit_Click read them back by these indices. Every query feeding dt must return all
            ' of these column names, or the row lookup fails.
            lst1.Items.Add(New ListViewItem(New String() {row("Qso_id").ToString, row("CALLop").ToString, row("qso_date").ToString(), row("timek").ToString(),
                                                          row("bands").ToString, row("modes").ToString(), row("Lfullname").ToString(), row("country").ToString(), row("dxcc").ToString, row("cqz").ToString(), row("ituz").ToString(), row("rst_sent").ToString, row("rst_rcvd").ToString(), row("lotw_qsl_sent").ToString(),
                                                          row("lotw_qsl_rcvd").ToString(), row("eqsl_qsl_sent").ToString(), row("eqsl_qsl_rcvd").ToString(), row("qsl_sent").ToString, row("qsl_rcvd").ToString, row("qsl_sent_date").ToString(), row("qsl_print").ToString(), row("qth").ToString(), row("LAT").ToString, row("LON").ToString(), row("GRIDSQUARE").ToString(), row("Lqslmgr").ToString(), row("PFX").ToString, row("freq").ToString(), row("iota").ToString, row("state").ToString, row("submode").ToString}))
        Next

    End Sub


    ''' <summary>
    ''' Filters by call sign according to the match mode chosen in ComboBox1. An empty call sign
    ''' only shows a message. If the combo text matches no mode, nothing reloads. Results are
    ''' ordered by DateNumber, ascending.
    ''' </summary>
    Private Sub BSearch_Click(sender As Object, e As EventArgs) Handles BSearch.Click



        If OPCallSignbk.Text = String.Empty Then
            message = "Must enter call sign."
            MsgBox(message, vbOKOnly, "Call Sign")
        Else
            ' "Not Contain" has no final s, so it never satisfies this test, and each mode reaches
            ' only its own branch.
            If ComboBox1.Text.Contains("Contains") Then
                lst1.FullRowSelect = True
                lbl_start.Text = "0 / 0"

                ' SQLite LIKE ignores case for ASCII letters, and any % or _ typed into the call
                ' sign acts as a wildcard. Example: typing k1 matches both K1ABC and W/K1ABC.
                Dim sdalog As New SQLiteDataAdapter("SELECT Qso_id,CALLop ,qso_date ,timek ,bands ,modes ,Lfullname ,country ,dxcc ,cqz ,ituz ,rst_sent ,rst_rcvd ,lotw_qsl_sent ,lotw_qsl_rcvd ,eqsl_qsl_sent ,eqsl_qsl_rcvd ,qsl_sent ,qsl_rcvd ,qsl_sent_date ,qsl_print ,qth ,LAT ,LON ,GRIDSQUARE ,Lqslmgr ,PFX ,freq ,iota ,state,submode " &
                                              " FROM  [DB" & strcallbk & "]  Where CALLop like '%' || @call || '%' order by DateNumber  ", strcc)
                sdalog.SelectCommand.Parameters.AddWithValue("@call", OPCallSignbk.Text)
                lst1.Items.Clear()
                dt.Clear()
                Dim recordsAffected As Integer = sdalog.Fill(dt)
                If recordsAffected > 0 Then
                    totalpages = Math.Ceiling(dt.Rows.Count / perpage)
                    page = 1
                    Viewpage(page)
                End If

                Label13.Text = lst1.Items.Count - 0
                Me.Text = String.Format("Number of QSO : {0}  ", Label13.Text)
            ElseIf ComboBox1.Text.Contains("Starts With") Then

                lst1.FullRowSelect = True
                lbl_start.Text = "0 / 0"
                ' The pattern is anchored at the start, so K1 matches K1ABC but not W/K1ABC.
                Dim sdalog As New SQLiteDataAdapter("SELECT Qso_id,CALLop ,qso_date ,timek ,bands ,modes ,Lfullname ,country ,dxcc ,cqz ,ituz ,rst_sent ,rst_rcvd ,lotw_qsl_sent ,lotw_qsl_rcvd ,eqsl_qsl_sent ,eqsl_qsl_rcvd ,qsl_sent ,qsl_rcvd ,qsl_sent_date ,qsl_print ,qth ,LAT ,LON ,GRIDSQUARE ,Lqslmgr ,PFX ,freq ,iota ,state,submode " &
                                              " FROM  [DB" & strcallbk & "]  Where CALLop like @call || '%' order by DateNumber  ", strcc)
                sdalog.SelectCommand.Parameters.AddWithValue("@call", OPCallSignbk.Text)


                lst1.Items.Clear()
                dt.Clear()
                Dim recordsAffected As Integer = sdalog.Fill(dt)
                If recordsAffected > 0 Then
                    totalpages = Math.Ceiling(dt.Rows.Count / perpage)
                    page = 1
                    Viewpage(page)
                End If

                Label13.Text = lst1.Items.Count - 0
                Me.Text = String.Format("Number of QSO : {0}  ", Label13.Text)
                sdalog.Dispose()


            ElseIf ComboBox1.Text.Contains("Ends With") Then

                lst1.FullRowSelect = True
                lbl_start.Text = "0 / 0"

                ' The pattern is anchored at the end, so ABC matches K1ABC and W/K1ABC but not
                ' ABCD.
                Dim sdalog As New SQLiteDataAdapter("SELECT Qso_id,CALLop ,qso_date ,timek ,bands ,modes ,Lfullname ,country ,dxcc ,cqz ,ituz ,rst_sent ,rst_rcvd ,lotw_qsl_sent ,lotw_qsl_rcvd ,eqsl_qsl_sent ,eqsl_qsl_rcvd ,qsl_sent ,qsl_rcvd ,qsl_sent_date ,qsl_print ,qth ,LAT ,LON ,GRIDSQUARE ,Lqslmgr ,PFX ,freq ,iota ,state,submode " &
                                              " FROM  [DB" & strcallbk & "]  Where CALLop like '%' || @call order by DateNumber  ", strcc)
                sdalog.SelectCommand.Parameters.AddWithValue("@call", OPCallSignbk.Text)

                lst1.Items.Clear()
                dt.Clear()
                Dim recordsAffected As Integer = sdalog.Fill(dt)
                If recordsAffected > 0 Then
                    totalpages = Math.Ceiling(dt.Rows.Count / perpage)
                    page = 1
                    Viewpage(page)
                End If

                Label13.Text = lst1.Items.Count - 0
                Me.Text = String.Format("Number of QSO : {0}  ", Label13.Text)

            ElseIf ComboBox1.Text.Contains("Not Contain") Then
                lst1.FullRowSelect = True
                lbl_start.Text = "0 / 0"

                ' Returns the calls that do not contain the text. A NULL CALLop makes NOT LIKE
                ' yield NULL, so such rows are left out as well.
                Dim sdalog As New SQLiteDataAdapter("SELECT Qso_id,CALLop ,qso_date ,timek ,bands ,modes ,Lfullname ,country ,dxcc ,cqz ,ituz ,rst_sent ,rst_rcvd ,lotw_qsl_sent ,lotw_qsl_rcvd ,eqsl_qsl_sent ,eqsl_qsl_rcvd ,qsl_sent ,qsl_rcvd ,qsl_sent_date ,qsl_print ,qth ,LAT ,LON ,GRIDSQUARE ,Lqslmgr ,PFX ,freq ,iota ,state,submode " &
                                              " FROM  [DB" & strcallbk & "]  Where CALLop NOT like '%' || @call || '%' order by DateNumber  ", strcc)
                sdalog.SelectCommand.Parameters.AddWithValue("@call", OPCallSignbk.Text)
                lst1.Items.Clear()
                dt.Clear()
                Dim recordsAffected As Integer = sdalog.Fill(dt)
                If recordsAffected > 0 Then
                    totalpages = Math.Ceiling(dt.Rows.Count / perpage)
                    page = 1
                    Viewpage(page)
                End If

                Label13.Text = lst1.Items.Count - 0
                Me.Text = String.Format("Number of QSO : {0}  ", Label13.Text)
            ElseIf ComboBox1.Text.Contains("Equals") Then
                lst1.FullRowSelect = True
                lbl_start.Text = "0 / 0"

                ' LIKE without % is a whole-string match that still ignores ASCII case and still
                ' treats % and _ in the input as wildcards.
                Dim sdalog As New SQLiteDataAdapter("SELECT Qso_id,CALLop ,qso_date ,timek ,bands ,modes ,Lfullname ,country ,dxcc ,cqz ,ituz ,rst_sent ,rst_rcvd ,lotw_qsl_sent ,lotw_qsl_rcvd ,eqsl_qsl_sent ,eqsl_qsl_rcvd ,qsl_sent ,qsl_rcvd ,qsl_sent_date ,qsl_print ,qth ,LAT ,LON ,GRIDSQUARE ,Lqslmgr ,PFX ,freq ,iota ,state,submode " &
                                              " FROM  [DB" & strcallbk & "] Where CALLop like @call order by DateNumber  ", strcc)
                sdalog.SelectCommand.Parameters.AddWithValue("@call", OPCallSignbk.Text)

                lst1.Items.Clear()
                dt.Clear()
                Dim recordsAffected As Integer = sdalog.Fill(dt)
                If recordsAffected > 0 Then
                    totalpages = Math.Ceiling(dt.Rows.Count / perpage)
                    page = 1
                    Viewpage(page)
                End If

                Label13.Text = lst1.Items.Count - 0
                Me.Text = String.Format("Number of QSO : {0}  ", Label13.Text)

            End If

        End If
    End Sub

    ''' <summary>
    ''' Deletes the QSO whose Qso_id is the first cell of the first selected item, after a Yes/No
    ''' confirmation. It then reloads the current year through Fill, which replaces any active
    ''' search or page with page 1 of the year view.
    ''' </summary>
    Private Sub BDelete_Click(sender As Object, e As EventArgs) Handles BDelete.Click
        If lst1.SelectedItems.Count = 0 Then
            Exit Sub
        End If
        Dim msg As String = MsgBox("Are you sure to delete this data? ", MsgBoxStyle.Information + MsgBoxStyle.YesNo, "Warning")
        If msg = vbNo Then
            Exit Sub
        End If
        Dim cnns As New SQLiteConnection

        ' Points at the same file as strcc, derived from strcallbk.
        cnns.ConnectionString = String.Format("Data Source= C:\BKHAMLOG\DB{0}.s3db", strcallbk)
        If cnns.State = ConnectionState.Open Then
        Else
            cnns.Open()
        End If
        Dim cmd As SQLiteCommand = cnns.CreateCommand
        cmd.CommandText = String.Format("DELETE FROM DB{0} where Qso_id=@id", strcallbk)
        ' The id is bound as the cell's text, as Viewpage wrote it from the Qso_id column.
        cmd.Parameters.AddWithValue("@id", lst1.SelectedItems(0).SubItems(0).Text)
        cmd.ExecuteNonQuery()
        cmd.Dispose()
        cnns.Close()
        Fill(Year_in_Digits)
        OPCallSignbk.Focus()
        MsgBox("Deleted", vbInformation, "Sucsess")
    End Sub

    ''' <summary>
    ''' Drops any filter and goes back to the current year's rows, page 1.
    ''' </summary>
    Private Sub BRefresh_Click(sender As Object, e As EventArgs) Handles BRefresh.Click
        Fill(Year_in_Digits)
        OPCallSignbk.Focus()
    End Sub

    ''' <summary>
    ''' Shows the QSOs whose DateNumber equals one day, chosen by ComboBox2. Today and Yesterday are
    ''' computed from the local clock. On takes qso_date2 as typed. In each case a yyyy/MM/dd text
    ''' has its slashes removed to give an eight-digit yyyyMMdd value.
    ''' </summary>
    Private Sub Button1_Click(sender As Object, e As EventArgs) Handles Button1.Click
        If ComboBox2.Text.Contains("Today") Then
            ' Takes the date from the local clock, formatted the same way as at load, and
            ' stripped to yyyyMMdd.
            cv = Regex.Replace(Date.Today.ToString("yyyy/MM/dd", CultureInfo.GetCultureInfo("en-US").DateTimeFormat), "/", String.Empty)

            lst1.FullRowSelect = True
            lbl_start.Text = "0 / 0"
            Dim sdalog As New SQLiteDataAdapter("SELECT Qso_id,CALLop ,qso_date ,timek ,bands ,modes ,Lfullname ,country ,dxcc ,cqz ,ituz ,rst_sent ,rst_rcvd ,lotw_qsl_sent ,lotw_qsl_rcvd ,eqsl_qsl_sent ,eqsl_qsl_rcvd ,qsl_sent ,qsl_rcvd ,qsl_sent_date ,qsl_print ,qth ,LAT ,LON ,GRIDSQUARE ,Lqslmgr ,PFX ,freq ,iota ,state,submode " &
                                              " FROM  [DB" & strcallbk & "] Where DateNumber  = @date order by DateNumber ", strcc)
            sdalog.SelectCommand.Parameters.AddWithValue("@date", cv)


            lst1.Items.Clear()
            dt.Clear()
            Dim recordsAffected As Integer = sdalog.Fill(dt)
            If recordsAffected > 0 Then
                totalpages = Math.Ceiling(dt.Rows.Count / perpage)
                page = 1
                Viewpage(page)
            End If
            Label13.Text = lst1.Items.Count - 0
            Me.Text = String.Format("Number of QSO : {0}  ", Label13.Text)
        ElseIf ComboBox2.Text.Contains("Yesterday") Then

            qso_date2.Enabled = False
            ' AddDays(-1) on Date.Today handles month and year boundaries, unlike subtracting 1
            ' from the day number.
            Dim today As DateTime = Date.Today.AddDays(-1)
            Dim str As String = today.ToString("yyyy/MM/dd", CultureInfo.GetCultureInfo("en-US").DateTimeFormat)
            Dim cv4 As String = Regex.Replace(str, "/", String.Empty)
            lst1.FullRowSelect = True
            lbl_start.Text = "0 / 0"
            Dim sdalog As New SQLiteDataAdapter("SELECT Qso_id,CALLop ,qso_date ,timek ,bands ,modes ,Lfullname ,country ,dxcc ,cqz ,ituz ,rst_sent ,rst_rcvd ,lotw_qsl_sent ,lotw_qsl_rcvd ,eqsl_qsl_sent ,eqsl_qsl_rcvd ,qsl_sent ,qsl_rcvd ,qsl_sent_date ,qsl_print ,qth ,LAT ,LON ,GRIDSQUARE ,Lqslmgr ,PFX ,freq ,iota ,state,submode " &
                                              " FROM  [DB" & strcallbk & "] Where DateNumber  = @date order by DateNumber ", strcc)
            sdalog.SelectCommand.Parameters.AddWithValue("@date", cv4)

            lst1.Items.Clear()
            dt.Clear()
            Dim recordsAffected As Integer = sdalog.Fill(dt)
            If recordsAffected > 0 Then
                totalpages = Math.Ceiling(dt.Rows.Count / perpage)
                page = 1
                Viewpage(page)
            End If
            Label13.Text = lst1.Items.Count - 0
            Me.Text = String.Format("Number of QSO : {0}  ", Label13.Text)
        ElseIf ComboBox2.Text.Contains("On") Then
            ' The typed text is not checked. Anything not in yyyy/MM/dd form strips to a value
            ' that matches no DateNumber, and the list stays empty with a count of 0.
            cv = Regex.Replace(qso_date2.Text, "/", String.Empty)

            lst1.FullRowSelect = True
            lbl_start.Text = "0 / 0"
            Dim sdalog As New SQLiteDataAdapter("SELECT Qso_id,CALLop ,qso_date ,timek ,bands ,modes ,Lfullname ,country ,dxcc ,cqz ,ituz ,rst_sent ,rst_rcvd ,lotw_qsl_sent ,lotw_qsl_rcvd ,eqsl_qsl_sent ,eqsl_qsl_rcvd ,qsl_sent ,qsl_rcvd ,qsl_sent_date ,qsl_print ,qth ,LAT ,LON ,GRIDSQUARE ,Lqslmgr ,PFX ,freq ,iota ,state,submode " &
                                              " FROM  [DB" & strcallbk & "] Where DateNumber  = @date order by DateNumber ", strcc)
            sdalog.SelectCommand.Parameters.AddWithValue("@date", cv)


            lst1.Items.Clear()
            dt.Clear()
            Dim recordsAffected As Integer = sdalog.Fill(dt)
            If recordsAffected > 0 Then
                totalpages = Math.Ceiling(dt.Rows.Count / perpage)
                page = 1
                Viewpage(page)
            End If
            Label13.Text = lst1.Items.Count - 0
            Me.Text = String.Format("Number of QSO : {0}  ", Label13.Text)
        End If

    End Sub

    ''' <summary>
    ''' Shows the QSOs with DateNumber from Startd through Endd inclusive, both stripped of slashes
    ''' to yyyyMMdd. A start later than the end returns no rows. With no ORDER BY, rows come back in
    ''' whatever order SQLite returns them.
    ''' </summary>
    Private Sub Button2_Click(sender As Object, e As EventArgs) Handles Button2.Click

        Dim cv3 As String = Regex.Replace(Startd.Text, "/", String.Empty)
        Dim cv4 As String = Regex.Replace(Endd.Text, "/", String.Empty)

        lst1.FullRowSelect = True
        lbl_start.Text = "0 / 0"
        Dim sdalog As New SQLiteDataAdapter("SELECT Qso_id,CALLop ,qso_date ,timek ,bands ,modes ,Lfullname ,country ,dxcc ,cqz ,ituz ,rst_sent ,rst_rcvd ,lotw_qsl_sent ,lotw_qsl_rcvd ,eqsl_qsl_sent ,eqsl_qsl_rcvd ,qsl_sent ,qsl_rcvd ,qsl_sent_date ,qsl_print ,qth ,LAT ,LON ,GRIDSQUARE ,Lqslmgr ,PFX ,freq ,iota ,state,submode " &
            " FROM  [DB" & strcallbk & "] WHERE [DateNumber] BETWEEN @start AND @end", strcc)
        sdalog.SelectCommand.Parameters.AddWithValue("@start", cv3)
        sdalog.SelectCommand.Parameters.AddWithValue("@end", cv4)

        lst1.Items.Clear()
        dt.Clear()
        Dim recordsAffected As Integer = sdalog.Fill(dt)
        If recordsAffected > 0 Then
            totalpages = Math.Ceiling(dt.Rows.Count / perpage)
            page = 1
            Viewpage(page)
        End If
        Label13.Text = lst1.Items.Count - 0
        Me.Text = String.Format("Number of QSO : {0}  ", Label13.Text)
    End Sub

    ''' <summary>
    ''' Only the On choice needs a typed date, so qso_date2 is editable only then.
    ''' </summary>
    Private Sub ComboBox2_SelectedIndexChanged(sender As Object, e As EventArgs) Handles ComboBox2.SelectedIndexChanged
        If ComboBox2.Text = "Yesterday" Then
            qso_date2.Enabled = False
        End If
        If ComboBox2.Text = "Today" Then
            qso_date2.Enabled = False
        End If
        If ComboBox2.Text = "On" Then
            qso_date2.Enabled = True
        End If
    End Sub

    ''' <summary>
    ''' Copies the 31 cells of the first selected item into the matching controls of Info by
    ''' position, then shows Info. With nothing selected, Info is still shown with whatever its
    ''' controls last held.
    ''' </summary>
    Private Sub Lst1_DoubleClick(sender As Object, e As EventArgs) Handles lst1.DoubleClick
        Using a As New Form
            With a
                If lst1.SelectedItems.Count > 0 Then
                    Info.Qso_id.Text = lst1.SelectedItems(0).SubItems(0).Text
                    Info.calls.Text = lst1.SelectedItems(0).SubItems(1).Text
                    Info.qso_date.Text = lst1.SelectedItems(0).SubItems(2).Text
                    Info.time_on.Text = lst1.SelectedItems(0).SubItems(3).Text
                    Info.bands.Text = lst1.SelectedItems(0).SubItems(4).Text
                    Info.modes.Text = lst1.SelectedItems(0).SubItems(5).Text
                    Info.Lfullname.Text = lst1.SelectedItems(0).SubItems(6).Text
                    Info.country.Text = lst1.SelectedItems(0).SubItems(7).Text
                    Info.dxcc.Text = lst1.SelectedItems(0).SubItems(8).Text
                    Info.Lcqzone.Text = lst1.SelectedItems(0).SubItems(9).Text
                    Info.Lituzone.Text = lst1.SelectedItems(0).SubItems(10).Text
                    Info.rst_sent.Text = lst1.SelectedItems(0).SubItems(11).Text
                    Info.rst_rcvd.Text = lst1.SelectedItems(0).SubItems(12).Text
                    Info.lotw_qsl_sent.Text = lst1.SelectedItems(0).SubItems(13).Text
                    Info.lotw_qsl_rcvd.Text = lst1.SelectedItems(0).SubItems(14).Text
                    Info.eqsl_qsl_sent.Text = lst1.SelectedItems(0).SubItems(15).Text
                    Info.eqsl_qsl_rcvd.Text = lst1.SelectedItems(0).SubItems(16).Text
                    Info.qsl_sent.Text = lst1.SelectedItems(0).SubItems(17).Text
                    Info.qsl_rcvd.Text = lst1.SelectedItems(0).SubItems(18).Text
                    Info.qsl_sent_date.Text = lst1.SelectedItems(0).SubItems(19).Text
                    Info.qsl_print.Text = lst1.SelectedItems(0).SubItems(20).Text
                    Info.qth.Text = lst1.SelectedItems(0).SubItems(21).Text
                    Info.LAT.Text = lst1.SelectedItems(0).SubItems(22).Text
                    Info.LON.Text = lst1.SelectedItems(0).SubItems(23).Text
                    Info.GRIDSQUARE.Text = lst1.SelectedItems(0).SubItems(24).Text
                    Info.Lqslmgr.Text = lst1.SelectedItems(0).SubItems(25).Text
                    Info.PFX.Text = lst1.SelectedItems(0).SubItems(26).Text
                    Info.freq.Text = lst1.SelectedItems(0).SubItems(27).Text
                    Info.iota.Text = lst1.SelectedItems(0).SubItems(28).Text
                    Info.state.Text = lst1.SelectedItems(0).SubItems(29).Text
                    Info.submode.Text = lst1.SelectedItems(0).SubItems(30).Text
                End If
                Info.Show()

            End With
        End Using
    End Sub

    ''' <summary>
    ''' Opens the Infoadd form.
    ''' </summary>
    Private Sub Button3_Click(sender As Object, e As EventArgs) Handles Button3.Click
        Infoadd.Show()
    End Sub

    ''' <summary>
    ''' Fills and shows Info exactly as a double-click on the list does, using the same
    ''' index-to-control mapping, which must stay in step with Viewpage.
    ''' </summary>
    Private Sub BEdit_Click(sender As Object, e As EventArgs) Handles BEdit.Click
        Using a As New Form
            With a
                If lst1.SelectedItems.Count > 0 Then
                    Info.Qso_id.Text = lst1.SelectedItems(0).SubItems(0).Text
                    Info.calls.Text = lst1.SelectedItems(0).SubItems(1).Text
                    Info.qso_date.Text = lst1.SelectedItems(0).SubItems(2).Text
                    Info.time_on.Text = lst1.SelectedItems(0).SubItems(3).Text
                    Info.bands.Text = lst1.SelectedItems(0).SubItems(4).Text
                    Info.modes.Text = lst1.SelectedItems(0).SubItems(5).Text
                    Info.Lfullname.Text = lst1.SelectedItems(0).SubItems(6).Text
                    Info.country.Text = lst1.SelectedItems(0).SubItems(7).Text
                    Info.dxcc.Text = lst1.SelectedItems(0).SubItems(8).Text
                    Info.Lcqzone.Text = lst1.SelectedItems(0).SubItems(9).Text
                    Info.Lituzone.Text = lst1.SelectedItems(0).SubItems(10).Text
                    Info.rst_sent.Text = lst1.SelectedItems(0).SubItems(11).Text
                    Info.rst_rcvd.Text = lst1.SelectedItems(0).SubItems(12).Text
                    Info.lotw_qsl_sent.Text = lst1.SelectedItems(0).SubItems(13).Text
                    Info.lotw_qsl_rcvd.Text = lst1.SelectedItems(0).SubItems(14).Text
                    Info.eqsl_qsl_sent.Text = lst1.SelectedItems(0).SubItems(15).Text
                    Info.eqsl_qsl_rcvd.Text = lst1.SelectedItems(0).SubItems(16).Text
                    Info.qsl_sent.Text = lst1.SelectedItems(0).SubItems(17).Text
                    Info.qsl_rcvd.Text = lst1.SelectedItems(0).SubItems(18).Text
                    Info.qsl_sent_date.Text = lst1.SelectedItems(0).SubItems(19).Text
                    Info.qsl_print.Text = lst1.SelectedItems(0).SubItems(20).Text
                    Info.qth.Text = lst1.SelectedItems(0).SubItems(21).Text
                    Info.LAT.Text = lst1.SelectedItems(0).SubItems(22).Text
                    Info.LON.Text = lst1.SelectedItems(0).SubItems(23).Text
                    Info.GRIDSQUARE.Text = lst1.SelectedItems(0).SubItems(24).Text
                    Info.Lqslmgr.Text = lst1.SelectedItems(0).SubItems(25).Text
                    Info.PFX.Text = lst1.SelectedItems(0).SubItems(26).Text
                    Info.freq.Text = lst1.SelectedItems(0).SubItems(27).Text
                    Info.iota.Text = lst1.SelectedItems(0).SubItems(28).Text
                    Info.state.Text = lst1.SelectedItems(0).SubItems(29).Text
                    Info.submode.Text = lst1.SelectedItems(0).SubItems(30).Text
                End If
                Info.Show()

            End With
        End Using
    End Sub
End Class
