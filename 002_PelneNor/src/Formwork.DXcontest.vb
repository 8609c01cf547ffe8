' Fills a score summary grid with per-band totals read from one contest log stored in SQLite.
' Button5k writes sums of the point column into row 1 of DataGridView2, and Button6k writes sums
' of multi1 into row 2. Each method opens its own connection to the same database file, built from
' strcallbk and bklogcontest. Both branch on contestnx. For the CQ World Wide VHF Contest, columns
' 1 to 8 hold 160M, 80M, 40M, 20M, 15M, 10M, 6M and 2M and column 9 holds the sum over all rows;
' otherwise 6M and 2M are not queried and the overall sum goes in column 7. Both methods use the
' same test and layout, so when called with the same contestnx the two rows line up column by
' column.
Partial Public Class FormworkDXcontest
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Writes point sums per band into row 1 of DataGridView2. The grid must already have at least
    ''' two rows, and ten columns (indices 0 to 9) in the VHF branch, because an out-of-range Rows
    ''' or Cells index throws. Column 0 is never written here, so whatever it holds stays as it is.
    ''' </summary>
    Sub Button5k()

        ' This is an exact string comparison. Any other contest name takes the Else branch with
        ' the shorter layout, including an empty name or one that differs only in case or spacing.
        If contestnx = "CQ World Wide VHF Contest" Then 'CQ World Wide VHF Contest
            ' strcallbk becomes a folder name and bklogcontest a file-name suffix, so ABC and 3
            ' give C:\BKHAMLOG\contest\ABC\DB3.s3db. Both must hold the values of the log being
            ' summarised when this runs.
            Dim LogDB4 As String = String.Format("Data Source= C:\BKHAMLOG\contest\{0}\DB{1}.s3db", strcallbk, bklogcontest)
            Dim Connc4 As New SQLite.SQLiteConnection(LogDB4)
            ' Creating the command before the connection opens is allowed, because nothing runs
            ' until ExecuteScalar. By then the next line has opened the connection.
            Dim Commandc4 As New SQLite.SQLiteCommand("select SUM(point) FROM DBqsos where band='40M' ", Connc4)
            ' A freshly constructed connection is closed, so this test always opens it here. Every
            ' query in this branch then shares this one connection until Close.
            If Connc4.State <> ConnectionState.Open Then Connc4.Open()
            ' SQLite's SUM returns NULL when no row matches, for example when there are no 40M
            ' contacts. That arrives as DBNull and sends the cell to the Else branch. With 40M
            ' rows holding points 2, 1 and 3, the sum 6 goes into column 3. Each reference to
            ' ExecuteScalar runs the query again, so the guard and the assignment each read the
            ' database.
            If Not IsDBNull(Commandc4.ExecuteScalar) AndAlso Commandc4.ExecuteScalar IsNot Nothing AndAlso Not Commandc4.ExecuteScalar.ToString.Trim = String.Empty Then
                DataGridView2.Rows(1).Cells(3).Value = Commandc4.ExecuteScalar
            Else
                ' An empty string is written rather than zero, so a band without contacts shows
                ' blank instead of 0.
                DataGridView2.Rows(1).Cells(3).Value = String.Empty
            End If
            ' Queries run in the order 40M, 20M, 160M, 80M and so on, but each result goes to a
            ' fixed column index. Reordering the blocks leaves the layout unchanged; editing a
            ' Cells index moves a band.
            Dim Commandc8 As New SQLite.SQLiteCommand("select SUM(point) FROM DBqsos where band='20M' ", Connc4)
            If Not IsDBNull(Commandc8.ExecuteScalar) AndAlso Commandc8.ExecuteScalar IsNot Nothing AndAlso Not Commandc8.ExecuteScalar.ToString.Trim = String.Empty Then
                DataGridView2.Rows(1).Cells(4).Value = Commandc8.ExecuteScalar
            Else
                DataGridView2.Rows(1).Cells(4).Value = String.Empty
            End If
            ' The 160M total goes in column 1, the leftmost band column, even though it is queried
            ' third.
            Dim Commandc10 As New SQLite.SQLiteCommand("select SUM(point) FROM DBqsos where band='160M' ", Connc4)
            If Not IsDBNull(Commandc10.ExecuteScalar) AndAlso Commandc10.ExecuteScalar IsNot Nothing AndAlso Not Commandc10.ExecuteScalar.ToString.Trim = String.Empty Then
                DataGridView2.Rows(1).Cells(1).Value = Commandc10.ExecuteScalar
            Else
                DataGridView2.Rows(1).Cells(1).Value = String.Empty
            End If
            Dim Commandc11 As New SQLite.SQLiteCommand("select SUM(point) FROM DBqsos where band='80M' ", Connc4)
            If Not IsDBNull(Commandc11.ExecuteScalar) AndAlso Commandc11.ExecuteScalar IsNot Nothing AndAlso Not Commandc11.ExecuteScalar.ToString.Trim = String.Empty Then
                DataGridView2.Rows(1).Cells(2).Value = Commandc11.ExecuteScalar
            Else
                DataGridView2.Rows(1).Cells(2).Value = String.Empty
            End If
            Dim Commandc12 As New SQLite.SQLiteCommand("select SUM(point) FROM DBqsos where band='15M' ", Connc4)
            If Not IsDBNull(Commandc12.ExecuteScalar) AndAlso Commandc12.ExecuteScalar IsNot Nothing AndAlso Not Commandc12.ExecuteScalar.ToString.Trim = String.Empty Then
                DataGridView2.Rows(1).Cells(5).Value = Commandc12.ExecuteScalar
            Else
                DataGridView2.Rows(1).Cells(5).Value = String.Empty
            End If
            Dim Commandc13 As New SQLite.SQLiteCommand("select SUM(point) FROM DBqsos where band='10M' ", Connc4)
            If Not IsDBNull(Commandc13.ExecuteScalar) AndAlso Commandc13.ExecuteScalar IsNot Nothing AndAlso Not Commandc13.ExecuteScalar.ToString.Trim = String.Empty Then
                DataGridView2.Rows(1).Cells(6).Value = Commandc13.ExecuteScalar
            Else
                DataGridView2.Rows(1).Cells(6).Value = String.Empty
            End If

            ' 6M and 2M are queried only in the VHF branch. They take columns 7 and 8, which moves
            ' the overall total out to column 9.
            Dim Commandc19 As New SQLite.SQLiteCommand("select SUM(point) FROM DBqsos where band='6M' ", Connc4)
            If Not IsDBNull(Commandc19.ExecuteScalar) AndAlso Commandc19.ExecuteScalar IsNot Nothing AndAlso Not Commandc19.ExecuteScalar.ToString.Trim = String.Empty Then
                DataGridView2.Rows(1).Cells(7).Value = Commandc19.ExecuteScalar
            Else
                DataGridView2.Rows(1).Cells(7).Value = String.Empty
            End If
            ' The 2M sum goes in column 8, the last band column of the VHF layout.
            Dim Commandc15 As New SQLite.SQLiteCommand("select SUM(point) FROM DBqsos where band='2M' ", Connc4)
            If Not IsDBNull(Commandc15.ExecuteScalar) AndAlso Commandc15.ExecuteScalar IsNot Nothing AndAlso Not Commandc15.ExecuteScalar.ToString.Trim = String.Empty Then
                DataGridView2.Rows(1).Cells(8).Value = Commandc15.ExecuteScalar
            Else
                DataGridView2.Rows(1).Cells(8).Value = String.Empty
            End If
            ' This query has no band filter, so it sums point over every row of DBqsos. Rows whose
            ' band is none of the eight listed still count, so this total can exceed the sum of
            ' the band cells.
            Dim Commandc16 As New SQLite.SQLiteCommand("select SUM(point) FROM DBqsos ", Connc4)
            If Not IsDBNull(Commandc16.ExecuteScalar) AndAlso Commandc16.ExecuteScalar IsNot Nothing AndAlso Not Commandc16.ExecuteScalar.ToString.Trim = String.Empty Then
                DataGridView2.Rows(1).Cells(9).Value = Commandc16.ExecuteScalar
            Else
                DataGridView2.Rows(1).Cells(9).Value = String.Empty
            End If
            ' Reached only after the connection opened and all nine queries returned. An exception
            ' from Open or any query propagates to the caller, since nothing in this method
            ' catches it.
            Connc4.Close()

        Else
            ' Non-VHF layout: six bands from 160M to 10M in columns 1 to 6, and the overall total
            ' in column 7. Columns 8 and 9 are not written here, so they keep whatever values they
            ' held before.
            Dim LogDB4 As String = String.Format("Data Source= C:\BKHAMLOG\contest\{0}\DB{1}.s3db", strcallbk, bklogcontest)
            Dim Connc4 As New SQLite.SQLiteConnection(LogDB4)
            Dim Commandc4 As New SQLite.SQLiteCommand("select SUM(point) FROM DBqsos where band='40M' ", Connc4)
            If Connc4.State <> ConnectionState.Open Then Connc4.Open()
            If Not IsDBNull(Commandc4.ExecuteScalar) AndAlso Commandc4.ExecuteScalar IsNot Nothing AndAlso Not Commandc4.ExecuteScalar.ToString.Trim = String.Empty Then
                DataGridView2.Rows(1).Cells(3).Value = Commandc4.ExecuteScalar
            Else
                DataGridView2.Rows(1).Cells(3).Value = String.Empty
            End If
            Dim Commandc8 As New SQLite.SQLiteCommand("select SUM(point) FROM DBqsos where band='20M' ", Connc4)
            If Not IsDBNull(Commandc8.ExecuteScalar) AndAlso Commandc8.ExecuteScalar IsNot Nothing AndAlso Not Commandc8.ExecuteScalar.ToString.Trim = String.Empty Then
                DataGridView2.Rows(1).Cells(4).Value = Commandc8.ExecuteScalar
            Else
                DataGridView2.Rows(1).Cells(4).Value = String.Empty
            End If
            ' As in the VHF branch, 160M maps to column 1 and 80M to column 2, so those two cells
            ' mean the same in both layouts.
            Dim Commandc10 As New SQLite.SQLiteCommand("select SUM(point) FROM DBqsos where band='160M' ", Connc4)
            If Not IsDBNull(Commandc10.ExecuteScalar) AndAlso Commandc10.ExecuteScalar IsNot Nothing AndAlso Not Commandc10.ExecuteScalar.ToString.Trim = String.Empty Then
                DataGridView2.Rows(1).Cells(1).Value = Commandc10.ExecuteScalar
            Else
                DataGridView2.Rows(1).Cells(1).Value = String.Empty
            End If
            Dim Commandc11 As New SQLite.SQLiteCommand("select SUM(point) FROM DBqsos where band='80M' ", Connc4)
            If Not IsDBNull(Commandc11.ExecuteScalar) AndAlso Commandc11.ExecuteScalar IsNot Nothing AndAlso Not Commandc11.ExecuteScalar.ToString.Trim = String.Empty Then
                DataGridView2.Rows(1).Cells(2).Value = Commandc11.ExecuteScalar
            Else
                DataGridView2.Rows(1).Cells(2).Value = String.Empty
            End If
            Dim Commandc12 As New SQLite.SQLiteCommand("select SUM(point) FROM DBqsos where band='15M' ", Connc4)
            If Not IsDBNull(Commandc12.ExecuteScalar) AndAlso Commandc12.ExecuteScalar IsNot Nothing AndAlso Not Commandc12.ExecuteScalar.ToString.Trim = String.Empty Then
                DataGridView2.Rows(1).Cells(5).Value = Commandc12.ExecuteScalar
            Else
                DataGridView2.Rows(1).Cells(5).Value = String.Empty
            End If
            Dim Commandc13 As New SQLite.SQLiteCommand("select SUM(point) FROM DBqsos where band='10M' ", Connc4)
            If Not IsDBNull(Commandc13.ExecuteScalar) AndAlso Commandc13.ExecuteScalar IsNot Nothing AndAlso Not Commandc13.ExecuteScalar.ToString.Trim = String.Empty Then
                DataGridView2.Rows(1).Cells(6).Value = Commandc13.ExecuteScalar
            Else
                DataGridView2.Rows(1).Cells(6).Value = String.Empty
            End If


            ' The overall point sum goes in column 7, which holds 6M in the VHF layout. Changing
            ' contestnx between calls therefore changes what column 7 shows.
            Dim Commandc16 As New SQLite.SQLiteCommand("select SUM(point) FROM DBqsos ", Connc4)
            If Not IsDBNull(Commandc16.ExecuteScalar) AndAlso Commandc16.ExecuteScalar IsNot Nothing AndAlso Not Commandc16.ExecuteScalar.ToString.Trim = String.Empty Then
                DataGridView2.Rows(1).Cells(7).Value = Commandc16.ExecuteScalar
            Else
                DataGridView2.Rows(1).Cells(7).Value = String.Empty
            End If
            ' Same closing rule as the VHF branch: Close is reached only if every query returned.
            Connc4.Close()
        End If
    End Sub
    ''' <summary>
    ''' Mirrors Button5k but sums multi1 into row 2, so the grid needs at least three rows. For the
    ''' same contestnx and log file, each column here matches the band of the same column in row 1.
    ''' </summary>
    Sub Button6k()


        ' Uses the same exact comparison as Button5k, so both rows switch layout together only if
        ' contestnx does not change between the two calls.
        If contestnx = "CQ World Wide VHF Contest" Then 'CQ World Wide VHF Contest
            Dim LogDB4 As String = String.Format("Data Source= C:\BKHAMLOG\contest\{0}\DB{1}.s3db", strcallbk, bklogcontest)
            Dim Connc4 As New SQLite.SQLiteConnection(LogDB4)
            ' SUM(multi1) adds the multi1 values of the matching rows. Three 40M rows holding 1, 0
            ' and 1 put 2 into column 3 of row 2.
            Dim Commandc4 As New SQLite.SQLiteCommand("select SUM(multi1) FROM DBqsos where band='40M' ", Connc4)
            If Connc4.State <> ConnectionState.Open Then Connc4.Open()
            If Not IsDBNull(Commandc4.ExecuteScalar) AndAlso Commandc4.ExecuteScalar IsNot Nothing AndAlso Not Commandc4.ExecuteScalar.ToString.Trim = String.Empty Then
                DataGridView2.Rows(2).Cells(3).Value = Commandc4.ExecuteScalar
            Else
                ' As for points, a band with no rows yields NULL, and its cell is cleared to an
                ' empty string rather than set to 0.
                DataGridView2.Rows(2).Cells(3).Value = String.Empty
            End If
            Dim Commandc8 As New SQLite.SQLiteCommand("select SUM(multi1) FROM DBqsos where band='20M' ", Connc4)
            If Not IsDBNull(Commandc8.ExecuteScalar) AndAlso Commandc8.ExecuteScalar IsNot Nothing AndAlso Not Commandc8.ExecuteScalar.ToString.Trim = String.Empty Then
                DataGridView2.Rows(2).Cells(4).Value = Commandc8.ExecuteScalar
            Else
                DataGridView2.Rows(2).Cells(4).Value = String.Empty
            End If
            Dim Commandc10 As New SQLite.SQLiteCommand("select SUM(multi1) FROM DBqsos where band='160M' ", Connc4)
            If Not IsDBNull(Commandc10.ExecuteScalar) AndAlso Commandc10.ExecuteScalar IsNot Nothing AndAlso Not Commandc10.ExecuteScalar.ToString.Trim = String.Empty Then
                DataGridView2.Rows(2).Cells(1).Value = Commandc10.ExecuteScalar
            Else
                DataGridView2.Rows(2).Cells(1).Value = String.Empty
            End If
            Dim Commandc11 As New SQLite.SQLiteCommand("select SUM(multi1) FROM DBqsos where band='80M' ", Connc4)
            If Not IsDBNull(Commandc11.ExecuteScalar) AndAlso Commandc11.ExecuteScalar IsNot Nothing AndAlso Not Commandc11.ExecuteScalar.ToString.Trim = String.Empty Then
                DataGridView2.Rows(2).Cells(2).Value = Commandc11.ExecuteScalar
            Else
                DataGridView2.Rows(2).Cells(2).Value = String.Empty
            End If
            Dim Commandc12 As New SQLite.SQLiteCommand("select SUM(multi1) FROM DBqsos where band='15M' ", Connc4)
            If Not IsDBNull(Commandc12.ExecuteScalar) AndAlso Commandc12.ExecuteScalar IsNot Nothing AndAlso Not Commandc12.ExecuteScalar.ToString.Trim = String.Empty Then
                DataGridView2.Rows(2).Cells(5).Value = Commandc12.ExecuteScalar
            Else
                DataGridView2.Rows(2).Cells(5).Value = String.Empty
            End If
            Dim Commandc13 As New SQLite.SQLiteCommand("select SUM(multi1) FROM DBqsos where band='10M' ", Connc4)
            If Not IsDBNull(Commandc13.ExecuteScalar) AndAlso Commandc13.ExecuteScalar IsNot Nothing AndAlso Not Commandc13.ExecuteScalar.ToString.Trim = String.Empty Then
                DataGridView2.Rows(2).Cells(6).Value = Commandc13.ExecuteScalar
            Else
                DataGridView2.Rows(2).Cells(6).Value = String.Empty
            End If

            ' The 6M multi1 total is written only under the VHF layout, in column 7, matching the
            ' 6M point cell in row 1.
            Dim Commandc19 As New SQLite.SQLiteCommand("select SUM(multi1) FROM DBqsos where band='6M' ", Connc4)
            If Not IsDBNull(Commandc19.ExecuteScalar) AndAlso Commandc19.ExecuteScalar IsNot Nothing AndAlso Not Commandc19.ExecuteScalar.ToString.Trim = String.Empty Then
                DataGridView2.Rows(2).Cells(7).Value = Commandc19.ExecuteScalar
            Else
                DataGridView2.Rows(2).Cells(7).Value = String.Empty
            End If
            ' The 2M multi1 total goes in column 8, matching row 1.
            Dim Commandc15 As New SQLite.SQLiteCommand("select SUM(multi1) FROM DBqsos where band='2M' ", Connc4)
            If Not IsDBNull(Commandc15.ExecuteScalar) AndAlso Commandc15.ExecuteScalar IsNot Nothing AndAlso Not Commandc15.ExecuteScalar.ToString.Trim = String.Empty Then
                DataGridView2.Rows(2).Cells(8).Value = Commandc15.ExecuteScalar
            Else
                DataGridView2.Rows(2).Cells(8).Value = String.Empty
            End If
            ' This query is unfiltered, so it sums multi1 across all rows of DBqsos into column 9,
            ' including rows on bands not shown individually.
            Dim Commandc16 As New SQLite.SQLiteCommand("select SUM(multi1) FROM DBqsos ", Connc4)
            If Not IsDBNull(Commandc16.ExecuteScalar) AndAlso Commandc16.ExecuteScalar IsNot Nothing AndAlso Not Commandc16.ExecuteScalar.ToString.Trim = String.Empty Then
                DataGridView2.Rows(2).Cells(9).Value = Commandc16.ExecuteScalar
            Else
                DataGridView2.Rows(2).Cells(9).Value = String.Empty
            End If
            ' Closes the connection shared by the nine multi1 queries above.
            Connc4.Close()

        Else

            ' Non-VHF layout for row 2: columns 1 to 6 for the six bands, and the total in column
            ' 7. Columns 8 and 9 of row 2 are left untouched.
            Dim LogDB4 As String = String.Format("Data Source= C:\BKHAMLOG\contest\{0}\DB{1}.s3db", strcallbk, bklogcontest)
            Dim Connc4 As New SQLite.SQLiteConnection(LogDB4)
            Dim Commandc4 As New SQLite.SQLiteCommand("select SUM(multi1) FROM DBqsos where band='40M' ", Connc4)
            If Connc4.State <> ConnectionState.Open Then Connc4.Open()
            If Not IsDBNull(Commandc4.ExecuteScalar) AndAlso Commandc4.ExecuteScalar IsNot Nothing AndAlso Not Commandc4.ExecuteScalar.ToString.Trim = String.Empty Then
                DataGridView2.Rows(2).Cells(3).Value = Commandc4.ExecuteScalar
            Else
                DataGridView2.Rows(2).Cells(3).Value = String.Empty
            End If
            Dim Commandc8 As New SQLite.SQLiteCommand("select SUM(multi1) FROM DBqsos where band='20M' ", Connc4)
            If Not IsDBNull(Commandc8.ExecuteScalar) AndAlso Commandc8.ExecuteScalar IsNot Nothing AndAlso Not Commandc8.ExecuteScalar.ToString.Trim = String.Empty Then
                DataGridView2.Rows(2).Cells(4).Value = Commandc8.ExecuteScalar
            Else
                DataGridView2.Rows(2).Cells(4).Value = String.Empty
            End If
            Dim Commandc10 As New SQLite.SQLiteCommand("select SUM(multi1) FROM DBqsos where band='160M' ", Connc4)
            If Not IsDBNull(Commandc10.ExecuteScalar) AndAlso Commandc10.ExecuteScalar IsNot Nothing AndAlso Not Commandc10.ExecuteScalar.ToString.Trim = String.Empty Then
                DataGridView2.Rows(2).Cells(1).Value = Commandc10.ExecuteScalar
            Else
                DataGridView2.Rows(2).Cells(1).Value = String.Empty
            End If
            Dim Commandc11 As New SQLite.SQLiteCommand("select SUM(multi1) FROM DBqsos where band='80M' ", Connc4)
            If Not IsDBNull(Commandc11.ExecuteScalar) AndAlso Commandc11.ExecuteScalar IsNot Nothing AndAlso Not Commandc11.ExecuteScalar.ToString.Trim = String.Empty Then
                DataGridView2.Rows(2).Cells(2).Value = Commandc11.ExecuteScalar
            Else
                DataGridView2.Rows(2).Cells(2).Value = String.Empty
            End If
            Dim Commandc12 As New SQLite.SQLiteCommand("select SUM(multi1) FROM DBqsos where band='15M' ", Connc4)
            If Not IsDBNull(Commandc12.ExecuteScalar) AndAlso Commandc12.ExecuteScalar IsNot Nothing AndAlso Not Commandc12.ExecuteScalar.ToString.Trim = String.Empty Then
                DataGridView2.Rows(2).Cells(5).Value = Commandc12.ExecuteScalar
            Else
                DataGridView2.Rows(2).Cells(5).Value = String.Empty
            End If
            Dim Commandc13 As New SQLite.SQLiteCommand("select SUM(multi1) FROM DBqsos where band='10M' ", Connc4)
            If Not IsDBNull(Commandc13.ExecuteScalar) AndAlso Commandc13.ExecuteScalar IsNot Nothing AndAlso Not Commandc13.ExecuteScalar.ToString.Trim = String.Empty Then
                DataGridView2.Rows(2).Cells(6).Value = Commandc13.ExecuteScalar
            Else
                DataGridView2.Rows(2).Cells(6).Value = String.Empty
            End If


            ' The overall multi1 sum lands in column 7, the same column Button5k uses for the
            ' overall point total in this layout.
            Dim Commandc16 As New SQLite.SQLiteCommand("select SUM(multi1) FROM DBqsos ", Connc4)
            If Not IsDBNull(Commandc16.ExecuteScalar) AndAlso Commandc16.ExecuteScalar IsNot Nothing AndAlso Not Commandc16.ExecuteScalar.ToString.Trim = String.Empty Then
                DataGridView2.Rows(2).Cells(7).Value = Commandc16.ExecuteScalar
            Else
                DataGridView2.Rows(2).Cells(7).Value = String.Empty
            End If
            ' Reached only when every query in this branch returned without an exception.
            Connc4.Close()
        End If
    End Sub
End Class
