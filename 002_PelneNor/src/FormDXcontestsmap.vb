' Shows a world map in PictureBox1 with the sun's position as a yellow dot and the night side
' shaded by a translucent terminator curve. It also places red label markers for a typed latitude
' and longitude and for a home position read from an SQLite table. Timer1 recomputes SunLon and
' SunLat from the clock and repaints. Each change to LAT starts Timer2, which clears all markers,
' replots them and joins the first two with a line. SpotMarker, SN, p1 and p2 are shared by every
' plotting and clearing routine, and tzOffset must be set in Load before ComputeSun gives
' UTC-based results.
Option Explicit On
Imports System.Data.SQLite
Imports System.Math

Public Class FormDXcontestsmap
    ''' <summary>
    ''' p1 and p2 hold the top-left pixel of the first and second marker placed since they were last
    ''' reset to the empty Point.
    ''' </summary>
    Dim p1 As New Point
    Dim p2 As New Point
    Dim dat As Date

    Private ReadOnly piValue As Double = Math.PI
    Private ReadOnly RtoD As Double = 180 / piValue
    Private ReadOnly DtoR As Double = piValue / 180
    Private ReadOnly RE As Double = 6371.29
    Private ReadOnly timeStringValue As String
    Private locOffset As Double
    Private SunLon As Single
    Private SunLat As Single
    Private ReadOnly xL As Single = 0
    Private ReadOnly latitude As Double
    Private ReadOnly longitude As Double
    Private dec As Double
    Private GHA As Double
    Private ReadOnly hoehe As Double = 0
    Private ReadOnly K As Double = Math.PI / 180
    Private OPLatitude As Integer
    Private OPLongitude As Integer
    Private HomeLoaded As Boolean
    ''' <summary>
    ''' Holds up to 101 marker labels, and SN counts the slots in use. Every removal loop walks
    ''' indices 0 to SN - 1.
    ''' </summary>
    Private ReadOnly SpotMarker(100) As Label
    Private ReadOnly Homemarker As Label
    Private SN As Integer
    ''' <summary>
    ''' Hours added to local clock time to get UTC, stored as a whole number; for a UTC+2 clock it
    ''' is -2.
    ''' </summary>
    Private tzOffset As Short
    Private ReadOnly sunpen As New Pen(Brushes.Yellow, 2)
    Private ReadOnly sunBrush = New SolidBrush(Color.Yellow)
    Private ReadOnly shadepen As New Pen(Color.FromArgb(90, 23, 56, 78), 1)

    Public Structure SYSTEMTIME
        Public wYear As Short
        Public wMonth As Short
        Public wDayOfWeek As Short
        Public wDay As Short
        Public wHour As Short
        Public wMinute As Short
        Public wSecond As Short
        Public wMilliseconds As Short
    End Structure

    Public Function GMTNow() As Date
        Return DateTime.UtcNow
    End Function

    ''' <summary>
    ''' Sun altitude in degrees from sin h = sin dec·sin lat + cos dec·cos lat·cos(GHA + lon), using
    ''' the dec and GHA last set by the Paint handler.
    ''' </summary>
    Private ReadOnly Property ComputeHeight() As Double
        Get
            Dim result As Double
            Dim s As Double

            s = Math.Sin(dec * K) * Math.Sin(latitude * K) + Math.Cos(dec * K) * Math.Cos(K * latitude) * Math.Cos(K * (GHA + longitude))

            result = Math.Asin(s)
            result = result / K
            Return result
        End Get
    End Property

    ''' <summary>
    ''' Gets the angle as PI/2 minus Asin, using the fixed hoehe rather than ComputeHeight. It then
    ''' mirrors the result to 360 - result when sin(GHA + longitude) is positive.
    ''' </summary>
    Private ReadOnly Property ComputeAzimut() As Double
        Get
            Dim result As Double
            Dim s As Double

            s = (Math.Sin(dec * K) - Math.Sin(latitude * K) * Math.Sin(hoehe * K)) / (Math.Cos(hoehe * K) * Math.Cos(K * latitude))

            result = (Math.PI / 2) - Math.Asin(s)

            If Math.Sin(K * (GHA + longitude)) < 0 Then
                result = result / K
            Else
                result = result / K
            End If

            If Math.Sin(K * (GHA + longitude)) > 0 Then
                result = 360 - result
            End If
            Return result
        End Get
    End Property

    ''' <summary>
    ''' Terminator latitude from tan(lat) = -cos(lon)/tan(dec). For lon 0 and dec 23.44 this is
    ''' Atan(-2.307), about -66.6 degrees.
    ''' </summary>
    Private Function ComputeLat(ByVal longitude As Single, ByVal dec As Double) As Single
        Dim result As Double
        Dim s As Double
        s = -Cos(longitude * K) / Tan(dec * K)
        result = Atan(s)
        result = result / K
        Return result
    End Function

    Private Sub PaintTerm()
        PictureBox1.Refresh()
    End Sub

    Private Sub PictureBox1_MouseMove(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles PictureBox1.MouseMove

    End Sub

    Private Sub Timer1_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer1.Tick
        ComputeSun()
        PaintTerm()
    End Sub

    Private Sub ComputeSun()
        Try
            ' Val reads only the leading number, so for 14:30:00 Val(UT) is 14 and Val(Mid(UT, 4))
            ' is 30.
            Dim UT As String = TimeString
            Dim day As String = DateString
            ' DateString is MM-dd-yyyy, so sun_month is the zero-based month and sun_year receives
            ' the day of the month.
            Dim sun_month As Object = Val(day) - 1
            Dim sun_year As Object = Val(Mid(day, 4))
            Dim sun_ut As Object
            ' At 14:30 with tzOffset -2 this gives 12.5. The checks below wrap results back into 0
            ' to 24.
            sun_ut = Val(UT) + tzOffset + Val(Mid(UT, 4)) / 60
            If sun_ut > 24 Then sun_ut -= 24
            If sun_ut < 0 Then sun_ut += 24
            Dim sunAngle As Object
            sunAngle = 0.0172 * (10 + 30.4 * sun_month + sun_year)
            Dim s_dec As Object
            s_dec = -0.409 * Math.Cos(sunAngle)
            Dim s_time As Object
            s_time = 12 + 0.13 * Math.Sin(sunAngle) + 0.156 * Math.Sin(2 * sunAngle)
            SunLat = CSng(s_dec * RtoD)
            ' SunLon is 0 when sun_ut equals s_time and changes by 15 degrees per hour after that.
            ' Paint negates it to get GHA.
            SunLon = CSng(-2 * piValue * (sun_ut - s_time) / 24 * RtoD)
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub

    Private Sub PlotSpots()
        Try
            ' Only removes every placed marker and resets SN to 0; Load calls it before anything
            ' is plotted.
            For I As Int16 = 0 To SN - 1 Step 1
                SpotMarker(I).Visible = False
                PictureBox1.Refresh()
                PictureBox1.Controls.Remove(SpotMarker(I))
            Next
            Array.Clear(SpotMarker, 0, SpotMarker.Length)
            SN = 0
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub

    Private Sub Mapcoords(ByVal latitude As Double, ByVal longitude As Double)
        Try
            Dim x, y As Double
            ' Longitude -180..180 spans the width and latitude 90..-90 the height. In a 720x360
            ' box, lat 45 and lon 90 give x 540 and y 90, so the 7x7 label sits at (539, 89).
            x = (((longitude) + 180) / 360.0 * PictureBox1.Width)
            y = ((90 - latitude) / 180.0 * PictureBox1.Height)
            SpotMarker(SN) = New Label
            AddHandler SpotMarker(SN).Click, AddressOf Spotmarker_Click
            SpotMarker(SN).AutoSize = False
            SpotMarker(SN).Tag = String.Format("Test{0}     Lat: {1}     Lon: {2}", SN, latitude, longitude)
            SpotMarker(SN).Name = "SpotMarker-" & SN
            ToolTip1.SetToolTip(SpotMarker(SN), SpotMarker(SN).Tag)
            SpotMarker(SN).Visible = True
            SpotMarker(SN).Size = New Size(7, 7)
            SpotMarker(SN).Location = New Point(CLng(x) - 1, CLng(y) - 1)
            SpotMarker(SN).BackColor = Color.Red
            PictureBox1.Controls.Add(SpotMarker(SN))
            SN += 1
            ' Only the first two markers after a reset are captured.
            If p1 = New Point Then
                p1 = New Point(CLng(x) - 1, CLng(y) - 1)
            ElseIf p2 = New Point Then
                p2 = New Point(CLng(x) - 1, CLng(y) - 1)
            End If
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub

    Private Sub Spotmarker_Click(ByVal sender As Object, ByVal e As EventArgs)
        Try
            Dim dd As Label = sender
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub

    Private Sub PictureBox1_Paint(ByVal sender As Object, ByVal e As PaintEventArgs) Handles PictureBox1.Paint
        Try
            Dim g As Graphics = e.Graphics
            Dim xm, ym As Single
            xm = PictureBox1.Width / 2
            ym = PictureBox1.Height / 2
            dat = New Date
            dat = Now()
            Dim m As Integer = dat.Month
            If tzOffset > 0 Then locOffset = tzOffset * -1
            If tzOffset < 0 Then locOffset = Math.Abs(tzOffset)
            Dim dayAngle As Single
            ' The day of year plus the hour fraction, from the local clock, gives the day angle in
            ' radians.
            dayAngle = 0.9856262833675564 * (dat.DayOfYear + dat.Hour / 24.0) * K
            ' dec is the sun's declination in degrees. It sets the dot's height and the
            ' terminator's shape.
            dec = 0.396372 - 22.91327 * Math.Cos(dayAngle) + 4.02543 * Math.Sin(dayAngle) - 0.387205 * Math.Cos(2 * dayAngle) + 0.051967 * Math.Sin(2 * dayAngle) - 0.154527 * Math.Cos(3 * dayAngle) + 0.084798 * Math.Sin(3 * dayAngle)
            Dim s As String = Str$((Math.Round(dec * 100)) / 100)
            Dim Kommastellen As String = s
            Dim kk As Double = 0.004297 + 0.107029 * Math.Cos(dayAngle) - 1.837877 * Math.Sin(dayAngle) - 0.837378 * Math.Cos(2 * dayAngle) - 2.340475 * Math.Sin(2 * dayAngle)
            Dim gHA0 As Single
            ' When SunLon is exactly 0, neither branch runs and gHA0 stays 0.
            If SunLon < 0 Then gHA0 = Math.Abs(SunLon)
            If SunLon > 0 Then gHA0 = SunLon * -1
            GHA = gHA0
            s = Str$((Math.Round(GHA * 10)) / 10)
            Kommastellen = s
            Dim scaleX As Single = PictureBox1.ClientSize.Width / 360.0
            Dim scaleY As Single = PictureBox1.ClientSize.Height / 180.0
            ' The dot's x is the map centre shifted by GHA times pixels-per-degree, wrapped once
            ' by the width. With width 720 and GHA 30, it is 360 - 60 = 300.
            Dim growX As Single = xm - (Math.Round(GHA) * scaleX)
            If growX < 0 Then growX += PictureBox1.ClientSize.Width
            If growX > PictureBox1.ClientSize.Width Then growX -= PictureBox1.ClientSize.Width
            Dim growY As Single = ym - ((dec) * scaleY)
            g.DrawEllipse(sunpen, xL + growX - 3, growY - 3, 6, 6)
            g.FillEllipse(sunBrush, xL + growX - 3, growY - 3, 6, 6)
            Dim sgn As Single
            ' Shading runs toward the bottom edge when dec is positive and toward the top edge
            ' otherwise.
            If dec > 0 Then sgn = 1 Else sgn = -1
            Dim x1, x2, y1, y2 As Single
            ' For each pixel column, x1 and x2 are longitude offsets from SunLon. A curve segment
            ' joins their terminator latitudes, and a vertical line from the curve to the chosen
            ' edge shades that column.
            For i As Integer = 0 To PictureBox1.Width
                x1 = SunLon - (CSng(i) / scaleX) - 180
                x2 = SunLon - (CSng(i + 1) / scaleX) - 180
                y1 = ComputeLat(x1, dec)
                y2 = ComputeLat(x2, dec)
                g.DrawLine(shadepen, i, ym - (y1 * scaleY), i + 1, ym - (y2 * scaleY))
                g.DrawLine(shadepen, i, ym - (y1 * scaleY), i, ym + (sgn * PictureBox1.Height) - 2)
            Next
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub

    Private Sub Timer2_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer2.Tick
        Try
            ' Stopping first means each start from LAT_TextChanged yields a single replot.
            Timer2.Stop()
            ' An empty LAT plots only the home position, and only when one was loaded.
            If LAT.Text = String.Empty Then
                For I As Int16 = 0 To SN - 1 Step 1
                    SpotMarker(I).Visible = False
                    PictureBox1.Refresh()
                    PictureBox1.Controls.Remove(SpotMarker(I))
                Next
                Array.Clear(SpotMarker, 0, SpotMarker.Length)
                SN = 0
                If Not HomeLoaded Then
                    Exit Sub
                Else
                    Mapcoords(OPLatitude, OPLongitude)
                End If
            Else
                For I As Int16 = 0 To SN - 1 Step 1
                    SpotMarker(I).Visible = False
                    PictureBox1.Refresh()
                    PictureBox1.Controls.Remove(SpotMarker(I))
                Next
                Array.Clear(SpotMarker, 0, SpotMarker.Length)
                SN = 0
                ' LAT and LON text is converted implicitly to Double. The typed point is plotted
                ' first so it lands in p1, and home goes into p2.
                Mapcoords(LAT.Text, LON.Text)
                If Not HomeLoaded Then
                Else
                    Mapcoords(OPLatitude, OPLongitude)
                End If
                ' The line is drawn onto the window outside the Paint handler, so later repaints
                ' do not redraw it.
                Using g As Graphics = Graphics.FromHwnd(PictureBox1.Handle)
                    If HomeLoaded Then g.DrawLine(Pens.Red, p1, p2)
                End Using
                p1 = New Point
                p2 = New Point
            End If
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub

    Private Sub LAT_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles LAT.TextChanged
        Try
            If LAT.Text = String.Empty Then
                Timer2.Start()
                Exit Sub
            Else
                Timer2.Start()
            End If
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub

    Private Sub Formmap_ResizeBegin(sender As Object, e As EventArgs) Handles Me.ResizeBegin
        Try
            ' SN and the array are kept, so later removal loops still reach these labels by index.
            For I As Int16 = 0 To SN - 1 Step 1
                SpotMarker(I).Visible = False
                PictureBox1.Refresh()
                PictureBox1.Controls.Remove(SpotMarker(I))
            Next

        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub

    Private Sub FormDXcontestsmap_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Try
            Dim winX As String = My.Settings.mmapcinfoX
            Dim winY As String = My.Settings.mmapcinfoY
            ' Restores the window position and size that FormDXcontestsmap_FormClosing saved, with
            ' the setting strings converted implicitly.
            Location = New Point(winX, winY)
            Size = New Size(My.Settings.mmapcinfoWidth, My.Settings.mmapcinfoHeight)
            Dim datacenter As String = String.Format("C:\BKHAMLOG\settings\info{0}.s3db", strcallbk)
            ' The home lookup, tzOffset and the first sun computation all run only when this
            ' database file exists.
            If System.IO.File.Exists(datacenter) Then
                Dim dbConnection, _
    Command As SQLiteConnection, _
    strConnString As String, _
    dbDataReader As SQLiteDataReader, _
    dbCommand As SQLiteCommand, _
    strSQL As String
                dbConnection = GetConinfo()

                ' Any double quote in strcallbk is doubled so the table name stays inside the
                ' quoted identifier.
                strSQL = String.Format("SELECT * FROM ""info{0}"" ORDER BY id", Replace(strcallbk, """", """"""))

                dbCommand = New SQLiteCommand(strSQL, dbConnection)

                If dbConnection.State <> System.Data.ConnectionState.Open Then
                    dbConnection.Open()
                End If

                dbDataReader = dbCommand.ExecuteReader()
                ' Each row overwrites the home coordinates, so the last row by id wins. The values
                ' are stored as integers.
                While dbDataReader.Read()
                    OPLatitude = Val(dbDataReader("OPLatitude").ToString)
                    OPLongitude = Val(dbDataReader("OPLongitude").ToString)
                    HomeLoaded = True
                End While
                dbDataReader.Close()
                dbCommand.Dispose()
                dbConnection.Close()

                Dim diff As TimeSpan
                diff = GMTNow() - DateTime.Now
                tzOffset = diff.TotalHours
                PlotSpots()
                ComputeSun()
                PaintTerm()
            End If
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub

    Private Sub FormDXcontestsmap_FormClosing(sender As Object, e As FormClosingEventArgs) Handles Me.FormClosing
        My.Settings.mmapcinfoX = Me.Location.X
        My.Settings.mmapcinfoY = Me.Location.Y
        My.Settings.mmapcinfoWidth = Me.Size.Width
        My.Settings.mmapcinfoHeight = Me.Size.Height
        My.Settings.Save()

    End Sub

End Class
