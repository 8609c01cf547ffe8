' Loads every logged call sign and its country from the log table into a grid, newest QSO first,
' when the file from GetSavePath exists. A button then re-derives each row's country by passing
' the call sign to a late-bound call-sign parser and writes it back with a parameterised UPDATE.
' The load handler must run first, because it creates the parser and prepares the command that
' AddData reuses for each row. All updates share one connection and one transaction, committed
' after the loop, and closing the form disposes the command and connection.
Imports System.Data.SQLite
Imports System.IO

Public Class FormcheckCountry
    ''' <summary>
    ''' The same strcallbk value names both the database file and the DB table inside it.
    ''' </summary>
    Private ReadOnly cnsss As New SQLiteConnection(String.Format("Data Source= C:\BKHAMLOG\DB{0}.s3db", strcallbk))
    Private ReadOnly cmdInsert As New SQLiteCommand(String.Empty, cnsss)
    Private InsertedCount As Integer = 0
    Private ReadOnly R As New ResizeControls()
    Private CallParser As CallPars.CallsignParser

    Private Sub FormMain_HandleCreated(sender As Object, e As EventArgs) Handles Me.HandleCreated
        R.Container = Me
    End Sub

    Private Sub FormMain_Resize(sender As Object, e As EventArgs) Handles Me.Resize
        R.ad()
    End Sub

    Private Sub Button3_Click(sender As Object, e As EventArgs) Handles Button3.Click
        ProgressBar1.Maximum = DataGridView1.Rows.Count - 0
        If cnsss.State <> ConnectionState.Open Then cnsss.Open()
        FormDXclustbk.Button3.PerformClick()
        Dim iCount As Integer = 0

        ' Binding the transaction to the reused command puts every ExecuteNonQuery in AddData
        ' inside it, so nothing is stored until Commit.
        Using cmd2 = cnsss.BeginTransaction()
            cmdInsert.Transaction = cmd2
            For Each row As DataGridViewRow In DataGridView1.Rows
                ProgressBar1.Value = iCount
                ' The label is set before AddData increments the counter, so it lags by one: while
                ' the third row is processed it shows 2.
                Label6.Text = CStr(InsertedCount)
                AddData(iCount)
                iCount += 1
            Next
            cmd2.Commit()
        End Using
        MsgBox(String.Format(" QSOs UPDATE ", vbNewLine))
        If CheckInternetConnection() = True Then FormDXclustbk.cmdConnect.PerformClick()
        Me.Close()
    End Sub

    Private Sub AddData(ByVal i As Integer)
        Debug.Print(String.Format("{0} | Start Add :{1:mm:ssss}", i, Now))
        Button3.Enabled = False
        Dim info As CallPars.PrefixInfo
        Dim country As String = String.Empty
        Dim Temp1 As String = String.Empty
        ' The whole callsign goes to the parser.
        CallParser.Callsign = Convert.ToString(DataGridView1.Rows(i).Cells(0).Value)
        ' Each hit overwrites country, so the last hit's Territory is written; with zero hits the
        ' empty string is stored.
        For j As Integer = 0 To CallParser.HitCount - 1
            info = CallParser.Item(j)
            Temp1 = String.Format("{0}Lat={1}  Lon={2}    Prefix={3}    Territory={4} / Province={5} / City={6}{7}",
                                  Temp1, info.Latitude, info.Longitude, info.Prefix, info.Territory, info.Province,
                                  info.City, vbNewLine)
            country = info.Territory
        Next

        ' The UPDATE matches on the exact call-sign text, so duplicate log rows for one call are
        ' all set each time.
        cmdInsert.Parameters("@country").Value = CType(country, String)
        cmdInsert.Parameters("@CALLop").Value = CType(DataGridView1.Rows(i).Cells(0).Value, String)
        cmdInsert.ExecuteNonQuery()
        ' Lets the progress bar and label repaint during the long loop.
        Application.DoEvents()
        InsertedCount += 1
    End Sub

    Private Sub FormcheckCountry_Load(sender As Object, e As EventArgs) Handles MyBase.Load

        Dim X As String = GetSavePath()
        If File.Exists(X) Then
            CallParser = CreateObject("CallPars.CallsignParser", "")
            CallParser.PrefixFile = "C:\bklogdata\prefix.lst"
            ' Parameters are added once here and only their values change per row.
            cmdInsert.CommandText = String.Format("UPDATE DB{0} SET country=@country WHERE CALLop=@CALLop ", strcallbk)
            cmdInsert.Parameters.Clear()
            cmdInsert.Parameters.Add("@country", DbType.AnsiStringFixedLength)
            cmdInsert.Parameters.Add("@CALLop", DbType.AnsiStringFixedLength)
            Dim Sql As String = String.Format("select CALLop,country FROM DB{0} order by qso_date DESC , timek desc", strcallbk)
            Using da As New SQLiteDataAdapter(Sql, cnsss)
                Dim ds As New DataSet()
                da.Fill(ds, String.Format("DB{0}", strcallbk))
                DataGridView1.DataSource = ds.Tables(String.Format("DB{0}", strcallbk)).DefaultView
                With DataGridView1
                    .RowHeadersVisible = False
                    .Columns(0).HeaderCell.Value = "Call Sign"
                    .Columns(0).Width = "100"
                    .Columns(1).HeaderCell.Value = " Country"
                    .Columns(1).Width = "100"
                End With
            End Using
        End If
    End Sub

    Private Sub FormcheckCountry_FormClosed(sender As Object, e As FormClosedEventArgs) Handles Me.FormClosed
        cmdInsert.Dispose()
        cnsss.Dispose()
    End Sub
End Class
