' Lists each call sign and stored prefix from the log table, then on the button re-derives each
' call sign's prefix with a COM callsign parser and writes it back. Load prepares the parser, the
' parameterised UPDATE and the grid, so it must run before AddData. The button handler opens the
' shared connection, wraps every update in one transaction and calls AddData once per grid row.
' The connection is closed when the form closes.
Imports System.Data.SQLite
Public Class Formcheck
    Dim InsertedCount As Integer = 0
    Private ReadOnly R As ResizeControls = New ResizeControls
    Private CallParser As CallPars.CallsignParser
    ''' <summary>
    ''' This connection is used only for the updates; Load reads the grid through its own separate
    ''' connection.
    ''' </summary>
    Private Shadows ReadOnly cn As SQLiteConnection = New SQLiteConnection(String.Format("Data Source= C:\BKHAMLOG\DB{0}.s3db", strcallbk))
    Private ReadOnly cmdInsert As SQLiteCommand = New SQLiteCommand(String.Empty, cn)

    Private Sub FormMain_HandleCreated(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.HandleCreated
        R.Container = Me
    End Sub

    Private Sub FormMain_Resize(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Resize
        R.ad()
    End Sub

    Private Sub Button3_Click(sender As System.Object, e As System.EventArgs) Handles Button3.Click
        ProgressBar1.Maximum = DataGridView1.Rows.Count - 0
        If cn.State <> ConnectionState.Open Then
            cn.Open()
        End If
        FormDXclustbk.Button3.PerformClick()
        Dim i As Integer = 0
        ' All row updates share one transaction; if anything throws before Commit, disposing the
        ' uncommitted transaction rolls the updates back.
        Using sqlitetransaction As SQLiteTransaction = cn.BeginTransaction
            cmdInsert.Transaction = sqlitetransaction
            For Each r As DataGridViewRow In DataGridView1.Rows
                ' i runs from 0 to Count - 1, so it stays within Maximum; Label6 shows the count
                ' from before the current row is added.
                ProgressBar1.Value = i
                Label6.Text = InsertedCount
                AddData(i)
                i += 1
            Next
            sqlitetransaction.Commit()
        End Using
        MsgBox(String.Format(" QSOs UPDATE ", vbNewLine))
        If AllMod.CheckInternetConnection = True Then
            FormDXclustbk.cmdConnect.PerformClick()
        Else
            MsgBox("Computer is not connected to the internet !!!")
        End If
        Me.Close()
    End Sub

    Private Sub Formcheck_FormClosed(sender As Object, e As FormClosedEventArgs) Handles Me.FormClosed
        cn.Close()
    End Sub

    Private Sub AddData(i As Integer)
        Debug.Print(String.Format("{0} | Start Add :{1:mm:ssss}", i, Now))
        Button3.Enabled = False
        Dim IntPrefix As Integer
        Dim prefixinfo As CallPars.PrefixInfo
        Dim StrPRefix As String = String.Empty
        Dim tstr As String = String.Empty
        ' The whole callsign goes to the parser.
        CallParser.Callsign = Convert.ToString(DataGridView1.Rows(i).Cells(0).Value)
        ' Only the last hit's prefix survives the loop, e.g. hits with prefixes A then B store B;
        ' with HitCount 0 an empty string is written.
        For IntPrefix = 0 To CallParser.HitCount - 1
            prefixinfo = CallParser(IntPrefix)
            tstr = String.Format("{0}Lat={1}  Lon={2}    Prefix={3}    Territory={4} / Province={5} / City={6}{7}", tstr, prefixinfo.Latitude, prefixinfo.Longitude, prefixinfo.Prefix, prefixinfo.Territory, prefixinfo.Province, prefixinfo.City, vbNewLine)
            StrPRefix = prefixinfo.Prefix
        Next
        cmdInsert.Parameters("@PFX").Value = StrPRefix
        cmdInsert.Parameters("@CALLop").Value = DataGridView1.Rows(i).Cells(0).Value
        ' The WHERE matches on call sign, so every log record with that call sign gets the prefix,
        ' and repeated call signs in the grid rewrite the same records.
        cmdInsert.ExecuteNonQuery()
        ' DoEvents lets the progress bar and label repaint during the long loop; Button3 is
        ' disabled above so the click cannot start again meanwhile.
        Application.DoEvents()
        InsertedCount += 1
    End Sub

    Private Sub Formcheck_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Dim fileName As String = GetSavePath()

        If System.IO.File.Exists(fileName) Then

            ' The parser is created late-bound by its COM ProgID, and only when the file named by
            ' GetSavePath exists.
            CallParser = CreateObject("CallPars.CallsignParser")
            CallParser.PrefixFile = "C:\bklogdata\prefix.lst"

            cmdInsert.CommandText = String.Format("UPDATE DB{0} SET PFX=@PFX WHERE CALLop=@CALLop ", strcallbk)

            cmdInsert.Parameters.Clear()
            cmdInsert.Parameters.Add("@PFX", DbType.AnsiStringFixedLength)
            cmdInsert.Parameters.Add("@CALLop", DbType.AnsiStringFixedLength)

            Using dbconn As New SQLiteConnection(String.Format("Data Source= C:\BKHAMLOG\DB{0}.s3db; version=3;Pooling=True;Synchronous=Off;journal mode=Memory", strcallbk))
                Dim selectSql As String = String.Format("select CALLop,PFX FROM DB{0} order by qso_date DESC , timek desc", strcallbk)
                Using adapter As New SQLiteDataAdapter(selectSql, dbconn)
                    Dim ds = New DataSet()
                    adapter.Fill(ds, String.Format("DB{0}", strcallbk))
                    ' The grid shows the rows newest first; column 0 is the call sign that AddData
                    ' reads by row index.
                    DataGridView1.DataSource = ds.Tables(String.Format("DB{0}", strcallbk)).DefaultView

                    With DataGridView1
                        .RowHeadersVisible = False
                        .Columns(0).HeaderCell.Value = "Call Sign"
                        DataGridView1.Columns(0).Width = "100"
                        .Columns(1).HeaderCell.Value = " Prefix"
                        DataGridView1.Columns(1).Width = "100"
                    End With
                End Using
            End Using
        End If
    End Sub
End Class
