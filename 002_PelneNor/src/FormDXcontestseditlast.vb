' Shows one contest log from its SQLite file in a ListView four rows per page, fills edit fields
' from the selected row, and writes edits or deletes back by row id. Fill and BSearch_Click both
' load the shared DataTable dt and set totalpages, and every page move goes through Viewpage,
' which reads dt through Dt1 and uses the page field. Selecting a row copies its subitems into the
' edit fields in column order, and the edit and delete handlers read the row id back from
' TextBox1. Opencontest must be set before the form loads, because Load calls Fill, which builds
' the file name from it.
Imports System.Windows.Forms.DataVisualization.Charting
Imports System.Data
Imports System.Data.SQLite

''' <summary>
''' Lists one contest's contacts four at a time and edits or deletes the selected one. Opencontest
''' picks both the file DB{Opencontest}.s3db and the DBSetting row whose score is set, after a delete,
''' to the one the log then gives.
''' </summary>
Public Class FormDXcontestseditlast
    Public Property Opencontest As String
    ''' <summary>
    ''' Holds the text shown by the empty call-sign check in BSearch_Click.
    ''' </summary>
    Dim message As String
    Private Sub FormDXcontestseditlast_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        ' These labels match the cases in TextBox8_SelectedIndexChanged, so picking any of them
        ' also fills the frequency.
        TextBox8.Items.Add("160M")
        TextBox8.Items.Add("80M")
        TextBox8.Items.Add("40M")
        TextBox8.Items.Add("20M")
        TextBox8.Items.Add("15M")
        TextBox8.Items.Add("10M")
        lst1.FullRowSelect = True
        lbl_start.Text = "0 / 0"

        Fill()
        Application.DoEvents()
    End Sub
    ''' <summary>
    ''' Reloads the whole log into dt and shows the current page. page is not reset, so the list
    ''' stays on the same page number, and Viewpage clamps it if the log shrank.
    ''' </summary>
    Public Sub Fill()
        Dim conn_str As String = String.Format("Data Source= C:\BKHAMLOG\contest\{0}\DB{1}.s3db", AllMod.strcallbk, Opencontest)
        Dim conn As SQLiteConnection = New SQLiteConnection(conn_str)
        lst1.FullRowSelect = True
        lbl_start.Text = "0 / 0"
        ' Serial counts the rows whose id is at most this row's id, so contacts are numbered from
        ' 1 in id order. For example, ids 3, 7 and 9 give serials 1, 2 and 3, so gaps left by
        ' deletes close up.
        Dim da = New SQLiteDataAdapter("SELECT (SELECT COUNT(*) FROM [DBqsos] t WHERE [DBqsos].id >= t.id) AS [Serial], * FROM   [DBqsos]   ", conn)

        lst1.Items.Clear()
        dt.Clear()

        ' With zero rows the list stays empty from the Clear above, but totalpages keeps its old
        ' value.
        Dim recCount As Integer = da.Fill(dt)
        If recCount > 0 Then
            ' Dividing by perpage gives a Double: 10 rows give 2.5, which rounds up to 3 pages.
            totalpages = CInt(Math.Ceiling(dt.Rows.Count / perpage))
            Viewpage(page)
        End If

        Dim connDB As String = String.Format("Data Source= C:\BKHAMLOG\contest\{0}\DB{1}.s3db", AllMod.strcallbk, Opencontest)
        Dim connection As SQLiteConnection = New SQLiteConnection(connDB)
        ' Counts the whole table. BSearch_Click never updates Label13, so after a search it still
        ' shows the total for the full log.
        Dim cmd As SQLiteCommand = New SQLiteCommand("SELECT COUNT(*) FROM DBqsos", connection)
        If connection.State <> ConnectionState.Open Then connection.Open()
        Dim Count = cmd.ExecuteScalar
        Label13.Text = String.Format("Loaded QSOs : {0}", Count)
    End Sub
    Private Sub Lst1_SelectedIndexChanged(sender As Object, e As EventArgs) Handles lst1.SelectedIndexChanged
        If lst1.SelectedItems.Count = 0 Then Exit Sub
        Dim item As ListViewItem
        item = lst1.SelectedItems(0)
        ' Subitem indexes follow the order built in Viewpage: 0 is id, 1 is Serial, and 2 through
        ' 14 run from CALLop to country. TextBox1 gets the id that edit and delete use.
        TextBox1.Text = item.SubItems(0).Text
        TextBox15.Text = item.SubItems(1).Text
        TextBox2.Text = item.SubItems(2).Text
        TextBox3.Text = item.SubItems(3).Text
        TextBox4.Text = item.SubItems(4).Text
        TextBox5.Text = item.SubItems(5).Text
        ' Set before TextBox6. When the text matches a list item, the selection change can run
        ' TextBox8_SelectedIndexChanged and put the band value in TextBox6, which the row's MHz
        ' then replaces.
        TextBox8.Text = item.SubItems(8).Text
        TextBox6.Text = item.SubItems(6).Text
        TextBox7.Text = item.SubItems(7).Text
        TextBox9.Text = item.SubItems(9).Text
        TextBox10.Text = item.SubItems(10).Text
        TextBox11.Text = item.SubItems(11).Text
        TextBox12.Text = item.SubItems(12).Text
        TextBox13.Text = item.SubItems(13).Text
        TextBox14.Text = item.SubItems(14).Text
    End Sub
#Region "--Click events"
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
#End Region
#Region "--Methods"
    Private Sub Firstspage()
        page = 1
        Viewpage(page)
    End Sub
    ''' <summary>
    ''' With no rows loaded, totalpages is 0, so page becomes 0 and Viewpage returns at once.
    ''' </summary>
    Private Sub Lastspage()
        page = totalpages
        Viewpage(page)
    End Sub
    Private Sub Previouspage()
        ' The bounds on page stop the buttons from moving past either end. Viewpage is not called
        ' when the page would not change.
        If page > 1 Then
            page -= 1
            Viewpage(page)
        End If
    End Sub
    Private Sub Nextpage()
        If page < totalpages Then
            page += 1
            Viewpage(page)
        End If
    End Sub
#End Region

    ''' <summary>
    ''' Shared by Fill and BSearch_Click, which clear and refill this same table rather than
    ''' creating a new one.
    ''' </summary>
    Private dt As New DataTable
    ''' <summary>
    ''' One-based; Viewpage turns it into a row offset.
    ''' </summary>
    Private page As Integer = 1
    Private totalpages As Integer = 0
    Private Const perpage As Integer = 4

    ''' <summary>
    ''' Viewpage reads rows through this property, so a table assigned here is what the next page
    ''' shows. Fill and BSearch_Click then clear and fill that assigned table.
    ''' </summary>
    Public Property Dt1 As DataTable
        Get
            Return dt
        End Get
        Set(value As DataTable)
            dt = value
        End Set
    End Property

    Private Sub Viewpage(p As Integer)
        lbl_start.Text = "0 / 0"
        If totalpages = 0 Then Exit Sub
        ' Pulls a page past the end back to the last page and keeps the page field in step, so the
        ' label and later Next/Previous moves agree.
        If p > totalpages Then
            p = totalpages
            page = p
        End If

        lbl_start.Text = String.Format("{0} / {1}", page, totalpages)

        ' The page is zero-based from here: page 2 gives minIndex 4 and maxIndex 7.
        p -= 1

        lst1.Items.Clear()

        Dim minIndex As Integer = p * perpage
        Dim maxIndex As Integer = p * perpage + perpage - 1

        For index As Integer = minIndex To maxIndex
            ' Stops on a short last page: 10 rows on page 3 show rows 8 and 9, then index 10 ends
            ' the loop. A search with no rows keeps the page count, so the index can be past the end.
            If index >= Dt1.Rows.Count Then
                Exit Sub
            End If

            Dim row As DataRow = Dt1.Rows(index)

            ' The column order here sets the SubItems indexes that Lst1_SelectedIndexChanged
            ' reads.
            lst1.Items.Add(New ListViewItem(New String() {row("id").ToString(),
                                                          row("Serial").ToString(), row("CALLop").ToString(),
                                                          row("MOHT").ToString(),
                                                          row("DAY").ToString(),
                                                          row("UTC").ToString(),
                                                          row("MHz").ToString(),
                                                          row("MODE").ToString(),
                                                          row("Band").ToString(),
                                                          row("sent_number").ToString(),
                                                          row("rcvd_number").ToString(),
                                                          row("multi1").ToString(),
                                                          row("multi2").ToString(),
                                                          row("point").ToString(),
                                                          row("country").ToString()}))

        Next
    End Sub

    ''' <summary>
    ''' Fires only when the selection changes, so band text typed outside the list leaves the
    ''' frequency as it is. The log keeps it in kHz, as the Cabrillo file needs it.
    ''' </summary>
    Private Sub TextBox8_SelectedIndexChanged(sender As Object, e As EventArgs) Handles TextBox8.SelectedIndexChanged
        ' For example, picking 40M writes 7000 to TextBox6. Text that matches none of the six
        ' bands leaves TextBox6 unchanged.
        If TextBox8.Text = "160M" Then
            TextBox6.Text = "1800"
        ElseIf TextBox8.Text = "80M" Then
            TextBox6.Text = "3500"
        ElseIf TextBox8.Text = "40M" Then
            TextBox6.Text = "7000"
        ElseIf TextBox8.Text = "20M" Then
            TextBox6.Text = "14000"
        ElseIf TextBox8.Text = "15M" Then
            TextBox8.Text = "15M"
            TextBox6.Text = "21000"
        ElseIf TextBox8.Text = "10M" Then
            TextBox6.Text = "28000"
        End If
    End Sub
    Public Sub Clear()
        ' TextBox8 and TextBox15 are not in the array, so the band and serial keep their last
        ' values. OPCallSignbk, the search box, is cleared with the edit fields.
        For Each txt As TextBox In {TextBox1, TextBox2, TextBox3, OPCallSignbk, TextBox4, TextBox5, TextBox6, TextBox7, TextBox9, TextBox10, TextBox11, TextBox12, TextBox13, TextBox14}
            txt.Clear()
        Next
    End Sub

    Private Sub BSearch_Click(sender As Object, e As EventArgs) Handles BSearch.Click
        If Me.OPCallSignbk.Text = String.Empty Then
            message = "Must enter call sign."
            MsgBox(message, , "Call Sign")
            Exit Sub
        Else
            Dim conn_str As String = String.Format("Data Source= C:\BKHAMLOG\contest\{0}\DB{1}.s3db", AllMod.strcallbk, Opencontest)
            Dim conn As SQLiteConnection = New SQLiteConnection(conn_str)
            lst1.FullRowSelect = True
            lbl_start.Text = "0 / 0"
            ' Matches the text anywhere in CALLop and returns rows in UTC order. Serial is still
            ' counted over the whole unfiltered table, so each found contact keeps its number from
            ' the full log.
            Dim da = New SQLiteDataAdapter("SELECT (SELECT COUNT(*) FROM [DBqsos] t WHERE [DBqsos].id >= t.id) AS [Serial], * FROM [DBqsos] DBqsos Where CALLop like '%' || @call || '%' order by UTC  ", conn)
            da.SelectCommand.Parameters.AddWithValue("@call", OPCallSignbk.Text)
            lst1.Items.Clear()
            dt.Clear()
            Dim recCount As Integer = da.Fill(dt)
            ' page is not reset: a search made from page 3 that finds 2 rows gives totalpages 1,
            ' and Viewpage pulls page back to 1.
            If recCount > 0 Then
                totalpages = CInt(Math.Ceiling(dt.Rows.Count / perpage))
                Viewpage(page)
            End If

        End If
    End Sub

    Private Sub BDelete_Click(sender As Object, e As EventArgs) Handles BDelete.Click
        ' An empty or non-numeric TextBox1 gives Val 0, which is the state after Clear, so nothing
        ' happens until a row has been selected.
        If Val(TextBox1.Text) = 0 Then Exit Sub
        If MsgBox("Are you sure to delete this data", vbYesNo) = MsgBoxResult.Yes Then
                Dim dr As SQLiteDataReader
                Dim scon As SQLiteConnection = New SQLiteConnection(String.Format("Data Source= C:\BKHAMLOG\contest\{0}\DB{1}.s3db", AllMod.strcallbk, Opencontest))
                ' The row is read before the DELETE below, because its multi1 and delm values are
                ' needed for the score change.
                Dim cmdDB As SQLiteCommand = New SQLiteCommand("SELECT * FROM DBqsos WHERE id=@id", scon)
                cmdDB.Parameters.AddWithValue("@id", Val(TextBox1.Text))
                If scon.State <> ConnectionState.Open Then scon.Open()
                dr = cmdDB.ExecuteReader()

                While dr.Read()
                    Dim multi1 As String = dr("multi1").ToString
                    Dim point As String = dr("delm").ToString
                    ' The score lives in the shared DBDXContest.s3db file, one DBSetting row per
                    ' contest, found by Opencontest.
                    Dim con As SQLiteConnection = New SQLiteConnection(String.Format("Data Source= C:\BKHAMLOG\contest\{0}\DBDXContest.s3db", AllMod.strcallbk))
                    Dim command As SQLiteCommand = New SQLiteCommand("SELECT score FROM DBSetting WHERE contestnyear=@contestnyear", con)
                    command.Parameters.AddWithValue("@contestnyear", Opencontest)
                    If con.State <> ConnectionState.Open Then con.Open()
                    ' This result is not used; each branch below runs the query again.
                    command.ExecuteScalar()
                    ' Both branches write the same value: the stored score minus the row's delm
                    ' value. For example, a score of 120 and delm of 3 store 117.
                    If multi1 = "1" Then
                        Dim NewScore As Integer = CInt(Val(command.ExecuteScalar()) - Val(point))
                        Dim cona As SQLiteConnection = New SQLiteConnection(String.Format("Data Source= C:\BKHAMLOG\contest\{0}\DBDXContest.s3db", AllMod.strcallbk))
                        Dim queryS As SQLiteCommand
                        queryS = New SQLiteCommand("UPDATE DBSetting SET score=@score WHERE contestnyear=@contestnyear ", cona)
                        If cona.State <> ConnectionState.Open Then cona.Open()
                        queryS.Parameters.AddWithValue("@score", NewScore)
                        queryS.Parameters.AddWithValue("@contestnyear", Opencontest)
                        Dim recAs As Integer = queryS.ExecuteNonQuery()
                        queryS.Dispose()
                        cona.Close()
                    Else
                        Dim NewScore As Integer = CInt(Val(command.ExecuteScalar()) - Val(point))
                        Dim cona As SQLiteConnection = New SQLiteConnection(String.Format("Data Source= C:\BKHAMLOG\contest\{0}\DBDXContest.s3db", AllMod.strcallbk))
                        Dim queryS As SQLiteCommand
                        queryS = New SQLiteCommand("UPDATE DBSetting SET score=@score WHERE contestnyear=@contestnyear ", cona)
                        If cona.State <> ConnectionState.Open Then cona.Open()
                        queryS.Parameters.AddWithValue("@score", NewScore)
                        queryS.Parameters.AddWithValue("@contestnyear", Opencontest)
                        Dim recAs As Integer = queryS.ExecuteNonQuery()
                        queryS.Dispose()
                        cona.Close()
                    End If

                End While
            Dim conn_str As String = String.Format("Data Source= C:\BKHAMLOG\contest\{0}\DB{1}.s3db", AllMod.strcallbk, Opencontest)
            Dim conn As SQLiteConnection = New SQLiteConnection(conn_str)
            Dim query As SQLiteCommand
            ' Deletes by the same id, and runs even when the reader above found no row.
            query = New SQLiteCommand("DELETE FROM DBqsos WHERE [id]=@id", conn)
            query.Parameters.AddWithValue("@id", Val(TextBox1.Text))
            If conn.State <> ConnectionState.Open Then conn.Open()
            Dim recAffected As Integer = query.ExecuteNonQuery()
            ' Called after the DELETE on the same connection, while it is still open, so the
            ' deleted row is already gone from the log when StoreScore runs. conn is closed only
            ' after StoreScore returns.
            FormworkDXcontest.StoreScore(conn, Opencontest)
            conn.Close()
            ' When no row had that id, nothing is reloaded or cleared and no message appears.
            If recAffected > 0 Then
                Fill()
                MsgBox("Deleted", vbInformation, "Sucsess")
                Clear()
            End If
        End If
    End Sub

    ''' <summary>
    ''' Writes every edit field back to the row with TextBox1's id. Serial is recomputed on each
    ''' load, so TextBox15 is not written. Unlike BDelete_Click, this leaves the DBSetting score
    ''' unchanged.
    ''' </summary>
    Private Sub BEdit_Click(sender As Object, e As EventArgs) Handles BEdit.Click
        If Val(TextBox1.Text) = 0 Then Exit Sub
        Dim conn_str As String = String.Format("Data Source= C:\BKHAMLOG\contest\{0}\DB{1}.s3db", AllMod.strcallbk, Opencontest)
        Dim conn As SQLiteConnection = New SQLiteConnection(conn_str)
        Dim query As SQLiteCommand
        query = New SQLiteCommand("UPDATE [DBqsos]                       SET    [CALLop]=@CALLop,                  [MOHT]=@MOHT,                      [DAY]=@DAY,                        [UTC]=@UTC,                        [MHz]=@MHz,                        [MODE]=@MODE,                      [Band]=@Band,                      [sent_number]=@sent_number,        [rcvd_number]=@rcvd_number,        [multi1]=@multi1,                  [multi2]=@multi2,                  [point]=@point,                    [country]=@country          WHERE  [id]=@id                    ", conn)
        query.Parameters.AddWithValue("@CALLop", TextBox2.Text)
        query.Parameters.AddWithValue("@MOHT", TextBox3.Text)
        query.Parameters.AddWithValue("@DAY", TextBox4.Text)
        query.Parameters.AddWithValue("@UTC", TextBox5.Text)
        query.Parameters.AddWithValue("@MHz", TextBox6.Text)
        query.Parameters.AddWithValue("@MODE", TextBox7.Text)
        query.Parameters.AddWithValue("@Band", TextBox8.Text)
        query.Parameters.AddWithValue("@sent_number", TextBox9.Text)
        query.Parameters.AddWithValue("@rcvd_number", TextBox10.Text)
        query.Parameters.AddWithValue("@multi1", TextBox11.Text)
        query.Parameters.AddWithValue("@multi2", TextBox12.Text)
        query.Parameters.AddWithValue("@point", TextBox13.Text)
        query.Parameters.AddWithValue("@country", TextBox14.Text)
        query.Parameters.AddWithValue("@id", Val(TextBox1.Text))
        If conn.State <> ConnectionState.Open Then conn.Open()
        Dim recAffected As Integer = query.ExecuteNonQuery()
        conn.Close()
        ' A zero count means no row had that id; the fields then keep the typed values.
        If recAffected > 0 Then
            Fill()
            MsgBox("Updated", vbInformation, "Sucsess")
            Clear()
        End If
    End Sub

    Private Sub BRefresh_Click(sender As Object, e As EventArgs) Handles BRefresh.Click
        ' Fill reloads the whole log, replacing any search result in dt. Clear then empties the
        ' search box before focus returns to it.
        Fill()
        Clear()
        OPCallSignbk.Focus()
    End Sub

End Class
