Imports System.Data.SQLite
''' <summary>
''' Grid of logged contacts for one prefix. Rows are modes (0 CW, 1 PH, 2 DIG) and columns 1 to 12
''' are bands. A cell turns lime once at least one matching row exists in the log table.
''' </summary>
Public Class Formwcfmdxcc
    ''' <summary>
    ''' Kept for the life of the form. It receives the form as Container once the window handle
    ''' exists and is called on every resize.
    ''' </summary>
    Private ReadOnly R As New ResizeControls
    ''' <summary>
    ''' HandleCreated fires before Load, so R has its Container before the form is first shown.
    ''' </summary>
    Private Sub FormMain_HandleCreated(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.HandleCreated
        ' Assigning Container here rather than in Load means it is already set when the form is
        ' first painted. If the window handle is ever recreated, HandleCreated fires again and the
        ' same form is assigned once more, which leaves R pointing at the same container.
        R.Container = Me
    End Sub

    ''' <summary>
    ''' The designer sets MinimumSize and MaximumSize to the same 683 x 169, so the user cannot drag
    ''' the window to another size.
    ''' </summary>
    Private Sub FormMain_Resize(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Resize
        ' Minimising and restoring the window still change its size and raise Resize, even though
        ' the equal size limits stop drag resizing, so R.ad also runs on those changes.
        R.ad()
    End Sub
    ''' <summary>
    ''' Builds the fixed 3 x 13 layout that Button1_Click writes into by position. The row and
    ''' column indexes set here must stay in step with every Rows(r).Cells(c) used there.
    ''' </summary>
    Private Sub Formwcfmdxcc_Load(sender As Object, e As EventArgs) Handles Me.Load
        ' TextBox1 is hidden and only carries the prefix. Setting it here raises TextChanged,
        ' which writes the same text back to WORKinfo.PFX.
        TextBox1.Text = WORKinfo.PFX.Text
        ' Column 0 holds the mode label; columns 1 to 12 each hold one band.
        DataGridView1.ColumnCount = 13
        ' Column 0 holds the mode labels written by Rows.Add later in this method, and an empty
        ' Name leaves its header blank. Every other reference to columns in this file uses a
        ' numeric index, never a name, so the Name strings set here only decide what the headers
        ' show.
        DataGridView1.Columns(0).Name = String.Empty
        ' Width is an Integer. The string "50" is converted implicitly, which compiles only with
        ' Option Strict off.
        DataGridView1.Columns(0).Width = "50"
        ' No HeaderText is set, so the header shows this Name.
        DataGridView1.Columns(1).Name = "2M"
        ' Thirteen columns of 50 pixels each take 650 pixels of cell area, before the row header
        ' and borders. A width change alters only the layout, never which cell a query colours.
        DataGridView1.Columns(1).Width = "50"
        ' Column 2 is the one the 6M queries write through Cells(2). The header text set here and
        ' the bands literal in those queries must name the same band, or a lime cell would sit
        ' under the wrong heading.
        DataGridView1.Columns(2).Name = "6M"
        DataGridView1.Columns(2).Width = "50"
        ' The full order is 2M, 6M, 10M, 12M, 15M, 17M, 20M, 30M, 40M, 80M, 60M, 160M at indexes 1
        ' to 12. Each index here must equal the Cells index that Button1_Click uses for the same
        ' bands string, in all nine query blocks.
        DataGridView1.Columns(3).Name = "10M"
        DataGridView1.Columns(3).Width = "50"
        DataGridView1.Columns(4).Name = "12M"
        DataGridView1.Columns(4).Width = "50"
        ' 15M sits at index 5, so the queries with bands='15M' write Cells(5) in rows 0, 1 and 2.
        DataGridView1.Columns(5).Name = "15M"
        DataGridView1.Columns(5).Width = "50"
        DataGridView1.Columns(6).Name = "17M"
        DataGridView1.Columns(6).Width = "50"
        ' 20M is index 7; this is the column the '20M' queries colour in every row.
        DataGridView1.Columns(7).Name = "20M"
        DataGridView1.Columns(7).Width = "50"
        DataGridView1.Columns(8).Name = "30M"
        DataGridView1.Columns(8).Width = "50"
        ' 40M is index 9, the last column before the 80M and 60M pair whose order is reversed
        ' against the band list.
        DataGridView1.Columns(9).Name = "40M"
        DataGridView1.Columns(9).Width = "50"
        ' 80M comes before 60M here. The queries put 80M in cell 10 and 60M in cell 11, so any
        ' reordering has to change both places together.
        DataGridView1.Columns(10).Name = "80M"
        DataGridView1.Columns(10).Width = "50"
        DataGridView1.Columns(11).Name = "60M"
        DataGridView1.Columns(11).Width = "50"
        ' 160M is index 12, which is also ColumnCount minus 1. A write to Cells(13) anywhere in
        ' this form would throw ArgumentOutOfRangeException, because only 13 columns exist.
        DataGridView1.Columns(12).Name = "160M"
        DataGridView1.Columns(12).Width = "50"
        ' Rows.Add with a one-element array fills only column 0, and the band cells start empty in
        ' the default colour. The designer turns off AllowUserToAddRows, so these three are the
        ' only rows: index 0 CW, 1 PH, 2 DIG.
        Dim row0 As String() = {"CW"}
        ' Rows.Add returns the index of the new row, here 0, which the CW queries rely on. That
        ' return value is not kept, so the order of these three Add calls is the only thing that
        ' fixes the row numbers; swapping two of them would move the colours to the wrong labels.
        DataGridView1.Rows.Add(row0)
        Dim row1 As String() = {"PH"}
        ' Added second, this row gets index 1, the one every modes = 'SSB' query colours. The
        ' label reads PH while the queries look for 'SSB', so a log row whose modes holds 'PH' or
        ' another spelling never reaches this row.
        DataGridView1.Rows.Add(row1)
        Dim row2 As String() = {"DIG"}
        ' Row 2 is labelled DIG, but Button1_Click fills it only from modes = 'RTTY'. Log rows
        ' with any other mode name leave this row uncoloured.
        DataGridView1.Rows.Add(row2)


    End Sub
    ''' <summary>
    ''' Copies each change of the hidden prefix back to WORKinfo.PFX. Changes made to WORKinfo.PFX
    ''' later are not copied back into this box.
    ''' </summary>
    Private Sub TextBox1_TextChanged(sender As Object, e As EventArgs) Handles TextBox1.TextChanged
        ' Because Load assigns TextBox1 from WORKinfo.PFX, the first TextChanged sends the same
        ' text straight back. The box is hidden, so later changes to it can only come from code,
        ' and each one is copied out at once, before Button1_Click ever reads the prefix.
        WORKinfo.PFX.Text = TextBox1.Text
    End Sub

    ''' <summary>
    ''' Looks up the callsign held in hidden TextBox3 in two local databases and writes the results
    ''' to labels on Formwork. It runs on every change to TextBox3, not on a button.
    ''' </summary>
    Private Sub TextBox3_TextChanged(sender As Object, e As EventArgs) Handles TextBox3.TextChanged

        ' Fixed absolute path. With System.Data.SQLite's default options a missing file is created
        ' empty, and the SELECT then throws because AGMemberList does not exist. Nothing in this
        ' handler catches that exception.
        Using cnn As New SQLite.SQLiteConnection("Data Source= C:\bklogdata\PelneNorData.s3db")
            ' No wildcards are added to the parameter, so LIKE acts as an equality test that
            ' ignores ASCII letter case. Only a % or _ inside the callsign itself widens the
            ' match.
            Dim cmd As New SQLite.SQLiteCommand(" SELECT Callsign FROM AGMemberList WHERE Callsign like  @callsign", cnn)
            ' TextBox3.Text is bound as a parameter value, so quotes or other SQL characters in it
            ' are sent as data and never become part of the statement. An empty TextBox3 matches
            ' only rows whose Callsign is the empty string. Each change to the box runs both
            ' lookups again, so building a six-character call one character at a time runs them
            ' six times.
            cmd.Parameters.AddWithValue("@callsign", TextBox3.Text)
            ' A connection that has just been created is closed, so this test always leads to
            ' Open.
            If cnn.State <> ConnectionState.Open Then
                ' Open is required before ExecuteReader, because, unlike a data adapter's Fill,
                ' ExecuteReader does not open the connection itself and throws
                ' InvalidOperationException on a closed one.
                cnn.Open()
            End If
            ' The loop below reads this reader to its end while cnn is still open; End Using then
            ' closes cnn, which ends the reader's use of it.
            Dim reader As SQLiteDataReader = cmd.ExecuteReader()

            ' The label gets the same text once per matching row. When no row matches, it keeps
            ' whatever text it had before.
            While reader.Read()
                ' The text, trailing space included, is identical for every row, so a callsign
                ' listed twice gives the same result as one listed once. The result is written to
                ' Label19 on Formwork, not to any control on this form.
                Formwork.Label19.Text = "eQSL AG Member "
            End While
        End Using
        ' Same lookup against the LoTW database, on a separate connection that its own Using
        ' closes.
        Using cn3 As New SQLite.SQLiteConnection("Data Source= C:\bklogdata\LoTW2.s3db")
            ' LastUpdate is selected next to Callsign because the loop below prints it. Callsign
            ' itself is never read back from this reader; its only role is the WHERE test.
            Dim cm3 As New SQLite.SQLiteCommand(" SELECT Callsign,LastUpdate FROM Callsigns WHERE Callsign like  @callsign", cn3)
            ' Each command carries its own parameter collection, so the TextBox3 value has to be
            ' bound again for cm3 even though it is the same value bound for cmd.
            cm3.Parameters.AddWithValue("@callsign", TextBox3.Text)
            If cn3.State <> ConnectionState.Open Then
                ' By this point the AG lookup has already run and may have updated Label19. If
                ' this open fails, for example because the folder does not exist and the file
                ' cannot be created, the exception leaves the handler with Label19 changed and
                ' Label15 and Label16 unchanged.
                cn3.Open()
            End If
            ' As with the AG lookup, the reader is drained by the loop and then released when End
            ' Using closes cn3.
            Dim reader3 As SQLiteDataReader = cm3.ExecuteReader()

            ' With several matching rows, the last one read decides the date shown. Without ORDER
            ' BY, SQLite does not fix the order of those rows.
            While reader3.Read()
                ' Label15 and Label16 are written only inside the loop. When TextBox3 names a call
                ' with no LoTW row, both labels keep the text from the last call that did match,
                ' so the three labels can describe different calls after a run of lookups.
                Formwork.Label15.Text = "LOTW User "
                ' A NULL LastUpdate arrives as DBNull, which formats as an empty string, giving
                ' "Last Update : " with nothing after it.
                Formwork.Label16.Text = String.Format("Last Update : {0}", reader3("LastUpdate"))
            End While
        End Using
    End Sub


    ''' <summary>
    ''' Refresh runs one query per band and mode, 12 x 3 = 36 queries, for the prefix in TextBox1.
    ''' Each cell with at least one hit is coloured.
    ''' </summary>
    Private Sub Button1_Click(sender As Object, e As EventArgs) Handles Button1.Click
        ' The log file and its table share the suffix strcallbk. For strcallbk "ABC" the file is
        ' C:\BKHAMLOG\DBABC.s3db and the table is DBABC.
        Dim file As String = String.Format("C:\BKHAMLOG\DB{0}.s3db", strcallbk)
        ' When the log file is absent, the click does nothing and the grid keeps its current
        ' colours.
        If System.IO.File.Exists(file) = True Then
            ' Only prefixes of 1, 2 or 3 characters are looked up, and at most one length branch
            ' runs per click. An empty prefix, or one of 4 or more characters, leaves the grid
            ' unchanged. All three length branches run identical queries.
            If TextBox1.TextLength = 2 Then
                ' The connection comes from Getdbcall. Fill opens a closed connection itself and
                ' closes it again afterwards, so each query works whether or not the connection
                ' arrives open.
                Dim cn As SQLiteConnection = Getdbcall()

                ' bands and modes are compared with =, so a log row counts only if it holds
                ' exactly these spellings: '2M' to '160M', and 'SSB', 'CW' or 'RTTY'.
                Using sqlm As SQLiteCommand = New SQLiteCommand(String.Format("select bands,modes FROM DB{0} where CALLop  like @pfx and bands='2M' AND modes= 'SSB' ", strcallbk), cn)
                    ' The prefix becomes prefix%, so it matches only at the start of CALLop:
                    ' "EA" becomes "EA%", which hits a call beginning EA and no call containing
                    ' EA further on.
                    sqlm.Parameters.AddWithValue("@pfx", String.Format("{0}%", TextBox1.Text))
                    ' The adapter takes sqlm as its SelectCommand. Each Fill runs that command
                    ' once and copies every matching row into the data set it is given.
                    Dim da As New SQLiteDataAdapter(sqlm)
                    ' The rows copied into ds are never read. Only the count that Fill returns is
                    ' used, and ds is left for collection once the block ends.
                    Dim ds As New DataSet()
                    ' Fill returns the number of rows it added. VB treats any non-zero count as
                    ' True, so one matching contact is enough to colour the cell. The table name
                    ' passed here only labels the DataTable inside ds.
                    If da.Fill(ds, String.Format("DB{0}", strcallbk)) Then
                        ' Cells are only ever set to lime, never reset. A cell coloured for an
                        ' earlier prefix stays coloured after Refresh with a different one.
                        DataGridView1.Rows(1).Cells(1).Style.BackColor = Color.Lime
                    End If
                End Using
                ' A second Using can declare the name sqlm again because the first one's scope
                ' closed at its End Using. This block is the 6M/SSB query and writes row 1, cell
                ' 2.
                Using sqlm As SQLiteCommand = New SQLiteCommand(String.Format("select bands,modes FROM DB{0} where CALLop  like @pfx and bands='6M' AND modes= 'SSB' ", strcallbk), cn)
                    ' Example: with TextBox1 holding "dl", the parameter becomes "dl%". SQLite's
                    ' LIKE ignores ASCII case, so calls that start with DL, Dl or dl all count
                    ' towards this cell.
                    sqlm.Parameters.AddWithValue("@pfx", String.Format("{0}%", TextBox1.Text))
                    Dim da As New SQLiteDataAdapter(sqlm)
                    Dim ds As New DataSet()
                    ' Fill returns 0 when no row has a CALLop starting with the prefix together
                    ' with bands '6M' and modes 'SSB'. CBool(0) is False, so the cell keeps
                    ' whatever colour it already had, lime or default.
                    If da.Fill(ds, String.Format("DB{0}", strcallbk)) Then
                        ' Row 1 is the PH row built in Load, so an SSB contact on 6M appears on
                        ' the PH line under the 6M header.
                        DataGridView1.Rows(1).Cells(2).Style.BackColor = Color.Lime
                    End If
                End Using
                ' Cell index follows the Load layout: 3 is 10M, 4 is 12M, and so on up to 12 for
                ' 160M.
                Dim cmd = New SQLiteCommand(String.Format("select bands,modes FROM DB{0} where CALLop  like @pfx and bands='10M' AND modes= 'SSB' ", strcallbk), cn)
                ' From here on, the commands, adapters and data sets are plain locals with
                ' numbered names instead of Using blocks. Every query in this branch still runs on
                ' the same connection cn.
                cmd.Parameters.AddWithValue("@pfx", String.Format("{0}%", TextBox1.Text))
                Dim da1 As New SQLiteDataAdapter(cmd)
                Dim ds1 As New DataSet()
                ' If DB plus strcallbk lacks a CALLop, bands or modes column, or the file holds no
                ' such table, Fill throws SQLiteException. Nothing in this handler catches it, so
                ' the click stops at that query and any cells coloured earlier in the same click
                ' stay lime.
                If da1.Fill(ds1, String.Format("DB{0}", strcallbk)) Then
                    ' Setting BackColor on a cell's own Style affects that cell only. While the
                    ' cell is selected the grid paints its SelectionBackColor instead, so the lime
                    ' shows once the selection moves elsewhere. Example: two 10M SSB rows for the
                    ' prefix make Fill return 2, CBool(2) is True, and this cell turns lime; the
                    ' count itself is never shown.
                    DataGridView1.Rows(1).Cells(3).Style.BackColor = Color.Lime
                End If

                ' cmd1 pairs with da2 and ds2, one number apart. What links the steps is the
                ' variable handed to the adapter, not the digits in the names, so a copied block
                ' must have its names renamed together.
                Dim cmd1 = New SQLiteCommand(String.Format("select bands,modes FROM DB{0} where CALLop  like @pfx and bands='12M' AND modes= 'SSB' ", strcallbk), cn)
                cmd1.Parameters.AddWithValue("@pfx", String.Format("{0}%", TextBox1.Text))
                Dim da2 As New SQLiteDataAdapter(cmd1)
                Dim ds2 As New DataSet()
                If da2.Fill(ds2, String.Format("DB{0}", strcallbk)) Then
                    ' A 12M SSB contact lands in Cells(4), the fourth band column after the mode
                    ' label.
                    DataGridView1.Rows(1).Cells(4).Style.BackColor = Color.Lime
                End If

                ' The 15M query. Its result goes to Cells(5), the column Load named "15M".
                Dim cmd2 = New SQLiteCommand(String.Format("select bands,modes FROM DB{0} where CALLop  like @pfx and bands='15M' AND modes= 'SSB' ", strcallbk), cn)
                cmd2.Parameters.AddWithValue("@pfx", String.Format("{0}%", TextBox1.Text))
                Dim da3 As New SQLiteDataAdapter(cmd2)
                Dim ds3 As New DataSet()
                If da3.Fill(ds3, String.Format("DB{0}", strcallbk)) Then
                    DataGridView1.Rows(1).Cells(5).Style.BackColor = Color.Lime
                End If

                ' The 17M query writes Cells(6) of the PH row; prefix, band and mode all have to
                ' match within a single log row for the cell to turn lime.
                Dim cmd3 = New SQLiteCommand(String.Format("select bands,modes FROM DB{0} where CALLop  like @pfx and bands='17M' AND modes= 'SSB' ", strcallbk), cn)
                cmd3.Parameters.AddWithValue("@pfx", String.Format("{0}%", TextBox1.Text))
                Dim da4 As New SQLiteDataAdapter(cmd3)
                Dim ds4 As New DataSet()
                If da4.Fill(ds4, String.Format("DB{0}", strcallbk)) Then
                    DataGridView1.Rows(1).Cells(6).Style.BackColor = Color.Lime
                End If

                ' The 20M query, mapped to Cells(7). A contact logged as bands '20m' in lower case
                ' does not satisfy bands='20M' under SQLite's default binary comparison for =,
                ' unless the column was declared with another collation.
                Dim cmd4 = New SQLiteCommand(String.Format("select bands,modes FROM DB{0} where CALLop  like @pfx and bands='20M' AND modes= 'SSB' ", strcallbk), cn)
                cmd4.Parameters.AddWithValue("@pfx", String.Format("{0}%", TextBox1.Text))
                Dim da5 As New SQLiteDataAdapter(cmd4)
                Dim ds5 As New DataSet()
                If da5.Fill(ds5, String.Format("DB{0}", strcallbk)) Then
                    DataGridView1.Rows(1).Cells(7).Style.BackColor = Color.Lime
                End If


                ' The 30M query, mapped to Cells(8).
                Dim cmd5 = New SQLiteCommand(String.Format("select bands,modes FROM DB{0} where CALLop  like @pfx and bands='30M' AND modes= 'SSB' ", strcallbk), cn)
                cmd5.Parameters.AddWithValue("@pfx", String.Format("{0}%", TextBox1.Text))
                Dim da6 As New SQLiteDataAdapter(cmd5)
                Dim ds6 As New DataSet()
                If da6.Fill(ds6, String.Format("DB{0}", strcallbk)) Then
                    DataGridView1.Rows(1).Cells(8).Style.BackColor = Color.Lime
                End If

                ' The 40M query, mapped to Cells(9), the last column before the reversed 80M and
                ' 60M pair.
                Dim cmd6 = New SQLiteCommand(String.Format("select bands,modes FROM DB{0} where CALLop  like @pfx and bands='40M' AND modes= 'SSB' ", strcallbk), cn)
                cmd6.Parameters.AddWithValue("@pfx", String.Format("{0}%", TextBox1.Text))
                Dim da7 As New SQLiteDataAdapter(cmd6)
                Dim ds7 As New DataSet()
                If da7.Fill(ds7, String.Format("DB{0}", strcallbk)) Then
                    DataGridView1.Rows(1).Cells(9).Style.BackColor = Color.Lime
                End If

                ' 80M goes to cell 10 and 60M to cell 11, matching the column order set in Load.
                Dim cmd7 = New SQLiteCommand(String.Format("select bands,modes FROM DB{0} where CALLop  like @pfx and bands='80M' AND modes= 'SSB' ", strcallbk), cn)
                ' An 80M SSB row for the prefix colours Cells(10). Under the Load layout that is
                ' the column headed 80M, even though 60M comes before 80M in the band list.
                cmd7.Parameters.AddWithValue("@pfx", String.Format("{0}%", TextBox1.Text))
                Dim da8 As New SQLiteDataAdapter(cmd7)
                Dim ds8 As New DataSet()
                If da8.Fill(ds8, String.Format("DB{0}", strcallbk)) Then
                    DataGridView1.Rows(1).Cells(10).Style.BackColor = Color.Lime
                End If

                ' The 60M query writes Cells(11), the column headed 60M in Load.
                Dim cmd8 = New SQLiteCommand(String.Format("select bands,modes FROM DB{0} where CALLop  like @pfx and bands='60M' AND modes= 'SSB' ", strcallbk), cn)
                cmd8.Parameters.AddWithValue("@pfx", String.Format("{0}%", TextBox1.Text))
                Dim da9 As New SQLiteDataAdapter(cmd8)
                Dim ds9 As New DataSet()
                If da9.Fill(ds9, String.Format("DB{0}", strcallbk)) Then
                    DataGridView1.Rows(1).Cells(11).Style.BackColor = Color.Lime
                End If

                ' 160M is the last band queried here and writes Cells(12). Once this Fill has run,
                ' the PH row has been checked for all twelve bands for a two-character prefix.
                Dim cmd9 = New SQLiteCommand(String.Format("select bands,modes FROM DB{0} where CALLop  like @pfx and bands='160M' AND modes= 'SSB' ", strcallbk), cn)
                cmd9.Parameters.AddWithValue("@pfx", String.Format("{0}%", TextBox1.Text))
                Dim da10 As New SQLiteDataAdapter(cmd9)
                Dim ds10 As New DataSet()
                If da10.Fill(ds10, String.Format("DB{0}", strcallbk)) Then
                    DataGridView1.Rows(1).Cells(12).Style.BackColor = Color.Lime
                End If

            End If
            ' Same prefix length, now for row 0 (CW). Each block asks Getdbcall for its own
            ' connection.
            If TextBox1.TextLength = 2 Then
                ' The CW block takes the connection Getdbcall returns at this point. Fill opens a
                ' closed connection and leaves an open one open, so whatever state the PH block
                ' left its connection in does not change how these queries run.
                Dim cn2 As SQLiteConnection = Getdbcall()
                ' Row 0 is filled from modes = 'CW', and here the literal matches the row label,
                ' unlike the PH row, which reads 'SSB'.
                Dim cmd10 = New SQLiteCommand(String.Format("select bands,modes FROM DB{0} where CALLop  like @pfx and bands='2M' AND modes= 'CW' ", strcallbk), cn2)
                cmd10.Parameters.AddWithValue("@pfx", String.Format("{0}%", TextBox1.Text))
                Dim da11 As New SQLiteDataAdapter(cmd10)
                Dim ds11 As New DataSet()
                ' A single CW contact on 2M whose call starts with the prefix makes Fill return 1,
                ' enough to turn row 0, column 1 lime.
                If da11.Fill(ds11, String.Format("DB{0}", strcallbk)) Then
                    DataGridView1.Rows(0).Cells(1).Style.BackColor = Color.Lime
                End If
                Dim cmd11 = New SQLiteCommand(String.Format("select bands,modes FROM DB{0} where CALLop  like @pfx and bands='6M' AND modes= 'CW' ", strcallbk), cn2)
                cmd11.Parameters.AddWithValue("@pfx", String.Format("{0}%", TextBox1.Text))
                Dim da12 As New SQLiteDataAdapter(cmd11)
                Dim ds12 As New DataSet()
                If da12.Fill(ds12, String.Format("DB{0}", strcallbk)) Then
                    DataGridView1.Rows(0).Cells(2).Style.BackColor = Color.Lime
                End If

                ' The 10M CW query. It uses the same cell index, 3, as the 10M query in the PH
                ' block, so both rows line up under one header.
                Dim cmd12 = New SQLiteCommand(String.Format("select bands,modes FROM DB{0} where CALLop  like @pfx and bands='10M' AND modes= 'CW' ", strcallbk), cn2)
                cmd12.Parameters.AddWithValue("@pfx", String.Format("{0}%", TextBox1.Text))
                Dim da13 As New SQLiteDataAdapter(cmd12)
                Dim ds13 As New DataSet()
                If da13.Fill(ds13, String.Format("DB{0}", strcallbk)) Then
                    DataGridView1.Rows(0).Cells(3).Style.BackColor = Color.Lime
                End If

                Dim cmd13 = New SQLiteCommand(String.Format("select bands,modes FROM DB{0} where CALLop  like @pfx and bands='12M' AND modes= 'CW' ", strcallbk), cn2)
                cmd13.Parameters.AddWithValue("@pfx", String.Format("{0}%", TextBox1.Text))
                Dim da14 As New SQLiteDataAdapter(cmd13)
                Dim ds14 As New DataSet()
                If da14.Fill(ds14, String.Format("DB{0}", strcallbk)) Then
                    ' For 12M CW, the cell index 4 and the bands value '12M' are the pair that has
                    ' to stay in step with Columns(4) in Load.
                    DataGridView1.Rows(0).Cells(4).Style.BackColor = Color.Lime
                End If

                Dim cmd14 = New SQLiteCommand(String.Format("select bands,modes FROM DB{0} where CALLop  like @pfx and bands='15M' AND modes= 'CW' ", strcallbk), cn2)
                cmd14.Parameters.AddWithValue("@pfx", String.Format("{0}%", TextBox1.Text))
                Dim da15 As New SQLiteDataAdapter(cmd14)
                Dim ds15 As New DataSet()
                If da15.Fill(ds15, String.Format("DB{0}", strcallbk)) Then
                    DataGridView1.Rows(0).Cells(5).Style.BackColor = Color.Lime
                End If
                Dim cmd15 = New SQLiteCommand(String.Format("select bands,modes FROM DB{0} where CALLop  like @pfx and bands='17M' AND modes= 'CW' ", strcallbk), cn2)
                cmd15.Parameters.AddWithValue("@pfx", String.Format("{0}%", TextBox1.Text))
                Dim da16 As New SQLiteDataAdapter(cmd15)
                Dim ds16 As New DataSet()
                If da16.Fill(ds16, String.Format("DB{0}", strcallbk)) Then
                    DataGridView1.Rows(0).Cells(6).Style.BackColor = Color.Lime
                End If

                Dim cmd16 = New SQLiteCommand(String.Format("select bands,modes FROM DB{0} where CALLop  like @pfx and bands='20M' AND modes= 'CW' ", strcallbk), cn2)
                cmd16.Parameters.AddWithValue("@pfx", String.Format("{0}%", TextBox1.Text))
                Dim da17 As New SQLiteDataAdapter(cmd16)
                Dim ds17 As New DataSet()
                If da17.Fill(ds17, String.Format("DB{0}", strcallbk)) Then
                    ' A 20M CW contact colours row 0, column 7; a 20M SSB contact with the same
                    ' prefix has already coloured row 1, column 7, and the two never affect each
                    ' other.
                    DataGridView1.Rows(0).Cells(7).Style.BackColor = Color.Lime
                End If

                Dim cmd17 = New SQLiteCommand(String.Format("select bands,modes FROM DB{0} where CALLop  like @pfx and bands='30M' AND modes= 'CW' ", strcallbk), cn2)
                cmd17.Parameters.AddWithValue("@pfx", String.Format("{0}%", TextBox1.Text))
                Dim da18 As New SQLiteDataAdapter(cmd17)
                Dim ds18 As New DataSet()
                If da18.Fill(ds18, String.Format("DB{0}", strcallbk)) Then
                    DataGridView1.Rows(0).Cells(8).Style.BackColor = Color.Lime
                End If

                Dim cmd18 = New SQLiteCommand(String.Format("select bands,modes FROM DB{0} where CALLop  like @pfx and bands='40M' AND modes= 'CW' ", strcallbk), cn2)
                cmd18.Parameters.AddWithValue("@pfx", String.Format("{0}%", TextBox1.Text))
                Dim da19 As New SQLiteDataAdapter(cmd18)
                Dim ds19 As New DataSet()
                If da19.Fill(ds19, String.Format("DB{0}", strcallbk)) Then
                    DataGridView1.Rows(0).Cells(9).Style.BackColor = Color.Lime
                End If
                Dim cmd19 = New SQLiteCommand(String.Format("select bands,modes FROM DB{0} where CALLop  like @pfx and bands='80M' AND modes= 'CW' ", strcallbk), cn2)
                cmd19.Parameters.AddWithValue("@pfx", String.Format("{0}%", TextBox1.Text))
                Dim da20 As New SQLiteDataAdapter(cmd19)
                Dim ds20 As New DataSet()
                If da20.Fill(ds20, String.Format("DB{0}", strcallbk)) Then
                    ' 80M in CW also lands in column 10, matching the PH and DIG blocks.
                    DataGridView1.Rows(0).Cells(10).Style.BackColor = Color.Lime
                End If
                Dim cmd20 = New SQLiteCommand(String.Format("select bands,modes FROM DB{0} where CALLop  like @pfx and bands='60M' AND modes= 'CW' ", strcallbk), cn2)
                cmd20.Parameters.AddWithValue("@pfx", String.Format("{0}%", TextBox1.Text))
                Dim da21 As New SQLiteDataAdapter(cmd20)
                Dim ds21 As New DataSet()
                If da21.Fill(ds21, String.Format("DB{0}", strcallbk)) Then
                    DataGridView1.Rows(0).Cells(11).Style.BackColor = Color.Lime
                End If
                Dim cmd21 = New SQLiteCommand(String.Format("select bands,modes FROM DB{0} where CALLop  like @pfx and bands='160M' AND modes= 'CW' ", strcallbk), cn2)
                cmd21.Parameters.AddWithValue("@pfx", String.Format("{0}%", TextBox1.Text))
                Dim da22 As New SQLiteDataAdapter(cmd21)
                Dim ds22 As New DataSet()
                If da22.Fill(ds22, String.Format("DB{0}", strcallbk)) Then
                    ' The last CW cell for a two-character prefix. A contact whose modes value is
                    ' neither 'SSB', 'CW' nor 'RTTY', for example 'AM', matches none of the three
                    ' mode literals and colours no cell in any row.
                    DataGridView1.Rows(0).Cells(12).Style.BackColor = Color.Lime
                End If

            End If
            ' Row 2 (DIG) is filled from modes = 'RTTY' only.
            If TextBox1.TextLength = 2 Then
                ' The DIG block takes its own connection, cn1. The connection names do not follow
                ' block order (cn, cn2, cn1), so they cannot be read as a sequence.
                Dim cn1 As SQLiteConnection = Getdbcall()
                ' For a two-letter prefix and bands '2M', a row whose modes is 'RTTY' colours row
                ' 2, column 1.
                Dim cmd22 = New SQLiteCommand(String.Format("select bands,modes FROM DB{0} where CALLop  like @pfx and bands='2M' AND modes= 'RTTY' ", strcallbk), cn1)
                cmd22.Parameters.AddWithValue("@pfx", String.Format("{0}%", TextBox1.Text))
                Dim da23 As New SQLiteDataAdapter(cmd22)
                Dim ds23 As New DataSet()
                If da23.Fill(ds23, String.Format("DB{0}", strcallbk)) Then
                    DataGridView1.Rows(2).Cells(1).Style.BackColor = Color.Lime
                End If
                ' cmd24 follows cmd22 and no cmd23 exists, so the numbers in these names are not a
                ' sequence to rely on. This is the 6M/RTTY query for row 2, cell 2.
                Dim cmd24 = New SQLiteCommand(String.Format("select bands,modes FROM DB{0} where CALLop  like @pfx and bands='6M' AND modes= 'RTTY' ", strcallbk), cn1)
                cmd24.Parameters.AddWithValue("@pfx", String.Format("{0}%", TextBox1.Text))
                Dim da24 As New SQLiteDataAdapter(cmd24)
                Dim ds24 As New DataSet()
                If da24.Fill(ds24, String.Format("DB{0}", strcallbk)) Then
                    DataGridView1.Rows(2).Cells(2).Style.BackColor = Color.Lime
                End If

                Dim cmd25 = New SQLiteCommand(String.Format("select bands,modes FROM DB{0} where CALLop  like @pfx and bands='10M' AND modes= 'RTTY' ", strcallbk), cn1)
                cmd25.Parameters.AddWithValue("@pfx", String.Format("{0}%", TextBox1.Text))
                Dim da25 As New SQLiteDataAdapter(cmd25)
                Dim ds25 As New DataSet()
                If da25.Fill(ds25, String.Format("DB{0}", strcallbk)) Then
                    ' 10M RTTY goes to row 2, cell 3, under the same header as the 10M results in
                    ' rows 0 and 1.
                    DataGridView1.Rows(2).Cells(3).Style.BackColor = Color.Lime
                End If
                Dim cmd26 = New SQLiteCommand(String.Format("select bands,modes FROM DB{0} where CALLop  like @pfx and bands='12M' AND modes= 'RTTY' ", strcallbk), cn1)
                cmd26.Parameters.AddWithValue("@pfx", String.Format("{0}%", TextBox1.Text))
                Dim da26 As New SQLiteDataAdapter(cmd26)
                Dim ds26 As New DataSet()
                If da26.Fill(ds26, String.Format("DB{0}", strcallbk)) Then
                    DataGridView1.Rows(2).Cells(4).Style.BackColor = Color.Lime
                End If

                Dim cmd27 = New SQLiteCommand(String.Format("select bands,modes FROM DB{0} where CALLop  like @pfx and bands='15M' AND modes= 'RTTY' ", strcallbk), cn1)
                cmd27.Parameters.AddWithValue("@pfx", String.Format("{0}%", TextBox1.Text))
                Dim da27 As New SQLiteDataAdapter(cmd27)
                Dim ds27 As New DataSet()
                If da27.Fill(ds27, String.Format("DB{0}", strcallbk)) Then
                    DataGridView1.Rows(2).Cells(5).Style.BackColor = Color.Lime
                End If
                Dim cmd28 = New SQLiteCommand(String.Format("select bands,modes FROM DB{0} where CALLop  like @pfx and bands='17M' AND modes= 'RTTY' ", strcallbk), cn1)
                cmd28.Parameters.AddWithValue("@pfx", String.Format("{0}%", TextBox1.Text))
                Dim da28 As New SQLiteDataAdapter(cmd28)
                Dim ds28 As New DataSet()
                If da28.Fill(ds28, String.Format("DB{0}", strcallbk)) Then
                    DataGridView1.Rows(2).Cells(6).Style.BackColor = Color.Lime
                End If

                Dim cmd29 = New SQLiteCommand(String.Format("select bands,modes FROM DB{0} where CALLop  like @pfx and bands='20M' AND modes= 'RTTY' ", strcallbk), cn1)
                cmd29.Parameters.AddWithValue("@pfx", String.Format("{0}%", TextBox1.Text))
                Dim da29 As New SQLiteDataAdapter(cmd29)
                Dim ds29 As New DataSet()
                If da29.Fill(ds29, String.Format("DB{0}", strcallbk)) Then
                    ' 20M RTTY goes to row 2, cell 7.
                    DataGridView1.Rows(2).Cells(7).Style.BackColor = Color.Lime
                End If
                Dim cmd30 = New SQLiteCommand(String.Format("select bands,modes FROM DB{0} where CALLop  like @pfx and bands='30M' AND modes= 'RTTY' ", strcallbk), cn1)
                cmd30.Parameters.AddWithValue("@pfx", String.Format("{0}%", TextBox1.Text))
                Dim da30 As New SQLiteDataAdapter(cmd30)
                Dim ds30 As New DataSet()
                If da30.Fill(ds30, String.Format("DB{0}", strcallbk)) Then
                    DataGridView1.Rows(2).Cells(8).Style.BackColor = Color.Lime
                End If

                Dim cmd31 = New SQLiteCommand(String.Format("select bands,modes FROM DB{0} where CALLop  like @pfx and bands='40M' AND modes= 'RTTY' ", strcallbk), cn1)
                cmd31.Parameters.AddWithValue("@pfx", String.Format("{0}%", TextBox1.Text))
                Dim da31 As New SQLiteDataAdapter(cmd31)
                Dim ds31 As New DataSet()
                If da31.Fill(ds31, String.Format("DB{0}", strcallbk)) Then
                    DataGridView1.Rows(2).Cells(9).Style.BackColor = Color.Lime
                End If
                Dim cmd32 = New SQLiteCommand(String.Format("select bands,modes FROM DB{0} where CALLop  like @pfx and bands='80M' AND modes= 'RTTY' ", strcallbk), cn1)
                cmd32.Parameters.AddWithValue("@pfx", String.Format("{0}%", TextBox1.Text))
                Dim da32 As New SQLiteDataAdapter(cmd32)
                Dim ds32 As New DataSet()
                If da32.Fill(ds32, String.Format("DB{0}", strcallbk)) Then
                    ' 80M RTTY goes to Cells(10), keeping the reversed 80M and 60M order used in
                    ' every block.
                    DataGridView1.Rows(2).Cells(10).Style.BackColor = Color.Lime
                End If
                Dim cmd33 = New SQLiteCommand(String.Format("select bands,modes FROM DB{0} where CALLop  like @pfx and bands='60M' AND modes= 'RTTY' ", strcallbk), cn1)
                cmd33.Parameters.AddWithValue("@pfx", String.Format("{0}%", TextBox1.Text))
                Dim da33 As New SQLiteDataAdapter(cmd33)
                Dim ds33 As New DataSet()
                If da33.Fill(ds33, String.Format("DB{0}", strcallbk)) Then
                    DataGridView1.Rows(2).Cells(11).Style.BackColor = Color.Lime
                End If
                Dim cmd34 = New SQLiteCommand(String.Format("select bands,modes FROM DB{0} where CALLop  like @pfx and bands='160M' AND modes= 'RTTY' ", strcallbk), cn1)
                cmd34.Parameters.AddWithValue("@pfx", String.Format("{0}%", TextBox1.Text))
                Dim da34 As New SQLiteDataAdapter(cmd34)
                Dim ds34 As New DataSet()
                If da34.Fill(ds34, String.Format("DB{0}", strcallbk)) Then
                    ' The last RTTY query for a two-character prefix. The remaining If tests for
                    ' lengths 1 and 3 are still evaluated and fail, so the click finishes having
                    ' run 36 queries.
                    DataGridView1.Rows(2).Cells(12).Style.BackColor = Color.Lime
                End If

            End If
            ' Single-character prefix, running the same 36 queries. Here "K%" counts every call
            ' that begins with that letter.
            If TextBox1.TextLength = 1 Then
                ' A single-character prefix has a TextLength of 1. Example: "K" binds @pfx to
                ' "K%", and a log row whose CALLop begins with K, with bands '2M' and modes 'SSB',
                ' colours row 1, cell 1 exactly as a two-letter prefix would.
                Dim cn4 As SQLiteConnection = Getdbcall()

                ' cmd105 and cmd106 are the 2M and 6M queries of this block; the numbering drops
                ' back to cmd35 for 10M below.
                Dim cmd105 = New SQLiteCommand(String.Format("select bands,modes FROM DB{0} where CALLop  like @pfx and bands='2M' AND modes= 'SSB' ", strcallbk), cn4)
                cmd105.Parameters.AddWithValue("@pfx", String.Format("{0}%", TextBox1.Text))
                Dim da105 As New SQLiteDataAdapter(cmd105)
                Dim ds105 As New DataSet()
                If da105.Fill(ds105, String.Format("DB{0}", strcallbk)) Then
                    DataGridView1.Rows(1).Cells(1).Style.BackColor = Color.Lime
                End If
                Dim cmd106 = New SQLiteCommand(String.Format("select bands,modes FROM DB{0} where CALLop  like @pfx and bands='6M' AND modes= 'SSB' ", strcallbk), cn4)
                cmd106.Parameters.AddWithValue("@pfx", String.Format("{0}%", TextBox1.Text))
                Dim da106 As New SQLiteDataAdapter(cmd106)
                Dim ds106 As New DataSet()
                If da106.Fill(ds106, String.Format("DB{0}", strcallbk)) Then
                    DataGridView1.Rows(1).Cells(2).Style.BackColor = Color.Lime
                End If

                ' From 10M onwards the single-character block uses the same bands, modes and cell
                ' indexes as the two-character block, so a change to any one mapping has to be
                ' made in all three length branches.
                Dim cmd35 = New SQLiteCommand(String.Format("select bands,modes FROM DB{0} where CALLop  like @pfx and bands='10M' AND modes= 'SSB' ", strcallbk), cn4)
                cmd35.Parameters.AddWithValue("@pfx", String.Format("{0}%", TextBox1.Text))
                Dim da35 As New SQLiteDataAdapter(cmd35)
                Dim ds35 As New DataSet()
                If da35.Fill(ds35, String.Format("DB{0}", strcallbk)) Then
                    DataGridView1.Rows(1).Cells(3).Style.BackColor = Color.Lime
                End If
                Dim cmd36 = New SQLiteCommand(String.Format("select bands,modes FROM DB{0} where CALLop  like @pfx and bands='12M' AND modes= 'SSB' ", strcallbk), cn4)
                cmd36.Parameters.AddWithValue("@pfx", String.Format("{0}%", TextBox1.Text))
                Dim da36 As New SQLiteDataAdapter(cmd36)
                Dim ds36 As New DataSet()
                If da36.Fill(ds36, String.Format("DB{0}", strcallbk)) Then
                    DataGridView1.Rows(1).Cells(4).Style.BackColor = Color.Lime
                End If

                Dim cmd37 = New SQLiteCommand(String.Format("select bands,modes FROM DB{0} where CALLop  like @pfx and bands='15M' AND modes= 'SSB' ", strcallbk), cn4)
                cmd37.Parameters.AddWithValue("@pfx", String.Format("{0}%", TextBox1.Text))
                Dim da37 As New SQLiteDataAdapter(cmd37)
                Dim ds37 As New DataSet()
                If da37.Fill(ds37, String.Format("DB{0}", strcallbk)) Then
                    DataGridView1.Rows(1).Cells(5).Style.BackColor = Color.Lime
                End If
                Dim cmd38 = New SQLiteCommand(String.Format("select bands,modes FROM DB{0} where CALLop  like @pfx and bands='17M' AND modes= 'SSB' ", strcallbk), cn4)
                cmd38.Parameters.AddWithValue("@pfx", String.Format("{0}%", TextBox1.Text))
                Dim da38 As New SQLiteDataAdapter(cmd38)
                Dim ds38 As New DataSet()
                If da38.Fill(ds38, String.Format("DB{0}", strcallbk)) Then
                    DataGridView1.Rows(1).Cells(6).Style.BackColor = Color.Lime
                End If

                Dim cmd39 = New SQLiteCommand(String.Format("select bands,modes FROM DB{0} where CALLop  like @pfx and bands='20M' AND modes= 'SSB' ", strcallbk), cn4)
                cmd39.Parameters.AddWithValue("@pfx", String.Format("{0}%", TextBox1.Text))
                Dim da39 As New SQLiteDataAdapter(cmd39)
                Dim ds39 As New DataSet()
                If da39.Fill(ds39, String.Format("DB{0}", strcallbk)) Then
                    ' A one-letter prefix usually matches far more calls than a two-letter one, so
                    ' a band cell turns lime as soon as any call starting with that letter was
                    ' worked on it in SSB.
                    DataGridView1.Rows(1).Cells(7).Style.BackColor = Color.Lime
                End If
                Dim cmd40 = New SQLiteCommand(String.Format("select bands,modes FROM DB{0} where CALLop  like @pfx and bands='30M' AND modes= 'SSB' ", strcallbk), cn4)
                cmd40.Parameters.AddWithValue("@pfx", String.Format("{0}%", TextBox1.Text))
                Dim da40 As New SQLiteDataAdapter(cmd40)
                Dim ds40 As New DataSet()
                If da40.Fill(ds40, String.Format("DB{0}", strcallbk)) Then
                    DataGridView1.Rows(1).Cells(8).Style.BackColor = Color.Lime
                End If

                Dim cmd41 = New SQLiteCommand(String.Format("select bands,modes FROM DB{0} where CALLop  like @pfx and bands='40M' AND modes= 'SSB' ", strcallbk), cn4)
                cmd41.Parameters.AddWithValue("@pfx", String.Format("{0}%", TextBox1.Text))
                Dim da41 As New SQLiteDataAdapter(cmd41)
                Dim ds41 As New DataSet()
                If da41.Fill(ds41, String.Format("DB{0}", strcallbk)) Then
                    DataGridView1.Rows(1).Cells(9).Style.BackColor = Color.Lime
                End If
                Dim cmd42 = New SQLiteCommand(String.Format("select bands,modes FROM DB{0} where CALLop  like @pfx and bands='80M' AND modes= 'SSB' ", strcallbk), cn4)
                cmd42.Parameters.AddWithValue("@pfx", String.Format("{0}%", TextBox1.Text))
                Dim da42 As New SQLiteDataAdapter(cmd42)
                Dim ds42 As New DataSet()
                If da42.Fill(ds42, String.Format("DB{0}", strcallbk)) Then
                    ' 80M SSB for a single-character prefix, again mapped to Cells(10).
                    DataGridView1.Rows(1).Cells(10).Style.BackColor = Color.Lime
                End If
                Dim cmd43 = New SQLiteCommand(String.Format("select bands,modes FROM DB{0} where CALLop  like @pfx and bands='60M' AND modes= 'SSB' ", strcallbk), cn4)
                cmd43.Parameters.AddWithValue("@pfx", String.Format("{0}%", TextBox1.Text))
                Dim da43 As New SQLiteDataAdapter(cmd43)
                Dim ds43 As New DataSet()
                If da43.Fill(ds43, String.Format("DB{0}", strcallbk)) Then
                    DataGridView1.Rows(1).Cells(11).Style.BackColor = Color.Lime
                End If
                Dim cmd44 = New SQLiteCommand(String.Format("select bands,modes FROM DB{0} where CALLop  like @pfx and bands='160M' AND modes= 'SSB' ", strcallbk), cn4)
                cmd44.Parameters.AddWithValue("@pfx", String.Format("{0}%", TextBox1.Text))
                Dim da44 As New SQLiteDataAdapter(cmd44)
                Dim ds44 As New DataSet()
                If da44.Fill(ds44, String.Format("DB{0}", strcallbk)) Then
                    ' The PH row for a one-character prefix ends with 160M in Cells(12).
                    DataGridView1.Rows(1).Cells(12).Style.BackColor = Color.Lime
                End If

            End If
            ' Row 0 (CW) for a single-character prefix.
            If TextBox1.TextLength = 1 Then
                ' A prefix such as "_" is one character long and reaches this block. In LIKE the
                ' underscore matches any single character, so "_%" matches every CALLop with at
                ' least one character.
                Dim cn5 As SQLiteConnection = Getdbcall()
                Dim cmd45 = New SQLiteCommand(String.Format("select bands,modes FROM DB{0} where CALLop  like @pfx and bands='2M' AND modes= 'CW' ", strcallbk), cn5)
                cmd45.Parameters.AddWithValue("@pfx", String.Format("{0}%", TextBox1.Text))
                Dim da45 As New SQLiteDataAdapter(cmd45)
                Dim ds45 As New DataSet()
                If da45.Fill(ds45, String.Format("DB{0}", strcallbk)) Then
                    ' 2M CW for a one-character prefix colours row 0, cell 1.
                    DataGridView1.Rows(0).Cells(1).Style.BackColor = Color.Lime
                End If
                Dim cmd46 = New SQLiteCommand(String.Format("select bands,modes FROM DB{0} where CALLop  like @pfx and bands='6M' AND modes= 'CW' ", strcallbk), cn5)
                cmd46.Parameters.AddWithValue("@pfx", String.Format("{0}%", TextBox1.Text))
                Dim da46 As New SQLiteDataAdapter(cmd46)
                Dim ds46 As New DataSet()
                If da46.Fill(ds46, String.Format("DB{0}", strcallbk)) Then
                    DataGridView1.Rows(0).Cells(2).Style.BackColor = Color.Lime
                End If

                Dim cmd47 = New SQLiteCommand(String.Format("select bands,modes FROM DB{0} where CALLop  like @pfx and bands='10M' AND modes= 'CW' ", strcallbk), cn5)
                cmd47.Parameters.AddWithValue("@pfx", String.Format("{0}%", TextBox1.Text))
                Dim da47 As New SQLiteDataAdapter(cmd47)
                Dim ds47 As New DataSet()
                If da47.Fill(ds47, String.Format("DB{0}", strcallbk)) Then
                    DataGridView1.Rows(0).Cells(3).Style.BackColor = Color.Lime
                End If
                Dim cmd48 = New SQLiteCommand(String.Format("select bands,modes FROM DB{0} where CALLop  like @pfx and bands='12M' AND modes= 'CW' ", strcallbk), cn5)
                cmd48.Parameters.AddWithValue("@pfx", String.Format("{0}%", TextBox1.Text))
                Dim da48 As New SQLiteDataAdapter(cmd48)
                Dim ds48 As New DataSet()
                If da48.Fill(ds48, String.Format("DB{0}", strcallbk)) Then
                    DataGridView1.Rows(0).Cells(4).Style.BackColor = Color.Lime
                End If

                Dim cmd49 = New SQLiteCommand(String.Format("select bands,modes FROM DB{0} where CALLop  like @pfx and bands='15M' AND modes= 'CW' ", strcallbk), cn5)
                cmd49.Parameters.AddWithValue("@pfx", String.Format("{0}%", TextBox1.Text))
                Dim da49 As New SQLiteDataAdapter(cmd49)
                Dim ds49 As New DataSet()
                If da49.Fill(ds49, String.Format("DB{0}", strcallbk)) Then
                    ' 15M CW writes row 0, cell 5, the same target as the 15M CW query in the two-
                    ' and three-character blocks.
                    DataGridView1.Rows(0).Cells(5).Style.BackColor = Color.Lime
                End If
                Dim cmd50 = New SQLiteCommand(String.Format("select bands,modes FROM DB{0} where CALLop  like @pfx and bands='17M' AND modes= 'CW' ", strcallbk), cn5)
                cmd50.Parameters.AddWithValue("@pfx", String.Format("{0}%", TextBox1.Text))
                Dim da50 As New SQLiteDataAdapter(cmd50)
                Dim ds50 As New DataSet()
                If da50.Fill(ds50, String.Format("DB{0}", strcallbk)) Then
                    DataGridView1.Rows(0).Cells(6).Style.BackColor = Color.Lime
                End If

                Dim cmd51 = New SQLiteCommand(String.Format("select bands,modes FROM DB{0} where CALLop  like @pfx and bands='20M' AND modes= 'CW' ", strcallbk), cn5)
                cmd51.Parameters.AddWithValue("@pfx", String.Format("{0}%", TextBox1.Text))
                Dim da51 As New SQLiteDataAdapter(cmd51)
                Dim ds51 As New DataSet()
                If da51.Fill(ds51, String.Format("DB{0}", strcallbk)) Then
                    DataGridView1.Rows(0).Cells(7).Style.BackColor = Color.Lime
                End If
                Dim cmd52 = New SQLiteCommand(String.Format("select bands,modes FROM DB{0} where CALLop  like @pfx and bands='30M' AND modes= 'CW' ", strcallbk), cn5)
                cmd52.Parameters.AddWithValue("@pfx", String.Format("{0}%", TextBox1.Text))
                Dim da52 As New SQLiteDataAdapter(cmd52)
                Dim ds52 As New DataSet()
                If da52.Fill(ds52, String.Format("DB{0}", strcallbk)) Then
                    DataGridView1.Rows(0).Cells(8).Style.BackColor = Color.Lime
                End If

                Dim cmd53 = New SQLiteCommand(String.Format("select bands,modes FROM DB{0} where CALLop  like @pfx and bands='40M' AND modes= 'CW' ", strcallbk), cn5)
                cmd53.Parameters.AddWithValue("@pfx", String.Format("{0}%", TextBox1.Text))
                Dim da53 As New SQLiteDataAdapter(cmd53)
                Dim ds53 As New DataSet()
                If da53.Fill(ds53, String.Format("DB{0}", strcallbk)) Then
                    DataGridView1.Rows(0).Cells(9).Style.BackColor = Color.Lime
                End If
                Dim cmd54 = New SQLiteCommand(String.Format("select bands,modes FROM DB{0} where CALLop  like @pfx and bands='80M' AND modes= 'CW' ", strcallbk), cn5)
                cmd54.Parameters.AddWithValue("@pfx", String.Format("{0}%", TextBox1.Text))
                Dim da54 As New SQLiteDataAdapter(cmd54)
                Dim ds54 As New DataSet()
                If da54.Fill(ds54, String.Format("DB{0}", strcallbk)) Then
                    ' 80M CW writes Cells(10) of row 0.
                    DataGridView1.Rows(0).Cells(10).Style.BackColor = Color.Lime
                End If
                Dim cmd55 = New SQLiteCommand(String.Format("select bands,modes FROM DB{0} where CALLop  like @pfx and bands='60M' AND modes= 'CW' ", strcallbk), cn5)
                cmd55.Parameters.AddWithValue("@pfx", String.Format("{0}%", TextBox1.Text))
                Dim da55 As New SQLiteDataAdapter(cmd55)
                Dim ds55 As New DataSet()
                If da55.Fill(ds55, String.Format("DB{0}", strcallbk)) Then
                    DataGridView1.Rows(0).Cells(11).Style.BackColor = Color.Lime
                End If
                Dim cmd56 = New SQLiteCommand(String.Format("select bands,modes FROM DB{0} where CALLop  like @pfx and bands='160M' AND modes= 'CW' ", strcallbk), cn5)
                cmd56.Parameters.AddWithValue("@pfx", String.Format("{0}%", TextBox1.Text))
                Dim da56 As New SQLiteDataAdapter(cmd56)
                Dim ds56 As New DataSet()
                If da56.Fill(ds56, String.Format("DB{0}", strcallbk)) Then
                    ' Last CW cell for a one-character prefix.
                    DataGridView1.Rows(0).Cells(12).Style.BackColor = Color.Lime
                End If

            End If
            ' Row 2 (DIG, from 'RTTY') for a single-character prefix.
            If TextBox1.TextLength = 1 Then
                ' Example: "%" is also one character, and "%%" matches every CALLop that is not
                ' NULL, so every band with any RTTY row in the log turns lime in row 2. A NULL
                ' CALLop never matches, since LIKE with NULL yields NULL.
                Dim cn6 As SQLiteConnection = Getdbcall()
                Dim cmd57 = New SQLiteCommand(String.Format("select bands,modes FROM DB{0} where CALLop  like @pfx and bands='2M' AND modes= 'RTTY' ", strcallbk), cn6)
                cmd57.Parameters.AddWithValue("@pfx", String.Format("{0}%", TextBox1.Text))
                Dim da57 As New SQLiteDataAdapter(cmd57)
                Dim ds57 As New DataSet()
                If da57.Fill(ds57, String.Format("DB{0}", strcallbk)) Then
                    ' 2M RTTY for a one-character prefix goes to row 2, cell 1.
                    DataGridView1.Rows(2).Cells(1).Style.BackColor = Color.Lime
                End If
                Dim cmd58 = New SQLiteCommand(String.Format("select bands,modes FROM DB{0} where CALLop  like @pfx and bands='6M' AND modes= 'RTTY' ", strcallbk), cn6)
                cmd58.Parameters.AddWithValue("@pfx", String.Format("{0}%", TextBox1.Text))
                Dim da58 As New SQLiteDataAdapter(cmd58)
                Dim ds58 As New DataSet()
                If da58.Fill(ds58, String.Format("DB{0}", strcallbk)) Then
                    DataGridView1.Rows(2).Cells(2).Style.BackColor = Color.Lime
                End If

                Dim cmd59 = New SQLiteCommand(String.Format("select bands,modes FROM DB{0} where CALLop  like @pfx and bands='10M' AND modes= 'RTTY' ", strcallbk), cn6)
                cmd59.Parameters.AddWithValue("@pfx", String.Format("{0}%", TextBox1.Text))
                Dim da59 As New SQLiteDataAdapter(cmd59)
                Dim ds59 As New DataSet()
                If da59.Fill(ds59, String.Format("DB{0}", strcallbk)) Then
                    DataGridView1.Rows(2).Cells(3).Style.BackColor = Color.Lime
                End If
                Dim cmd60 = New SQLiteCommand(String.Format("select bands,modes FROM DB{0} where CALLop  like @pfx and bands='12M' AND modes= 'RTTY' ", strcallbk), cn6)
                cmd60.Parameters.AddWithValue("@pfx", String.Format("{0}%", TextBox1.Text))
                Dim da60 As New SQLiteDataAdapter(cmd60)
                Dim ds60 As New DataSet()
                If da60.Fill(ds60, String.Format("DB{0}", strcallbk)) Then
                    DataGridView1.Rows(2).Cells(4).Style.BackColor = Color.Lime
                End If

                Dim cmd61 = New SQLiteCommand(String.Format("select bands,modes FROM DB{0} where CALLop  like @pfx and bands='15M' AND modes= 'RTTY' ", strcallbk), cn6)
                cmd61.Parameters.AddWithValue("@pfx", String.Format("{0}%", TextBox1.Text))
                Dim da61 As New SQLiteDataAdapter(cmd61)
                Dim ds61 As New DataSet()
                If da61.Fill(ds61, String.Format("DB{0}", strcallbk)) Then
                    DataGridView1.Rows(2).Cells(5).Style.BackColor = Color.Lime
                End If
                Dim cmd62 = New SQLiteCommand(String.Format("select bands,modes FROM DB{0} where CALLop  like @pfx and bands='17M' AND modes= 'RTTY' ", strcallbk), cn6)
                cmd62.Parameters.AddWithValue("@pfx", String.Format("{0}%", TextBox1.Text))
                Dim da62 As New SQLiteDataAdapter(cmd62)
                Dim ds62 As New DataSet()
                If da62.Fill(ds62, String.Format("DB{0}", strcallbk)) Then
                    DataGridView1.Rows(2).Cells(6).Style.BackColor = Color.Lime
                End If

                Dim cmd63 = New SQLiteCommand(String.Format("select bands,modes FROM DB{0} where CALLop  like @pfx and bands='20M' AND modes= 'RTTY' ", strcallbk), cn6)
                cmd63.Parameters.AddWithValue("@pfx", String.Format("{0}%", TextBox1.Text))
                Dim da63 As New SQLiteDataAdapter(cmd63)
                Dim ds63 As New DataSet()
                If da63.Fill(ds63, String.Format("DB{0}", strcallbk)) Then
                    ' 20M RTTY, row 2, cell 7.
                    DataGridView1.Rows(2).Cells(7).Style.BackColor = Color.Lime
                End If
                Dim cmd64 = New SQLiteCommand(String.Format("select bands,modes FROM DB{0} where CALLop  like @pfx and bands='30M' AND modes= 'RTTY' ", strcallbk), cn6)
                cmd64.Parameters.AddWithValue("@pfx", String.Format("{0}%", TextBox1.Text))
                Dim da64 As New SQLiteDataAdapter(cmd64)
                Dim ds64 As New DataSet()
                If da64.Fill(ds64, String.Format("DB{0}", strcallbk)) Then
                    DataGridView1.Rows(2).Cells(8).Style.BackColor = Color.Lime
                End If

                Dim cmd65 = New SQLiteCommand(String.Format("select bands,modes FROM DB{0} where CALLop  like @pfx and bands='40M' AND modes= 'RTTY' ", strcallbk), cn6)
                cmd65.Parameters.AddWithValue("@pfx", String.Format("{0}%", TextBox1.Text))
                Dim da65 As New SQLiteDataAdapter(cmd65)
                Dim ds65 As New DataSet()
                If da65.Fill(ds65, String.Format("DB{0}", strcallbk)) Then
                    DataGridView1.Rows(2).Cells(9).Style.BackColor = Color.Lime
                End If
                Dim cmd66 = New SQLiteCommand(String.Format("select bands,modes FROM DB{0} where CALLop  like @pfx and bands='80M' AND modes= 'RTTY' ", strcallbk), cn6)
                cmd66.Parameters.AddWithValue("@pfx", String.Format("{0}%", TextBox1.Text))
                Dim da66 As New SQLiteDataAdapter(cmd66)
                Dim ds66 As New DataSet()
                If da66.Fill(ds66, String.Format("DB{0}", strcallbk)) Then
                    DataGridView1.Rows(2).Cells(10).Style.BackColor = Color.Lime
                End If
                Dim cmd67 = New SQLiteCommand(String.Format("select bands,modes FROM DB{0} where CALLop  like @pfx and bands='60M' AND modes= 'RTTY' ", strcallbk), cn6)
                cmd67.Parameters.AddWithValue("@pfx", String.Format("{0}%", TextBox1.Text))
                Dim da67 As New SQLiteDataAdapter(cmd67)
                Dim ds67 As New DataSet()
                If da67.Fill(ds67, String.Format("DB{0}", strcallbk)) Then
                    DataGridView1.Rows(2).Cells(11).Style.BackColor = Color.Lime
                End If
                Dim cmd68 = New SQLiteCommand(String.Format("select bands,modes FROM DB{0} where CALLop  like @pfx and bands='160M' AND modes= 'RTTY' ", strcallbk), cn6)
                cmd68.Parameters.AddWithValue("@pfx", String.Format("{0}%", TextBox1.Text))
                Dim da68 As New SQLiteDataAdapter(cmd68)
                Dim ds68 As New DataSet()
                If da68.Fill(ds68, String.Format("DB{0}", strcallbk)) Then
                    ' Last cell of the single-character branch; a prefix of length 1 has now run
                    ' all 36 queries.
                    DataGridView1.Rows(2).Cells(12).Style.BackColor = Color.Lime
                End If

            End If
            ' Three-character prefix, running the same queries and the same cell mapping as the
            ' shorter cases.
            If TextBox1.TextLength = 3 Then
                ' A three-character prefix such as "VK9" binds @pfx to "VK9%". Every row it
                ' matches is also matched by "VK%", so the cells it colours are a subset of those
                ' that "VK" would colour from an uncoloured grid.
                Dim cn7 As SQLiteConnection = Getdbcall()
                Dim cmd69 = New SQLiteCommand(String.Format("select bands,modes FROM DB{0} where CALLop  like @pfx and bands='2M' AND modes= 'SSB' ", strcallbk), cn7)
                cmd69.Parameters.AddWithValue("@pfx", String.Format("{0}%", TextBox1.Text))
                Dim da69 As New SQLiteDataAdapter(cmd69)
                Dim ds69 As New DataSet()
                If da69.Fill(ds69, String.Format("DB{0}", strcallbk)) Then
                    ' 2M SSB for a three-character prefix colours row 1, cell 1.
                    DataGridView1.Rows(1).Cells(1).Style.BackColor = Color.Lime
                End If
                Dim cmd70 = New SQLiteCommand(String.Format("select bands,modes FROM DB{0} where CALLop  like @pfx and bands='6M' AND modes= 'SSB' ", strcallbk), cn7)
                cmd70.Parameters.AddWithValue("@pfx", String.Format("{0}%", TextBox1.Text))
                Dim da70 As New SQLiteDataAdapter(cmd70)
                Dim ds70 As New DataSet()
                If da70.Fill(ds70, String.Format("DB{0}", strcallbk)) Then
                    DataGridView1.Rows(1).Cells(2).Style.BackColor = Color.Lime
                End If
                Dim cmd71 = New SQLiteCommand(String.Format("select bands,modes FROM DB{0} where CALLop  like @pfx and bands='10M' AND modes= 'SSB' ", strcallbk), cn7)
                cmd71.Parameters.AddWithValue("@pfx", String.Format("{0}%", TextBox1.Text))
                Dim da71 As New SQLiteDataAdapter(cmd71)
                Dim ds71 As New DataSet()
                If da71.Fill(ds71, String.Format("DB{0}", strcallbk)) Then
                    DataGridView1.Rows(1).Cells(3).Style.BackColor = Color.Lime
                End If
                Dim cmd72 = New SQLiteCommand(String.Format("select bands,modes FROM DB{0} where CALLop  like @pfx and bands='12M' AND modes= 'SSB' ", strcallbk), cn7)
                cmd72.Parameters.AddWithValue("@pfx", String.Format("{0}%", TextBox1.Text))
                Dim da72 As New SQLiteDataAdapter(cmd72)
                Dim ds72 As New DataSet()
                If da72.Fill(ds72, String.Format("DB{0}", strcallbk)) Then
                    DataGridView1.Rows(1).Cells(4).Style.BackColor = Color.Lime
                End If
                Dim cmd73 = New SQLiteCommand(String.Format("select bands,modes FROM DB{0} where CALLop  like @pfx and bands='15M' AND modes= 'SSB' ", strcallbk), cn7)
                cmd73.Parameters.AddWithValue("@pfx", String.Format("{0}%", TextBox1.Text))
                Dim da73 As New SQLiteDataAdapter(cmd73)
                Dim ds73 As New DataSet()
                If da73.Fill(ds73, String.Format("DB{0}", strcallbk)) Then
                    DataGridView1.Rows(1).Cells(5).Style.BackColor = Color.Lime
                End If
                Dim cmd74 = New SQLiteCommand(String.Format("select bands,modes FROM DB{0} where CALLop  like @pfx and bands='17M' AND modes= 'SSB' ", strcallbk), cn7)
                cmd74.Parameters.AddWithValue("@pfx", String.Format("{0}%", TextBox1.Text))
                Dim da74 As New SQLiteDataAdapter(cmd74)
                Dim ds74 As New DataSet()
                If da74.Fill(ds74, String.Format("DB{0}", strcallbk)) Then
                    ' 17M SSB, row 1, cell 6.
                    DataGridView1.Rows(1).Cells(6).Style.BackColor = Color.Lime
                End If
                Dim cmd75 = New SQLiteCommand(String.Format("select bands,modes FROM DB{0} where CALLop  like @pfx and bands='20M' AND modes= 'SSB' ", strcallbk), cn7)
                cmd75.Parameters.AddWithValue("@pfx", String.Format("{0}%", TextBox1.Text))
                Dim da75 As New SQLiteDataAdapter(cmd75)
                Dim ds75 As New DataSet()
                If da75.Fill(ds75, String.Format("DB{0}", strcallbk)) Then
                    DataGridView1.Rows(1).Cells(7).Style.BackColor = Color.Lime
                End If
                Dim cmd76 = New SQLiteCommand(String.Format("select bands,modes FROM DB{0} where CALLop  like @pfx and bands='30M' AND modes= 'SSB' ", strcallbk), cn7)
                cmd76.Parameters.AddWithValue("@pfx", String.Format("{0}%", TextBox1.Text))
                Dim da76 As New SQLiteDataAdapter(cmd76)
                Dim ds76 As New DataSet()
                If da76.Fill(ds76, String.Format("DB{0}", strcallbk)) Then
                    DataGridView1.Rows(1).Cells(8).Style.BackColor = Color.Lime
                End If
                Dim cmd77 = New SQLiteCommand(String.Format("select bands,modes FROM DB{0} where CALLop  like @pfx and bands='40M' AND modes= 'SSB' ", strcallbk), cn7)
                cmd77.Parameters.AddWithValue("@pfx", String.Format("{0}%", TextBox1.Text))
                Dim da77 As New SQLiteDataAdapter(cmd77)
                Dim ds77 As New DataSet()
                If da77.Fill(ds77, String.Format("DB{0}", strcallbk)) Then
                    DataGridView1.Rows(1).Cells(9).Style.BackColor = Color.Lime
                End If
                Dim cmd78 = New SQLiteCommand(String.Format("select bands,modes FROM DB{0} where CALLop  like @pfx and bands='80M' AND modes= 'SSB' ", strcallbk), cn7)
                cmd78.Parameters.AddWithValue("@pfx", String.Format("{0}%", TextBox1.Text))
                Dim da78 As New SQLiteDataAdapter(cmd78)
                Dim ds78 As New DataSet()
                If da78.Fill(ds78, String.Format("DB{0}", strcallbk)) Then
                    ' 80M SSB, Cells(10), following the Load order.
                    DataGridView1.Rows(1).Cells(10).Style.BackColor = Color.Lime
                End If
                Dim cmd79 = New SQLiteCommand(String.Format("select bands,modes FROM DB{0} where CALLop  like @pfx and bands='60M' AND modes= 'SSB' ", strcallbk), cn7)
                cmd79.Parameters.AddWithValue("@pfx", String.Format("{0}%", TextBox1.Text))
                Dim da79 As New SQLiteDataAdapter(cmd79)
                Dim ds79 As New DataSet()
                If da79.Fill(ds79, String.Format("DB{0}", strcallbk)) Then
                    DataGridView1.Rows(1).Cells(11).Style.BackColor = Color.Lime
                End If
                Dim cmd80 = New SQLiteCommand(String.Format("select bands,modes FROM DB{0} where CALLop  like @pfx and bands='160M' AND modes= 'SSB' ", strcallbk), cn7)
                cmd80.Parameters.AddWithValue("@pfx", String.Format("{0}%", TextBox1.Text))
                Dim da80 As New SQLiteDataAdapter(cmd80)
                Dim ds80 As New DataSet()
                If da80.Fill(ds80, String.Format("DB{0}", strcallbk)) Then
                    ' Last PH cell for a three-character prefix.
                    DataGridView1.Rows(1).Cells(12).Style.BackColor = Color.Lime
                End If

            End If
            ' Row 0 (CW) for a three-character prefix.
            If TextBox1.TextLength = 3 Then
                ' A three-character prefix with a trailing space, such as "DL ", has a TextLength
                ' of 3 and binds @pfx to "DL %", which only matches calls with a space right after
                ' DL.
                Dim cn8 As SQLiteConnection = Getdbcall()
                Dim cmd81 = New SQLiteCommand(String.Format("select bands,modes FROM DB{0} where CALLop  like @pfx and bands='2M' AND modes= 'CW' ", strcallbk), cn8)
                cmd81.Parameters.AddWithValue("@pfx", String.Format("{0}%", TextBox1.Text))
                Dim da81 As New SQLiteDataAdapter(cmd81)
                Dim ds81 As New DataSet()
                If da81.Fill(ds81, String.Format("DB{0}", strcallbk)) Then
                    ' 2M CW for a three-character prefix colours row 0, cell 1.
                    DataGridView1.Rows(0).Cells(1).Style.BackColor = Color.Lime
                End If
                Dim cmd82 = New SQLiteCommand(String.Format("select bands,modes FROM DB{0} where CALLop  like @pfx and bands='6M' AND modes= 'CW' ", strcallbk), cn8)
                cmd82.Parameters.AddWithValue("@pfx", String.Format("{0}%", TextBox1.Text))
                Dim da82 As New SQLiteDataAdapter(cmd82)
                Dim ds82 As New DataSet()
                If da82.Fill(ds82, String.Format("DB{0}", strcallbk)) Then
                    DataGridView1.Rows(0).Cells(2).Style.BackColor = Color.Lime
                End If
                Dim cmd83 = New SQLiteCommand(String.Format("select bands,modes FROM DB{0} where CALLop  like @pfx and bands='10M' AND modes= 'CW' ", strcallbk), cn8)
                cmd83.Parameters.AddWithValue("@pfx", String.Format("{0}%", TextBox1.Text))
                Dim da83 As New SQLiteDataAdapter(cmd83)
                Dim ds83 As New DataSet()
                If da83.Fill(ds83, String.Format("DB{0}", strcallbk)) Then
                    DataGridView1.Rows(0).Cells(3).Style.BackColor = Color.Lime
                End If
                Dim cmd84 = New SQLiteCommand(String.Format("select bands,modes FROM DB{0} where CALLop  like @pfx and bands='12M' AND modes= 'CW' ", strcallbk), cn8)
                cmd84.Parameters.AddWithValue("@pfx", String.Format("{0}%", TextBox1.Text))
                Dim da84 As New SQLiteDataAdapter(cmd84)
                Dim ds84 As New DataSet()
                If da84.Fill(ds84, String.Format("DB{0}", strcallbk)) Then
                    DataGridView1.Rows(0).Cells(4).Style.BackColor = Color.Lime
                End If
                Dim cmd85 = New SQLiteCommand(String.Format("select bands,modes FROM DB{0} where CALLop  like @pfx and bands='15M' AND modes= 'CW' ", strcallbk), cn8)
                cmd85.Parameters.AddWithValue("@pfx", String.Format("{0}%", TextBox1.Text))
                Dim da85 As New SQLiteDataAdapter(cmd85)
                Dim ds85 As New DataSet()
                If da85.Fill(ds85, String.Format("DB{0}", strcallbk)) Then
                    DataGridView1.Rows(0).Cells(5).Style.BackColor = Color.Lime
                End If
                Dim cmd86 = New SQLiteCommand(String.Format("select bands,modes FROM DB{0} where CALLop  like @pfx and bands='17M' AND modes= 'CW' ", strcallbk), cn8)
                cmd86.Parameters.AddWithValue("@pfx", String.Format("{0}%", TextBox1.Text))
                Dim da86 As New SQLiteDataAdapter(cmd86)
                Dim ds86 As New DataSet()
                If da86.Fill(ds86, String.Format("DB{0}", strcallbk)) Then
                    DataGridView1.Rows(0).Cells(6).Style.BackColor = Color.Lime
                End If
                Dim cmd87 = New SQLiteCommand(String.Format("select bands,modes FROM DB{0} where CALLop  like @pfx and bands='20M' AND modes= 'CW' ", strcallbk), cn8)
                cmd87.Parameters.AddWithValue("@pfx", String.Format("{0}%", TextBox1.Text))
                Dim da87 As New SQLiteDataAdapter(cmd87)
                Dim ds87 As New DataSet()
                If da87.Fill(ds87, String.Format("DB{0}", strcallbk)) Then
                    ' 20M CW, row 0, cell 7.
                    DataGridView1.Rows(0).Cells(7).Style.BackColor = Color.Lime
                End If

                Dim cmd88 = New SQLiteCommand(String.Format("select bands,modes FROM DB{0} where CALLop  like @pfx and bands='30M' AND modes= 'CW' ", strcallbk), cn8)
                cmd88.Parameters.AddWithValue("@pfx", String.Format("{0}%", TextBox1.Text))
                Dim da88 As New SQLiteDataAdapter(cmd88)
                Dim ds88 As New DataSet()
                If da88.Fill(ds88, String.Format("DB{0}", strcallbk)) Then
                    DataGridView1.Rows(0).Cells(8).Style.BackColor = Color.Lime
                End If
                Dim cmd89 = New SQLiteCommand(String.Format("select bands,modes FROM DB{0} where CALLop  like @pfx and bands='40M' AND modes= 'CW' ", strcallbk), cn8)
                cmd89.Parameters.AddWithValue("@pfx", String.Format("{0}%", TextBox1.Text))
                Dim da89 As New SQLiteDataAdapter(cmd89)
                Dim ds89 As New DataSet()
                If da89.Fill(ds89, String.Format("DB{0}", strcallbk)) Then
                    DataGridView1.Rows(0).Cells(9).Style.BackColor = Color.Lime
                End If
                Dim cmd90 = New SQLiteCommand(String.Format("select bands,modes FROM DB{0} where CALLop  like @pfx and bands='80M' AND modes= 'CW' ", strcallbk), cn8)
                cmd90.Parameters.AddWithValue("@pfx", String.Format("{0}%", TextBox1.Text))
                Dim da90 As New SQLiteDataAdapter(cmd90)
                Dim ds90 As New DataSet()
                If da90.Fill(ds90, String.Format("DB{0}", strcallbk)) Then
                    DataGridView1.Rows(0).Cells(10).Style.BackColor = Color.Lime
                End If
                Dim cmd91 = New SQLiteCommand(String.Format("select bands,modes FROM DB{0} where CALLop  like @pfx and bands='60M' AND modes= 'CW' ", strcallbk), cn8)
                cmd91.Parameters.AddWithValue("@pfx", String.Format("{0}%", TextBox1.Text))
                Dim da91 As New SQLiteDataAdapter(cmd91)
                Dim ds91 As New DataSet()
                If da91.Fill(ds91, String.Format("DB{0}", strcallbk)) Then
                    DataGridView1.Rows(0).Cells(11).Style.BackColor = Color.Lime
                End If
                Dim cmd92 = New SQLiteCommand(String.Format("select bands,modes FROM DB{0} where CALLop  like @pfx and bands='160M' AND modes= 'CW' ", strcallbk), cn8)
                cmd92.Parameters.AddWithValue("@pfx", String.Format("{0}%", TextBox1.Text))
                Dim da92 As New SQLiteDataAdapter(cmd92)
                Dim ds92 As New DataSet()
                If da92.Fill(ds92, String.Format("DB{0}", strcallbk)) Then
                    ' Last CW cell for a three-character prefix.
                    DataGridView1.Rows(0).Cells(12).Style.BackColor = Color.Lime
                End If

            End If
            ' Row 2 (DIG, from 'RTTY') for a three-character prefix.
            If TextBox1.TextLength = 3 Then
                ' The DIG block for three-character prefixes opens with its own connection, cn9,
                ' like the other length branches.
                Dim cn9 As SQLiteConnection = Getdbcall()
                Dim cmd93 = New SQLiteCommand(String.Format("select bands,modes FROM DB{0} where CALLop  like @pfx and bands='2M' AND modes= 'RTTY' ", strcallbk), cn9)
                cmd93.Parameters.AddWithValue("@pfx", String.Format("{0}%", TextBox1.Text))
                Dim da93 As New SQLiteDataAdapter(cmd93)
                Dim ds93 As New DataSet()
                If da93.Fill(ds93, String.Format("DB{0}", strcallbk)) Then
                    ' 2M RTTY for a three-character prefix colours row 2, cell 1.
                    DataGridView1.Rows(2).Cells(1).Style.BackColor = Color.Lime
                End If
                Dim cmd94 = New SQLiteCommand(String.Format("select bands,modes FROM DB{0} where CALLop  like @pfx and bands='6M' AND modes= 'RTTY' ", strcallbk), cn9)
                cmd94.Parameters.AddWithValue("@pfx", String.Format("{0}%", TextBox1.Text))
                Dim da94 As New SQLiteDataAdapter(cmd94)
                Dim ds94 As New DataSet()
                If da94.Fill(ds94, String.Format("DB{0}", strcallbk)) Then
                    DataGridView1.Rows(2).Cells(2).Style.BackColor = Color.Lime
                End If
                Dim cmd95 = New SQLiteCommand(String.Format("select bands,modes FROM DB{0} where CALLop  like @pfx and bands='10M' AND modes= 'RTTY' ", strcallbk), cn9)
                cmd95.Parameters.AddWithValue("@pfx", String.Format("{0}%", TextBox1.Text))
                Dim da95 As New SQLiteDataAdapter(cmd95)
                Dim ds95 As New DataSet()
                If da95.Fill(ds95, String.Format("DB{0}", strcallbk)) Then
                    DataGridView1.Rows(2).Cells(3).Style.BackColor = Color.Lime
                End If
                Dim cmd96 = New SQLiteCommand(String.Format("select bands,modes FROM DB{0} where CALLop  like @pfx and bands='12M' AND modes= 'RTTY' ", strcallbk), cn9)
                cmd96.Parameters.AddWithValue("@pfx", String.Format("{0}%", TextBox1.Text))
                Dim da96 As New SQLiteDataAdapter(cmd96)
                Dim ds96 As New DataSet()
                If da96.Fill(ds96, String.Format("DB{0}", strcallbk)) Then
                    DataGridView1.Rows(2).Cells(4).Style.BackColor = Color.Lime
                End If
                Dim cmd97 = New SQLiteCommand(String.Format("select bands,modes FROM DB{0} where CALLop  like @pfx and bands='15M' AND modes= 'RTTY' ", strcallbk), cn9)
                cmd97.Parameters.AddWithValue("@pfx", String.Format("{0}%", TextBox1.Text))
                Dim da97 As New SQLiteDataAdapter(cmd97)
                Dim ds97 As New DataSet()
                If da97.Fill(ds97, String.Format("DB{0}", strcallbk)) Then
                    DataGridView1.Rows(2).Cells(5).Style.BackColor = Color.Lime
                End If
                Dim cmd98 = New SQLiteCommand(String.Format("select bands,modes FROM DB{0} where CALLop  like @pfx and bands='17M' AND modes= 'RTTY' ", strcallbk), cn9)
                cmd98.Parameters.AddWithValue("@pfx", String.Format("{0}%", TextBox1.Text))
                Dim da98 As New SQLiteDataAdapter(cmd98)
                Dim ds98 As New DataSet()
                If da98.Fill(ds98, String.Format("DB{0}", strcallbk)) Then
                    DataGridView1.Rows(2).Cells(6).Style.BackColor = Color.Lime
                End If

                Dim cmd99 = New SQLiteCommand(String.Format("select bands,modes FROM DB{0} where CALLop  like @pfx and bands='20M' AND modes= 'RTTY' ", strcallbk), cn9)
                cmd99.Parameters.AddWithValue("@pfx", String.Format("{0}%", TextBox1.Text))
                Dim da99 As New SQLiteDataAdapter(cmd99)
                Dim ds99 As New DataSet()
                If da99.Fill(ds99, String.Format("DB{0}", strcallbk)) Then
                    ' 20M RTTY, row 2, cell 7.
                    DataGridView1.Rows(2).Cells(7).Style.BackColor = Color.Lime
                End If
                Dim cmd100 = New SQLiteCommand(String.Format("select bands,modes FROM DB{0} where CALLop  like @pfx and bands='30M' AND modes= 'RTTY' ", strcallbk), cn9)
                cmd100.Parameters.AddWithValue("@pfx", String.Format("{0}%", TextBox1.Text))
                Dim da100 As New SQLiteDataAdapter(cmd100)
                Dim ds100 As New DataSet()
                If da100.Fill(ds100, String.Format("DB{0}", strcallbk)) Then
                    DataGridView1.Rows(2).Cells(8).Style.BackColor = Color.Lime
                End If

                Dim cmd101 = New SQLiteCommand(String.Format("select bands,modes FROM DB{0} where CALLop  like @pfx and bands='40M' AND modes= 'RTTY' ", strcallbk), cn9)
                cmd101.Parameters.AddWithValue("@pfx", String.Format("{0}%", TextBox1.Text))
                Dim da101 As New SQLiteDataAdapter(cmd101)
                Dim ds101 As New DataSet()
                If da101.Fill(ds101, String.Format("DB{0}", strcallbk)) Then
                    DataGridView1.Rows(2).Cells(9).Style.BackColor = Color.Lime
                End If
                Dim cmd102 = New SQLiteCommand(String.Format("select bands,modes FROM DB{0} where CALLop  like @pfx and bands='80M' AND modes= 'RTTY' ", strcallbk), cn9)
                cmd102.Parameters.AddWithValue("@pfx", String.Format("{0}%", TextBox1.Text))
                Dim da102 As New SQLiteDataAdapter(cmd102)
                Dim ds102 As New DataSet()
                If da102.Fill(ds102, String.Format("DB{0}", strcallbk)) Then
                    DataGridView1.Rows(2).Cells(10).Style.BackColor = Color.Lime
                End If
                Dim cmd103 = New SQLiteCommand(String.Format("select bands,modes FROM DB{0} where CALLop  like @pfx and bands='60M' AND modes= 'RTTY' ", strcallbk), cn9)
                cmd103.Parameters.AddWithValue("@pfx", String.Format("{0}%", TextBox1.Text))
                Dim da103 As New SQLiteDataAdapter(cmd103)
                Dim ds103 As New DataSet()
                If da103.Fill(ds103, String.Format("DB{0}", strcallbk)) Then
                    DataGridView1.Rows(2).Cells(11).Style.BackColor = Color.Lime
                End If
                Dim cmd104 = New SQLiteCommand(String.Format("select bands,modes FROM DB{0} where CALLop  like @pfx and bands='160M' AND modes= 'RTTY' ", strcallbk), cn9)
                cmd104.Parameters.AddWithValue("@pfx", String.Format("{0}%", TextBox1.Text))
                Dim da104 As New SQLiteDataAdapter(cmd104)
                Dim ds104 As New DataSet()
                If da104.Fill(ds104, String.Format("DB{0}", strcallbk)) Then
                    ' This is the final cell write in the handler. A prefix of length 1, 2 or 3
                    ' has run 36 Fill calls by now, and any other length ran none.
                    DataGridView1.Rows(2).Cells(12).Style.BackColor = Color.Lime
                End If

            End If
        End If
    End Sub

    ''' <summary>
    ''' Closes this window and changes neither WORKinfo.PFX nor the log. The lime cells exist only
    ''' in this form's grid and are never stored, so they are lost when the form closes.
    ''' </summary>
    Private Sub Button2_Click(sender As Object, e As EventArgs) Handles Button2.Click
        Me.Close()
    End Sub
End Class
