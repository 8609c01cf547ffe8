' Draws a world map that shades the night side of the Earth, marks the point under the Sun with a
' yellow dot, and places red markers for a home position and a typed coordinate pair. On load it
' reads the home latitude and longitude from a SQLite table named after strcallbk, derives the
' hour offset between UTC and local time, then computes the Sun's position and repaints. Each
' Timer1 tick repeats ComputeSun and a repaint, and the Paint handler computes declination and
' hour angle and draws the day/night boundary. Editing LAT starts Timer2, which rebuilds the
' markers through Mapcoords and draws a line between the first two placed points. On closing, the
' form's position and size are written back to the same table.
Imports System.Data.SQLite
Imports System.IO
Public Class Formmap
    ''' <summary>
    ''' Pixel endpoints of the line Timer2 draws. Mapcoords fills them in the order it places
    ''' markers, so the typed point normally lands in p1 and home in p2.
    ''' </summary>
    Private p1 As New Point
    Private p2 As New Point
    Private dat As Date
    Private ReadOnly pi As Double = Math.PI
    Private ReadOnly RtoD As Double = 180 / pi
    Private ReadOnly DtoR As Double = pi / 180
    Private ReadOnly RE As Double = 6371.29
    Private ReadOnly timeString As String
    ''' <summary>
    ''' Set in Paint to tzOffset with its sign flipped. When tzOffset is zero it keeps its previous
    ''' value.
    ''' </summary>
    Private locOffset As Double
    ''' <summary>
    ''' Set by ComputeSun in degrees. SunLon drives both the sun dot and the terminator loop in
    ''' Paint.
    ''' </summary>
    Private SunLon As Single
    Private SunLat As Single
    Private ReadOnly xL As Single = 0
    Private ReadOnly latitude As Double
    Private ReadOnly longitude As Double
    Private dec As Double
    Private GHA As Double

    Private ReadOnly hoehe As Double = 0
    ''' <summary>
    ''' Same value as DtoR. Multiplying degrees by K gives radians, and dividing a result by K turns
    ''' it back into degrees.
    ''' </summary>
    Private ReadOnly K As Double = 0.017453292519943295
    Private OPLatitude As Integer
    Private OPLongitude As Integer
    Private HomeLoaded As Boolean
    ''' <summary>
    ''' Indices 0 to 100 give room for 101 labels. SN counts the slots in use, and every clearing
    ''' loop walks 0 to SN-1 before resetting SN.
    ''' </summary>
    Private ReadOnly SpotMarker(100) As Label 'all Marker in an array
    Private ReadOnly Homemarker As Label 'Home coordinates white marker
    Private SN As Integer
    ''' <summary>
    ''' UTC minus local time in whole hours, so it is positive west of Greenwich. CShort rounds
    ''' half-hour zones: UTC+5:30 gives -5.5, which becomes -6.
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
    ''' Sun altitude from sin h = sin dec·sin lat + cos dec·cos lat·cos(GHA+lon). All inputs are in
    ''' degrees, and Asin keeps the result between -90 and 90.
    ''' </summary>
    Private ReadOnly Property ComputeHeight As Double
        Get
            Dim sinus As Double = (Math.Sin(dec * K) * Math.Sin(latitude * K)) + (Math.Cos(dec * K) * Math.Cos(K * latitude) * Math.Cos(K * (GHA + longitude)))
            Dim h As Double = Math.Asin(sinus)
            h = h / K
            Return h
        End Get
    End Property
    ''' <summary>
    ''' Azimuth built from the cosine relation between declination, latitude and the altitude held
    ''' in hoehe, not the value of ComputeHeight.
    ''' </summary>
    Private ReadOnly Property ComputeAzimut As Double
        Get
            Dim sinus As Double = (Math.Sin(dec * K) - (Math.Sin(latitude * K) * Math.Sin(hoehe * K))) / (Math.Cos(hoehe * K) * Math.Cos(K * latitude))
            ' Pi/2 minus Asin equals Acos, so az is an angle between 0 and pi radians.
            Dim az As Double = 1.5707963267948966 - (Math.Asin(sinus))
            Dim alpha As Double
            If Math.Sin(K * (GHA + longitude)) < 0 Then
                alpha = az
                alpha = alpha / K
                'Πέρασμα Μεσημβρίας
            Else
                'Πέρασμα Μεσονυκτίου
                alpha = az
                alpha = alpha / K
            End If
            ' A positive hour-angle sine mirrors the angle into the 180 to 360 range, so the
            ' result spans a full circle.
            If Math.Sin(K * (GHA + longitude)) > 0 Then
                alpha = 360 - alpha
            End If
            Return alpha
        End Get
    End Property
    ''' <summary>
    ''' Gives the latitude where the Sun sits on the horizon at a longitude offset from the subsolar
    ''' meridian: tan lat = -cos(lon)/tan(dec). Example: lon 0 and dec 23.44 give tan = -1/0.4335 =
    ''' -2.307, so lat ≈ -66.6. When dec is 0 the division yields infinity and Atan returns ±90.
    ''' </summary>
    Private Function ComputeLat(longitude As Single, dec As Double) As Single
        Dim lat As Double
        Dim tan = -Math.Cos(longitude * K) / Math.Tan(dec * K)
        lat = Math.Atan(tan)
        lat = lat / K
        Return lat
    End Function
    'Paint part
    Private Sub PaintTerm()
        PictureBox1.Refresh()
    End Sub

    Private Sub PictureBox1_MouseMove(sender As Object, e As MouseEventArgs) Handles PictureBox1.MouseMove
    End Sub
    Private Sub Timer1_Tick(sender As Object, e As EventArgs) Handles Timer1.Tick
        ComputeSun()
        PaintTerm()
    End Sub

    ''' <summary>
    ''' Uses VB's DateString (MM-dd-yyyy) and TimeString (HH:mm:ss). Val reads only the leading
    ''' digits, so Days is month minus 1 and Year is the day of the month.
    ''' </summary>
    Private Sub ComputeSun()
        Try
            Dim LongitudeSun, EquationOfTime As Object
            Dim LT As Object
            Dim Theta As Object
            Dim timevalue As String = DateAndTime.TimeString
            Dim day As String = DateString()
            Dim Days As Object
            Dim Year As Object
            Dim longill As Object

            Days = Val(day) - 1
            Year = Val(Mid(day, 4))

            ' Converts local clock time to UTC hours and wraps it into 0 to 24. Example: 14:30
            ' with tzOffset -2 gives LT = 12.5.
            LT = Val(timevalue) + tzOffset + Val(Mid(timevalue, 4)) / 60
            If LT > 24 Then LT -= 24
            If LT < 0 Then LT += 24

            ' Traced for 15 March: Days 2 and Year 15 give Theta = 0.0172·85.8 ≈ 1.476.
            Theta = 0.0172 * (10 + 30.4 * Days + Year)


            EquationOfTime = 12 + 0.13 * Math.Sin(Theta) + 0.156 * Math.Sin(2 * Theta)
            longill = -0.409 * Math.Cos(Theta)
            LongitudeSun = EquationOfTime

            ' For 15 March, longill = -0.409·cos(1.476) ≈ -0.0389 radians, so SunLat ≈ -2.23°.
            SunLat = longill * RtoD
            ' Each hour of LT away from EquationOfTime moves the Sun 15°. With LT 12.5 and
            ' EquationOfTime ≈ 12.159, SunLon ≈ -5.11.
            SunLon = (-2 * pi) * (LT - LongitudeSun) / 24 * RtoD


        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Hides each marker and detaches it from the picture box, repainting after each one.
    ''' Array.Clear then empties all 101 slots, and resetting SN makes the next Mapcoords call write
    ''' at index 0.
    ''' </summary>
    Private Sub PlotSpots()
        Try
            Dim i As Short
            For i = 0 To SN - 1
                SpotMarker(CInt(i)).Visible = False
                PictureBox1.Refresh()
                PictureBox1.Controls.Remove(SpotMarker(CInt(i)))
            Next
            Array.Clear(SpotMarker, 0, SpotMarker.Length)
            SN = 0

        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Everything after the File.Exists check runs only when the settings database exists. Without
    ''' it, tzOffset stays 0 and nothing is computed until Timer1 fires.
    ''' </summary>
    Private Sub Formmap_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Try
            Dim strtables As String = "C:\BKHAMLOG\settings\info" & strcallbk & ".s3db"
            If File.Exists(strtables) Then
                Dim dt As DateTime
                Dim conssqlite As SQLiteConnection
                Dim sqlitecmd As SQLiteCommand
                Dim sqlitereader As SQLiteDataReader = Nothing
                conssqlite = GetConinfo()
                sqlitecmd = New SQLiteCommand("SELECT * FROM " & "info" & strcallbk & " ORDER BY id", conssqlite)
                If Not conssqlite.State = ConnectionState.Open Then conssqlite.Open()
                sqlitereader = sqlitecmd.ExecuteReader()
                While sqlitereader.Read
                    ' Every row is read in id order, so the last row's values win. CInt rounds, so
                    ' 48.7 becomes 49.
                    OPLatitude = CInt(Val(sqlitereader("OPLatitude").ToString)) 'Φ  
                    OPLongitude = CInt(Val(sqlitereader("OPLongitude").ToString)) 'Λ
                    HomeLoaded = True
                End While
                sqlitereader.Close()
                sqlitecmd.Dispose()
                conssqlite.Close()
                dt = GMTNow()
                ' UTC minus local time. For example, a UTC+2 machine gets -2 hours.
                Dim timeDiff = dt - Date.Now
                tzOffset = CShort(timeDiff.TotalHours)
                PlotSpots()
                ComputeSun()
                PaintTerm()
            End If
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Maps coordinates onto a plain latitude/longitude grid. On a 720×360 box, lat 0 and lon 0
    ''' give x 360 and y 180. The 7×7 label's corner sits one pixel up and left of that point.
    ''' </summary>
    Private Sub Mapcoords(ByVal latitude As Double, longitude As Double)
        Try
            Dim y, x As Double
            x = (longitude + 180) / 360 * PictureBox1.Width
            y = (90 - latitude) / 180 * PictureBox1.Height
            SpotMarker(SN) = New Label
            AddHandler SpotMarker(SN).Click, AddressOf Spotmarker_Click
            SpotMarker(SN).AutoSize = False
            SpotMarker(SN).Tag = String.Format("Test{0}     Lat: {1}     Lon: {2}", SN, latitude, longitude)
            SpotMarker(SN).Name = "SpotMarker-" & SN
            ' Tag is an Object here, so it is converted to a string late-bound for the tooltip.
            Me.ToolTip1.SetToolTip(SpotMarker(SN), SpotMarker(SN).Tag)
            SpotMarker(SN).Visible = True
            SpotMarker(SN).Size = New Size(7, 7)
            SpotMarker(SN).Location = New Point(CInt(x) - 1, CInt(y) - 1)
            SpotMarker(SN).BackColor = Color.Red
            PictureBox1.Controls.Add(SpotMarker(SN))
            SN += 1
            ' A point equal to (0,0) counts as unset. Both points start at (0,0), and Timer2
            ' resets them after each line is drawn.
            If p1 = New Point Then
                p1 = New Point(CInt(x) - 1, CInt(y) - 1)
            ElseIf p2 = New Point Then
                p2 = New Point(CInt(x) - 1, CInt(y) - 1)
            End If
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub
    Private Sub Spotmarker_Click(sender As Object, e As EventArgs)
        Try
            Dim m As Label = DirectCast(sender, Label)
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub
    ''' <summary>
    ''' Dec is the same field as dec because VB names ignore case. Paint's value is the one
    ''' ComputeLat, ComputeHeight and ComputeAzimut see.
    ''' </summary>
    Private Sub PictureBox1_Paint(sender As Object, e As PaintEventArgs) Handles PictureBox1.Paint
        Try
            Dim g As Graphics = e.Graphics
            Dim xmid, ymid As Single
            xmid = CSng(PictureBox1.Width / 2)
            ymid = CSng(PictureBox1.Height / 2)
            dat = New Date()
            dat = Now
            Dim xn, yn, Lat As Single
            Dim actualMonth, i As Integer
            Dim t0 As Single
            actualMonth = dat.Month
            If tzOffset > 0 Then
                locOffset = tzOffset * (-1)
            ElseIf tzOffset < 0 Then
                locOffset = Math.Abs(tzOffset)
            End If
            'Parameter der Zeitgleichung 
            t0 = 0.9856262833675564 * (dat.DayOfYear + dat.Hour / 24) * K
            Dec = 0.396372 - (22.91327 * Math.Cos(t0)) + (4.02543 * Math.Sin(t0)) - (0.387205 * Math.Cos(2 * t0)) + (0.051967 * Math.Sin(2 * t0)) - (0.154527 * Math.Cos(3 * t0)) + (0.084798 * Math.Sin(3 * t0))
            Dim strstr As String = Str(Math.Round(100 * Dec) / 100)
            Dim str2str As String = strstr
            Dim e0 As Double = 0.004297 + (0.107029 * Math.Cos(t0)) - (1.837877 * Math.Sin(t0)) - (0.837378 * Math.Cos(2 * t0)) - (2.340475 * Math.Sin(2 * t0))
            Dim pGHA As Single
            If SunLon < 0 Then
                pGHA = Math.Abs(SunLon)
            ElseIf SunLon > 0 Then
                pGHA = SunLon * (-1)
            End If
            ' GHA is SunLon negated. When SunLon is exactly 0, pGHA stays at its default of 0.
            GHA = pGHA
            strstr = Str(Math.Round(10 * GHA) / 10)
            str2str = strstr


            Dim xscale As Single = PictureBox1.ClientSize.Width / 360
            Dim yscale As Single = PictureBox1.ClientSize.Height / 180
            ' GHA is rounded to whole degrees, so the dot moves in one-degree steps. Example:
            ' width 720 gives xscale 2, and GHA 5.11 gives xn = 360-10 = 350, the pixel for
            ' longitude -5.
            xn = CSng(xmid - (Math.Round(GHA) * xscale))

            If xn < 0 Then xn += PictureBox1.ClientSize.Width
            If xn > PictureBox1.ClientSize.Width Then xn -= PictureBox1.ClientSize.Width
            ' North is up. Dec -2.23 on a height of 360 gives yn ≈ 184.46.
            yn = CSng(ymid - (Dec * yscale))

            g.DrawEllipse(sunpen, xL + xn - 3, yn - 3, 6, 6)
            g.FillEllipse(sunBrush, xL + xn - 3, yn - 3, 6, 6)

            ' The shading runs toward the pole in darkness: down to the bottom edge when Dec is
            ' positive, up past the top when it is not.
            Dim sign As Single
            If Dec > 0 Then
                sign = 1
            Else
                sign = -1
            End If

            Dim x0, y0 As Single

            For i = 0 To PictureBox1.Width
                ' x0 is the negative of the column's offset from SunLon. ComputeLat uses only its
                ' cosine, so the sign has no effect.
                x0 = SunLon - (i / xscale) - 180
                y0 = SunLon - ((i + 1) / xscale) - 180
                Lat = ComputeLat(x0, dec)
                g.DrawLine(shadepen, i, ymid - (Lat * yscale), (i + 1), ymid - (ComputeLat(y0, dec) * yscale))
                ' The pen's alpha of 90 keeps the stacked vertical strokes translucent over the
                ' map.
                g.DrawLine(shadepen, i, ymid - (Lat * yscale), i, ymid + (sign * PictureBox1.Height) - 2)
            Next
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Stops itself first, so it acts as a one-shot that LAT_TextChanged re-arms. In the empty-text
    ''' branch p1 is left holding the home point, so on the next run the typed point fills p2 and
    ''' the line still joins the same two markers.
    ''' </summary>
    Private Sub Timer2_Tick(sender As Object, e As EventArgs) Handles Timer2.Tick
        Try
            Timer2.Stop()
            If LAT.Text = String.Empty Then
                Dim i As Short
                For i = 0 To SN - 1
                    SpotMarker(CInt(i)).Visible = False
                    PictureBox1.Refresh()
                    PictureBox1.Controls.Remove(SpotMarker(CInt(i)))
                Next
                Array.Clear(SpotMarker, 0, SpotMarker.Length)
                SN = 0
                If Not HomeLoaded Then
                Else
                    Mapcoords(OPLatitude, OPLongitude)
                End If
            Else
                Dim i As Short
                For i = 0 To SN - 1
                    SpotMarker(CInt(i)).Visible = False
                    PictureBox1.Refresh()
                    PictureBox1.Controls.Remove(SpotMarker(CInt(i)))
                Next
                Array.Clear(SpotMarker, 0, SpotMarker.Length)
                SN = 0
                ' CDbl throws on text that is not numeric. The markers are already cleared by
                ' then, and the message box reports the error.
                Mapcoords(CDbl(LAT.Text), CDbl(LON.Text))
                If Not HomeLoaded Then
                Else
                    Mapcoords(OPLatitude, OPLongitude)
                End If
                ' The line is drawn straight onto the window, outside Paint, so the next Refresh
                ' erases it.
                Dim g As Graphics = Graphics.FromHwnd(PictureBox1.Handle)
                If HomeLoaded Then g.DrawLine(System.Drawing.Pens.Red, p1, p2)
                g.Dispose()
                p1 = New Point
                p2 = New Point
            End If
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub

    Private Sub LAT_TextChanged(sender As Object, e As EventArgs) Handles LAT.TextChanged
        Try
            If LAT.Text = String.Empty Then
                Timer2.Start()
            Else
                Timer2.Start()
            End If
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Markers were placed for the old picture size, so they are detached here. The array and SN
    ''' are kept, and later clearing loops visit these labels again.
    ''' </summary>
    Private Sub Formmap_ResizeBegin(sender As Object, e As EventArgs) Handles Me.ResizeBegin
        Try
            Dim i As Short
            For i = 0 To SN - 1
                SpotMarker(CInt(i)).Visible = False
                PictureBox1.Refresh()
                PictureBox1.Controls.Remove(SpotMarker(CInt(i)))
            Next

        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub

    Private Sub Formmap_FormClosing(sender As Object, e As FormClosingEventArgs) Handles Me.FormClosing
        Try
            Dim conssqlite As SQLiteConnection
            Dim sqlitecmd As SQLiteCommand
            conssqlite = GetConinfo()
            ' Parameters bind by name, so the AddWithValue order need not match the SQL. The table
            ' name is built from strcallbk, as in Load.
            sqlitecmd = New SQLiteCommand(("UPDATE " & "info" & strcallbk & " " & "SET FormmapX=@FormmapX, FormmapY=@FormmapY , FormmapSizeHeight=@FormmapSizeHeight , FormmapSizeWidth=@FormmapSizeWidth WHERE id=@id "), conssqlite)
            If Not conssqlite.State = ConnectionState.Open Then conssqlite.Open()
            sqlitecmd.Parameters.AddWithValue("@FormmapX", Me.Location.X)
            sqlitecmd.Parameters.AddWithValue("@FormmapY", Me.Location.Y)
            sqlitecmd.Parameters.AddWithValue("@FormmapSizeWidth", Me.Size.Width)
            sqlitecmd.Parameters.AddWithValue("@FormmapSizeHeight", Me.Size.Height)
            sqlitecmd.Parameters.AddWithValue("@id", Getid)
            ' The inner Finally closes the connection even when the update throws, before the
            ' outer Catch shows the message.
            Try
                sqlitecmd.ExecuteNonQuery()
            Finally
                conssqlite.Close()
            End Try
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub
End Class
