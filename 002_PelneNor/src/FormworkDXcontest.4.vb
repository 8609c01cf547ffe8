' Fills row 4 of DataGridView2 with the total logged time per band for one contest log, read from
' a SQLite file whose name is built from AllMod.strcallbk and bklogcontest. Button9k picks the
' band set from contestnx: the "CQ World Wide VHF Contest" branch writes 160M, 80M, 40M, 20M, 15M,
' 10M, 6M and 2M into cells 1 to 8 and the all-band total into cell 9, while any other contest
' writes 160M to 10M into cells 1 to 6 and the total into cell 7. Each branch creates one
' connection, opens it before its first query and closes it in Finally. Every cell it touches ends
' up holding either an HH:MM:SS string or empty.
Partial Public Class FormworkDXcontest
    Inherits System.Windows.Forms.Form

    'Nap Database lưu nhat ky dx contest


    Sub Button9k()
        ' Only an exact match on this text takes the VHF branch; any other value, Nothing
        ' included, goes to the Else branch.
        If contestnx = "CQ World Wide VHF Contest" Then
            '---------get info 

            Dim strsqlcontest As String = String.Format("Data Source= C:\BKHAMLOG\contest\{0}\DB{1}.s3db", AllMod.strcallbk, bklogcontest)  'table all contest save data *database = strcallbk*
            ' Creating the connection and its commands does not open the file; the Open comes just
            ' before the first ExecuteScalar below.
            Dim ketnoicontest As New SQLite.SQLiteConnection(strsqlcontest)
            Try

            ' Each band query converts every txttime to seconds with STRFTIME('%s'), sums them and
            ' formats the sum back as HH:MM:SS. The hours count the whole sum, less the date that a
            ' time with no date takes, so a sum of 90000 seconds shows as 25:00:00.
            Dim truymcc40 As New SQLite.SQLiteCommand("select printf('%02d', SUM(STRFTIME('%s',txttime) - STRFTIME('%s','00:00')) / 3600) || STRFTIME(':%M:%S', SUM(STRFTIME('%s',txttime)), 'unixepoch') FROM DBqsos where band='40M' ", ketnoicontest)
            ' The Open must run before any ExecuteScalar, and the State check leaves an already
            ' open connection as it is, though one created just above starts closed.
            If Not (ketnoicontest.State = ConnectionState.Open) Then
                ketnoicontest.Open()
            End If
            ' When no row has band '40M', SUM gives NULL, both the hour part and the minute-second
            ' part become NULL, and NULL joined with || stays NULL, so ExecuteScalar returns
            ' DBNull and the Else branch blanks the cell. Each ExecuteScalar call here runs the
            ' query again on the open connection.
            If IsDBNull(truymcc40.ExecuteScalar) = False AndAlso truymcc40.ExecuteScalar IsNot Nothing Then
                ' A result that trims to nothing also clears the cell, so whitespace is never
                ' written into the grid.
                If truymcc40.ExecuteScalar.ToString.Trim = String.Empty Then
                    DataGridView2.Rows(4).Cells(3).Value = String.Empty
                Else
                    ' The scalar object itself is stored. For rows with txttime '01:00:00' and
                    ' '01:15:30', the sum is 8130 seconds, the integer division gives 2 hours, and
                    ' the minute-second part reads :15:30, so the cell shows 02:15:30. The raw sum
                    ' still carries each row's date, but every date adds whole days of 86400
                    ' seconds, so its minutes and seconds match those of the time-only sum.
                    DataGridView2.Rows(4).Cells(3).Value = truymcc40.ExecuteScalar
                End If
            Else : DataGridView2.Rows(4).Cells(3).Value = String.Empty
            End If
            ' This and the later band queries rely on the connection opened above, so they must
            ' stay after the Open call.
            Dim truymcc20 As New SQLite.SQLiteCommand("select printf('%02d', SUM(STRFTIME('%s',txttime) - STRFTIME('%s','00:00')) / 3600) || STRFTIME(':%M:%S', SUM(STRFTIME('%s',txttime)), 'unixepoch') FROM DBqsos where band='20M' ", ketnoicontest)
            If IsDBNull(truymcc20.ExecuteScalar) = False AndAlso truymcc20.ExecuteScalar IsNot Nothing Then
                If truymcc20.ExecuteScalar.ToString.Trim = String.Empty Then
                    DataGridView2.Rows(4).Cells(4).Value = String.Empty
                Else
                    DataGridView2.Rows(4).Cells(4).Value = truymcc20.ExecuteScalar
                End If
            Else
                DataGridView2.Rows(4).Cells(4).Value = String.Empty
            End If
            ' Cells follow the grid's band order, not the order of the queries: 160M goes to cell
            ' 1 and 80M to cell 2 even though 40M and 20M are read first.
            Dim truymcc160 As New SQLite.SQLiteCommand("select printf('%02d', SUM(STRFTIME('%s',txttime) - STRFTIME('%s','00:00')) / 3600) || STRFTIME(':%M:%S', SUM(STRFTIME('%s',txttime)), 'unixepoch') FROM DBqsos where band='160M' ", ketnoicontest)
            If IsDBNull(truymcc160.ExecuteScalar) = False AndAlso truymcc160.ExecuteScalar IsNot Nothing Then
                If truymcc160.ExecuteScalar.ToString.Trim = String.Empty Then
                    DataGridView2.Rows(4).Cells(1).Value = String.Empty
                Else
                    DataGridView2.Rows(4).Cells(1).Value = truymcc160.ExecuteScalar
                End If
            Else
                DataGridView2.Rows(4).Cells(1).Value = String.Empty
            End If

            Dim truymcc80 As New SQLite.SQLiteCommand("select printf('%02d', SUM(STRFTIME('%s',txttime) - STRFTIME('%s','00:00')) / 3600) || STRFTIME(':%M:%S', SUM(STRFTIME('%s',txttime)), 'unixepoch') FROM DBqsos where band='80M' ", ketnoicontest)
            If IsDBNull(truymcc80.ExecuteScalar) = False AndAlso truymcc80.ExecuteScalar IsNot Nothing Then
                If truymcc80.ExecuteScalar.ToString.Trim = String.Empty Then
                    DataGridView2.Rows(4).Cells(2).Value = String.Empty
                Else
                    DataGridView2.Rows(4).Cells(2).Value = truymcc80.ExecuteScalar
                End If
            Else
                DataGridView2.Rows(4).Cells(2).Value = String.Empty
            End If

            Dim truymcc15 As New SQLite.SQLiteCommand("select printf('%02d', SUM(STRFTIME('%s',txttime) - STRFTIME('%s','00:00')) / 3600) || STRFTIME(':%M:%S', SUM(STRFTIME('%s',txttime)), 'unixepoch') FROM DBqsos where band='15M' ", ketnoicontest)
            If IsDBNull(truymcc15.ExecuteScalar) = False AndAlso truymcc15.ExecuteScalar IsNot Nothing Then
                If truymcc15.ExecuteScalar.ToString.Trim = String.Empty Then
                    DataGridView2.Rows(4).Cells(5).Value = String.Empty
                Else
                    DataGridView2.Rows(4).Cells(5).Value = truymcc15.ExecuteScalar
                End If
            Else
                DataGridView2.Rows(4).Cells(5).Value = String.Empty
            End If
            Dim truymcc10 As New SQLite.SQLiteCommand("select printf('%02d', SUM(STRFTIME('%s',txttime) - STRFTIME('%s','00:00')) / 3600) || STRFTIME(':%M:%S', SUM(STRFTIME('%s',txttime)), 'unixepoch') FROM DBqsos where band='10M' ", ketnoicontest)
            If IsDBNull(truymcc10.ExecuteScalar) = False AndAlso truymcc10.ExecuteScalar IsNot Nothing Then
                If truymcc10.ExecuteScalar.ToString.Trim = String.Empty Then
                    DataGridView2.Rows(4).Cells(6).Value = String.Empty
                Else
                    DataGridView2.Rows(4).Cells(6).Value = truymcc10.ExecuteScalar
                End If
            Else
                DataGridView2.Rows(4).Cells(6).Value = String.Empty
            End If
            ' 6M and 2M are queried only in the VHF branch, and they land in cells 7 and 8.
            Dim truymcc6 As New SQLite.SQLiteCommand("select printf('%02d', SUM(STRFTIME('%s',txttime) - STRFTIME('%s','00:00')) / 3600) || STRFTIME(':%M:%S', SUM(STRFTIME('%s',txttime)), 'unixepoch') FROM DBqsos where band='6M' ", ketnoicontest)
            If IsDBNull(truymcc6.ExecuteScalar) = False AndAlso truymcc6.ExecuteScalar IsNot Nothing Then
                If truymcc6.ExecuteScalar.ToString.Trim = String.Empty Then
                    DataGridView2.Rows(4).Cells(7).Value = String.Empty
                Else
                    DataGridView2.Rows(4).Cells(7).Value = truymcc6.ExecuteScalar
                End If
            Else
                DataGridView2.Rows(4).Cells(7).Value = String.Empty
            End If

            Dim truymcc2 As New SQLite.SQLiteCommand("select printf('%02d', SUM(STRFTIME('%s',txttime) - STRFTIME('%s','00:00')) / 3600) || STRFTIME(':%M:%S', SUM(STRFTIME('%s',txttime)), 'unixepoch') FROM DBqsos where band='2M' ", ketnoicontest)
            If IsDBNull(truymcc2.ExecuteScalar) = False AndAlso truymcc2.ExecuteScalar IsNot Nothing Then
                If truymcc2.ExecuteScalar.ToString.Trim = String.Empty Then
                    DataGridView2.Rows(4).Cells(8).Value = String.Empty
                Else
                    DataGridView2.Rows(4).Cells(8).Value = truymcc2.ExecuteScalar
                End If
            Else
                DataGridView2.Rows(4).Cells(8).Value = String.Empty
            End If
            ' With no WHERE clause the total counts rows of every band, including bands not listed
            ' above, so it can exceed the sum of the band cells shown.
            Dim truymccall As New SQLite.SQLiteCommand("select printf('%02d', SUM(STRFTIME('%s',txttime) - STRFTIME('%s','00:00')) / 3600) || STRFTIME(':%M:%S', SUM(STRFTIME('%s',txttime)), 'unixepoch') FROM DBqsos ", ketnoicontest)
            If IsDBNull(truymccall.ExecuteScalar) = False AndAlso truymccall.ExecuteScalar IsNot Nothing Then
                If truymccall.ExecuteScalar.ToString.Trim = String.Empty Then
                    DataGridView2.Rows(4).Cells(9).Value = String.Empty
                Else
                    DataGridView2.Rows(4).Cells(9).Value = truymccall.ExecuteScalar
                End If
            Else
                DataGridView2.Rows(4).Cells(9).Value = String.Empty
            End If


            Finally
                ' Close runs even when Open or a query throws. With no Catch, the exception still
                ' leaves the method, and cells written before the failure keep their new values.
                ketnoicontest.Close()
            End Try

        Else
            '---------get info 

            Dim strsqlcontest As String = String.Format("Data Source= C:\BKHAMLOG\contest\{0}\DB{1}.s3db", AllMod.strcallbk, bklogcontest)  'table all contest save data *database = strcallbk*
            ' The same database file and connection handling as the VHF branch; only the band list
            ' and the total's cell differ.
            Dim ketnoicontest As New SQLite.SQLiteConnection(strsqlcontest)
            Try

            Dim truymcc40 As New SQLite.SQLiteCommand("select printf('%02d', SUM(STRFTIME('%s',txttime) - STRFTIME('%s','00:00')) / 3600) || STRFTIME(':%M:%S', SUM(STRFTIME('%s',txttime)), 'unixepoch') FROM DBqsos where band='40M' ", ketnoicontest)
            ' As in the VHF branch, the connection is opened only after the first command exists
            ' but before that command executes.
            If Not (ketnoicontest.State = ConnectionState.Open) Then
                ketnoicontest.Open()
            End If
            If IsDBNull(truymcc40.ExecuteScalar) = False AndAlso truymcc40.ExecuteScalar IsNot Nothing Then
                If truymcc40.ExecuteScalar.ToString.Trim = String.Empty Then
                    DataGridView2.Rows(4).Cells(3).Value = String.Empty
                Else
                    DataGridView2.Rows(4).Cells(3).Value = truymcc40.ExecuteScalar
                End If
            Else : DataGridView2.Rows(4).Cells(3).Value = String.Empty
            End If
            Dim truymcc20 As New SQLite.SQLiteCommand("select printf('%02d', SUM(STRFTIME('%s',txttime) - STRFTIME('%s','00:00')) / 3600) || STRFTIME(':%M:%S', SUM(STRFTIME('%s',txttime)), 'unixepoch') FROM DBqsos where band='20M' ", ketnoicontest)
            If IsDBNull(truymcc20.ExecuteScalar) = False AndAlso truymcc20.ExecuteScalar IsNot Nothing Then
                If truymcc20.ExecuteScalar.ToString.Trim = String.Empty Then
                    DataGridView2.Rows(4).Cells(4).Value = String.Empty
                Else
                    DataGridView2.Rows(4).Cells(4).Value = truymcc20.ExecuteScalar
                End If
            Else
                DataGridView2.Rows(4).Cells(4).Value = String.Empty
            End If
            Dim truymcc160 As New SQLite.SQLiteCommand("select printf('%02d', SUM(STRFTIME('%s',txttime) - STRFTIME('%s','00:00')) / 3600) || STRFTIME(':%M:%S', SUM(STRFTIME('%s',txttime)), 'unixepoch') FROM DBqsos where band='160M' ", ketnoicontest)
            If IsDBNull(truymcc160.ExecuteScalar) = False AndAlso truymcc160.ExecuteScalar IsNot Nothing Then
                If truymcc160.ExecuteScalar.ToString.Trim = String.Empty Then
                    DataGridView2.Rows(4).Cells(1).Value = String.Empty
                Else
                    DataGridView2.Rows(4).Cells(1).Value = truymcc160.ExecuteScalar
                End If
            Else
                DataGridView2.Rows(4).Cells(1).Value = String.Empty
            End If

            ' The same NULL-to-empty rule holds for each band here: a band with no rows leaves its
            ' cell empty rather than showing 00:00:00.
            Dim truymcc80 As New SQLite.SQLiteCommand("select printf('%02d', SUM(STRFTIME('%s',txttime) - STRFTIME('%s','00:00')) / 3600) || STRFTIME(':%M:%S', SUM(STRFTIME('%s',txttime)), 'unixepoch') FROM DBqsos where band='80M' ", ketnoicontest)
            If IsDBNull(truymcc80.ExecuteScalar) = False AndAlso truymcc80.ExecuteScalar IsNot Nothing Then
                If truymcc80.ExecuteScalar.ToString.Trim = String.Empty Then
                    DataGridView2.Rows(4).Cells(2).Value = String.Empty
                Else
                    DataGridView2.Rows(4).Cells(2).Value = truymcc80.ExecuteScalar
                End If
            Else
                DataGridView2.Rows(4).Cells(2).Value = String.Empty
            End If

            Dim truymcc15 As New SQLite.SQLiteCommand("select printf('%02d', SUM(STRFTIME('%s',txttime) - STRFTIME('%s','00:00')) / 3600) || STRFTIME(':%M:%S', SUM(STRFTIME('%s',txttime)), 'unixepoch') FROM DBqsos where band='15M' ", ketnoicontest)
            If IsDBNull(truymcc15.ExecuteScalar) = False AndAlso truymcc15.ExecuteScalar IsNot Nothing Then
                If truymcc15.ExecuteScalar.ToString.Trim = String.Empty Then
                    DataGridView2.Rows(4).Cells(5).Value = String.Empty
                Else
                    DataGridView2.Rows(4).Cells(5).Value = truymcc15.ExecuteScalar
                End If
            Else
                DataGridView2.Rows(4).Cells(5).Value = String.Empty
            End If
            Dim truymcc10 As New SQLite.SQLiteCommand("select printf('%02d', SUM(STRFTIME('%s',txttime) - STRFTIME('%s','00:00')) / 3600) || STRFTIME(':%M:%S', SUM(STRFTIME('%s',txttime)), 'unixepoch') FROM DBqsos where band='10M' ", ketnoicontest)
            If IsDBNull(truymcc10.ExecuteScalar) = False AndAlso truymcc10.ExecuteScalar IsNot Nothing Then
                If truymcc10.ExecuteScalar.ToString.Trim = String.Empty Then
                    DataGridView2.Rows(4).Cells(6).Value = String.Empty
                Else
                    DataGridView2.Rows(4).Cells(6).Value = truymcc10.ExecuteScalar
                End If
            Else
                DataGridView2.Rows(4).Cells(6).Value = String.Empty
            End If


            ' Here the all-band total goes into cell 7, the cell the VHF branch uses for 6M. This
            ' branch does not touch cells 8 and 9, so they keep whatever they held before.
            Dim truymccall As New SQLite.SQLiteCommand("select printf('%02d', SUM(STRFTIME('%s',txttime) - STRFTIME('%s','00:00')) / 3600) || STRFTIME(':%M:%S', SUM(STRFTIME('%s',txttime)), 'unixepoch') FROM DBqsos ", ketnoicontest)
            If IsDBNull(truymccall.ExecuteScalar) = False AndAlso truymccall.ExecuteScalar IsNot Nothing Then
                If truymccall.ExecuteScalar.ToString.Trim = String.Empty Then
                    DataGridView2.Rows(4).Cells(7).Value = String.Empty
                Else
                    DataGridView2.Rows(4).Cells(7).Value = truymccall.ExecuteScalar
                End If
            Else
                DataGridView2.Rows(4).Cells(7).Value = String.Empty
            End If


            Finally
                ' Each call opens and closes its own connection, so no database state carries from
                ' one call to the next; only the grid cells persist.
                ketnoicontest.Close()
            End Try
        End If

    End Sub

End Class
