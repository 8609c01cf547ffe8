' Fills two rows of DataGridView2 with contest figures read from SQLite: row index 3 gets the sum
' of the multi2 column of DBqsos for each band and in total, and row index 5 gets dash
' placeholders plus the score stored for the current log. Both methods read the shared fields
' strcallbk and bklogcontest and branch on contestnx. That test picks either the VHF layout, with
' bands in cells 1 to 8 and the total in cell 9, or the shorter layout, with bands in cells 1 to 6
' and the total in cell 7. Each method opens and disposes its own connection, and neither reads
' anything the other writes.
Imports System.Data.OleDb
Imports System
Imports System.Threading.Thread
Imports System.Data.SQLite
Imports System.String
Imports System.Math

Partial Public Class FormworkDXcontest
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' The band-to-cell map is fixed: 160M→1, 80M→2, 40M→3, 20M→4, 15M→5, 10M→6, and in the VHF
    ''' layout 6M→7 and 2M→8, with the all-band sum in 9. Queries run in the order 40M, 20M, 160M,
    ''' and so on, but only the cell index decides where each result lands.
    ''' </summary>
    Public Sub Button7k()
        ' This is an exact string comparison. Any other contest name takes the shorter layout in
        ' the Else branch.
        If contestnx = "CQ World Wide VHF Contest" Then
            ' Each log has its own database file: strcallbk names the folder and bklogcontest is
            ' appended to "DB" to form the file name, so a log named X is read from DBX.s3db.
            Dim sourcedata = String.Format("Data Source= C:\BKHAMLOG\contest\{0}\DB{1}.s3db", strcallbk, bklogcontest)
            ' Using disposes the connection even when a query throws. The exception itself still
            ' reaches the caller, and the grid keeps whatever cells were written before it.
            Using sqlqBand As New SQLiteConnection(sourcedata)
            ' The band is matched as exact text such as '40M', so only rows whose band value is
            ' stored in that form are summed into this cell.
            Dim sqlcBand As New SQLiteCommand("select SUM(multi2) FROM DBqsos where band='40M' ", sqlqBand)
            ' A connection created on the line above starts Closed, so this test always reaches
            ' Open; the empty Then arm does nothing.
            If sqlqBand.State = ConnectionState.Open Then
            Else
                sqlqBand.Open()
            End If
            ' SQLite's SUM returns NULL when no row matches the band, and that arrives here as
            ' DBNull, so a band with no contacts shows an empty cell instead of 0. Each
            ' ExecuteScalar call runs the SELECT again, so the test, the trim and the assignment
            ' each query the database.
            If Not IsDBNull(sqlcBand.ExecuteScalar) = True AndAlso Not sqlcBand.ExecuteScalar Is Nothing Then
                Dim check = sqlcBand.ExecuteScalar.ToString.Trim
                ' The trimmed text serves only the emptiness test. Worked example: 40M rows with
                ' multi2 values 1, 0 and 1 sum to 2, and cell 3 of row 3 shows 2.
                If check = String.Empty Then
                    DataGridView2.Rows(3).Cells(3).Value = String.Empty
                Else
                    ' The raw scalar object is stored, not the trimmed string.
                    DataGridView2.Rows(3).Cells(3).Value = sqlcBand.ExecuteScalar
                End If
            Else
                ' Both DBNull and Nothing end here, so a failed lookup blanks the cell instead of
                ' leaving a stale value from an earlier refresh.
                DataGridView2.Rows(3).Cells(3).Value = String.Empty
            End If
            '----------------------------------------
            Dim sqlcBand1 As New SQLiteCommand("select SUM(multi2) FROM DBqsos where band='20M' ", sqlqBand)
            If Not IsDBNull(sqlcBand1.ExecuteScalar) = True AndAlso Not sqlcBand1.ExecuteScalar Is Nothing Then
                Dim check = sqlcBand1.ExecuteScalar.ToString.Trim
                If check = String.Empty Then
                    DataGridView2.Rows(3).Cells(4).Value = String.Empty
                Else
                    DataGridView2.Rows(3).Cells(4).Value = sqlcBand1.ExecuteScalar
                End If
            Else
                DataGridView2.Rows(3).Cells(4).Value = String.Empty
            End If
            '----------------------------------------
            Dim sqlcBand2 As New SQLiteCommand("select SUM(multi2) FROM DBqsos where band='160M' ", sqlqBand)
            ' 160M goes to cell 1, to the left of 40M's cell 3, which keeps the row in band order
            ' from low to high frequency.
            If Not IsDBNull(sqlcBand2.ExecuteScalar) = True AndAlso Not sqlcBand2.ExecuteScalar Is Nothing Then
                Dim check = sqlcBand2.ExecuteScalar.ToString.Trim
                If check = String.Empty Then
                    DataGridView2.Rows(3).Cells(1).Value = String.Empty
                Else
                    DataGridView2.Rows(3).Cells(1).Value = sqlcBand2.ExecuteScalar
                End If
            Else
                DataGridView2.Rows(3).Cells(1).Value = String.Empty
            End If
            '-----------------------------------------------
            Dim sqlcBand3 As New SQLiteCommand("select SUM(multi2) FROM DBqsos where band='80M' ", sqlqBand)
            If Not IsDBNull(sqlcBand3.ExecuteScalar) = True AndAlso Not sqlcBand3.ExecuteScalar Is Nothing Then
                Dim check = sqlcBand3.ExecuteScalar.ToString.Trim
                If check = String.Empty Then
                    DataGridView2.Rows(3).Cells(2).Value = String.Empty
                Else
                    DataGridView2.Rows(3).Cells(2).Value = sqlcBand3.ExecuteScalar
                End If
            Else
                DataGridView2.Rows(3).Cells(2).Value = String.Empty
            End If
            '-----------------------------------------------
            Dim sqlcBand4 As New SQLiteCommand("select SUM(multi2) FROM DBqsos where band='15M' ", sqlqBand)
            If Not IsDBNull(sqlcBand4.ExecuteScalar) = True AndAlso Not sqlcBand4.ExecuteScalar Is Nothing Then
                Dim check = sqlcBand4.ExecuteScalar.ToString.Trim
                If check = String.Empty Then
                    DataGridView2.Rows(3).Cells(5).Value = String.Empty
                Else
                    DataGridView2.Rows(3).Cells(5).Value = sqlcBand4.ExecuteScalar
                End If
            Else
                DataGridView2.Rows(3).Cells(5).Value = String.Empty
            End If
            '-----------------------------------------------
            Dim sqlcBand5 As New SQLiteCommand("select SUM(multi2) FROM DBqsos where band='10M' ", sqlqBand)
            If Not IsDBNull(sqlcBand5.ExecuteScalar) = True AndAlso Not sqlcBand5.ExecuteScalar Is Nothing Then
                Dim check = sqlcBand5.ExecuteScalar.ToString.Trim
                If check = String.Empty Then
                    DataGridView2.Rows(3).Cells(6).Value = String.Empty
                Else
                    DataGridView2.Rows(3).Cells(6).Value = sqlcBand5.ExecuteScalar
                End If
            Else
                DataGridView2.Rows(3).Cells(6).Value = String.Empty
            End If
            '------------------------------------------------
            Dim sqlcBand6 As New SQLiteCommand("select SUM(multi2) FROM DBqsos where band='6M' ", sqlqBand)
            ' 6M uses cell 7 only in this VHF layout; in the other layout cell 7 holds the total.
            If Not IsDBNull(sqlcBand6.ExecuteScalar) = True AndAlso Not sqlcBand6.ExecuteScalar Is Nothing Then
                Dim check = sqlcBand6.ExecuteScalar.ToString.Trim
                If check = String.Empty Then
                    DataGridView2.Rows(3).Cells(7).Value = String.Empty
                Else
                    DataGridView2.Rows(3).Cells(7).Value = sqlcBand6.ExecuteScalar
                End If
            Else
                DataGridView2.Rows(3).Cells(7).Value = String.Empty
            End If
            '------------------------------------------------
            Dim sqlcBand62 As New SQLiteCommand("select SUM(multi2) FROM DBqsos where band='2M' ", sqlqBand)
            ' 2M and cell 8 appear only in this VHF branch.
            If Not IsDBNull(sqlcBand62.ExecuteScalar) = True AndAlso Not sqlcBand62.ExecuteScalar Is Nothing Then
                Dim check = sqlcBand62.ExecuteScalar.ToString.Trim
                If check = String.Empty Then
                    DataGridView2.Rows(3).Cells(8).Value = String.Empty
                Else
                    DataGridView2.Rows(3).Cells(8).Value = sqlcBand62.ExecuteScalar
                End If
            Else
                DataGridView2.Rows(3).Cells(8).Value = String.Empty
            End If
            '------------------------------------------------
            Dim sqlcBand7 As New SQLiteCommand("select SUM(multi2) FROM DBqsos ", sqlqBand)
            ' With no WHERE clause, multi2 is summed over every row, so bands that have no cell of
            ' their own also count. Example: 2 on 40M, 3 on 20M and 1 on a band outside the list
            ' put 6 in cell 9, while the band cells add up to only 5.
            If Not IsDBNull(sqlcBand7.ExecuteScalar) = True AndAlso Not sqlcBand7.ExecuteScalar Is Nothing Then
                Dim check = sqlcBand7.ExecuteScalar.ToString.Trim
                If check = String.Empty Then
                    DataGridView2.Rows(3).Cells(9).Value = String.Empty
                Else
                    DataGridView2.Rows(3).Cells(9).Value = sqlcBand7.ExecuteScalar
                End If
            Else
                DataGridView2.Rows(3).Cells(9).Value = String.Empty
            End If
            ' End Using disposes the connection right after this explicit Close.
            sqlqBand.Close()
            End Using
        Else
            '------------------------------------------------
            Dim sourcedata = String.Format("Data Source= C:\BKHAMLOG\contest\{0}\DB{1}.s3db", strcallbk, bklogcontest)
            ' Same database and queries without 6M and 2M. Cells 8 and 9 of row 3 are never
            ' written here, so they keep whatever values they already held.
            Using sqlqBand As New SQLiteConnection(sourcedata)
            Dim sqlcBand As New SQLiteCommand("select SUM(multi2) FROM DBqsos where band='40M' ", sqlqBand)
            If sqlqBand.State = ConnectionState.Open Then
            Else
                sqlqBand.Open()
            End If
            ' Same NULL-or-Nothing test as the VHF branch, so an empty band again shows an empty
            ' cell.
            If Not IsDBNull(sqlcBand.ExecuteScalar) = True AndAlso Not sqlcBand.ExecuteScalar Is Nothing Then
                Dim check = sqlcBand.ExecuteScalar.ToString.Trim
                If check = String.Empty Then
                    DataGridView2.Rows(3).Cells(3).Value = String.Empty
                Else
                    DataGridView2.Rows(3).Cells(3).Value = sqlcBand.ExecuteScalar
                End If
            Else
                DataGridView2.Rows(3).Cells(3).Value = String.Empty
            End If
            '----------------------------------------
            Dim sqlcBand1 As New SQLiteCommand("select SUM(multi2) FROM DBqsos where band='20M' ", sqlqBand)
            If Not IsDBNull(sqlcBand1.ExecuteScalar) = True AndAlso Not sqlcBand1.ExecuteScalar Is Nothing Then
                Dim check = sqlcBand1.ExecuteScalar.ToString.Trim
                If check = String.Empty Then
                    DataGridView2.Rows(3).Cells(4).Value = String.Empty
                Else
                    DataGridView2.Rows(3).Cells(4).Value = sqlcBand1.ExecuteScalar
                End If
            Else
                DataGridView2.Rows(3).Cells(4).Value = String.Empty
            End If
            '----------------------------------------
            Dim sqlcBand2 As New SQLiteCommand("select SUM(multi2) FROM DBqsos where band='160M' ", sqlqBand)
            If Not IsDBNull(sqlcBand2.ExecuteScalar) = True AndAlso Not sqlcBand2.ExecuteScalar Is Nothing Then
                Dim check = sqlcBand2.ExecuteScalar.ToString.Trim
                If check = String.Empty Then
                    DataGridView2.Rows(3).Cells(1).Value = String.Empty
                Else
                    DataGridView2.Rows(3).Cells(1).Value = sqlcBand2.ExecuteScalar
                End If
            Else
                DataGridView2.Rows(3).Cells(1).Value = String.Empty
            End If
            '-----------------------------------------------
            Dim sqlcBand3 As New SQLiteCommand("select SUM(multi2) FROM DBqsos where band='80M' ", sqlqBand)
            If Not IsDBNull(sqlcBand3.ExecuteScalar) = True AndAlso Not sqlcBand3.ExecuteScalar Is Nothing Then
                Dim check = sqlcBand3.ExecuteScalar.ToString.Trim
                If check = String.Empty Then
                    DataGridView2.Rows(3).Cells(2).Value = String.Empty
                Else
                    DataGridView2.Rows(3).Cells(2).Value = sqlcBand3.ExecuteScalar
                End If
            Else
                DataGridView2.Rows(3).Cells(2).Value = String.Empty
            End If
            '-----------------------------------------------
            Dim sqlcBand4 As New SQLiteCommand("select SUM(multi2) FROM DBqsos where band='15M' ", sqlqBand)
            If Not IsDBNull(sqlcBand4.ExecuteScalar) = True AndAlso Not sqlcBand4.ExecuteScalar Is Nothing Then
                Dim check = sqlcBand4.ExecuteScalar.ToString.Trim
                If check = String.Empty Then
                    DataGridView2.Rows(3).Cells(5).Value = String.Empty
                Else
                    DataGridView2.Rows(3).Cells(5).Value = sqlcBand4.ExecuteScalar
                End If
            Else
                DataGridView2.Rows(3).Cells(5).Value = String.Empty
            End If
            '-----------------------------------------------
            Dim sqlcBand5 As New SQLiteCommand("select SUM(multi2) FROM DBqsos where band='10M' ", sqlqBand)
            If Not IsDBNull(sqlcBand5.ExecuteScalar) = True AndAlso Not sqlcBand5.ExecuteScalar Is Nothing Then
                Dim check = sqlcBand5.ExecuteScalar.ToString.Trim
                If check = String.Empty Then
                    DataGridView2.Rows(3).Cells(6).Value = String.Empty
                Else
                    DataGridView2.Rows(3).Cells(6).Value = sqlcBand5.ExecuteScalar
                End If
            Else
                DataGridView2.Rows(3).Cells(6).Value = String.Empty
            End If
            '------------------------------------------------
            Dim sqlcBand6 As New SQLiteCommand("select SUM(multi2) FROM DBqsos ", sqlqBand)
            ' This unfiltered total goes into cell 7, the column that holds 6M in the VHF layout,
            ' so the two layouts give the same cell index different meanings.
            If Not IsDBNull(sqlcBand6.ExecuteScalar) = True AndAlso Not sqlcBand6.ExecuteScalar Is Nothing Then
                Dim check = sqlcBand6.ExecuteScalar.ToString.Trim
                If check = String.Empty Then
                    DataGridView2.Rows(3).Cells(7).Value = String.Empty
                Else
                    DataGridView2.Rows(3).Cells(7).Value = sqlcBand6.ExecuteScalar
                End If
            Else
                DataGridView2.Rows(3).Cells(7).Value = String.Empty
            End If
            sqlqBand.Close()
            End Using
        End If
    End Sub

    ''' <summary>
    ''' Only the total column of row index 5 gets a real value: the score stored for this log in a
    ''' settings table, not a figure computed from the QSO rows. Every band column shows a dash.
    ''' </summary>
    Public Sub Button8k()
        ' Same contest test as Button7k, so the score lands in the same total column that row 3
        ' uses.
        If contestnx = "CQ World Wide VHF Contest" Then
            ' Dashes are written before the database is opened, so the band cells are already set
            ' if the score lookup throws.
            DataGridView2.Rows(5).Cells(3).Value = "-"
            DataGridView2.Rows(5).Cells(4).Value = "-"
            DataGridView2.Rows(5).Cells(1).Value = "-"
            DataGridView2.Rows(5).Cells(2).Value = "-"
            DataGridView2.Rows(5).Cells(5).Value = "-"
            DataGridView2.Rows(5).Cells(6).Value = "-"
            DataGridView2.Rows(5).Cells(7).Value = "-"
            DataGridView2.Rows(5).Cells(8).Value = "-"
            ' Unlike Button7k, this reads one shared database per call sign, not the per-log file;
            ' bklogcontest is the lookup key here instead of part of the file name.
            Dim sourcedata = String.Format("Data Source= C:\BKHAMLOG\contest\{0}\DBDXContest.s3db", strcallbk)
            Using sqlqBand As New SQLiteConnection(sourcedata)
            ' The log name is passed as a bound parameter, so quotes in it need no escaping in the
            ' SQL text.
            Dim sqlcBand As New SQLiteCommand("select score FROM DBSetting where contestnyear=@contestnyear ", sqlqBand)
            ' If() replaces a Nothing bklogcontest with String.Empty, so the parameter never
            ' carries Nothing.
            sqlcBand.Parameters.AddWithValue("@contestnyear", If(bklogcontest, String.Empty))
            If sqlqBand.State = ConnectionState.Open Then
            Else
                sqlqBand.Open()
            End If
            ' ExecuteScalar returns the score of the first matching row. When no row matches it
            ' returns Nothing, and a NULL score gives DBNull, so both cases fall through to a
            ' dash. Example: a stored score of 1250 makes cell 9 show 1250.
            If Not IsDBNull(sqlcBand.ExecuteScalar) = True AndAlso Not sqlcBand.ExecuteScalar Is Nothing Then
                Dim check = sqlcBand.ExecuteScalar.ToString.Trim
                If check = String.Empty Then
                    ' A dash is used here, not the empty string that Button7k uses, so row 5 reads
                    ' as all dashes when no score is stored.
                    DataGridView2.Rows(5).Cells(9).Value = "-"
                Else
                    DataGridView2.Rows(5).Cells(9).Value = sqlcBand.ExecuteScalar
                End If
            Else
                DataGridView2.Rows(5).Cells(9).Value = "-"
            End If
            sqlqBand.Close()
            End Using
        Else
            ' In this layout only cells 1 to 6 get dashes. Cell 7 receives the score, and cells 8
            ' and 9 are not written.
            DataGridView2.Rows(5).Cells(3).Value = "-"
            DataGridView2.Rows(5).Cells(4).Value = "-"
            DataGridView2.Rows(5).Cells(1).Value = "-"
            DataGridView2.Rows(5).Cells(2).Value = "-"
            DataGridView2.Rows(5).Cells(5).Value = "-"
            DataGridView2.Rows(5).Cells(6).Value = "-"
            Dim sourcedata = String.Format("Data Source= C:\BKHAMLOG\contest\{0}\DBDXContest.s3db", strcallbk)
            Using sqlqBand As New SQLiteConnection(sourcedata)
            Dim sqlcBand As New SQLiteCommand("select score FROM DBSetting where contestnyear=@contestnyear ", sqlqBand)
            ' Same Nothing-to-empty substitution as in the VHF branch, so both layouts look up the
            ' score with the same key.
            sqlcBand.Parameters.AddWithValue("@contestnyear", If(bklogcontest, String.Empty))
            If sqlqBand.State = ConnectionState.Open Then
            Else
                sqlqBand.Open()
            End If
            ' Same test as the VHF branch: a missing row or a NULL score shows "-".
            If Not IsDBNull(sqlcBand.ExecuteScalar) = True AndAlso Not sqlcBand.ExecuteScalar Is Nothing Then
                Dim check = sqlcBand.ExecuteScalar.ToString.Trim
                If check = String.Empty Then
                    DataGridView2.Rows(5).Cells(7).Value = "-"
                Else
                    ' The score goes into cell 7, the same cell where Button7k's shorter layout
                    ' puts the multi2 total for row 3.
                    DataGridView2.Rows(5).Cells(7).Value = sqlcBand.ExecuteScalar
                End If
            Else
                DataGridView2.Rows(5).Cells(7).Value = "-"
            End If
            ' End Using disposes the connection after this Close, as in the VHF branch.
            sqlqBand.Close()
            End Using
        End If
    End Sub

End Class
