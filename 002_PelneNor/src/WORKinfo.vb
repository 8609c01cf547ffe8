' Shows live RAM and CPU load, the bearing and distance from the operator's stored position to the
' LAT/LON being entered, WAV recording controls, and blinking flags for which FT8/FT4 call windows
' are open. Load counts log rows, reads the operator position from the settings database and
' starts the timers. A non-empty LAT starts Timer2, which does one great-circle calculation and
' stops. Recording uses the MCI alias recsound: btnWavRecStart opens it and Button1 saves and
' closes it, so those two must alternate. Closing writes the form's position and size back to the
' settings row.
Imports System.Data.SqlClient
Imports System.Resources
Imports System.ComponentModel
Imports System.IO
Imports MySql.Data.MySqlClient
Imports System.ComponentModel.TypeConverter
Imports System.Data.SQLite
Imports System.Threading
Imports System.Security.Permissions
Imports System.Media
Imports System.Globalization.CultureInfo
Imports System.Security
Imports System.Net.Sockets
Imports System.Array
Imports Timer = System.Windows.Forms.Timer

Public Class WORKinfo

    ''' <summary>
    ''' Log database named after strcallbk; used here only for the QSO count at load, and opened on
    ''' demand.
    ''' </summary>
    Dim cn As New SQLiteConnection("Data Source= C:\BKHAMLOG\DB" & strcallbk & ".s3db")
    ''' <summary>
    ''' One counter shared by Timer4, Timer5 and Timer6: every tick of any of them adds one, so the
    ''' 100000 limit counts their combined ticks. Whichever timer reaches it stops only itself and
    ''' resets the count for the others.
    ''' </summary>
    Private totalBlinkCount As Integer = 0
    Const maxNumberOfBlinksCount As Integer = 100000

    ''' <summary>
    ''' Working values of the bearing/distance calculation in Timer2_Tick, kept as fields between
    ''' ticks.
    ''' </summary>
    Dim PI As Double
    Dim JJ As Double
    Dim W1 As Double
    Dim W2 As Double
    Dim Wr As Double
    Dim Wt As Double
    Dim L1 As Double
    Dim L2 As Double
    Dim Lt As Double
    Dim Lr As Double
    Dim W3 As Double
    Dim HH As Double
    Dim GG As Double
    Dim H9 As Double
    Dim Bearing As Double
    Dim Distance As Double
    ''' <summary>
    ''' Operator coordinates as text from the settings table; Val turns them into numbers, and text
    ''' with no leading number reads as 0.
    ''' </summary>
    Dim OPLatitude As String
    Dim OPLongitude As String
    ReadOnly R As New ResizeControls
    ''' <summary>
    ''' Settings database; Load reads OPLatitude/OPLongitude from it and FormClosing writes the
    ''' window geometry to it.
    ''' </summary>
    Public Property Con1 As SQLiteConnection = New SQLiteConnection((Convert.ToString("Data Source= C:\BKHAMLOG\settings\info") & strcallbk) + ".s3db")

    ''' <summary>
    ''' mciSendStringA from winmm; every call here passes no reply buffer and ignores the returned
    ''' status, so MCI failures go unseen.
    ''' </summary>
    Private Declare Ansi Function record Lib "winmm.dll" Alias "mciSendStringA" (ByVal lpstrCommand As String, ByVal lpstrReturnString As String, ByVal uReturnLength As Integer, ByVal hwndCallback As Integer) As Integer

    Private Sub Timer3_Tick(sender As System.Object, e As System.EventArgs) Handles Timer3.Tick
        Try

            ' The counters can read below 0 or above 100 (Mono gives -1 or -2 at times): each reading is kept
            ' inside the bar's range, 0–100, before the Single from NextValue is rounded to Integer.
            ProgressBarX1.Value = Math.Max(0, Math.Min(100, RAMcounter.NextValue))
            ProgressBarX2.Value = Math.Max(0, Math.Min(100, CPUcounter.NextValue))
            ' The labels show the clamped, rounded bar value rather than the raw counter reading.
            ramperf.Text = ProgressBarX1.Value & "%"
            cpuperfor.Text = ProgressBarX2.Value & "%"

        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub
    Private Sub PFX_TextChanged(sender As System.Object, e As System.EventArgs) Handles PFX.TextChanged
        Try

            Formwcfmdxcc.TextBox1.Text = PFX.Text

        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub
    Private Sub LON_TextChanged(sender As System.Object, e As System.EventArgs) Handles LON.TextChanged
        Try

            Formmap.LON.Text = LON.Text

        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub
    Private Sub LAT_TextChanged(sender As System.Object, e As System.EventArgs) Handles LAT.TextChanged
        Try
            ' Only a non-empty LAT triggers a recalculation; editing LON alone does not.
            If LAT.Text = String.Empty Then
            Else
                Timer2.Start()
            End If
            Formmap.LAT.Text = LAT.Text

        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub
    Private Sub Timer2_Tick(sender As System.Object, e As System.EventArgs) Handles Timer2.Tick
        Try
            ' Stopped first, so each LAT change yields one calculation.
            Timer2.Stop()
            L1 = Val(OPLatitude)
            ' Longitudes are negated because the formula below takes west as positive.
            W1 = -Val(OPLongitude)
            L2 = Val(LAT.Text)
            W2 = -Val(LON.Text)
            ' Moves the start latitude off zero when both latitudes are zero; 0.00001 degree is
            ' too small to change the rounded results.
            If L1 = 0 And L2 = 0 Then L1 += 0.00001

            PI = 3.141592
            JJ = PI / 180
            ' Turns a west-positive longitude into an east-positive angle in 0–360 degrees, then
            ' radians. Example: LON 21 gives W1 = -21, Sign(-21.0001) = -1, so Wr = 21°; LON -75
            ' gives W1 = 75, Sign = 1, so Wr = -(75 - 360) = 285°.
            Wr = -(W1 - 180 * (1 + Math.Sign(W1 - 0.0001))) * JJ
            Wt = -(W2 - 180 * (1 + Math.Sign(W2 - 0.0001))) * JJ
            Lt = L1 * JJ
            Lr = L2 * JJ
            ' The 0.0001 offset keeps the difference off exactly zero, so the next line either
            ' adds 2π (negative difference) or nothing, leaving W3 in 0 to 2π.
            W3 = Wr - Wt + 0.0001
            W3 = PI * (1 - Math.Sign(W3)) + W3
            ' HH is the cosine of the central angle between the two points; GG takes its arccosine
            ' through Atan, adding π when HH is negative.
            HH = Math.Sin(Lt) * Math.Sin(Lr) + Math.Cos(Lt) * Math.Cos(Lr) * Math.Cos(W3)
            GG = Math.Atan(Math.Sqrt(1 - HH * HH) / HH) + PI / 2 * (1 - Math.Sign(HH))
            ' H9 is the cosine of the initial bearing, from the spherical law of cosines.
            H9 = (Math.Sin(Lr) - HH * Math.Sin(Lt)) / Math.Sin(GG) / Math.Cos(Lt)

            ' Values at or near -1 are taken as exactly -1, giving π (due south) without the
            ' square root of a negative number.
            If H9 < -0.9999999 Then
                H9 = PI / 2 * (1 - Math.Sign(H9))
            Else
                H9 = Math.Atan(Math.Sqrt(1 - H9 * H9) / H9) + PI / 2 * (1 - Math.Sign(H9))
            End If

            ' Flips the bearing's sign for the west half (W3 above π); the next line adds 2π to a
            ' negative result so the bearing lies in 0 to 2π.
            H9 *= Math.Sign(W3 - PI) * Math.Sign(PI - GG)
            H9 += PI * (1 - Math.Sign(H9))
            ' Int(x + 0.5) rounds to the nearest whole degree. The distance is the central angle
            ' GG in radians times 6356.775, e.g. GG = 0.1 gives Int(636.1775) = 636.
            Bearing = Int(H9 / JJ + 0.5)
            Distance = Int(6356.775 * GG + 0.5)
            ' Str puts a leading space before non-negative numbers.
            BearingT.Text = Str(Bearing)
            DistanceT.Text = Str(Distance)

        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub
    Private Sub StartRecordingButton_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btnWavRecStart.Click
        Try
            PictureBox1.Visible = True
            btnWavRecStart.Visible = False
            Button1.Visible = True

            ' The folder is created here and later opened in Explorer; the WAV itself goes to the
            ' path in the FileNamewav setting.
            If Not IO.Directory.Exists("C:\BKHAMLOG\Record") Then IO.Directory.CreateDirectory("C:\BKHAMLOG\Record")

            ' Opens a new waveaudio device under the alias recsound; Button1_Click refers to the
            ' same alias.
            record("open new Type waveaudio Alias recsound", "", 0, 0)
            record("record recsound", "", 0, 0)

        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub
    ''' <summary>
    ''' Adds "_auto_named" and a timestamp to the FileNamewav setting. It splits at the first dot
    ''' anywhere in the path, e.g. "rec.wav" becomes "rec_auto_named_yyyy_MM_dd_HH_mm_ss_fff.wav";
    ''' with no dot the extension is empty.
    ''' </summary>
    Private Function GenerateAutoFileName() As String ' Generate a automatic file name variable

        Dim MysettingwavrecNamefile As My.MySettings = My.Settings
        Dim fullFileName As String = MysettingwavrecNamefile.FileNamewav

        Dim arrParts As String() = fullFileName.Split(New Char() {"."c}, 2)
        Dim onlyFileName As String = arrParts(0)
        Dim fileExtension As String
        If arrParts.Length < 2 Then
            fileExtension = ""
        Else
            fileExtension = "." & arrParts(1)
        End If

        Dim autoFileName As String = String.Format("{0}_auto_named{1:_yyyy_MM_dd_HH_mm_ss_fff}{2}", onlyFileName, DateTime.Now, fileExtension)

        Return autoFileName
    End Function

    Private Sub Button1_Click(ByVal sender As Object, ByVal e As EventArgs) Handles Button1.Click
        Try
            PictureBox1.Visible = False
            btnWavRecStart.Visible = True
            Button1.Visible = False
            Dim MysettingwavrecNamefile As My.MySettings = My.Settings
            Dim fullFileName As String = MysettingwavrecNamefile.FileNamewav

            ' If the configured file already exists, the recording goes to a timestamped name so
            ' the old file is kept.
            If IO.File.Exists(fullFileName) Then

                Dim autoFileName As String = GenerateAutoFileName()
                ' Save comes before close because the alias no longer exists after close.
                record(String.Format("save recsound  {0}  ", autoFileName), "", 0, 0)
                record("close recsound", "", 0, 0)

                Process.Start("C:\BKHAMLOG\Record")

            Else
                record(String.Format("save recsound  {0}  ", fullFileName), "", 0, 0)
                record("close recsound", "", 0, 0)

                Process.Start("C:\BKHAMLOG\Record")

            End If

        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub
    Private Sub WORKinfo_Load(sender As System.Object, e As System.EventArgs) Handles MyBase.Load
        Try

            Dim fileFullPath = GetSavePath()

            Timer1.Interval = 100
            Timer3.Interval = 100

            Timer3.Start()
            Timer1.Start()

            ' Counting and reading the operator position happen only when the file from
            ' GetSavePath exists; otherwise OPLatitude/OPLongitude stay unset.
            If File.Exists(fileFullPath) Then

                Dim cmdcount As SQLiteCommand
                ' The table name is built by inserting strcallbk into the SQL text.
                cmdcount = New SQLiteCommand(String.Format(" SELECT COUNT(*) FROM DB{0}", strcallbk), cn)

                If cn.State <> ConnectionState.Open Then cn.Open()

                Label63.Text = String.Format("Loaded QSOs : {0}", cmdcount.ExecuteScalar)

                Dim rd As SQLiteDataReader
                Using cmdcall As SQLiteCommand = New SQLiteCommand(String.Format("SELECT * FROM info{0} ORDER BY id", strcallbk), Con1)
                    If Con1.State <> ConnectionState.Open Then Con1.Open()

                    rd = cmdcall.ExecuteReader()
                    ' Every row overwrites the two fields, so the row with the highest id supplies
                    ' the operator position.
                    While rd.Read()
                        OPLatitude = rd("OPLatitude").ToString()
                        OPLongitude = rd("OPLongitude").ToString()

                    End While
                    ' Con1 is left open after reading; FormClosing closes it after its update.
                    rd.Close()

                End Using

            End If
            'ft8
            Timer4.Start()
            ' The blink timers start even without the database file, but an exception earlier in
            ' Load skips them.
            Timer5.Start()
            Timer6.Start()
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try


    End Sub
    Private Sub Timer4_Tick(sender As Object, e As EventArgs) Handles Timer4.Tick
        Try
            Label7.Visible = Not Label7.Visible ' Blink the label by visibility change

            totalBlinkCount += 1
            If totalBlinkCount = maxNumberOfBlinksCount Then
                Timer4.Stop()
                Label7.Visible = False
                totalBlinkCount = 0

            End If

            ' The text is rechecked on every tick, so it follows the window's opening and closing
            ' while blinking continues.
            If Application.OpenForms.OfType(Of FormWSJTcall)().Any() Then
                Label7.Text = "  Works FT8  "
            Else
                Label7.Text = "  "
            End If

        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub
    Private Sub Timer6_Tick(sender As Object, e As EventArgs) Handles Timer6.Tick
        Try
            Label8.Visible = Not Label8.Visible ' Blink the label by visibility change

            totalBlinkCount += 1
            If totalBlinkCount = maxNumberOfBlinksCount Then
                Timer6.Stop()
                Label8.Visible = False
                totalBlinkCount = 0

            End If

            If Application.OpenForms.OfType(Of FormJTDXcall)().Any() Then
                Label8.Text = "  Works FT8 "
            Else
                Label8.Text = "  "
            End If

        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub
    Private Sub Timer5_Tick(sender As Object, e As EventArgs) Handles Timer5.Tick
        Try
            Label10.Visible = Not Label10.Visible ' Blink the label by visibility change

            totalBlinkCount += 1
            If totalBlinkCount = maxNumberOfBlinksCount Then
                Timer5.Stop()
                Label10.Visible = False
                totalBlinkCount = 0

            End If

            If Application.OpenForms.OfType(Of FormWSJTcallFT4)().Any() Then
                Label10.Text = "  Works FT4 "
            Else
                Label10.Text = "  "
            End If

        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub
    Private Sub WORKinfo_Resize(sender As System.Object, e As System.EventArgs) Handles Me.Resize
        StartPosition = FormStartPosition.CenterScreen

        R.ad()


    End Sub
    Private Sub WORKinfo_HandleCreated(sender As System.Object, e As System.EventArgs) Handles Me.HandleCreated
        R.Container = Me

    End Sub
    Private Sub WORKinfo_FormClosing(sender As System.Object, e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        Try
            ' Saves location and size into the row chosen by Getid. On an exception only a message
            ' is shown; the form still closes.
            Using cmd As New System.Data.SQLite.SQLiteCommand(String.Format("UPDATE info{0} SET WORKinfoX=@WORKinfoX, WORKinfoY=@WORKinfoY, WORKinfoSizeHeight=@WORKinfoSizeHeight, WORKinfoSizeWidth=@WORKinfoSizeWidth WHERE id=@id ", strcallbk), Con1)
                If Con1.State <> ConnectionState.Open Then
                    Con1.Open()
                End If

                cmd.Parameters.AddWithValue("@WORKinfoX", Me.Location.X)
                cmd.Parameters.AddWithValue("@WORKinfoY", Me.Location.Y)
                cmd.Parameters.AddWithValue("@WORKinfoSizeWidth", Me.Size.Width)
                cmd.Parameters.AddWithValue("@WORKinfoSizeHeight", Me.Size.Height)
                cmd.Parameters.AddWithValue("@id", Getid)
                cmd.ExecuteNonQuery()

                Con1.Close()

            End Using


        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub
End Class
