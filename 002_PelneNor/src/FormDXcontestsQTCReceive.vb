' Records received QTC lines for a contest station into the per-callsign SQLite log and refreshes
' the score table on the main contest form. Load reads the database name from the contest INI
' file, creates the shared connection and starts a one-second UTC clock. Button12 sizes the grid
' from the digits at the end of gBox1. Clicking a row's button inserts that row through Add, which
' then switches the row to update mode so later clicks go to UpdateX1. On closing, the form totals
' the per-band points, multiplies the total by the summed multipliers and stores the result as the
' contest score.
Imports System.Text.RegularExpressions
Imports System.Data.SQLite

Public Class FormDXcontestsQTCReceive
  Private _Opencontest As String
  ''' <summary>
  ''' Holds the time_on text with the colon removed, for example "14:05" becomes "1405".
  ''' </summary>
  Private timk As String
  Private fmhzXX As String
  ''' <summary>
  ''' Year and day are captured when the form is built and can be overridden through the
  ''' Year_in_Digits1 and Day_in_Digits1 properties; the month is fixed at construction.
  ''' </summary>
  Private Year_in_Digits = Year(Now)
  Private day_in_Digits = Date.Today.Day
  Private ReadOnly month_in_Digits = Date.Today.Month
  Public MODEESC As String
  ''' <summary>
  ''' Created once in Load and opened and closed around each insert or update, so every write goes
  ''' to the same database file.
  ''' </summary>
  Private conx As SQLiteConnection
  ''' <summary>
  ''' Shared by Add and UpdateX1; UpdateX1 reuses the command that Add created on conx, which exists
  ''' because a row only reaches update mode after a successful Add.
  ''' </summary>
  Private cmdx As SQLiteCommand
  ''' <summary>
  ''' Name fragment of the log database file; every query builds its path from it, so it must be
  ''' read in Load before any of them run.
  ''' </summary>
  Private bklogcontest As String
  Private secondX As Integer

  <System.Diagnostics.CodeAnalysis.SuppressMessage("Microsoft.Performance", "CA1811:AvoidUncalledPrivateCode")> _
  Public Property IDQTCS As String
  Public Property Opencontest() As String
    Get
      Return _Opencontest
    End Get
    Set(ByVal value As String)
      _Opencontest = value
    End Set
  End Property
  ''' <summary>
  ''' Sum of multi1 over all logged QSOs, each call on its own connection; an empty table sums to
  ''' NULL and yields 0.
  ''' </summary>
  Private ReadOnly Property LastImulti1() As Integer
    Get
      Using dbcon As SQLiteConnection = New SQLiteConnection(String.Format("Data Source= C:\BKHAMLOG\contest\{0}\DB{1}.s3db", strcallbk, bklogcontest))
        Dim cmd As New SQLiteCommand("SELECT SUM(multi1) FROM DBqsos", dbcon)
        If dbcon.State <> ConnectionState.Open Then
          dbcon.Open()
        End If
        Dim result As Object = cmd.ExecuteScalar()
        Return If(IsDBNull(result), 0, Convert.ToInt32(result))
      End Using
    End Get
  End Property
  ''' <summary>
  ''' Sum of point over all logged QSOs, 0 when the table is empty.
  ''' </summary>
  Private Function Lastpoint1() As Integer
    Using dbcon As SQLiteConnection = New SQLiteConnection(String.Format("Data Source= C:\BKHAMLOG\contest\{0}\DB{1}.s3db", strcallbk, bklogcontest))
      Dim cmd As New SQLiteCommand("SELECT SUM(point) FROM DBqsos", dbcon)
      If dbcon.State <> ConnectionState.Open Then
        dbcon.Open()
      End If

      Dim result As Object = cmd.ExecuteScalar()
      Return If(IsDBNull(result), 0, Convert.ToInt32(result))
    End Using
  End Function

  ''' <summary>
  ''' Points of the QSO row with the highest id, 0 when no rows exist.
  ''' </summary>
  Private Function Lastpoint() As Integer
    Using dbcon As SQLiteConnection = New SQLiteConnection(String.Format("Data Source= C:\BKHAMLOG\contest\{0}\DB{1}.s3db", strcallbk, bklogcontest))
      Dim cmd As New SQLiteCommand("SELECT point FROM DBqsos ORDER BY id DESC LIMIT 1", dbcon)
      If dbcon.State <> ConnectionState.Open Then
        dbcon.Open()
      End If

      Dim result As Object = cmd.ExecuteScalar()
      Return If(IsDBNull(result), 0, Convert.ToInt32(result))
    End Using
  End Function
  ''' <summary>
  ''' Highest QSO id, used by Add to target the same row that Lastpoint read.
  ''' </summary>
  Private ReadOnly Property LastIdx As Integer
    Get
      Using dbcon As SQLiteConnection = New SQLiteConnection(String.Format("Data Source= C:\BKHAMLOG\contest\{0}\DB{1}.s3db", strcallbk, bklogcontest))
        Dim cmd As New SQLiteCommand("SELECT max(id) FROM DBqsos", dbcon)
        If dbcon.State <> ConnectionState.Open Then
          dbcon.Open()
        End If

        Dim result As Object = cmd.ExecuteScalar()
        Return If(IsDBNull(result), 0, Convert.ToInt32(result))
      End Using
    End Get
  End Property
  ''' <summary>
  ''' Passes through Day_in_Digits2 to the day_in_Digits field, so both day properties read and
  ''' write the same value.
  ''' </summary>
  Public Property Day_in_Digits1
    Get
      Return Day_in_Digits2
    End Get
    Set(ByVal value)
      Day_in_Digits2 = value
    End Set
  End Property
  Public Property Year_in_Digits1
    Get
      Return Year_in_Digits
    End Get
    Set(ByVal value)
      Year_in_Digits = value
    End Set
  End Property
  Public Property Day_in_Digits2
    Get
      Return day_in_Digits
    End Get
    Set(ByVal value)
      day_in_Digits = value
    End Set
  End Property
  Private Sub Button11_Click(sender As Object, e As EventArgs) Handles Button11.Click
    Close()
  End Sub
  Public Property Opcllom As String

  ''' <summary>
  ''' The INI value must be read before the connection string is built, since the database file name
  ''' depends on it.
  ''' </summary>
  Private Sub FormDXcontestsQTCsendOK_Load(sender As Object, e As EventArgs) Handles Me.Load
    TopMost = True
    bklogcontest = GetFromINI("FunctionKeyText", "FunctionKeyText1", String.Empty, String.Format("C:\BKHAMLOG\contest\{0}\Do_Not_Use_Or_Erase.ini", strcallbk))
    conx = New SQLiteConnection(String.Format("Data Source= C:\BKHAMLOG\contest\{0}\DB{1}.s3db", strcallbk, bklogcontest))

    Timer1.Interval = 1000
    Timer1.Start()
    ' Opcllom must be set before the form is shown; it is displayed here and also stored as
    ' CALLUTC on every inserted row.
    Label5.Text = Opcllom
  End Sub

  Private Sub Timer1_Tick_1(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer1.Tick
    Dim time As String
    ' Uses UTC, and the minute-resolution text is what Add later stores as the receive time.
    time = Format(DateTime.UtcNow, "HH:mm")
    time_on.Text = time
    ' Counts elapsed seconds since the timer started.
    secondX += 1
  End Sub

  Private Sub Button12_Click(sender As Object, e As EventArgs) Handles Button12.Click
    Button12.BackColor = Color.WhiteSmoke
    ' Both caption states size the grid the same way; the first click only also changes "Cfm" to
    ' "Update".
    If Button12.Text = "Cfm" Then
      Button12.Text = "Update"
      ' The grid row count comes from the trailing digits of gBox1: a 3-character text like "ab7"
      ' gives 7 rows, a 4-character one like "ab12" gives 12. Any other length leaves the row
      ' count unchanged, and non-digit endings fail the conversion.
      If gBox1.Text.Length = "3" Then
        Dim str1 As String = gBox1.Text.Substring(gBox1.Text.Length - 1, 1)
        DataGridView1.RowCount = str1
      Else
        If gBox1.Text.Length = "4" Then
          Dim str1 As String = gBox1.Text.Substring(gBox1.Text.Length - 2, 2)
          DataGridView1.RowCount = str1
        End If
      End If
    Else
      If Button12.Text = "Update" Then
        If gBox1.Text.Length = "3" Then
          Dim str1 As String = gBox1.Text.Substring(gBox1.Text.Length - 1, 1)
          DataGridView1.RowCount = str1
        Else
          If gBox1.Text.Length = "4" Then
            Dim str1 As String = gBox1.Text.Substring(gBox1.Text.Length - 2, 2)
            DataGridView1.RowCount = str1
          End If
        End If
      End If
    End If
  End Sub

  Private Sub DataGridView1_CellClick(sender As Object, e As DataGridViewCellEventArgs) Handles DataGridView1.CellClick
    ' Commits any pending edit so the row's cells hold the typed values before they are read.
    sender.EndEdit()
    ' Column 3 holds the per-row button whose NullValue caption marks whether the row was already
    ' inserted.
    If e.ColumnIndex = 3 Then
      Dim senderGrid As DataGridViewButtonCell = _
      DirectCast(sender.Item(e.ColumnIndex, e.RowIndex),  _
      DataGridViewButtonCell)
      ' Assume the button in this column was clicked.
      If (senderGrid.Style.NullValue <> "Update") Then
        Add(sender.CurrentRow)
      Else
        UpdateX1(sender.CurrentRow)
      End If
    End If
  End Sub
  ''' <summary>
  ''' Inserts one received QTC line using the grid row's time, call and sent number plus band, mode
  ''' and date taken from the main contest form.
  ''' </summary>
  Private Sub Add(ByVal row As DataGridViewRow)
    timk = Regex.Replace(time_on.Text, ":", String.Empty)
    ' Maps the main form's frequency in hertz to a band start, e.g. 14025000 gives "14000";
    ' outside these ranges fmhzXX keeps whatever value the previous Add left in it.
    If FormworkDXcontest.NumericUpDown1.Value >= 28000000 AndAlso FormworkDXcontest.NumericUpDown1.Value < 29700000 Then
      fmhzXX = "28000"
    End If
    If FormworkDXcontest.NumericUpDown1.Value >= 21000000 AndAlso FormworkDXcontest.NumericUpDown1.Value < 21450000 Then
      fmhzXX = "21000"
    End If
    If FormworkDXcontest.NumericUpDown1.Value >= 14000000 AndAlso FormworkDXcontest.NumericUpDown1.Value < 14350000 Then
      fmhzXX = "14000"
    End If
    If FormworkDXcontest.NumericUpDown1.Value >= 7000000 AndAlso FormworkDXcontest.NumericUpDown1.Value < 7300000 Then
      fmhzXX = "7000"
    End If
    If FormworkDXcontest.NumericUpDown1.Value >= 3500000 AndAlso FormworkDXcontest.NumericUpDown1.Value < 3900000 Then
      fmhzXX = "3500"
    End If
    If FormworkDXcontest.NumericUpDown1.Value >= 1800000 AndAlso FormworkDXcontest.NumericUpDown1.Value < 2000000 Then
      fmhzXX = "1800"
    End If
    ' CW variants collapse to "CW" and sideband variants to "PH"; any other mode text, such as
    ' "RTTY", is stored as it stands.
    If FormworkDXcontest.ComboBox1.Text = "CW_U" Then
      MODEESC = "CW"
    Else
      If FormworkDXcontest.ComboBox1.Text = "CW_L" Then
        MODEESC = "CW"
      Else
        If FormworkDXcontest.ComboBox1.Text = "CW" Then
          MODEESC = "CW"
        Else
          If FormworkDXcontest.ComboBox1.Text = "SSB_U" Then
            MODEESC = "PH"
          Else
            If FormworkDXcontest.ComboBox1.Text = "SSB_L" Then
              MODEESC = "PH"
            Else
              If FormworkDXcontest.ComboBox1.Text = "USB" Then
                MODEESC = "PH"
              Else
                If FormworkDXcontest.ComboBox1.Text = "LSB" Then
                  MODEESC = "PH"
                Else
                  MODEESC = FormworkDXcontest.ComboBox1.Text
                End If
              End If
            End If
          End If
        End If
      End If
    End If
    ' The button is relabelled only after a row is inserted, so the row switches to update mode
    ' only when it has an id.
    Dim utc = TryCast(row.Cells(0).Value, String)


    Dim op = TryCast(row.Cells(1).Value, String)


    Dim sent = TryCast(row.Cells(2).Value, String)
    ' A new command is built for every insert; score is fixed at 1, nutcs at "R" and QTCSR at 0
    ' for received lines.
    cmdx = New SQLiteCommand("INSERT INTO DBQTC (station_callsign, UTCSR, CALLop, Category1, qso_date, MHZ,mode, band, UTC, CALLUTC, score, nutcs, QTCSR, sent_number) Values (@station_callsign,@UTCSR,@CALLop,@Category1,@qso_date,@MHZ,@mode,@band,@UTC,@CALLUTC,@score,@nutcs,@QTCSR,@sent_number)") With {.Connection = conx}
    cmdx.Parameters.Clear()
    cmdx.Parameters.AddWithValue("@station_callsign", strcallbk)
    cmdx.Parameters.AddWithValue("@UTCSR", timk)
    cmdx.Parameters.AddWithValue("@CALLop", op)
    cmdx.Parameters.AddWithValue("@Category1", gBox1.Text)
    ' Month and day are not zero-padded, so single-digit values stay one digit in qso_date.
    cmdx.Parameters.AddWithValue("@qso_date", String.Format("{0}-{1}-{2}", Year_in_Digits1, month_in_Digits, Day_in_Digits1))
    cmdx.Parameters.AddWithValue("@MHZ", fmhzXX)
    cmdx.Parameters.AddWithValue("@mode", MODEESC)
    cmdx.Parameters.AddWithValue("@band", FormworkDXcontest.bands.Text)
    cmdx.Parameters.AddWithValue("@UTC", utc)
    cmdx.Parameters.AddWithValue("@CALLUTC", Opcllom)
    cmdx.Parameters.AddWithValue("@score", 1)
    cmdx.Parameters.AddWithValue("@nutcs", "R")
    cmdx.Parameters.AddWithValue("@QTCSR", 0)
    cmdx.Parameters.AddWithValue("@sent_number", sent)

    If conx.State <> ConnectionState.Open Then
      conx.Open()
    End If
    Dim rowInsCount = cmdx.ExecuteNonQuery()

    If (rowInsCount > 0) Then
      ' last_insert_rowid is per connection, so this must run on conx before it is closed to
      ' return the id just inserted.
      cmdx.CommandText = "SELECT last_insert_rowid()"
      Dim newId As Integer = CInt(cmdx.ExecuteScalar())
      ' The id stored in Tag is what UpdateX1 later uses to target this DBQTC row.
      row.Tag = newId
      row.Cells(3).Style.NullValue = "Update"
      ' Gives the points of the DBqsos row with the largest id plus one (7 gives 8), written onto
      ' that row, not onto the QTC row.
      Dim point1 As Integer = Val(Lastpoint()) + 1
      cmdx.CommandText = "UPDATE DBqsos SET point=@point WHERE id=@id "
      cmdx.Parameters.Clear()

      cmdx.Parameters.AddWithValue("@point", point1)
      ' LastIdx opens its own connection and is evaluated here, so the update hits the newest QSO
      ' row at this moment.
      cmdx.Parameters.AddWithValue("@id", LastIdx)

      ' The main form's background worker is only started when idle; if it is already running, no
      ' second run is queued.
      If FormworkDXcontest.Bg6.IsBusy <> True Then
        ' Start the asynchronous operation.
        FormworkDXcontest.Bg6.RunWorkerAsync()
      End If
      cmdx.ExecuteNonQuery()

    End If
    ' Closes the shared connection whether or not the insert succeeded in adding a row.
    conx.Close()
  End Sub

  ''' <summary>
  ''' Rewrites time, call and sent number of an already inserted QTC row; other columns keep their
  ''' inserted values.
  ''' </summary>
  Private Sub UpdateX1(ByVal row As DataGridViewRow)
    Dim utc = TryCast(row.Cells(0).Value, String)
    Dim op = TryCast(row.Cells(1).Value, String)
    Dim sent = TryCast(row.Cells(2).Value, String)
    ' Val turns the stored id into a number, which is then held as text, e.g. Tag 42 gives "42".
    Dim id As String = Val(row.Tag)
    cmdx.CommandText = "UPDATE DBQTC SET UTC=@UTC,CALLop=@CALLop, sent_number=@sent_number WHERE id=@id "
    cmdx.Parameters.Clear()

    cmdx.Parameters.AddWithValue("@UTC", utc)
    cmdx.Parameters.AddWithValue("@CALLop", op)
    cmdx.Parameters.AddWithValue("@sent_number", sent)
    cmdx.Parameters.AddWithValue("@id", id)

    If conx.State <> ConnectionState.Open Then
      conx.Open()
    End If
    Dim rowUpdCount = cmdx.ExecuteNonQuery()
    conx.Close()
    ' Starts the main form's worker after the connection is closed, again only when it is idle.
    If FormworkDXcontest.Bg6.IsBusy <> True Then
      ' Start the asynchronous operation.
      FormworkDXcontest.Bg6.RunWorkerAsync()
    End If

  End Sub

  ''' <summary>
  ''' Refreshes the main form's score grid before closing: row 1 gets point totals per band, and row
  ''' 5 gets the final score.
  ''' </summary>
  Private Sub FormDXcontestsQTCReceive_FormClosing(sender As Object, e As FormClosingEventArgs) Handles Me.FormClosing
    Dim conn As String
    conn = String.Format("Data Source= C:\BKHAMLOG\contest\{0}\DB{1}.s3db", strcallbk, bklogcontest)
    Dim dbcon As New SQLiteConnection(conn)
    Dim cmd As New SQLiteCommand("select SUM(point) FROM DBqsos where band='40M' ", dbcon)
    If dbcon.State <> ConnectionState.Open Then
      dbcon.Open()
    End If
    ' Each check re-runs the query; a SUM over no matching rows is NULL, which shows as "0".
    ' Otherwise the sum is copied into the cell.
    If Not (Not IsDBNull(cmd.ExecuteScalar()) AndAlso Not cmd.ExecuteScalar() Is Nothing) OrElse cmd.ExecuteScalar().ToString().Trim() = String.Empty Then
      FormworkDXcontest.DataGridView2.Rows(1).Cells(3).Value = "0"
    Else
      FormworkDXcontest.DataGridView2.Rows(1).Cells(3).Value = cmd.ExecuteScalar()
    End If

    ' Row 1 columns follow band order: 160M in cell 1, 80M in 2, 40M in 3, 20M in 4, 15M in 5, 10M
    ' in 6 and the all-band total in 7.
    Dim cmd1 As New SQLiteCommand("select SUM(point) FROM DBqsos where band='20M' ", dbcon)
    If Not (Not IsDBNull(cmd1.ExecuteScalar()) AndAlso Not cmd1.ExecuteScalar() Is Nothing) OrElse cmd1.ExecuteScalar().ToString().Trim() = String.Empty Then
      FormworkDXcontest.DataGridView2.Rows(1).Cells(4).Value = "0"
    Else
      FormworkDXcontest.DataGridView2.Rows(1).Cells(4).Value = cmd1.ExecuteScalar()

    End If

    Dim cmd2 As New SQLiteCommand("select SUM(point) FROM DBqsos where band='160M' ", dbcon)
    If Not (Not IsDBNull(cmd2.ExecuteScalar()) AndAlso Not cmd2.ExecuteScalar() Is Nothing) OrElse cmd2.ExecuteScalar().ToString().Trim() = String.Empty Then
      FormworkDXcontest.DataGridView2.Rows(1).Cells(1).Value = "0"
    Else
      FormworkDXcontest.DataGridView2.Rows(1).Cells(1).Value = cmd2.ExecuteScalar()

    End If

    Dim cmd3 As New SQLiteCommand("select SUM(point) FROM DBqsos where band='80M' ", dbcon)
    If Not (Not IsDBNull(cmd3.ExecuteScalar()) AndAlso Not cmd3.ExecuteScalar() Is Nothing) OrElse cmd3.ExecuteScalar().ToString().Trim() = String.Empty Then
      FormworkDXcontest.DataGridView2.Rows(1).Cells(2).Value = "0"
    Else
      FormworkDXcontest.DataGridView2.Rows(1).Cells(2).Value = cmd3.ExecuteScalar()
    End If

    Dim cmd4 As New SQLiteCommand("select SUM(point) FROM DBqsos where band='15M' ", dbcon)
    If Not (Not IsDBNull(cmd4.ExecuteScalar()) AndAlso Not cmd4.ExecuteScalar() Is Nothing) OrElse cmd4.ExecuteScalar().ToString().Trim() = String.Empty Then
      FormworkDXcontest.DataGridView2.Rows(1).Cells(5).Value = "0"
    Else
      FormworkDXcontest.DataGridView2.Rows(1).Cells(5).Value = cmd4.ExecuteScalar()
    End If

    Dim cmd5 As New SQLiteCommand("select SUM(point) FROM DBqsos where band='10M' ", dbcon)
    If Not (Not IsDBNull(cmd5.ExecuteScalar()) AndAlso Not cmd5.ExecuteScalar() Is Nothing) OrElse cmd5.ExecuteScalar().ToString().Trim() = String.Empty Then
      FormworkDXcontest.DataGridView2.Rows(1).Cells(6).Value = "0"
    Else
      FormworkDXcontest.DataGridView2.Rows(1).Cells(6).Value = cmd5.ExecuteScalar()
    End If

    Dim cmd6 As New SQLiteCommand("select SUM(point) FROM DBqsos ", dbcon)
    If Not (Not IsDBNull(cmd6.ExecuteScalar()) AndAlso Not cmd6.ExecuteScalar() Is Nothing) OrElse cmd6.ExecuteScalar().ToString().Trim() = String.Empty Then
      FormworkDXcontest.DataGridView2.Rows(1).Cells(7).Value = "0"
    Else
      FormworkDXcontest.DataGridView2.Rows(1).Cells(7).Value = cmd6.ExecuteScalar()
    End If

    dbcon.Close()
    ' Score is total points times total multipliers, e.g. 120 points with 15 multipliers gives
    ' 1800. Both values come from fresh connections after dbcon is closed.
    Dim score1 As Int32 = (Val(Lastpoint1) * Val(LastImulti1))

    Dim conni As SQLiteConnection = New SQLiteConnection(String.Format("Data Source= C:\BKHAMLOG\contest\{0}\DBDXContest.s3db", strcallbk))
    ' Writes the score into the settings database, shared across contests, keyed by Opencontest;
    ' if no row matches, nothing changes.
    Dim cmdqi As SQLiteCommand = New SQLiteCommand("UPDATE DBSetting SET score=@score WHERE contestnyear=@contestnyear ", conni)
    If conni.State <> ConnectionState.Open Then
      conni.Open()
    End If
    cmdqi.Parameters.AddWithValue("@score", score1)
    cmdqi.Parameters.AddWithValue("@contestnyear", Opencontest)
    cmdqi.ExecuteNonQuery()

    ' Per-band cells in row 5 are blanked with "-", and only the total column gets the stored
    ' score.
    FormworkDXcontest.DataGridView2.Rows(5).Cells(3).Value = "-"
    FormworkDXcontest.DataGridView2.Rows(5).Cells(4).Value = "-"
    FormworkDXcontest.DataGridView2.Rows(5).Cells(1).Value = "-"
    FormworkDXcontest.DataGridView2.Rows(5).Cells(2).Value = "-"
    FormworkDXcontest.DataGridView2.Rows(5).Cells(5).Value = "-"
    FormworkDXcontest.DataGridView2.Rows(5).Cells(6).Value = "-"

    Dim cmdqi1 As SQLiteCommand = New SQLiteCommand("select score FROM DBSetting where contestnyear=@contestnyear ", conni)
    cmdqi1.Parameters.AddWithValue("@contestnyear", Opencontest)
    If conni.State <> ConnectionState.Open Then
      conni.Open()
    End If
    ' Reads the score back from the settings row; when no row matches Opencontest, the result is
    ' null and the cell shows "-".
    If Not (Not IsDBNull(cmdqi1.ExecuteScalar()) AndAlso Not cmdqi1.ExecuteScalar() Is Nothing) OrElse cmdqi1.ExecuteScalar().ToString().Trim() = String.Empty Then
      FormworkDXcontest.DataGridView2.Rows(5).Cells(7).Value = "-"
    Else
      FormworkDXcontest.DataGridView2.Rows(5).Cells(7).Value = cmdqi1.ExecuteScalar()
    End If
    conni.Close()
  End Sub

End Class
