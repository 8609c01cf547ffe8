' Shows contest details for the call or prefix being typed: the most recent matching logged QSO,
' the bearing and distance from the home station, and the contest hours and minutes taken from
' FormworkDXcontest. Load reads the home coordinates from the settings database. Typing in
' TextBox1 or PFX starts a timer whose ticks query the contest database. A LAT change starts
' Timer3, which turns the home and LAT/LON coordinates into a bearing and distance and also stops
' the call lookup timer. Window position and size are restored in Load and saved in FormClosing
' through My.Settings.
Imports System.Data.SQLite
Imports System.IO
Imports System.Text.RegularExpressions
Public Class FormDXCONTESTQSOinfo

    ''' <summary>
    ''' These fields hold the parts of the latest matching QSO; both lookup functions write them and
    ''' join them into their return string, and timeutcaddc is the UTC value with a colon added.
    ''' </summary>
    Private CALLopLabel5 As String
    Private rcvd_rstLabel6 As String
    Private rcvd_numberLabel8 As String
    Private BandLabel10 As String
    Private UTCLabel10 As String
    Private timeutcaddc As String
    ''' <summary>
    ''' Read once when the form is built; its text becomes part of the contest database file name,
    ''' DB&lt;text&gt;.s3db, in both lookups.
    ''' </summary>
    Private ReadOnly bklogcontest As String = GetFromINI("FunctionKeyText", "FunctionKeyText1", String.Empty, "C:\BKHAMLOG\contest\" & strcallbk & "\Do_Not_Use_Or_Erase.ini")
    ''' <summary>
    ''' This settings database connection is used only by Load; the lookups open their own
    ''' connections.
    ''' </summary>
    Private WithEvents Con1 As SQLiteConnection = New SQLiteConnection($"Data Source= C:\BKHAMLOG\settings\info{strcallbk}.s3db")

    ''' <summary>
    ''' Hoursx goes to the first bar and lblMinute, and Minutesx goes to the second bar and lblSec.
    ''' </summary>
    Private Sub Timer1_Tick(sender As Object, e As EventArgs) Handles Timer1.Tick
        MbProgressBar1.Value = FormworkDXcontest.Hoursx
        lblMinute.Text = FormworkDXcontest.Hoursx
        MbProgressBar2.Value = FormworkDXcontest.Minutesx
        lblSec.Text = FormworkDXcontest.Minutesx
    End Sub


    Private Sub FormDXCONTESTQSOinfo_Load(sender As Object, e As EventArgs) Handles Me.Load
        Me.Location = New Point(My.Settings.FormDXCONTESTQSOinfoX, My.Settings.FormDXCONTESTQSOinfoY)
        Me.Size = New Size(My.Settings.FormDXCONTESTQSOinfoWidth, My.Settings.FormDXCONTESTQSOinfoHeight)
        Label7.Text = "| | | | | | | | | | | | | | | | | | | | | | | | | | | | | | | | | | | | | | | | | | | | | | | | | | | | | | | | | | | | | |"
        Label9.Text = "| | | | | | | | | | | | | | | | | | | | | | | | | | | | | | | | | | | | | | | | | | | | | | | | | | | | | | | | | | | | | |"
        Dim strPath As String = GetSavePath()
        If Not File.Exists(strPath) Then Exit Sub
        ' Rows come in id order and each one overwrites the home coordinates, so the row with the
        ' highest id wins; with zero rows they keep their earlier values.
        Using cmd As New SQLiteCommand("SELECT * FROM info" & strcallbk & " ORDER BY id", Con1)
            If Con1.State <> ConnectionState.Open Then Con1.Open()
            Using mdr = cmd.ExecuteReader
                While mdr.Read
                    OPLatitude = mdr("OPLatitude").ToString
                    OPLongitude = mdr("OPLongitude").ToString
                End While
            End Using
            Con1.Close()
        End Using
    End Sub

    Private Sub FormDXCONTESTQSOinfo_FormClosing(sender As Object, e As FormClosingEventArgs) Handles Me.FormClosing
        My.Settings.FormDXCONTESTQSOinfoX = Me.Location.X
        My.Settings.FormDXCONTESTQSOinfoY = Me.Location.Y
        My.Settings.FormDXCONTESTQSOinfoWidth = Me.Size.Width
        My.Settings.FormDXCONTESTQSOinfoHeight = Me.Size.Height
        My.Settings.Save()
    End Sub

    ''' <summary>
    ''' Finds the most recent QSO whose CALLop matches TextBox1 by SQL LIKE, so % and _ typed in the
    ''' box act as wildcards. rcvd_rst and rcvd_number are joined with no gap, so 599 and 015 become
    ''' 599015.
    ''' </summary>
    Private Function LastQsoByCall() As String
        ' On an error, execution resumes at the next statement; the fields are cleared first so
        ' they hold no values from an earlier lookup.
        On Error Resume Next
        BandLabel10 = String.Empty
        UTCLabel10 = String.Empty
        timeutcaddc = String.Empty
        CALLopLabel5 = String.Empty
        rcvd_rstLabel6 = String.Empty
        rcvd_numberLabel8 = String.Empty
        ' This local connection shadows the Con1 field, and the adapter opens and closes it during
        ' Fill.
        Using Con1 = New SQLiteConnection($"Data Source= C:\BKHAMLOG\contest\{strcallbk}\DB{bklogcontest}.s3db")
            Dim dad = New SQLiteDataAdapter("SELECT Band,UTC,CALLop ,rcvd_rst,rcvd_number FROM DBqsos WHERE CALLop like @callop ORDER BY id DESC LIMIT 0 , 1 ", Con1)
            dad.SelectCommand.Parameters.AddWithValue("@callop", TextBox1.Text)
            Dim dt As New DataTable()
            If dad.Fill(dt) > 0 Then
                BandLabel10 = dt.Rows(0)("Band").ToString
                UTCLabel10 = dt.Rows(0)("UTC").ToString
                CALLopLabel5 = dt.Rows(0)("CALLop").ToString
                rcvd_rstLabel6 = dt.Rows(0)("rcvd_rst").ToString
                rcvd_numberLabel8 = dt.Rows(0)("rcvd_number").ToString
                ' Only a four-character time is reformatted, so 1432 becomes 14:32; any other
                ' length leaves the time part empty.
                If UTCLabel10.Length = "4" Then
                    timeutcaddc = Regex.Replace(UTCLabel10, "(\d{2})(\d{2})", "$1:$2")
                End If
            Else
                BandLabel10 = String.Empty
                timeutcaddc = String.Empty
                CALLopLabel5 = String.Empty
                rcvd_rstLabel6 = String.Empty
                rcvd_numberLabel8 = String.Empty
            End If
            Return BandLabel10 & Space(10) & timeutcaddc & Space(10) & CALLopLabel5 & Space(10) & rcvd_rstLabel6 & rcvd_numberLabel8
        End Using
    End Function

    ''' <summary>
    ''' Same lookup as LastQsoByCall, but it matches the PFX column against the PFX box and has no
    ''' error handler or initial clearing.
    ''' </summary>
    Private Function LastQsoByPrefix() As String
        Using Con1 = New SQLiteConnection($"Data Source= C:\BKHAMLOG\contest\{strcallbk}\DB{bklogcontest}.s3db")
            Dim dad = New SQLiteDataAdapter("SELECT Band,UTC,CALLop ,rcvd_rst,rcvd_number FROM DBqsos WHERE PFX like @pfx ORDER BY id DESC LIMIT 0 , 1 ", Con1)
            dad.SelectCommand.Parameters.AddWithValue("@pfx", PFX.Text)
            Dim dt As New DataTable()
            If dad.Fill(dt) > 0 Then
                BandLabel10 = dt.Rows(0)("Band").ToString
                UTCLabel10 = dt.Rows(0)("UTC").ToString
                CALLopLabel5 = dt.Rows(0)("CALLop").ToString
                rcvd_rstLabel6 = dt.Rows(0)("rcvd_rst").ToString
                rcvd_numberLabel8 = dt.Rows(0)("rcvd_number").ToString
                If UTCLabel10.Length = "4" Then
                    timeutcaddc = Regex.Replace(UTCLabel10, "(\d{2})(\d{2})", "$1:$2")
                End If
            Else
                BandLabel10 = String.Empty
                timeutcaddc = String.Empty
                CALLopLabel5 = String.Empty
                rcvd_rstLabel6 = String.Empty
                rcvd_numberLabel8 = String.Empty
            End If
            Return BandLabel10 & Space(10) & timeutcaddc & Space(10) & CALLopLabel5 & Space(10) & rcvd_rstLabel6 & rcvd_numberLabel8
        End Using
    End Function

    ''' <summary>
    ''' Refreshes Label5 every second once PFX has text; an empty box skips the query but leaves the
    ''' timer running.
    ''' </summary>
    Private Sub Timer12_Tick(sender As Object, e As EventArgs) Handles Timer12.Tick
        If PFX.Text = String.Empty Then Exit Sub
        Label5.Text = LastQsoByPrefix()
    End Sub

    Private Sub PFX_TextChanged(sender As Object, e As EventArgs) Handles PFX.TextChanged
        If PFX.Text = String.Empty Then Exit Sub
        Timer12.Interval = 1000
        Timer12.Start()
    End Sub

    ''' <summary>
    ''' Restarts a two-second timer whose ticks repeat the call lookup until Timer3 stops it.
    ''' </summary>
    Private Sub TextBox1_TextChanged(sender As Object, e As EventArgs) Handles TextBox1.TextChanged
        If TextBox1.Text = String.Empty Then Exit Sub
        Timer2.Interval = 2000
        Timer2.Start()
    End Sub

    Private Sub Timer2_Tick(sender As Object, e As EventArgs) Handles Timer2.Tick
        If TextBox1.Text = String.Empty Then Exit Sub
        Label6.Text = LastQsoByCall()
    End Sub

    ''' <summary>
    ''' Backspace restarts the lookup timer as well; if it empties the box, TextChanged exits early
    ''' and the Timer2 ticks skip the lookup.
    ''' </summary>
    Private Sub TextBox1_PreviewKeyDown(sender As Object, e As PreviewKeyDownEventArgs) Handles TextBox1.PreviewKeyDown
        If e.KeyCode = Keys.Back Then Timer2.Start()
    End Sub

    Private Sub Timer3_Tick(sender As Object, e As EventArgs) Handles Timer3.Tick
        Try
            Timer2.Stop()
            ' Longitudes are negated so that west is positive in the formula below.
            L1 = Val(OPLatitude)
            W1 = -Val(OPLongitude)
            L2 = Val(LAT.Text)
            W2 = -Val(LON.Text)
            If L1 = 0 And L2 = 0 Then L1 += 0.00001
            PI = 3.141592
            JJ = PI / 180
            ' Maps a negated longitude to 0..360 degrees east, in radians. For 21 E, W1 is -21 and
            ' stays 21. For 74 W, W1 is 74, and 74 - 360 = -286, which is negated to 286.
            Wr = -(W1 - 180 * (1 + Math.Sign(W1 - 0.0001))) * JJ
            Wt = -(W2 - 180 * (1 + Math.Sign(W2 - 0.0001))) * JJ
            Lt = L1 * JJ
            Lr = L2 * JJ
            ' This is the longitude difference from target to home; when it is negative it is
            ' shifted by 2π so it lies in 0..2π.
            W3 = Wr - Wt + 0.0001
            W3 = PI * (1 - Math.Sign(W3)) + W3
            ' HH is the cosine of the central angle by the spherical law of cosines; the next line
            ' turns it into the angle GG in 0..π, adding π when HH is negative.
            HH = Math.Sin(Lt) * Math.Sin(Lr) + Math.Cos(Lt) * Math.Cos(Lr) * Math.Cos(W3)
            GG = Math.Atan(Math.Sqrt(1 - HH * HH) / HH) + PI / 2 * (1 - Math.Sign(HH))
            ' H9 first holds the cosine of the initial bearing, and values below -0.9999999 go
            ' straight to π.
            H9 = (Math.Sin(Lr) - HH * Math.Sin(Lt)) / Math.Sin(GG) / Math.Cos(Lt)
            If H9 < -0.9999999 Then
                H9 = PI / 2 * (1 - Math.Sign(H9))
            Else
                H9 = Math.Atan(Math.Sqrt(1 - H9 * H9) / H9) + PI / 2 * (1 - Math.Sign(H9))
            End If
            ' The signs choose east or west of north, and a negative result is raised by 2π so the
            ' bearing lies in 0..360.
            H9 *= Math.Sign(W3 - PI) * Math.Sign(PI - GG)
            H9 += PI * (1 - Math.Sign(H9))
            Bearing = Int(H9 / JJ + 0.5)
            ' With home at 0,0 and LAT/LON at 0,90, the home latitude is nudged, W3 is near 270
            ' degrees, HH is near 0 and GG is near π/2. That gives a bearing of 90 and about 9985
            ' km. Str puts a leading space before each positive number.
            Distance = Int(6356.775 * GG + 0.5)
            Label20.Text = Str(Bearing) & "*  " & Str(Distance) & "  KM"
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' These are the working values of the bearing calculation, kept at class level; OPLatitude and
    ''' OPLongitude are set in Load and read in Timer3.
    ''' </summary>
    Private L1 As Double, L2 As Double, W1 As Double, W2 As Double, Wr As Double, Wt As Double, Lt As Double, Lr As Double, W3 As Double, HH As Double, GG As Double, H9 As Double, PI As Double, JJ As Double, Bearing As Double, Distance As Double, OPLatitude As String, OPLongitude As String

    ''' <summary>
    ''' Each non-empty latitude change starts Timer3, which recomputes the bearing.
    ''' </summary>
    Private Sub LAT_TextChanged(sender As Object, e As EventArgs) Handles LAT.TextChanged
        Try
            If LAT.Text = String.Empty Then Exit Sub
            Timer3.Start()
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub

End Class
