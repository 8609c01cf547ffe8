' Shows pending rows from the DBQTC table of the open contest database, one row per button, and
' logs each one as sent when its button is clicked. Load puts four values per row into TextBox1
' onward. A click on ButtonN reads the four boxes of slot N, deletes that DBQTC row, adds one to
' the points of the latest DBqsos contact and inserts a record into DBQTCOK, using the shared
' command cmdx on the shared connection conx. Band, mode and frequency come from
' FormworkDXcontest, and the UTC time from time_on, which Timer1 refreshes. On closing, the form
' writes per-band point sums, the stored score and the count of remaining DBQTC rows back to
' FormworkDXcontest.
Imports System.Data.SQLite
Imports System.Text.RegularExpressions

''' <summary>
''' The numbered controls follow a fixed pattern. Slot N, with N from 1 to 10, uses TextBox4N-3 for
''' the DBQTC id, TextBox4N-2 for the UTC value, TextBox4N-1 for the call and TextBox4N for the sent
''' number, and ButtonN sends that slot. Load must run before any click, because it creates conx and
''' cmdx and sets bklogcontest.
''' </summary>
Public Class FormDXcontestsQTCsendOK
    ''' <summary>
    ''' Holds the loaded DBQTC values as a flat list of four strings per row: column 0, then columns
    ''' 10, 7 and 15. The value at index i goes to TextBox(i+1). Load clears it before filling it.
    ''' </summary>
    Private ReadOnly ProductList As New List(Of String)
    ''' <summary>
    ''' Text of the number of rows to load. Load turns it into the LIMIT with Val, so non-numeric
    ''' text loads no rows. It is also shown in gBox2 and sent as the second half of Category1.
    ''' </summary>
    Public Property IDQTCS As String
    ''' <summary>
    ''' UTC time of the latest click with its colons removed, stored as UTCSR; "14:05" becomes
    ''' "1405".
    ''' </summary>
    Private timk As String
    ''' <summary>
    ''' Band start in kHz taken from the VFO frequency on the latest click. It is reassigned only
    ''' when the frequency falls inside one of the six ranges. Otherwise it keeps the value from an
    ''' earlier click, or Nothing if no click has matched yet.
    ''' </summary>
    Private fmhzXX As String
    ''' <summary>
    ''' Contest name that picks the database file DB plus this name plus .s3db, used by Load and by
    ''' each click's delete, update and insert. It is also the DBSetting key that FormClosing writes
    ''' the score under.
    ''' </summary>
    Public Property Opencontest As String
    Private _Opcllom As String
    ''' <summary>
    ''' Written as CALLUTC in every DBQTCOK record and shown in Label5 at load, so callers set it
    ''' before showing the form.
    ''' </summary>
    Public Property Opcllom() As String
        Get
            Return _Opcllom
        End Get
        Set(ByVal value As String)
            _Opcllom = value
        End Set
    End Property
    ''' <summary>
    ''' Read only in FormClosing, where it is multiplied by Lastpoint1 to give the score. Each read
    ''' opens and disposes its own connection on the file named by bklogcontest, so it relies on
    ''' Load having set that field.
    ''' </summary>
    Private ReadOnly Property LastImulti1 As Integer
        Get
            ' This is the sum of multi1 over all contacts. On an empty DBqsos, IFNULL turns
            ' the NULL sum into 0.
            Using conn As SQLiteConnection = New SQLiteConnection(String.Format("Data Source= C:\BKHAMLOG\contest\{0}\DB{1}.s3db", strcallbk, bklogcontest)), command As SQLiteCommand = New SQLiteCommand("SELECT IFNULL(SUM(multi1), 0) FROM DBqsos", conn)
                ' The value 1 is ConnectionState.Open. A connection created just above is closed,
                ' so this check always opens it.
                If conn.State <> 1 Then conn.Open()
                Dim result As Object = command.ExecuteScalar
                ' SUM returns a 64-bit integer, and Convert.ToInt32 throws if the total goes past
                ' the Int32 range.
                Return Convert.ToInt32(result)
            End Using
        End Get
    End Property
    ''' <summary>
    ''' This is the sum of points over all contacts, used for the total score. An empty table
    ''' gives 0, as in LastImulti1.
    ''' </summary>
    Private Function Lastpoint1() As Integer
        ' Like LastImulti1, it reads the file named by bklogcontest on a connection of its own.
        ' FormClosing multiplies its result by LastImulti1, so 120 points and 15 multipliers give
        ' a score of 1800.
        Using conn As SQLiteConnection = New SQLiteConnection(String.Format("Data Source= C:\BKHAMLOG\contest\{0}\DB{1}.s3db", strcallbk, bklogcontest)), command As SQLiteCommand = New SQLiteCommand("SELECT IFNULL(SUM(point), 0) FROM DBqsos", conn)
            If conn.State <> 1 Then conn.Open()
            Dim result As Object = command.ExecuteScalar
            Return Convert.ToInt32(result)
        End Using
    End Function
    ''' <summary>
    ''' This is the point value of the contact with the highest id. An empty table returns no
    ''' row, which converts to 0.
    ''' </summary>
    Private Function Lastpoint() As Integer
        ' Every button handler calls this before its update and adds one to the result. It reads
        ' the same row that LastIdx names, because both pick the highest id.
        Using conn As SQLiteConnection = New SQLiteConnection(String.Format("Data Source= C:\BKHAMLOG\contest\{0}\DB{1}.s3db", strcallbk, bklogcontest)), command As SQLiteCommand = New SQLiteCommand("SELECT point FROM DBqsos ORDER BY id DESC LIMIT 1", conn)
            If conn.State <> 1 Then conn.Open()
            Dim result As Object = command.ExecuteScalar
            ' If the newest row holds a NULL point, ExecuteScalar returns DBNull and
            ' Convert.ToInt32 throws, so the click stops before any write.
            Return Convert.ToInt32(result)
        End Using
    End Function
    ''' <summary>
    ''' This is the highest id in DBqsos, taken as the latest contact. An empty table gives 0,
    ''' which matches no row.
    ''' </summary>
    Private ReadOnly Property LastIdx As Integer
        Get
            ' Read once per click, when the update's @id parameter is bound. That happens before
            ' the click's delete, update and insert run, and none of those three adds DBqsos rows.
            Using conn As SQLiteConnection = New SQLiteConnection(String.Format("Data Source= C:\BKHAMLOG\contest\{0}\DB{1}.s3db", strcallbk, bklogcontest)), command As SQLiteCommand = New SQLiteCommand("SELECT IFNULL(max(id), 0) FROM DBqsos", conn)
                If conn.State <> 1 Then conn.Open()
                Dim result As Object = command.ExecuteScalar
                Return Convert.ToInt32(result)
            End Using
        End Get
    End Property
    ''' <summary>
    ''' Day and month are taken from the local clock when the form instance is created. A form left
    ''' open past midnight therefore keeps the earlier day in qso_date, while the time comes from
    ''' UTC.
    ''' </summary>
    Private ReadOnly day_in_Digits = System.DateTime.Today.Day
    Private ReadOnly month_in_Digits = System.DateTime.Today.Month
    ''' <summary>
    ''' The year is also taken at creation, but unlike day and month it stays writable through
    ''' Year_in_Digits1.
    ''' </summary>
    Private Year_in_Digits = Year(Now)
    ''' <summary>
    ''' Exposes the year as Object so a caller can replace the year written into qso_date.
    ''' String.Format writes out whatever text the stored object gives.
    ''' </summary>
    Public Property Year_in_Digits1() As Object
        Get
            Return Me.Year_in_Digits
        End Get
        Set(ByVal value As Object)
            Me.Year_in_Digits = value
        End Set
    End Property
    Public MODEESC As String
    Private Sub Button11_Click(sender As Object, e As EventArgs) Handles Button11.Click
        ' Close raises FormClosing, so this button also triggers the summary refresh there.
        Me.Close()
    End Sub
    ''' <summary>
    ''' Shared connection on the Opencontest file, created in Load. Each click opens it if needed
    ''' and closes it at the end, so it sits closed between clicks.
    ''' </summary>
    Private conx As SQLiteConnection
    ''' <summary>
    ''' Reused INSERT into DBQTCOK. Its parameters are cleared and added again on every click, so no
    ''' value carries over from the slot sent before.
    ''' </summary>
    Private cmdx As SQLiteCommand
    ''' <summary>
    ''' Contest name read from the INI file in Load. It picks the file used by Lastpoint, LastIdx,
    ''' Lastpoint1, LastImulti1 and the closing totals, and it may name a different file than
    ''' Opencontest.
    ''' </summary>
    Private bklogcontest As String
    Private Sub FormDXcontestsQTCsendOK_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Me.TopMost = True
        ' conx is only created here, not opened; the first click opens it.
        conx = New SQLiteConnection(String.Format("Data Source= C:\BKHAMLOG\contest\{0}\DB{1}.s3db", strcallbk, Opencontest))
        ' The insert text is built once. Every click binds all fourteen of its parameters again
        ' before running it.
        cmdx = New SQLiteCommand("INSERT INTO DBQTCOK (station_callsign, UTCSR, CALLop, Category1, qso_date, MHZ,mode, band, UTC, CALLUTC, score, nutcs, QTCSR, sent_number) Values (@station_callsign,@UTCSR,@CALLop,@Category1,@qso_date,@MHZ,@mode,@band,@UTC,@CALLUTC,@score,@nutcs,@QTCSR,@sent_number)")
        cmdx.Connection = conx
        ' Reads section FunctionKeyText, key FunctionKeyText1 from the INI file in the station's
        ' contest folder, with an empty default. The Last members read the file this value names,
        ' so they depend on this line having run.
        bklogcontest = GetFromINI("FunctionKeyText", "FunctionKeyText1", String.Empty, String.Format("C:\BKHAMLOG\contest\{0}\Do_Not_Use_Or_Erase.ini", strcallbk))
        ' The timer ticks every second to keep time_on at the current UTC hour and minute. The
        ' first tick comes a second after Load, so until then time_on shows its designer text.
        Timer1.Interval = 1000
        Timer1.Start()
        Dim conn As New SQLiteConnection(String.Format("Data Source= C:\BKHAMLOG\contest\{0}\DB{1}.s3db", strcallbk, Opencontest))
        Dim cmd As SQLiteCommand
        Dim sel As String

        ' Rows with the lowest ids come first, up to the count in IDQTCS, so slot 1 always shows
        ' the lowest pending id.
        sel = "SELECT * FROM DBQTC ORDER BY id ASC limit @limit"
        cmd = New SQLiteCommand(sel, conn)
        ' Val reads the leading number of the text, so "10" gives 10, "3 rows" gives 3 and empty
        ' text gives 0. CLng makes the value a Long for the LIMIT parameter.
        cmd.Parameters.AddWithValue("@limit", CLng(Val(Me.IDQTCS)))
        Dim da As New SQLiteDataAdapter(cmd)
        Dim ds As New DataSet
        ' Fill opens conn and closes it again by itself, which is why no explicit Open appears
        ' here.
        da.Fill(ds)

        ProductList.Clear()
        Dim dr As DataRow

        ' Each row adds four strings, so row k, counting from 0, lands at list indexes 4k to 4k+3
        ' and in TextBox4k+1 to TextBox4k+4. The second row, for example, fills TextBox5 to
        ' TextBox8, which Button2 sends.
        For Each dr In ds.Tables(0).Rows

            ' Column 0 goes to the first box of its slot, and the click handler uses that box as
            ' the id in its DBQTC delete.
            ProductList.Add(dr(0).ToString)
            ' Columns 10, 7 and 15 fill the second, third and fourth boxes, which the handler
            ' sends as UTC, CALLop and sent_number.
            ProductList.Add(dr(10).ToString)
            ProductList.Add(dr(7).ToString)
            ProductList.Add(dr(15).ToString)
        Next
        Dim Offset As Integer
        ' With no rows loaded the body never runs, and every box keeps its designer text.
        For Offset = 0 To ProductList.Count - 1
            Dim CommandButtonName As String = "TextBox" & Offset + 1

            ' The True argument makes Find search nested containers too, and (0) takes the first
            ' match. A control named TextBoxN must therefore exist for every loaded value; the ten
            ' slots use TextBox1 to TextBox40, which is ten rows.
            Me.Controls.Find(CommandButtonName, True)(0).Text = ProductList(Offset)


        Next
        Dim tmrtp2 = gBox1
        With tmrtp2
            ' gBox1 is replaced with its number plus one. The designer value "0" becomes "1",
            ' and a "9" becomes "10". A non-numeric text counts as 0.
            .Text = (Val(.Text) + 1).ToString("0")
        End With

        ' Label5 and gBox2 show the values the caller set on Opcllom and IDQTCS before the form
        ' loaded.
        Label5.Text = Opcllom
        gBox2.Text = Me.IDQTCS
    End Sub
    ''' <summary>
    ''' Sends slot 1, from TextBox1 to TextBox4. It builds the DBQTCOK record from the slot and from
    ''' FormworkDXcontest, then deletes the DBQTC row, raises the latest contact's points and
    ''' inserts the record, in that order.
    ''' </summary>
    Private Sub Button1_Click(sender As Object, e As EventArgs) Handles Button1.Click
        ' Disabling the button stops slot 1 from being sent twice while this form is open, and the
        ' grey colour marks it as sent.
        Button1.Enabled = False
        Button1.BackColor = Color.WhiteSmoke
        ' The pattern removes every colon, so the "14:05" that the timer writes becomes "1405".
        timk = Regex.Replace(time_on.Text, ":", String.Empty)
        ' NumericUpDown1 is compared in hertz, and each range maps to its band's lower edge in
        ' kHz: 14,025,000 gives "14000" and 7,050,000 gives "7000". The ranges do not overlap, so
        ' at most one test matches, and each upper bound is exclusive.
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

        ' These comparisons are exact, so mode text with different case or extra spaces falls to
        ' the Else branch and is stored as it is.
        If FormworkDXcontest.ComboBox1.Text = "CW_U" Then
            MODEESC = "CW"
        ElseIf FormworkDXcontest.ComboBox1.Text = "CW_L" Then
            MODEESC = "CW"
        ElseIf FormworkDXcontest.ComboBox1.Text = "CW" Then
            MODEESC = "CW"
        ElseIf FormworkDXcontest.ComboBox1.Text = "SSB_U" Then
            MODEESC = "PH"
        ElseIf FormworkDXcontest.ComboBox1.Text = "SSB_L" Then
            MODEESC = "PH"
        ElseIf FormworkDXcontest.ComboBox1.Text = "USB" Then
            MODEESC = "PH"
        ElseIf FormworkDXcontest.ComboBox1.Text = "LSB" Then
            MODEESC = "PH"
        Else
            MODEESC = FormworkDXcontest.ComboBox1.Text
        End If
        ' conx is closed at the end of every click, so this check opens it again on each click.
        If conx.State <> 1 Then conx.Open()
        ' cmdx is reused across clicks, so without this clear the previous click's parameters
        ' would stay alongside the new ones.
        cmdx.Parameters.Clear()
        cmdx.Parameters.AddWithValue("@station_callsign", strcallbk)
        cmdx.Parameters.AddWithValue("@UTCSR", timk)
        cmdx.Parameters.AddWithValue("@CALLop", TextBox3.Text)
        ' Joins the running number in gBox1 with the row count in gBox2, so 3 and 10 give "3/ 10".
        cmdx.Parameters.AddWithValue("@Category1", String.Format("{0}/ {1}", gBox1.Text, gBox2.Text))
        ' The parts are not zero-padded, so month 3 and day 7 make the date end in "-3-7".
        cmdx.Parameters.AddWithValue("@qso_date", String.Format("{0}-{1}-{2}", Year_in_Digits1, month_in_Digits, day_in_Digits))
        cmdx.Parameters.AddWithValue("@MHZ", fmhzXX)
        cmdx.Parameters.AddWithValue("@mode", MODEESC)
        ' The band is the text of FormworkDXcontest.bands, taken independently of the MHZ value
        ' derived above.
        cmdx.Parameters.AddWithValue("@band", FormworkDXcontest.bands.Text)
        cmdx.Parameters.AddWithValue("@UTC", TextBox2.Text)
        cmdx.Parameters.AddWithValue("@CALLUTC", Opcllom)
        ' Every sent record carries a fixed score of 1, nutcs "S" and QTCSR 0.
        cmdx.Parameters.AddWithValue("@score", 1)
        cmdx.Parameters.AddWithValue("@nutcs", "S")
        cmdx.Parameters.AddWithValue("@QTCSR", 0)
        cmdx.Parameters.AddWithValue("@sent_number", TextBox4.Text)
        ' Lastpoint returns the points of the row with the highest id, so a row holding 2 is
        ' set to 3. Lastpoint and LastIdx open their own connections on the file named by
        ' bklogcontest, while this update runs on conx, whose file is named by Opencontest.
        ' Both touch the same table only when the two names match.
        Dim updatePoint1 As Integer = Val(Lastpoint()) + 1
        ' The three statements run one after another on conx with no transaction around them. If
        ' the update throws, the DBQTC row is already gone and the insert does not run.
        Using coxx As SQLiteCommand = New SQLiteCommand()
            Using command2 As SQLiteCommand = New SQLiteCommand("UPDATE DBqsos SET point=@point WHERE id=@id ", conx)
                command2.Parameters.AddWithValue("@point", updatePoint1)
                ' LastIdx is read here, before any write of this click, so it names the same
                ' newest contact that Lastpoint just read.
                command2.Parameters.AddWithValue("@id", LastIdx)
                ' Bg6 on FormworkDXcontest starts only when it is not already running, because
                ' RunWorkerAsync on a busy BackgroundWorker throws. It starts before this click's
                ' writes run.
                If FormworkDXcontest.Bg6.IsBusy <> True Then FormworkDXcontest.Bg6.RunWorkerAsync()
                coxx.Connection = conx
                coxx.CommandText = "Delete From DBQTC where id= @id"
                ' The id is the text of TextBox1. If no row reached slot 1 in Load, the box keeps
                ' its designer text and the delete removes a row only if that text matches an id.
                coxx.Parameters.Add(New SQLiteParameter("@id", [TextBox1].Text))
                coxx.ExecuteNonQuery()
                ' Writes the value computed above to the newest contact, so a point of 2 becomes
                ' 3.
                command2.ExecuteNonQuery()
            End Using
            ' The insert runs last, after the DBQTC row is deleted and the points are raised.
            cmdx.ExecuteNonQuery()
            ' Closing here keeps conx closed between clicks, which the State check at the start of
            ' each click expects.
            conx.Close()
        End Using
    End Sub
    ''' <summary>
    ''' Sends slot 2 with the same steps as Button1_Click: the id comes from TextBox5, UTC from
    ''' TextBox6, the call from TextBox7 and the sent number from TextBox8.
    ''' </summary>
    Private Sub Button2_Click(sender As Object, e As EventArgs) Handles Button2.Click
        Button2.Enabled = False
        Button2.BackColor = Color.WhiteSmoke
        timk = Regex.Replace(time_on.Text, ":", String.Empty)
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

        If FormworkDXcontest.ComboBox1.Text = "CW_U" Then
            MODEESC = "CW"
        ElseIf FormworkDXcontest.ComboBox1.Text = "CW_L" Then
            MODEESC = "CW"
        ElseIf FormworkDXcontest.ComboBox1.Text = "CW" Then
            MODEESC = "CW"
        ElseIf FormworkDXcontest.ComboBox1.Text = "SSB_U" Then
            MODEESC = "PH"
        ElseIf FormworkDXcontest.ComboBox1.Text = "SSB_L" Then
            MODEESC = "PH"
        ElseIf FormworkDXcontest.ComboBox1.Text = "USB" Then
            MODEESC = "PH"
        ElseIf FormworkDXcontest.ComboBox1.Text = "LSB" Then
            MODEESC = "PH"
        Else
            MODEESC = FormworkDXcontest.ComboBox1.Text
        End If
        If conx.State <> 1 Then conx.Open()
        cmdx.Parameters.Clear()
        cmdx.Parameters.AddWithValue("@station_callsign", strcallbk)
        cmdx.Parameters.AddWithValue("@UTCSR", timk)
        cmdx.Parameters.AddWithValue("@CALLop", TextBox7.Text)
        cmdx.Parameters.AddWithValue("@Category1", String.Format("{0}/ {1}", gBox1.Text, gBox2.Text))
        cmdx.Parameters.AddWithValue("@qso_date", String.Format("{0}-{1}-{2}", Year_in_Digits1, month_in_Digits, day_in_Digits))
        cmdx.Parameters.AddWithValue("@MHZ", fmhzXX)
        cmdx.Parameters.AddWithValue("@mode", MODEESC)
        cmdx.Parameters.AddWithValue("@band", FormworkDXcontest.bands.Text)
        cmdx.Parameters.AddWithValue("@UTC", TextBox6.Text)
        cmdx.Parameters.AddWithValue("@CALLUTC", Opcllom)
        cmdx.Parameters.AddWithValue("@score", 1)
        cmdx.Parameters.AddWithValue("@nutcs", "S")
        cmdx.Parameters.AddWithValue("@QTCSR", 0)
        cmdx.Parameters.AddWithValue("@sent_number", TextBox8.Text)
        ' The points are read again on each click. After Button1 has raised the newest contact
        ' from 2 to 3, this click raises it to 4.
        Dim updatePoint1 As Integer = Val(Lastpoint()) + 1
        Using coxx As SQLiteCommand = New SQLiteCommand(), command2 As SQLiteCommand = New SQLiteCommand("UPDATE DBqsos SET point=@point WHERE id=@id ", conx)
            command2.Parameters.AddWithValue("@point", updatePoint1)
            command2.Parameters.AddWithValue("@id", LastIdx)
            ' As in every slot, the background worker is started only if idle, before the delete,
            ' update and insert below.
            If FormworkDXcontest.Bg6.IsBusy <> True Then FormworkDXcontest.Bg6.RunWorkerAsync()
            coxx.Connection = conx
            coxx.CommandText = "Delete From DBQTC where id= @id"
            coxx.Parameters.Add(New SQLiteParameter("@id", [TextBox5].Text))
            coxx.ExecuteNonQuery()
            command2.ExecuteNonQuery()
            cmdx.ExecuteNonQuery()
            conx.Close()
        End Using
    End Sub
    ''' <summary>
    ''' Sends slot 3 with the same steps as Button1_Click: the id comes from TextBox9, UTC from
    ''' TextBox10, the call from TextBox11 and the sent number from TextBox12.
    ''' </summary>
    Private Sub Button3_Click(sender As Object, e As EventArgs) Handles Button3.Click
        Button3.Enabled = False
        Button3.BackColor = Color.WhiteSmoke
        timk = Regex.Replace(time_on.Text, ":", String.Empty)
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

        If FormworkDXcontest.ComboBox1.Text = "CW_U" Then
            MODEESC = "CW"
        ElseIf FormworkDXcontest.ComboBox1.Text = "CW_L" Then
            MODEESC = "CW"
        ElseIf FormworkDXcontest.ComboBox1.Text = "CW" Then
            MODEESC = "CW"
        ElseIf FormworkDXcontest.ComboBox1.Text = "SSB_U" Then
            MODEESC = "PH"
        ElseIf FormworkDXcontest.ComboBox1.Text = "SSB_L" Then
            MODEESC = "PH"
        ElseIf FormworkDXcontest.ComboBox1.Text = "USB" Then
            MODEESC = "PH"
        ElseIf FormworkDXcontest.ComboBox1.Text = "LSB" Then
            MODEESC = "PH"
        Else
            MODEESC = FormworkDXcontest.ComboBox1.Text
        End If
        If conx.State <> 1 Then conx.Open()
        cmdx.Parameters.Clear()
        cmdx.Parameters.AddWithValue("@station_callsign", strcallbk)
        cmdx.Parameters.AddWithValue("@UTCSR", timk)
        cmdx.Parameters.AddWithValue("@CALLop", TextBox11.Text)
        cmdx.Parameters.AddWithValue("@Category1", String.Format("{0}/ {1}", gBox1.Text, gBox2.Text))
        cmdx.Parameters.AddWithValue("@qso_date", String.Format("{0}-{1}-{2}", Year_in_Digits1, month_in_Digits, day_in_Digits))
        cmdx.Parameters.AddWithValue("@MHZ", fmhzXX)
        cmdx.Parameters.AddWithValue("@mode", MODEESC)
        cmdx.Parameters.AddWithValue("@band", FormworkDXcontest.bands.Text)
        cmdx.Parameters.AddWithValue("@UTC", TextBox10.Text)
        cmdx.Parameters.AddWithValue("@CALLUTC", Opcllom)
        cmdx.Parameters.AddWithValue("@score", 1)
        cmdx.Parameters.AddWithValue("@nutcs", "S")
        cmdx.Parameters.AddWithValue("@QTCSR", 0)
        cmdx.Parameters.AddWithValue("@sent_number", TextBox12.Text)
        Dim updatePoint1 As Integer = Val(Lastpoint()) + 1
        ' Same order as the other slots: delete from DBQTC, update DBqsos, insert into DBQTCOK,
        ' then close conx.
        Using coxx As SQLiteCommand = New SQLiteCommand(), command2 As SQLiteCommand = New SQLiteCommand("UPDATE DBqsos SET point=@point WHERE id=@id ", conx)
            command2.Parameters.AddWithValue("@point", updatePoint1)
            command2.Parameters.AddWithValue("@id", LastIdx)
            If FormworkDXcontest.Bg6.IsBusy <> True Then FormworkDXcontest.Bg6.RunWorkerAsync()
            coxx.Connection = conx
            coxx.CommandText = "Delete From DBQTC where id= @id"
            coxx.Parameters.Add(New SQLiteParameter("@id", [TextBox9].Text))
            coxx.ExecuteNonQuery()
            command2.ExecuteNonQuery()
            cmdx.ExecuteNonQuery()
            conx.Close()
        End Using
    End Sub
    ''' <summary>
    ''' Sends slot 4 with the same steps as Button1_Click: the id comes from TextBox13, UTC from
    ''' TextBox14, the call from TextBox15 and the sent number from TextBox16.
    ''' </summary>
    Private Sub Button4_Click(sender As Object, e As EventArgs) Handles Button4.Click
        Button4.Enabled = False
        Button4.BackColor = Color.WhiteSmoke
        ' A time of "09:30" becomes "0930", keeping the leading zero that the timer's HH format
        ' writes.
        timk = Regex.Replace(time_on.Text, ":", String.Empty)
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

        If FormworkDXcontest.ComboBox1.Text = "CW_U" Then
            MODEESC = "CW"
        ElseIf FormworkDXcontest.ComboBox1.Text = "CW_L" Then
            MODEESC = "CW"
        ElseIf FormworkDXcontest.ComboBox1.Text = "CW" Then
            MODEESC = "CW"
        ElseIf FormworkDXcontest.ComboBox1.Text = "SSB_U" Then
            MODEESC = "PH"
        ElseIf FormworkDXcontest.ComboBox1.Text = "SSB_L" Then
            MODEESC = "PH"
        ElseIf FormworkDXcontest.ComboBox1.Text = "USB" Then
            MODEESC = "PH"
        ElseIf FormworkDXcontest.ComboBox1.Text = "LSB" Then
            MODEESC = "PH"
        Else
            MODEESC = FormworkDXcontest.ComboBox1.Text
        End If
        If conx.State <> 1 Then conx.Open()
        cmdx.Parameters.Clear()
        cmdx.Parameters.AddWithValue("@station_callsign", strcallbk)
        cmdx.Parameters.AddWithValue("@UTCSR", timk)
        cmdx.Parameters.AddWithValue("@CALLop", TextBox15.Text)
        cmdx.Parameters.AddWithValue("@Category1", String.Format("{0}/ {1}", gBox1.Text, gBox2.Text))
        cmdx.Parameters.AddWithValue("@qso_date", String.Format("{0}-{1}-{2}", Year_in_Digits1, month_in_Digits, day_in_Digits))
        cmdx.Parameters.AddWithValue("@MHZ", fmhzXX)
        cmdx.Parameters.AddWithValue("@mode", MODEESC)
        cmdx.Parameters.AddWithValue("@band", FormworkDXcontest.bands.Text)
        cmdx.Parameters.AddWithValue("@UTC", TextBox14.Text)
        cmdx.Parameters.AddWithValue("@CALLUTC", Opcllom)
        cmdx.Parameters.AddWithValue("@score", 1)
        cmdx.Parameters.AddWithValue("@nutcs", "S")
        cmdx.Parameters.AddWithValue("@QTCSR", 0)
        cmdx.Parameters.AddWithValue("@sent_number", TextBox16.Text)
        Dim updatePoint1 As Integer = Val(Lastpoint()) + 1
        Using coxx As SQLiteCommand = New SQLiteCommand(), command2 As SQLiteCommand = New SQLiteCommand("UPDATE DBqsos SET point=@point WHERE id=@id ", conx)
            command2.Parameters.AddWithValue("@point", updatePoint1)
            command2.Parameters.AddWithValue("@id", LastIdx)
            If FormworkDXcontest.Bg6.IsBusy <> True Then FormworkDXcontest.Bg6.RunWorkerAsync()
            coxx.Connection = conx
            coxx.CommandText = "Delete From DBQTC where id= @id"
            coxx.Parameters.Add(New SQLiteParameter("@id", [TextBox13].Text))
            coxx.ExecuteNonQuery()
            command2.ExecuteNonQuery()
            cmdx.ExecuteNonQuery()
            conx.Close()
        End Using
    End Sub
    ''' <summary>
    ''' Sends slot 5 with the same steps as Button1_Click: the id comes from TextBox17, UTC from
    ''' TextBox18, the call from TextBox19 and the sent number from TextBox20.
    ''' </summary>
    Private Sub Button5_Click(sender As Object, e As EventArgs) Handles Button5.Click
        Button5.Enabled = False
        Button5.BackColor = Color.WhiteSmoke
        timk = Regex.Replace(time_on.Text, ":", String.Empty)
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
        ' 1,850,000 gives "1800". 29,700,000 fails the first test because its upper bound is
        ' exclusive, and it matches no other range, so the earlier value stays.
        If FormworkDXcontest.NumericUpDown1.Value >= 1800000 AndAlso FormworkDXcontest.NumericUpDown1.Value < 2000000 Then
            fmhzXX = "1800"
        End If

        If FormworkDXcontest.ComboBox1.Text = "CW_U" Then
            MODEESC = "CW"
        ElseIf FormworkDXcontest.ComboBox1.Text = "CW_L" Then
            MODEESC = "CW"
        ElseIf FormworkDXcontest.ComboBox1.Text = "CW" Then
            MODEESC = "CW"
        ElseIf FormworkDXcontest.ComboBox1.Text = "SSB_U" Then
            MODEESC = "PH"
        ElseIf FormworkDXcontest.ComboBox1.Text = "SSB_L" Then
            MODEESC = "PH"
        ElseIf FormworkDXcontest.ComboBox1.Text = "USB" Then
            MODEESC = "PH"
        ElseIf FormworkDXcontest.ComboBox1.Text = "LSB" Then
            MODEESC = "PH"
        Else
            MODEESC = FormworkDXcontest.ComboBox1.Text
        End If
        If conx.State <> 1 Then conx.Open()
        cmdx.Parameters.Clear()
        cmdx.Parameters.AddWithValue("@station_callsign", strcallbk)
        cmdx.Parameters.AddWithValue("@UTCSR", timk)
        cmdx.Parameters.AddWithValue("@CALLop", TextBox19.Text)
        cmdx.Parameters.AddWithValue("@Category1", String.Format("{0}/ {1}", gBox1.Text, gBox2.Text))
        cmdx.Parameters.AddWithValue("@qso_date", String.Format("{0}-{1}-{2}", Year_in_Digits1, month_in_Digits, day_in_Digits))
        cmdx.Parameters.AddWithValue("@MHZ", fmhzXX)
        cmdx.Parameters.AddWithValue("@mode", MODEESC)
        cmdx.Parameters.AddWithValue("@band", FormworkDXcontest.bands.Text)
        cmdx.Parameters.AddWithValue("@UTC", TextBox18.Text)
        cmdx.Parameters.AddWithValue("@CALLUTC", Opcllom)
        cmdx.Parameters.AddWithValue("@score", 1)
        cmdx.Parameters.AddWithValue("@nutcs", "S")
        cmdx.Parameters.AddWithValue("@QTCSR", 0)
        cmdx.Parameters.AddWithValue("@sent_number", TextBox20.Text)
        Dim updatePoint1 As Integer = Val(Lastpoint()) + 1
        Using coxx As SQLiteCommand = New SQLiteCommand(), command2 As SQLiteCommand = New SQLiteCommand("UPDATE DBqsos SET point=@point WHERE id=@id ", conx)
            command2.Parameters.AddWithValue("@point", updatePoint1)
            command2.Parameters.AddWithValue("@id", LastIdx)
            If FormworkDXcontest.Bg6.IsBusy <> True Then FormworkDXcontest.Bg6.RunWorkerAsync()
            coxx.Connection = conx
            coxx.CommandText = "Delete From DBQTC where id= @id"
            coxx.Parameters.Add(New SQLiteParameter("@id", [TextBox17].Text))
            coxx.ExecuteNonQuery()
            command2.ExecuteNonQuery()
            cmdx.ExecuteNonQuery()
            conx.Close()
        End Using
    End Sub
    ''' <summary>
    ''' Sends slot 6 with the same steps as Button1_Click: the id comes from TextBox21, UTC from
    ''' TextBox22, the call from TextBox23 and the sent number from TextBox24.
    ''' </summary>
    Private Sub Button6_Click(sender As Object, e As EventArgs) Handles Button6.Click
        Button6.Enabled = False
        Button6.BackColor = Color.WhiteSmoke
        timk = Regex.Replace(time_on.Text, ":", String.Empty)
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

        If FormworkDXcontest.ComboBox1.Text = "CW_U" Then
            MODEESC = "CW"
        ElseIf FormworkDXcontest.ComboBox1.Text = "CW_L" Then
            MODEESC = "CW"
        ElseIf FormworkDXcontest.ComboBox1.Text = "CW" Then
            MODEESC = "CW"
        ElseIf FormworkDXcontest.ComboBox1.Text = "SSB_U" Then
            MODEESC = "PH"
        ElseIf FormworkDXcontest.ComboBox1.Text = "SSB_L" Then
            MODEESC = "PH"
        ElseIf FormworkDXcontest.ComboBox1.Text = "USB" Then
            MODEESC = "PH"
        ElseIf FormworkDXcontest.ComboBox1.Text = "LSB" Then
            MODEESC = "PH"
        Else
            MODEESC = FormworkDXcontest.ComboBox1.Text
        End If
        If conx.State <> 1 Then conx.Open()
        cmdx.Parameters.Clear()
        cmdx.Parameters.AddWithValue("@station_callsign", strcallbk)
        cmdx.Parameters.AddWithValue("@UTCSR", timk)
        cmdx.Parameters.AddWithValue("@CALLop", TextBox23.Text)
        cmdx.Parameters.AddWithValue("@Category1", String.Format("{0}/ {1}", gBox1.Text, gBox2.Text))
        cmdx.Parameters.AddWithValue("@qso_date", String.Format("{0}-{1}-{2}", Year_in_Digits1, month_in_Digits, day_in_Digits))
        cmdx.Parameters.AddWithValue("@MHZ", fmhzXX)
        cmdx.Parameters.AddWithValue("@mode", MODEESC)
        cmdx.Parameters.AddWithValue("@band", FormworkDXcontest.bands.Text)
        cmdx.Parameters.AddWithValue("@UTC", TextBox22.Text)
        cmdx.Parameters.AddWithValue("@CALLUTC", Opcllom)
        cmdx.Parameters.AddWithValue("@score", 1)
        cmdx.Parameters.AddWithValue("@nutcs", "S")
        cmdx.Parameters.AddWithValue("@QTCSR", 0)
        cmdx.Parameters.AddWithValue("@sent_number", TextBox24.Text)
        Dim updatePoint1 As Integer = Val(Lastpoint()) + 1
        Using coxx As SQLiteCommand = New SQLiteCommand(), command2 As SQLiteCommand = New SQLiteCommand("UPDATE DBqsos SET point=@point WHERE id=@id ", conx)
            command2.Parameters.AddWithValue("@point", updatePoint1)
            command2.Parameters.AddWithValue("@id", LastIdx)
            If FormworkDXcontest.Bg6.IsBusy <> True Then FormworkDXcontest.Bg6.RunWorkerAsync()
            Using conn As SQLiteConnection = New SQLiteConnection()
                conn.ConnectionString = String.Format("Data Source= C:\BKHAMLOG\contest\{0}\DB{1}.s3db", strcallbk, Opencontest)
                ' The delete, update and insert all run on conx, as in the other slots, and conx
                ' is closed at the end.
                coxx.Connection = conx
                coxx.CommandText = "Delete From DBQTC where id= @id"
                coxx.Parameters.Add(New SQLiteParameter("@id", [TextBox21].Text))
                coxx.ExecuteNonQuery()
                command2.ExecuteNonQuery()
                cmdx.ExecuteNonQuery()
                conx.Close()
            End Using
        End Using
    End Sub
    ''' <summary>
    ''' Sends slot 7 with the same steps as Button1_Click: the id comes from TextBox25, UTC from
    ''' TextBox26, the call from TextBox27 and the sent number from TextBox28.
    ''' </summary>
    Private Sub Button7_Click(sender As Object, e As EventArgs) Handles Button7.Click
        Button7.Enabled = False
        Button7.BackColor = Color.WhiteSmoke
        timk = Regex.Replace(time_on.Text, ":", String.Empty)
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

        If FormworkDXcontest.ComboBox1.Text = "CW_U" Then
            MODEESC = "CW"
        ElseIf FormworkDXcontest.ComboBox1.Text = "CW_L" Then
            MODEESC = "CW"
        ElseIf FormworkDXcontest.ComboBox1.Text = "CW" Then
            MODEESC = "CW"
        ElseIf FormworkDXcontest.ComboBox1.Text = "SSB_U" Then
            MODEESC = "PH"
        ElseIf FormworkDXcontest.ComboBox1.Text = "SSB_L" Then
            MODEESC = "PH"
        ElseIf FormworkDXcontest.ComboBox1.Text = "USB" Then
            MODEESC = "PH"
        ElseIf FormworkDXcontest.ComboBox1.Text = "LSB" Then
            MODEESC = "PH"
        Else
            MODEESC = FormworkDXcontest.ComboBox1.Text
        End If
        If conx.State <> 1 Then conx.Open()
        cmdx.Parameters.Clear()
        cmdx.Parameters.AddWithValue("@station_callsign", strcallbk)
        cmdx.Parameters.AddWithValue("@UTCSR", timk)
        cmdx.Parameters.AddWithValue("@CALLop", TextBox27.Text)
        cmdx.Parameters.AddWithValue("@Category1", String.Format("{0}/ {1}", gBox1.Text, gBox2.Text))
        cmdx.Parameters.AddWithValue("@qso_date", String.Format("{0}-{1}-{2}", Year_in_Digits1, month_in_Digits, day_in_Digits))
        cmdx.Parameters.AddWithValue("@MHZ", fmhzXX)
        cmdx.Parameters.AddWithValue("@mode", MODEESC)
        cmdx.Parameters.AddWithValue("@band", FormworkDXcontest.bands.Text)
        cmdx.Parameters.AddWithValue("@UTC", TextBox26.Text)
        cmdx.Parameters.AddWithValue("@CALLUTC", Opcllom)
        cmdx.Parameters.AddWithValue("@score", 1)
        cmdx.Parameters.AddWithValue("@nutcs", "S")
        cmdx.Parameters.AddWithValue("@QTCSR", 0)
        cmdx.Parameters.AddWithValue("@sent_number", TextBox28.Text)
        ' Sending several slots raises the newest contact by one per click, so three sent slots
        ' turn a point of 2 into 5.
        Dim updatePoint1 As Integer = Val(Lastpoint()) + 1
        Using coxx As SQLiteCommand = New SQLiteCommand(), command2 As SQLiteCommand = New SQLiteCommand("UPDATE DBqsos SET point=@point WHERE id=@id ", conx)
            command2.Parameters.AddWithValue("@point", updatePoint1)
            command2.Parameters.AddWithValue("@id", LastIdx)
            If FormworkDXcontest.Bg6.IsBusy <> True Then FormworkDXcontest.Bg6.RunWorkerAsync()
            coxx.Connection = conx
            coxx.CommandText = "Delete From DBQTC where id= @id"
            coxx.Parameters.Add(New SQLiteParameter("@id", [TextBox25].Text))
            coxx.ExecuteNonQuery()
            command2.ExecuteNonQuery()
            cmdx.ExecuteNonQuery()
            conx.Close()
        End Using
    End Sub
    ''' <summary>
    ''' Sends slot 8 with the same steps as Button1_Click: the id comes from TextBox29, UTC from
    ''' TextBox30, the call from TextBox31 and the sent number from TextBox32.
    ''' </summary>
    Private Sub Button8_Click(sender As Object, e As EventArgs) Handles Button8.Click
        Button8.Enabled = False
        Button8.BackColor = Color.WhiteSmoke
        timk = Regex.Replace(time_on.Text, ":", String.Empty)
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

        If FormworkDXcontest.ComboBox1.Text = "CW_U" Then
            MODEESC = "CW"
        ElseIf FormworkDXcontest.ComboBox1.Text = "CW_L" Then
            MODEESC = "CW"
        ElseIf FormworkDXcontest.ComboBox1.Text = "CW" Then
            MODEESC = "CW"
        ElseIf FormworkDXcontest.ComboBox1.Text = "SSB_U" Then
            MODEESC = "PH"
        ElseIf FormworkDXcontest.ComboBox1.Text = "SSB_L" Then
            MODEESC = "PH"
        ElseIf FormworkDXcontest.ComboBox1.Text = "USB" Then
            MODEESC = "PH"
        ElseIf FormworkDXcontest.ComboBox1.Text = "LSB" Then
            MODEESC = "PH"
        Else
            MODEESC = FormworkDXcontest.ComboBox1.Text
        End If
        If conx.State <> 1 Then conx.Open()
        cmdx.Parameters.Clear()
        cmdx.Parameters.AddWithValue("@station_callsign", strcallbk)
        cmdx.Parameters.AddWithValue("@UTCSR", timk)
        cmdx.Parameters.AddWithValue("@CALLop", TextBox31.Text)
        cmdx.Parameters.AddWithValue("@Category1", String.Format("{0}/ {1}", gBox1.Text, gBox2.Text))
        cmdx.Parameters.AddWithValue("@qso_date", String.Format("{0}-{1}-{2}", Year_in_Digits1, month_in_Digits, day_in_Digits))
        cmdx.Parameters.AddWithValue("@MHZ", fmhzXX)
        cmdx.Parameters.AddWithValue("@mode", MODEESC)
        cmdx.Parameters.AddWithValue("@band", FormworkDXcontest.bands.Text)
        cmdx.Parameters.AddWithValue("@UTC", TextBox30.Text)
        cmdx.Parameters.AddWithValue("@CALLUTC", Opcllom)
        cmdx.Parameters.AddWithValue("@score", 1)
        cmdx.Parameters.AddWithValue("@nutcs", "S")
        cmdx.Parameters.AddWithValue("@QTCSR", 0)
        ' The sent number is taken as the slot's fourth box, filled from column 15 of the DBQTC
        ' row.
        cmdx.Parameters.AddWithValue("@sent_number", TextBox32.Text)
        Dim updatePoint1 As Integer = Val(Lastpoint()) + 1
        Using coxx As SQLiteCommand = New SQLiteCommand(), command2 As SQLiteCommand = New SQLiteCommand("UPDATE DBqsos SET point=@point WHERE id=@id ", conx)
            command2.Parameters.AddWithValue("@point", updatePoint1)
            command2.Parameters.AddWithValue("@id", LastIdx)
            If FormworkDXcontest.Bg6.IsBusy <> True Then FormworkDXcontest.Bg6.RunWorkerAsync()
            coxx.Connection = conx
            coxx.CommandText = "Delete From DBQTC where id= @id"
            coxx.Parameters.Add(New SQLiteParameter("@id", [TextBox29].Text))
            coxx.ExecuteNonQuery()
            command2.ExecuteNonQuery()
            cmdx.ExecuteNonQuery()
            conx.Close()
        End Using
    End Sub
    ''' <summary>
    ''' Sends slot 9 with the same steps as Button1_Click: the id comes from TextBox33, UTC from
    ''' TextBox34, the call from TextBox35 and the sent number from TextBox36.
    ''' </summary>
    Private Sub Button9_Click(sender As Object, e As EventArgs) Handles Button9.Click
        Button9.Enabled = False
        Button9.BackColor = Color.WhiteSmoke
        timk = Regex.Replace(time_on.Text, ":", String.Empty)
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

        If FormworkDXcontest.ComboBox1.Text = "CW_U" Then
            MODEESC = "CW"
        ElseIf FormworkDXcontest.ComboBox1.Text = "CW_L" Then
            MODEESC = "CW"
        ElseIf FormworkDXcontest.ComboBox1.Text = "CW" Then
            MODEESC = "CW"
        ElseIf FormworkDXcontest.ComboBox1.Text = "SSB_U" Then
            MODEESC = "PH"
        ElseIf FormworkDXcontest.ComboBox1.Text = "SSB_L" Then
            MODEESC = "PH"
        ElseIf FormworkDXcontest.ComboBox1.Text = "USB" Then
            MODEESC = "PH"
        ElseIf FormworkDXcontest.ComboBox1.Text = "LSB" Then
            MODEESC = "PH"
        Else
            MODEESC = FormworkDXcontest.ComboBox1.Text
        End If
        If conx.State <> 1 Then conx.Open()
        cmdx.Parameters.Clear()
        cmdx.Parameters.AddWithValue("@station_callsign", strcallbk)
        cmdx.Parameters.AddWithValue("@UTCSR", timk)
        ' The call comes from the slot's third box, filled from column 7, while CALLUTC always
        ' carries Opcllom.
        cmdx.Parameters.AddWithValue("@CALLop", TextBox35.Text)
        cmdx.Parameters.AddWithValue("@Category1", String.Format("{0}/ {1}", gBox1.Text, gBox2.Text))
        cmdx.Parameters.AddWithValue("@qso_date", String.Format("{0}-{1}-{2}", Year_in_Digits1, month_in_Digits, day_in_Digits))
        cmdx.Parameters.AddWithValue("@MHZ", fmhzXX)
        cmdx.Parameters.AddWithValue("@mode", MODEESC)
        cmdx.Parameters.AddWithValue("@band", FormworkDXcontest.bands.Text)
        cmdx.Parameters.AddWithValue("@UTC", TextBox34.Text)
        cmdx.Parameters.AddWithValue("@CALLUTC", Opcllom)
        cmdx.Parameters.AddWithValue("@score", 1)
        cmdx.Parameters.AddWithValue("@nutcs", "S")
        cmdx.Parameters.AddWithValue("@QTCSR", 0)
        cmdx.Parameters.AddWithValue("@sent_number", TextBox36.Text)
        Dim updatePoint1 As Integer = Val(Lastpoint()) + 1
        Using coxx As SQLiteCommand = New SQLiteCommand(), command2 As SQLiteCommand = New SQLiteCommand("UPDATE DBqsos SET point=@point WHERE id=@id ", conx)
            command2.Parameters.AddWithValue("@point", updatePoint1)
            command2.Parameters.AddWithValue("@id", LastIdx)
            If FormworkDXcontest.Bg6.IsBusy <> True Then FormworkDXcontest.Bg6.RunWorkerAsync()
            coxx.Connection = conx
            coxx.CommandText = "Delete From DBQTC where id= @id"
            coxx.Parameters.Add(New SQLiteParameter("@id", [TextBox33].Text))
            coxx.ExecuteNonQuery()
            command2.ExecuteNonQuery()
            cmdx.ExecuteNonQuery()
            conx.Close()
        End Using
    End Sub
    ''' <summary>
    ''' Sends slot 10, the last slot, with the same steps as Button1_Click: the id comes from
    ''' TextBox37, UTC from TextBox38, the call from TextBox39 and the sent number from TextBox40.
    ''' </summary>
    Private Sub Button10_Click(sender As Object, e As EventArgs) Handles Button10.Click
        Button10.Enabled = False
        Button10.BackColor = Color.WhiteSmoke
        timk = Regex.Replace(time_on.Text, ":", String.Empty)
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

        If FormworkDXcontest.ComboBox1.Text = "CW_U" Then
            MODEESC = "CW"
        ElseIf FormworkDXcontest.ComboBox1.Text = "CW_L" Then
            MODEESC = "CW"
        ElseIf FormworkDXcontest.ComboBox1.Text = "CW" Then
            MODEESC = "CW"
        ElseIf FormworkDXcontest.ComboBox1.Text = "SSB_U" Then
            MODEESC = "PH"
        ElseIf FormworkDXcontest.ComboBox1.Text = "SSB_L" Then
            MODEESC = "PH"
        ElseIf FormworkDXcontest.ComboBox1.Text = "USB" Then
            MODEESC = "PH"
        ElseIf FormworkDXcontest.ComboBox1.Text = "LSB" Then
            MODEESC = "PH"
        Else
            MODEESC = FormworkDXcontest.ComboBox1.Text
        End If
        If conx.State <> 1 Then conx.Open()
        cmdx.Parameters.Clear()
        cmdx.Parameters.AddWithValue("@station_callsign", strcallbk)
        cmdx.Parameters.AddWithValue("@UTCSR", timk)
        cmdx.Parameters.AddWithValue("@CALLop", TextBox39.Text)
        cmdx.Parameters.AddWithValue("@Category1", String.Format("{0}/ {1}", gBox1.Text, gBox2.Text))
        cmdx.Parameters.AddWithValue("@qso_date", String.Format("{0}-{1}-{2}", Year_in_Digits1, month_in_Digits, day_in_Digits))
        cmdx.Parameters.AddWithValue("@MHZ", fmhzXX)
        cmdx.Parameters.AddWithValue("@mode", MODEESC)
        cmdx.Parameters.AddWithValue("@band", FormworkDXcontest.bands.Text)
        cmdx.Parameters.AddWithValue("@UTC", TextBox38.Text)
        cmdx.Parameters.AddWithValue("@CALLUTC", Opcllom)
        cmdx.Parameters.AddWithValue("@score", 1)
        cmdx.Parameters.AddWithValue("@nutcs", "S")
        cmdx.Parameters.AddWithValue("@QTCSR", 0)
        cmdx.Parameters.AddWithValue("@sent_number", TextBox40.Text)
        ' As in every slot, the new value is computed before the update statement is created, from
        ' the row LastIdx also names.
        Dim updatePoint1 As Integer = Val(Lastpoint()) + 1
        Using coxx As SQLiteCommand = New SQLiteCommand(), command2 As SQLiteCommand = New SQLiteCommand("UPDATE DBqsos SET point=@point WHERE id=@id ", conx)
            command2.Parameters.AddWithValue("@point", updatePoint1)
            command2.Parameters.AddWithValue("@id", LastIdx)
            If FormworkDXcontest.Bg6.IsBusy <> True Then FormworkDXcontest.Bg6.RunWorkerAsync()
            coxx.Connection = conx
            coxx.CommandText = "Delete From DBQTC where id= @id"
            coxx.Parameters.Add(New SQLiteParameter("@id", [TextBox37].Text))
            coxx.ExecuteNonQuery()
            command2.ExecuteNonQuery()
            cmdx.ExecuteNonQuery()
            conx.Close()
        End Using
    End Sub
    ''' <summary>
    ''' Writes the UTC hour and minute, such as "14:05", into time_on, which the click handlers read
    ''' and strip of its colon for UTCSR.
    ''' </summary>
    Private Sub Timer1_Tick_1(sender As Object, e As EventArgs) Handles Timer1.Tick
        Dim utc As String = Format(DateTime.UtcNow, "HH:mm")
        time_on.Text = utc
    End Sub
    ''' <summary>
    ''' Refreshes FormworkDXcontest's summary from the file named by bklogcontest. Row 1 of
    ''' DataGridView2 gets point sums per band and in total, row 5 gets the stored score, and
    ''' Label27 gets the number of DBQTC rows left.
    ''' </summary>
    Private Sub FormDXcontestsQTCsendOK_FormClosing(sender As Object, e As FormClosingEventArgs) Handles MyBase.FormClosing
        Dim connstring As String = String.Format("Data Source= C:\BKHAMLOG\contest\{0}\DB{1}.s3db", strcallbk, bklogcontest)
        Dim connection As SQLiteConnection = New SQLiteConnection(connstring)
        ' Points on band 40M go to cell 3 of row 1. Cells 1 to 6 hold 160M, 80M, 40M, 20M, 15M and
        ' 10M, whatever order the queries run in.
        Dim command As SQLiteCommand = New SQLiteCommand("select SUM(point) FROM DBqsos where band='40M' ", connection)
        If connection.State <> 1 Then connection.Open()
        ' SUM over no matching rows is NULL and arrives as DBNull, which shows as "0". Each
        ' mention of ExecuteScalar runs the query again, so the value shown comes from its last
        ' run.
        If IsDBNull(command.ExecuteScalar) = False AndAlso command.ExecuteScalar IsNot Nothing AndAlso Not command.ExecuteScalar.ToString.Trim = String.Empty Then
            FormworkDXcontest.DataGridView2.Rows(1).Cells(3).Value = command.ExecuteScalar
        Else
            FormworkDXcontest.DataGridView2.Rows(1).Cells(3).Value = "0"
        End If

        Dim command20 As SQLiteCommand = New SQLiteCommand("select SUM(point) FROM DBqsos where band='20M' ", connection)
        If IsDBNull(command20.ExecuteScalar) = False AndAlso command20.ExecuteScalar IsNot Nothing AndAlso Not command20.ExecuteScalar.ToString.Trim = String.Empty Then
            FormworkDXcontest.DataGridView2.Rows(1).Cells(4).Value = command20.ExecuteScalar
        Else
            FormworkDXcontest.DataGridView2.Rows(1).Cells(4).Value = "0"
        End If
        ' 160M fills cell 1, the leftmost band column.
        Dim command160 As SQLiteCommand = New SQLiteCommand("select SUM(point) FROM DBqsos where band='160M' ", connection)
        If IsDBNull(command160.ExecuteScalar) = False AndAlso command160.ExecuteScalar IsNot Nothing AndAlso Not command160.ExecuteScalar.ToString.Trim = String.Empty Then
            FormworkDXcontest.DataGridView2.Rows(1).Cells(1).Value = command160.ExecuteScalar
        Else
            FormworkDXcontest.DataGridView2.Rows(1).Cells(1).Value = "0"
        End If
        Dim command80 As SQLiteCommand = New SQLiteCommand("select SUM(point) FROM DBqsos where band='80M' ", connection)
        If IsDBNull(command80.ExecuteScalar) = False AndAlso command80.ExecuteScalar IsNot Nothing AndAlso Not command80.ExecuteScalar.ToString.Trim = String.Empty Then
            FormworkDXcontest.DataGridView2.Rows(1).Cells(2).Value = command80.ExecuteScalar
        Else
            FormworkDXcontest.DataGridView2.Rows(1).Cells(2).Value = "0"
        End If

        Dim command15 As SQLiteCommand = New SQLiteCommand("select SUM(point) FROM DBqsos where band='15M' ", connection)
        If IsDBNull(command15.ExecuteScalar) = False AndAlso command15.ExecuteScalar IsNot Nothing AndAlso Not command15.ExecuteScalar.ToString.Trim = String.Empty Then
            FormworkDXcontest.DataGridView2.Rows(1).Cells(5).Value = command15.ExecuteScalar
        Else
            FormworkDXcontest.DataGridView2.Rows(1).Cells(5).Value = "0"
        End If

        Dim command10 As SQLiteCommand = New SQLiteCommand("select SUM(point) FROM DBqsos where band='10M' ", connection)
        If IsDBNull(command10.ExecuteScalar) = False AndAlso command10.ExecuteScalar IsNot Nothing AndAlso Not command10.ExecuteScalar.ToString.Trim = String.Empty Then
            FormworkDXcontest.DataGridView2.Rows(1).Cells(6).Value = command10.ExecuteScalar
        Else
            FormworkDXcontest.DataGridView2.Rows(1).Cells(6).Value = "0"
        End If

        ' The total has no band filter, so it also counts points on bands outside the six columns.
        Dim command12hc As SQLiteCommand = New SQLiteCommand("select SUM(point) FROM DBqsos ", connection)
        If IsDBNull(command12hc.ExecuteScalar) = False AndAlso command12hc.ExecuteScalar IsNot Nothing AndAlso Not command12hc.ExecuteScalar.ToString.Trim = String.Empty Then
            FormworkDXcontest.DataGridView2.Rows(1).Cells(7).Value = command12hc.ExecuteScalar
        Else
            FormworkDXcontest.DataGridView2.Rows(1).Cells(7).Value = "0"
        End If
        connection.Close()
        ' Lastpoint1 and LastImulti1 each open their own connection on the bklogcontest file. 120
        ' points and 15 multipliers give 1800, stored as an Integer.
        Dim updatescore As Integer = Val(Lastpoint1()) * Val(LastImulti1)
        ' The score goes to DBDXContest.s3db in the station folder, a file separate from the
        ' contest files.
        Dim conn As New SQLiteConnection(String.Format("Data Source= C:\BKHAMLOG\contest\{0}\DBDXContest.s3db", strcallbk))
        ' The score is written to the DBSetting row keyed by Opencontest and read back below
        ' with the same key.
        Dim cmm As New SQLiteCommand("UPDATE DBSetting SET score=@score WHERE contestnyear=@contestnyear ", conn)
        If conn.State <> 1 Then conn.Open()
        cmm.Parameters.AddWithValue("@score", updatescore)
        cmm.Parameters.AddWithValue("@contestnyear", Opencontest)
        ' If no DBSetting row has this contestnyear, nothing changes and the read below falls to
        ' the "-" branch.
        cmm.ExecuteNonQuery()
        ' Cells 1 to 6 of row 5 are set to "-", so only cell 7 carries a value, the score read
        ' back below.
        FormworkDXcontest.DataGridView2.Rows(5).Cells(3).Value = "-"
        FormworkDXcontest.DataGridView2.Rows(5).Cells(4).Value = "-"
        FormworkDXcontest.DataGridView2.Rows(5).Cells(1).Value = "-"
        FormworkDXcontest.DataGridView2.Rows(5).Cells(2).Value = "-"
        FormworkDXcontest.DataGridView2.Rows(5).Cells(5).Value = "-"
        FormworkDXcontest.DataGridView2.Rows(5).Cells(6).Value = "-"
        Dim commandScore As SQLiteCommand = New SQLiteCommand("select score FROM DBSetting where contestnyear=@contestnyear ", conn)
        commandScore.Parameters.AddWithValue("@contestnyear", Opencontest)
        If conn.State <> 1 Then conn.Open()
        ' A missing row gives Nothing and a NULL score gives DBNull, and both show as "-".
        If IsDBNull(commandScore.ExecuteScalar) = False AndAlso commandScore.ExecuteScalar IsNot Nothing AndAlso Not commandScore.ExecuteScalar.ToString.Trim = String.Empty Then
            FormworkDXcontest.DataGridView2.Rows(5).Cells(7).Value = commandScore.ExecuteScalar
        Else
            FormworkDXcontest.DataGridView2.Rows(5).Cells(7).Value = "-"
        End If
        conn.Close()
        ' This local conx hides the field of the same name, so the shared connection from Load is
        ' not touched here. It reads the file named by bklogcontest, while Load listed DBQTC rows
        ' from the Opencontest file.
        Dim conx As New SQLiteConnection(String.Format("Data Source= C:\BKHAMLOG\contest\{0}\DB{1}.s3db", strcallbk, bklogcontest))
        Dim cmdoo As New SQLiteCommand(" SELECT COUNT(*) FROM DBQTC", conx)
        If conx.State <> 1 Then conx.Open()

        FormworkDXcontest.Label27.Visible = True
        ' COUNT(*) returns a number, which becomes the label's text. Rows deleted by the clicks
        ' are no longer counted only when both contest names pick the same file.
        FormworkDXcontest.Label27.Text = cmdoo.ExecuteScalar
        conx.Close()
    End Sub
End Class
