' Exports the QSO log from a per-callsign SQLite database for a date range the user types, either
' as an ADIF file or as a CSV file. Both export buttons run the same parameterised query on the
' table DB + strcallbk and bind the result to DataGridView2. They then read the rows back from the
' grid, so the grid's column order decides which tag or header each value gets. After writing,
' each button counts the matching rows with a second query, reports the count and closes the form.
' The Load handler fills both date boxes with today, and the resize helper R is bound to the form
' once its handle exists.
Imports System.Globalization
Imports System.Text
Imports System.Text.RegularExpressions

Public Class FrmExport
    ReadOnly ver As String = My.Settings.VERSION
    ReadOnly R As ResizeControls = New ResizeControls()

    Private Sub FormMain_HandleCreated(sender As Object, e As EventArgs) Handles Me.HandleCreated
        ' Assigned when the handle is created, so R has its container before the first Resize
        ' reaches AD.
        R.Container = Me
    End Sub

    Private Sub FormMain_Resize(sender As Object, e As EventArgs) Handles Me.Resize
        R.AD()
    End Sub

    Private Sub Button1_Click(sender As Object, e As EventArgs) Handles Button1.Click
        ' Used only in the suggested file name, which is strcallbk followed by the date wrapped in
        ' hyphens.
        Dim DateNow As String = DateTime.Now.ToString("-yyyy-MM-dd-", CultureInfo.GetCultureInfo("en-US"))
        ' The boxes hold yyyy/MM/dd text. Removing the slashes gives yyyyMMdd, the form compared
        ' with DateNumber by BETWEEN, which includes both bounds.
        Dim xstartd As String = Regex.Replace(Startd.Text, "/", String.Empty)
        Dim xEndd As String = Regex.Replace(Endd.Text, "/", String.Empty)

        ' The database file and the table are both named from strcallbk. Fill opens and closes
        ' this connection itself.
        Dim connect As New SQLite.SQLiteConnection("Data Source= " + "C:\BKHAMLOG\" + "DB" + strcallbk + ".s3db")
        ' These 34 columns must stay in the same order as the tag array a below, because the
        ' writer looks up a(col) by the grid column index.
        Dim sql As String = String.Format("SELECT CALLop,bands,modes,Lfullname,station_callsign,dxcc,cqz,ituz,rst_sent,rst_rcvd,lotw_qsl_sent,lotw_qsl_rcvd,eqsl_qsl_sent,eqsl_qsl_rcvd,qsl_sent,qsl_rcvd,qsl_sent_date,country,qth,LAT,LON,GRIDSQUARE,Lqslmgr,PFX,freq,DateNumber,iota,bk_qsl_sent ,time_on,state,operato,nameop,Continent,submode FROM DB{0} WHERE [DateNumber] BETWEEN @startd AND @endd", strcallbk)
        Dim dataadapter As New SQLite.SQLiteDataAdapter(sql, connect)
        dataadapter.SelectCommand.Parameters.AddWithValue("@startd", xstartd)
        dataadapter.SelectCommand.Parameters.AddWithValue("@endd", xEndd)
        Dim ds As New DataSet
        dataadapter.Fill(ds, "DB" + strcallbk)
        DataGridView2.DataSource = ds.Tables(0)
        ' ADIF header fields carry their value length. PELNENOR is 8 characters, matching
        ' <PROGRAMID:8>, and a five-character version gives <PROGRAM VERSION:5>. The <eoh> tag
        ' ends the header.
        Dim Program_Version As String = "<PROGRAMID:8>PELNENOR <PROGRAM VERSION:" & Len(ver) & ">" & ver & vbNewLine & "<eoh>"
        SaveFileDialog1.FileName = strcallbk & DateNow
        SaveFileDialog1.Filter = "ADI files (*.ADI)|*.ADI"
        ' If the dialog is cancelled, nothing is written, but the count message still appears and
        ' the form still closes.
        If SaveFileDialog1.ShowDialog() = DialogResult.OK AndAlso SaveFileDialog1.FileName <> String.Empty Then
            ' File number 1 stays in use until FileClose below.
            FileOpen(1, SaveFileDialog1.FileName, OpenMode.Output)
            PrintLine(1, "ADIF Export from PELNENOR, conforming to ADIF standard specification V 2.00")
            PrintLine(1, Program_Version)

            Dim aly As String = String.Empty
            Dim typ As String
            ' Holds 34 ADIF tag names, indexes 0 to 33, one per selected column. For example,
            ' CALLop maps to CALL, DateNumber to qso_date and Lqslmgr to QSL_VIA.
            Dim a(33) As String
            Dim xcall As String = "CALL"
            Dim xband As String = "band"
            Dim xmode As String = "mode"
            Dim xname As String = "name"
            Dim xstacall As String = "station_callsign"
            Dim xdxcc As String = "dxcc"
            Dim xcqz As String = "cqz"
            Dim xituz As String = "ituz"
            Dim xrsts As String = "rst_sent"
            Dim xrstr As String = "rst_rcvd"
            Dim xlotws As String = "lotw_qsl_sent"
            Dim xlotwr As String = "lotw_qsl_rcvd"
            Dim xeqsls As String = "eqsl_qsl_sent"
            Dim xeqslr As String = "eqsl_qsl_rcvd"
            Dim xqsls As String = "qsl_sent"
            Dim xqslr As String = "qsl_rcvd"
            Dim xqslin As String = "qsl_sent_date"
            Dim xcountry As String = "country"
            Dim xqth As String = "qth"
            Dim xLAT As String = "LAT"
            Dim xLON As String = "LON"
            Dim xGRIDSQUARE As String = "gridsquare"
            Dim xqslmgr As String = "QSL_VIA"
            Dim xpfx As String = "PFX"
            Dim xfreq As String = "freq"
            Dim xDateNumber As String = "qso_date"
            Dim xiota As String = "iota"
            Dim xbk_qsl_sent As String = "bk_qsl_sent"
            Dim xtime_on As String = "time_on"
            Dim xstate As String = "state"
            Dim xoperator As String = "operator"
            Dim xnameop As String = "name"
            Dim xContinent As String = "Continent"
            Dim xsubmode As String = "submode"

            a(0) = xcall
            a(1) = xband
            a(2) = xmode
            a(3) = xname
            a(4) = xstacall
            a(5) = xdxcc
            a(6) = xcqz
            a(7) = xituz
            a(8) = xrsts
            a(9) = xrstr
            a(10) = xlotws
            a(11) = xlotwr
            a(12) = xeqsls
            a(13) = xeqslr
            a(14) = xqsls
            a(15) = xqslr
            a(16) = xqslin
            a(17) = xcountry
            a(18) = xqth
            a(19) = xLAT
            a(20) = xLON
            a(21) = xGRIDSQUARE
            a(22) = xqslmgr
            a(23) = xpfx
            a(24) = xfreq
            a(25) = xDateNumber
            a(26) = xiota
            a(27) = xbk_qsl_sent
            a(28) = xtime_on
            a(29) = xstate
            a(30) = xoperator
            a(31) = xnameop
            a(32) = xContinent
            a(33) = xsubmode
            Dim acell As String
            ' Rows are read from the bound grid, not the DataTable, so the grid's column order is
            ' what pairs each value with a(col).
            For row As Integer = 0 To DataGridView2.RowCount - 1
                For col As Integer = 0 To DataGridView2.ColumnCount - 1
                    Dim value = DataGridView2(col, row).Value

                    If a(col).EndsWith("date") AndAlso IsDate(value) Then
                        ' The date fields (qso_date, qsl_sent_date) are rewritten as yyyyMMdd. Month
                        ' and day are padded to two digits: month 3 gives StrDup(1, "0") & "3" = "03".
                        acell = CStr(Year(CDate(value))) & StrDup(2 - Len(CStr(Month(CDate(value)))), "0") & CStr(Month(CDate(value))) & StrDup(2 - Len(CStr(DateAndTime.Day(CDate(value)))), "0") & CStr(DateAndTime.Day(CDate(value)))
                        value = acell
                    End If

                    ' Comparing the length with 0 leaves out empty and null fields.
                    ' Convert.ToString gives an empty string for DBNull, so no zero-length tag is
                    ' ever written.
                    typ = "0"
                    If Len(Convert.ToString(value)) = CDbl(typ) Then
                    Else
                        ' Each field becomes a space plus <tag:length>value. For example, a freq
                        ' of 14.074 gives <freq:6>14.074.
                        aly = aly + String.Format(" <{0}:{1}>{2}", a(col), Len(Convert.ToString(value)), Convert.ToString(value.ToString()))
                    End If
                Next
                ' Writes one QSO record per line, closed with <eor>. Resetting aly makes the next
                ' row start empty.
                PrintLine(1, aly + "<eor>")
                aly = String.Empty
            Next
            FileClose(1)
        End If
        Dim connectit As New SQLite.SQLiteConnection("Data Source= " + "C:\BKHAMLOG\" + "DB" + strcallbk + ".s3db")
        ' Uses the same WHERE clause and bounds as the export query, so the reported count is the
        ' number of rows in the chosen range.
        Dim command As New SQLite.SQLiteCommand(String.Format(" SELECT COUNT(*) FROM DB{0} WHERE [DateNumber] BETWEEN @startd AND @endd", strcallbk), connectit)
        command.Parameters.AddWithValue("@startd", xstartd)
        command.Parameters.AddWithValue("@endd", xEndd)

        ' ExecuteScalar needs an open connection. Unlike Fill, it does not open one itself.
        If connectit.State <> ConnectionState.Open Then connectit.Open()
        MsgBox(String.Format("ADIF Export Done {0} {1}{1}{2} QSOs in log ", SaveFileDialog1.FileName, vbCrLf, command.ExecuteScalar()))
        Close()
    End Sub

    Private Sub FrmExport_Load(ByVal sender As Object,
                                ByVal e As EventArgs) Handles MyBase.Load
        ' Both bounds default to today in the slash form that the export buttons strip to
        ' yyyyMMdd, so an unchanged form exports only today's QSOs.
        Dim Where0 As String = DateTime.Now.ToString("yyyy/MM/dd", CultureInfo.GetCultureInfo("en-US"))
        Startd.Text = Where0
        Dim where1 As String = DateTime.Now.ToString("yyyy/MM/dd", CultureInfo.GetCultureInfo("en-US"))
        Endd.Text = where1

    End Sub
    Private Sub Button2_Click(sender As Object, e As EventArgs) Handles Button2.Click
        Close()
    End Sub

    Private Sub Button3_Click(sender As Object, e As EventArgs) Handles Button3.Click
        Dim csv As New StringBuilder()

        Dim DateNow As String = DateTime.Now.ToString("-yyyy-MM-dd-", CultureInfo.GetCultureInfo("en-US"))
        Dim xstartd As String = Regex.Replace(Startd.Text, "/", String.Empty)
        Dim xEndd As String = Regex.Replace(Endd.Text, "/", String.Empty)

        Dim connect As New SQLite.SQLiteConnection("Data Source= " + "C:\BKHAMLOG\" + "DB" + strcallbk + ".s3db")
        ' Same query as the ADIF export but without Continent, giving 33 columns. The CSV header
        ' comes from the grid, so no tag array is needed.
        Dim sql As String = String.Format("SELECT CALLop,bands,modes,Lfullname,station_callsign,dxcc,cqz,ituz,rst_sent,rst_rcvd,lotw_qsl_sent,lotw_qsl_rcvd,eqsl_qsl_sent,eqsl_qsl_rcvd,qsl_sent,qsl_rcvd,qsl_sent_date,country,qth,LAT,LON,GRIDSQUARE,Lqslmgr,PFX,freq,DateNumber,iota,bk_qsl_sent ,time_on,state,operato,nameop,submode FROM DB{0} WHERE [DateNumber] BETWEEN @startd AND @endd", strcallbk)
        Dim dataadapter As New SQLite.SQLiteDataAdapter(sql, connect)
        dataadapter.SelectCommand.Parameters.AddWithValue("@startd", xstartd)
        dataadapter.SelectCommand.Parameters.AddWithValue("@endd", xEndd)
        Dim ds As New DataSet
        dataadapter.Fill(ds, "DB" + strcallbk)
        DataGridView2.DataSource = ds.Tables(0)
        For i As Integer = 0 To DataGridView2.Rows.Count - 1
            Dim strRowData As String() = New String(DataGridView2.Columns.Count - 1) {}

            ' The header row is written just before the first data row, from the grid's
            ' HeaderText. With no rows the loop never runs and the file stays empty.
            If i.Equals(0) Then
                For j As Integer = 0 To DataGridView2.Columns.Count - 1
                    strRowData(j) = Me.DataGridView2.Columns(j).HeaderText
                Next
                csv.AppendLine(String.Join(",", strRowData))
            End If

            For jj As Integer = 0 To DataGridView2.Columns.Count - 1
                ' Skipping the grid's new-row placeholder keeps it from adding a line of empty
                ' fields.
                If Not DataGridView2.Rows(i).IsNewRow Then
                    strRowData(jj) = Me.DataGridView2(jj, i).Value.ToString()
                    ' Fields containing a comma, quote or line break are wrapped in quotes with
                    ' inner quotes doubled, as in RFC 4180: He said "hi" becomes "He said ""hi""".
                    If strRowData(jj).IndexOfAny({","c, """"c, ControlChars.Cr, ControlChars.Lf}) >= 0 Then strRowData(jj) = """" & strRowData(jj).Replace("""", """""") & """"
                End If
            Next
            If Not DataGridView2.Rows(i).IsNewRow Then
                csv.AppendLine(String.Join(",", strRowData))
            End If
        Next
        ' Writes ADI.csv to the current working directory, replacing it on each run, then opens it
        ' with the program associated with .csv files.
        System.IO.File.WriteAllText("ADI.csv", csv.ToString())
        Process.Start("ADI.csv")
        Dim connectit As New SQLite.SQLiteConnection("Data Source= " + "C:\BKHAMLOG\" + "DB" + strcallbk + ".s3db")
        Dim command As New SQLite.SQLiteCommand(String.Format(" SELECT COUNT(*) FROM DB{0} WHERE [DateNumber] BETWEEN @startd AND @endd", strcallbk), connectit)
        command.Parameters.AddWithValue("@startd", xstartd)
        command.Parameters.AddWithValue("@endd", xEndd)
        If connectit.State <> ConnectionState.Open Then connectit.Open()
        MsgBox(String.Format("ADIF Export Done {0} {1}{1}{2} QSOs in log ", SaveFileDialog1.FileName, vbCrLf, command.ExecuteScalar()))
        Close()
    End Sub

End Class
