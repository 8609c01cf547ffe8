' Reads spot lines from a cluster server over Winsock1, works out each spot's band and mode, and
' marks how new the station is against the user's own log. Matching spots are stored in the
' BKDXclust table of a per-callsign SQLite file, and that table is shown in FormDXclust's grid.
' Winsock1_DataArrival starts BackgroundWorker1, whose DoWork parses the line into the a1 to a5
' fields, derives romv2, bandsxxs, modesCXXX and c1, and calls Addclaster when the band-and-mode
' setting for that segment is on. Timer1 later reloads the whole table into the grid, and
' SettingGridColumns colours the rows. Timer3 runs an elapsed clock and Timer2 empties the table
' and resets it. Load must run first, since it builds conx, the call parser, the mode choice and
' the colour names every later step reads.
Imports System.Data
Imports System.Data.SqlClient
Imports System.Data.SQLite
Imports System.IO
Imports System.Net.Mail
Imports System.Data.Common
Imports System.Text.RegularExpressions
Imports System.IO.Ports
Imports System
Imports System.Security.Cryptography
Imports System.Math
Imports MySql.Data.MySqlClient
Imports System.ComponentModel
Imports System.Drawing
Imports System.Windows.Forms
Public Class FormDXclustbk

    ''' <summary>
    ''' Band label such as "20M", chosen from the spot frequency in DoWork. It is saved as actband
    ''' and used in the worked-before queries. When no range matches, it keeps the label of the
    ''' previous spot.
    ''' </summary>
    Dim bandsxxs As String
    ''' <summary>
    ''' Worked-before status of the current spot: empty, "M/B", "B", "M" or "C". The log queries in
    ''' DoWork set it, Addclaster saves it as satus, and SettingGridColumns turns it into a row
    ''' colour.
    ''' </summary>
    Dim c1 As String
    ''' <summary>
    ''' Spot frequency with its last two characters removed, for example "14025.0" becomes "14025".
    ''' It is shown in TextBox2, drives the band ranges and is saved as freq.
    ''' </summary>
    Dim romv2 As String
    ''' <summary>
    ''' Colour names read from My.Settings in Load and again on each Timer1 tick, then passed to
    ''' Color.FromName. This one is for rows whose spotter or DX call equals strcallbk; nm, nb, nbm
    ''' and nc are for the statuses "M", "B", "M/B" and "C".
    ''' </summary>
    Dim mycallclster As String
    Dim nm As String
    Dim nb As String
    Dim nbm As String
    Dim nc As String
    ''' <summary>
    ''' Colour name for rows whose DX call matches an entry of the DXwatch list.
    ''' </summary>
    Dim DXWatchcls As String
    Public Property OPENCONTEST As String
    ''' <summary>
    ''' Field initializers run when the form is constructed, so strcallbk must already hold its
    ''' value by then. Load replaces an empty result with the whole strcallbk, and
    ''' Winsock1_Connected sends the value as the first line.
    ''' </summary>
    Dim Stadd As String = Before(strcallbk, "_")
    ''' <summary>
    ''' Fields of the spot being parsed: a1 the spotter, a2 the frequency text, a3 the DX call, a4
    ''' the comment and a5 the time. Every spot overwrites them, and Addclaster reads them back.
    ''' </summary>
    Public a1 As String
    Public a2 As String
    Public a3 As String
    Dim a5 As String
    Dim a4 As String
    ''' <summary>
    ''' Taken from the OmniRig column of the settings info table in Load. "Y" selects the second set
    ''' of mode names (CW_U, SSB_U, SSB_L) in DoWork.
    ''' </summary>
    Dim OmniRigC As String
    ''' <summary>
    ''' Mode saved with the spot, set inside the Select Case. modesCXXX is the mode used for the
    ''' worked-before lookups and is set by the If chain.
    ''' </summary>
    Dim modecor As String
    Dim modesCXXX As String
    ''' <summary>
    ''' Connection to the log database, built from Getdbcall in Load but not opened there.
    ''' ExecCommand opens it when it finds it closed and leaves it open afterwards.
    ''' </summary>
    Dim conx As SQLiteConnection
    ''' <summary>
    ''' Mode names by slot, refilled on every spot: MO1 PSK31, MO2 CW, MO3 upper sideband, MO4 FT8,
    ''' MO5 lower sideband, MO6 RTTY, MO7 JT65.
    ''' </summary>
    Dim MO1 As String
    Dim MO2 As String
    Dim MO3 As String
    Dim MO4 As String
    Dim MO5 As String
    Dim MO6 As String
    Dim MO7 As String

    ''' <summary>
    ''' Filled by Winsock1.Get with the received text. The parse treats the whole text as a single
    ''' spot line laid out in fixed columns.
    ''' </summary>
    Dim strData As String = String.Empty
    ''' <summary>
    ''' Created through CreateObject in Load, so it is late-bound and its members are resolved at
    ''' run time. DoWork sets Callsign and reads the hits to fill the country box.
    ''' </summary>
    Dim CallParser As CallPars.CallsignParser
    Private Delegate Sub AddControl()

    ''' <summary>
    ''' Parses one received block as a fixed-column spot line. Characters 6 to 15 hold the spotter,
    ''' 26 to 34 the DX call and 70 to 73 the time. The frequency is the text between the spotter
    ''' and the DX call, and the comment is the text between the DX call and the time. This runs on
    ''' the worker thread and writes to controls directly, which Load permits by turning off
    ''' CheckForIllegalCrossThreadCalls. The log box is appended to through Invoke: under Mono,
    ''' scrolling it from another thread can deadlock with the window thread's painting.
    ''' </summary>
    Private Sub BackgroundWorker1_DoWork(ByVal sender As System.Object, ByVal e As System.ComponentModel.DoWorkEventArgs) Handles BackgroundWorker1.DoWork
        ' Any statement that throws, such as a Substring past the end of a short line or a failed
        ' query, is skipped and execution goes on with the next statement. No error reaches the
        ' worker's completion.
        On Error Resume Next
        ' The received text is shown raw in RichTextBox1 before any parsing, so lines that are not
        ' spots are still visible there.
        Winsock1.Get(strData)
        Invoke(Sub() RichTextBox1.AppendText(strData))
        ' Only text whose first six characters trim to "DX de" is handled as a spot. Anything else
        ' only reaches the log box.
        If strData.Substring(0, 6).Trim = "DX de" Then

            ' Example: a line starting "DX de XX1XX:" yields a1 "XX1XX:" from characters 6 to 15,
            ' and the next line removes the colon.
            a1 = strData.Substring(6, 10).Trim
            a1 = Regex.Replace(a1, ":", String.Empty)

            ' The DX call and the time come from fixed columns. The comment and the frequency are
            ' then cut out with Between, using the already parsed fields as the delimiters.
            a3 = strData.Substring(26, 9).Trim
            a5 = strData.Substring(70, 4).Trim
            a4 = Between(strData, a3, a5)
            a2 = Between(strData, a1, a3)
            ' Colons are removed so that a spotter suffix such as ":" does not stay in the
            ' frequency text.
            a2 = Regex.Replace(a2, ":", String.Empty)

            a1 = a1.ToString
            a2 = a2.ToString
            a3 = a3.ToString
            a4 = a4.ToString
            a5 = a5.ToString

            ' Setting Callsign runs the lookup. Each hit overwrites country.Text, so the territory
            ' of the last hit is kept. With no hit, the box keeps the previous spot's country, and
            ' that text is what the country query and Addclaster use.
            CallParser.Callsign = a3.ToString
            For i As Integer = 0 To CallParser.HitCount - 1
                Dim Pinfo As CallPars.PrefixInfo = CallParser(i)
                country.Text = Pinfo.Territory.ToString

            Next

            ' Both loops leave out the last row of their grid. A watch entry matches when the
            ' first two characters of column 3 (the DX call) equal it, ignoring case, and the row
            ' takes the DXWatchcls colour, handed in as watch. They run on the window thread, where
            ' Timer1 rebinds the grid, and with that thread's default instance of FormDXclust, the
            ' window shown.
            Invoke(New Action(Of String)(Sub(watch)
                Dim FormDXclust As FormDXclust = My.Forms.FormDXclust
                For m As Integer = 0 To FormDXclust.DataGridView2.Rows.Count - 2

                    ' Column 1 of DataGridView2 is the wcall column that Load binds from the
                    ' DXwatch table. Each entry is upper-cased once and compared against every
                    ' spot row.
                    Dim wcallid As String = FormDXclust.DataGridView2.Rows(m).Cells(1).Value.ToString.ToUpper

                    For i As Integer = 0 To FormDXclust.DataGridView1.Rows.Count - 2

                        If Strings.Left(FormDXclust.DataGridView1.Rows(i).Cells(3).Value, 2).ToUpper = wcallid Then

                            FormDXclust.DataGridView1.Rows(i).DefaultCellStyle.BackColor = Color.FromName(watch)

                        End If

                    Next
                Next
            End Sub), DXWatchcls)

            ' Only MO2, MO3 and MO5 differ between the two sets: CW_U against CW, SSB_U against
            ' USB, SSB_L against LSB. The same choice feeds both the lookups and the saved mode.
            If OmniRigC = "Y" Then
                MO1 = "PSK31"
                MO2 = "CW_U"
                MO3 = "SSB_U"
                MO4 = "FT8"
                MO5 = "SSB_L"
                MO6 = "RTTY"
                MO7 = "JT65"
            Else
                MO1 = "PSK31"
                MO2 = "CW"
                MO3 = "USB"
                MO4 = "FT8"
                MO5 = "LSB"
                MO6 = "RTTY"
                MO7 = "JT65"

            End If

            ' Length is compared with a string, which VB converts to a number. Cutting two
            ' characters drops the decimal point and one decimal: "7025.0" (6) becomes "7025",
            ' "14025.0" (7) becomes "14025" and "144300.0" (8) becomes "144300". For lengths 9 to
            ' 13, romv2 stays as it was.
            If Trim(a2).Length = "6" Then
                romv2 = Trim(a2).Remove(4, 2)

            ElseIf Trim(a2).Length = "7" Then
                romv2 = Trim(a2).Remove(5, 2)

            ElseIf Trim(a2).Length = "8" Then
                romv2 = Trim(a2).Remove(6, 2)

            ElseIf Trim(a2).Length = "9" Then


            ElseIf Trim(a2).Length = "10" Then


            ElseIf Trim(a2).Length = "11" Then

            ElseIf Trim(a2).Length = "12" Then


            ElseIf Trim(a2).Length = "13" Then


            End If

            ' The frequency goes through TextBox2 and back through Val, so the number tested by
            ' the ranges is exactly the text shown in that box.
            TextBox2.Text = romv2.ToString


            ' Val reads the leading digits, for example "14025" gives 14025. Text with no leading
            ' number gives 0, which matches no range below.
            Dim numero1 As Double = Val(TextBox2.Text)

            ' numero1.ToString compared with a number is converted back to Double, so these are
            ' numeric tests on kHz values. Each If runs on its own, so where two ranges share an
            ' end value the later If decides. The 2M, 70CM and 13CM tests set only the band, and
            ' the Select Case below has no case for them, so such spots are not saved.
            If numero1.ToString >= 144000 And numero1.ToString <= 148000 Then
                bandsxxs = "2M"

            End If

            If numero1.ToString >= 430000 And numero1.ToString <= 450000 Then
                bandsxxs = "70CM"

            End If

            If numero1.ToString >= 2300 And numero1.ToString <= 2450 Then
                bandsxxs = "13CM"
            End If
            ' 5351 to 5366 is split into CW, FT8, JT65 and upper-sideband parts, each labelled
            ' "60M".
            If numero1.ToString >= 5351 And numero1.ToString <= 5354 Then
                modesCXXX = MO2
                bandsxxs = "60M"
            End If
            If numero1.ToString >= 5355 And numero1.ToString <= 5357 Then
                modesCXXX = MO4
                bandsxxs = "60M"
            End If
            If numero1.ToString >= 5358 And numero1.ToString <= 5359 Then
                modesCXXX = MO7
                bandsxxs = "60M"
            End If
            If numero1.ToString >= 5360 And numero1.ToString <= 5366 Then
                modesCXXX = MO3
                bandsxxs = "60M"
            End If

            If numero1.ToString >= 50000 And numero1.ToString <= 50100 Then
                modesCXXX = MO2
                bandsxxs = "6M"
            End If
            If numero1.ToString >= 50200 And numero1.ToString <= 54000 Then
                modesCXXX = MO3
                bandsxxs = "6M"
            End If

            ' Worked example: a2 "28074.0" becomes romv2 "28074", and 28074 falls in 28074 to
            ' 28076, giving MO4 (FT8) and "10M".
            If numero1.ToString >= 28000 And numero1.ToString <= 28069 Then
                modesCXXX = MO2
                bandsxxs = "10M"
            End If
            If numero1.ToString >= 28070 And numero1.ToString <= 28073 Then
                modesCXXX = MO1
                bandsxxs = "10M"
            End If
            If numero1.ToString >= 28074 And numero1.ToString <= 28076 Then
                modesCXXX = MO4
                bandsxxs = "10M"
            End If
            If numero1.ToString >= 28076 And numero1.ToString <= 28079 Then
                modesCXXX = MO7
                bandsxxs = "10M"
            End If
            If numero1.ToString >= 28080 And numero1.ToString <= 28119 Then
                modesCXXX = MO6
                bandsxxs = "10M"
            End If
            If numero1.ToString >= 28120 And numero1.ToString <= 28149 Then
                modesCXXX = MO1
                bandsxxs = "10M"
            End If
            If numero1.ToString >= 28150 And numero1.ToString <= 29700 Then
                modesCXXX = MO3
                bandsxxs = "10M"
            End If

            If numero1.ToString >= 24890 And numero1.ToString <= 24914 Then
                modesCXXX = MO2
                bandsxxs = "12M"
            End If
            If numero1.ToString >= 24915 And numero1.ToString <= 24917 Then
                modesCXXX = MO4
                bandsxxs = "12M"
            End If
            If numero1.ToString >= 24918 And numero1.ToString <= 24919 Then
                modesCXXX = MO1
                bandsxxs = "12M"
            End If
            If numero1.ToString >= 24920 And numero1.ToString <= 24929 Then
                modesCXXX = MO6
                bandsxxs = "12M"
            End If
            If numero1.ToString >= 24930 And numero1.ToString <= 24990 Then
                modesCXXX = MO3
                bandsxxs = "12M"
            End If


            If numero1.ToString >= 21000 And numero1.ToString <= 21069 Then
                bandsxxs = "15M"
                modesCXXX = MO2
            End If
            If numero1.ToString >= 21070 And numero1.ToString <= 21073 Then
                modesCXXX = MO1
                bandsxxs = "15M"
            End If
            If numero1.ToString >= 21074 And numero1.ToString <= 21075 Then
                modesCXXX = MO4
                bandsxxs = "15M"
            End If

            If numero1.ToString >= 21075 And numero1.ToString <= 21079 Then
                modesCXXX = MO7
                bandsxxs = "15M"
            End If

            If numero1.ToString >= 21080 And numero1.ToString <= 21099 Then
                modesCXXX = MO6
                bandsxxs = "15M"
            End If

            If numero1.ToString >= 21100 And numero1.ToString <= 21450 Then
                modesCXXX = MO3
                bandsxxs = "15M"
            End If


            If numero1.ToString >= 18068 And numero1.ToString <= 18099 Then
                modesCXXX = MO2
                bandsxxs = "17M"
            End If
            If numero1.ToString >= 18100 And numero1.ToString <= 18101 Then
                modesCXXX = MO4
                bandsxxs = "17M"
            End If
            If numero1.ToString >= 18101 And numero1.ToString <= 18105 Then
                modesCXXX = MO1
                bandsxxs = "17M"
            End If
            If numero1.ToString >= 18106 And numero1.ToString <= 18109 Then
                modesCXXX = MO6
                bandsxxs = "17M"
            End If
            If numero1.ToString >= 18110 And numero1.ToString <= 18168 Then
                modesCXXX = MO3
                bandsxxs = "17M"
            End If

            ' Example: 14025 falls in 14000 to 14069, so modesCXXX becomes MO2 (CW or CW_U) and
            ' bandsxxs "20M".
            If numero1.ToString >= 14000 And numero1.ToString <= 14069 Then
                modesCXXX = MO2
                bandsxxs = "20M"
            End If
            If numero1.ToString >= 14070 And numero1.ToString <= 14073 Then
                modesCXXX = MO1
                bandsxxs = "20M"
            End If
            If numero1.ToString >= 14074 And numero1.ToString <= 14075 Then
                modesCXXX = MO4
                bandsxxs = "20M"
            End If
            If numero1.ToString >= 14076 And numero1.ToString <= 14079 Then
                modesCXXX = MO7
                bandsxxs = "20M"
            End If
            If numero1.ToString >= 14080 And numero1.ToString <= 14110 Then
                modesCXXX = MO6
                bandsxxs = "20M"
            End If
            If numero1.ToString >= 14111 And numero1.ToString <= 14350 Then
                modesCXXX = MO3
                bandsxxs = "20M"
            End If

            ' On 40M, 80M and 160M the phone segment uses MO5, the lower-sideband name, while the
            ' higher bands use MO3.
            If numero1.ToString >= 7000 And numero1.ToString <= 7034 Then
                modesCXXX = MO2
                bandsxxs = "40M"
            End If

            If numero1.ToString >= 7035 And numero1.ToString <= 7040 Then
                modesCXXX = MO1
                bandsxxs = "40M"
            End If
            If numero1.ToString >= 7041 And numero1.ToString <= 7073 Then
                modesCXXX = MO6
                bandsxxs = "40M"
            End If

            If numero1.ToString >= 7074 And numero1.ToString <= 7075 Then
                modesCXXX = MO4
                bandsxxs = "40M"
            End If


            If numero1.ToString >= 7076 And numero1.ToString <= 7078 Then
                modesCXXX = MO7
                bandsxxs = "40M"
            End If
            If numero1.ToString >= 7079 And numero1.ToString <= 7300 Then
                modesCXXX = MO5
                bandsxxs = "40M"
            End If


            If numero1.ToString >= 3500 And numero1.ToString <= 3569 Then
                modesCXXX = MO2
                bandsxxs = "80M"
            End If
            If numero1.ToString >= 3570 And numero1.ToString <= 3572 Then
                modesCXXX = MO1
                bandsxxs = "80M"
            End If

            If numero1.ToString >= 3573 And numero1.ToString <= 3575 Then
                modesCXXX = MO4
                bandsxxs = "80M"
            End If
            If numero1.ToString >= 3576 And numero1.ToString <= 3579 Then
                modesCXXX = MO7
                bandsxxs = "80M"
            End If
            If numero1.ToString >= 3580 And numero1.ToString <= 3585 Then
                modesCXXX = MO1
                bandsxxs = "80M"
            End If
            If numero1.ToString >= 3586 And numero1.ToString <= 3619 Then
                modesCXXX = MO6
                bandsxxs = "80M"
            End If
            If numero1.ToString >= 3620 And numero1.ToString <= 3900 Then
                modesCXXX = MO5
                bandsxxs = "80M"
            End If

            If numero1.ToString >= 1800 And numero1.ToString <= 1829 Then
                modesCXXX = MO2
                bandsxxs = "160M"
            End If
            If numero1.ToString >= 1830 And numero1.ToString <= 1837 Then
                modesCXXX = MO1
                bandsxxs = "160M"
            End If
            If numero1.ToString >= 1838 And numero1.ToString <= 1839 Then
                modesCXXX = MO7
                bandsxxs = "160M"
            End If
            If numero1.ToString >= 1840 And numero1.ToString <= 1844 Then
                modesCXXX = MO4
                bandsxxs = "160M"
            End If
            If numero1.ToString >= 1845 And numero1.ToString <= 2000 Then
                modesCXXX = MO5
                bandsxxs = "160M"
            End If


            ' 30M has no phone segment. A value above 10150 matches nothing, so band and mode keep
            ' the values of the last match.
            If numero1.ToString >= 10100 And numero1.ToString <= 10130 Then
                modesCXXX = MO2
                bandsxxs = "30M"
            End If
            If numero1.ToString >= 10131 And numero1.ToString <= 10137 Then
                modesCXXX = MO4
                bandsxxs = "30M"
            End If
            If numero1.ToString >= 10138 And numero1.ToString <= 10140 Then
                modesCXXX = MO7
                bandsxxs = "30M"
            End If
            If numero1.ToString >= 10140 And numero1.ToString <= 10143 Then
                modesCXXX = MO1
                bandsxxs = "30M"
            End If
            If numero1.ToString >= 10144 And numero1.ToString <= 10150 Then
                modesCXXX = MO6
                bandsxxs = "30M"
            End If

            ' The lookups run only while conx is open. Only ExecCommand opens it, so until a spot
            ' has been saved, c1 keeps its earlier value.
            If conx.State = ConnectionState.Open Then
                If Not conx.State = ConnectionState.Open Then conx.Open()
                ' The table name is DB followed by strcallbk and is placed into the SQL text,
                ' while the values go in as parameters. ExecuteScalar returns the first column of
                ' the first matching row. With no row it returns Nothing, which Convert.ToInt32
                ' turns into 0, so any nonzero value counts as found.
                Dim cmd As New SQLiteCommand(String.Format("SELECT * FROM DB{0} WHERE CALLop = @CALLop and bands = @bands and modes = @modes", strcallbk), conx)
                cmd.Parameters.AddWithValue("CALLop", Trim(a3))
                cmd.Parameters.AddWithValue("bands", Trim(bandsxxs))
                cmd.Parameters.AddWithValue("modes", Trim(modesCXXX))
                Dim id As Integer = Convert.ToInt32(cmd.ExecuteScalar())
                ' Each later miss overwrites c1, so the last failing test decides. A missing
                ' country gives "C"; otherwise a missing mode gives "M"; otherwise a missing band
                ' gives "B"; otherwise a miss on the band-and-mode pair alone gives "M/B".
                ' Example: a call logged only on 20M CW and spotted on 40M CW misses the pair
                ' ("M/B") and the band ("B"), but mode and country are found, so c1 ends as "B".
                If id <> 0 Then
                    c1 = String.Empty
                Else

                    c1 = "M/B"

                End If

                Dim cmd11 As New SQLiteCommand(String.Format("SELECT * FROM DB{0} WHERE CALLop = @CALLop and bands = @bands", strcallbk), conx)
                cmd11.Parameters.AddWithValue("CALLop", Trim(a3))
                cmd11.Parameters.AddWithValue("bands", Trim(bandsxxs))

                Dim id1 As Integer = Convert.ToInt32(cmd11.ExecuteScalar())
                If id1 <> 0 Then

                Else

                    c1 = "B"
                End If

                ' A call never logged misses the pair, the band and the mode, so it ends as "M"
                ' unless the country test below changes it.
                Dim cmd12 As New SQLiteCommand(String.Format("SELECT * FROM DB{0} WHERE CALLop = @CALLop and modes = @modes", strcallbk), conx)
                cmd12.Parameters.AddWithValue("CALLop", Trim(a3))
                cmd12.Parameters.AddWithValue("modes", Trim(modesCXXX))
                Dim id2 As Integer = Convert.ToInt32(cmd12.ExecuteScalar())
                If id2 <> 0 Then

                Else

                    c1 = "M"

                End If


                ' This query ignores the call. It asks whether any log row has the country the
                ' parser gave, so it depends on country.Text set earlier in this method.
                Dim cmd21 As New SQLiteCommand(String.Format("SELECT * FROM DB{0} WHERE country = @country", strcallbk), conx)
                cmd21.Parameters.AddWithValue("country", Trim(country.Text))

                Dim id21 As Integer = Convert.ToInt32(cmd21.ExecuteScalar())
                If id21 <> 0 Then

                Else

                    ' A call worked on this band and mode leaves c1 empty unless its country is
                    ' missing from the log.
                    c1 = "C"
                End If

            End If


            ' Same value as numero1. In VB, Case a To b includes both ends, and only the first
            ' matching Case runs.
            Dim numero As Double = Val(TextBox2.Text)


            Select Case numero
                ' Each Case sets modecor, then saves the spot only if the matching cw, Data or ssb
                ' setting for that band is "Y". With the setting off, the spot appears in the log
                ' box but is never stored, so it never reaches the grid.
                Case 5351 To 5354

                    modecor = MO2
                    If My.Settings.m60cw = "Y" Then
                        Addclaster()
                    End If
                Case 5355 To 5357
                    modecor = MO4
                    If My.Settings.m60data = "Y" Then
                        Addclaster()
                    End If
                Case 5358 To 5359
                    modecor = MO7
                    If My.Settings.m60data = "Y" Then
                        Addclaster()
                    End If
                Case 5360 To 5366
                    modecor = MO3
                    If My.Settings.m60ssb = "Y" Then
                        Addclaster()
                    End If

                    '50mhz
                Case 50000 To 50100
                    modecor = MO2
                    If My.Settings.m6cw = "Y" Then
                        Addclaster()
                    End If
                Case 50200 To 54000
                    modecor = MO3
                    If My.Settings.m6ssb = "Y" Then
                        Addclaster()
                    End If

                    '28mhz
                Case 28000 To 28069
                    modecor = MO2
                    If My.Settings.m10cw = "Y" Then
                        Addclaster()
                    End If
                Case 28070 To 28073
                    modecor = MO1
                    If My.Settings.m10Data = "Y" Then
                        Addclaster()
                    End If
                Case 28074 To 28076
                    modecor = MO4
                    If My.Settings.m10Data = "Y" Then
                        Addclaster()

                    End If
                ' 28076 is already taken by the Case above, so this Case only matches 28077 to
                ' 28079. The same holds for 21075, 18101 and 10140 further down.
                Case 28076 To 28079
                    modecor = MO7
                    If My.Settings.m10Data = "Y" Then
                        Addclaster()
                    End If
                Case 28080 To 28119
                    modecor = MO6
                    If My.Settings.m10Data = "Y" Then
                        Addclaster()
                    End If
                Case 28120 To 28149
                    modecor = MO1
                    If My.Settings.m10Data = "Y" Then
                        Addclaster()
                    End If
                Case 28150 To 29700
                    modecor = MO3
                    If My.Settings.m10ssb = "Y" Then
                        Addclaster()
                    End If


                    '24mhz
                Case 24890 To 24914
                    modecor = MO2
                    If My.Settings.m12cw = "Y" Then
                        Addclaster()
                    End If
                Case 24915 To 24917
                    modecor = MO4
                    If My.Settings.m12Data = "Y" Then
                        Addclaster()
                    End If
                Case 24918 To 24919
                    modecor = MO1
                    If My.Settings.m12Data = "Y" Then
                        Addclaster()
                    End If
                Case 24920 To 24929
                    modecor = MO6
                    If My.Settings.m12Data = "Y" Then
                        Addclaster()
                    End If

                Case 24930 To 24990
                    modecor = MO3
                    If My.Settings.m12ssb = "Y" Then
                        Addclaster()
                    End If
                    '21mhz
                Case 21000 To 21069
                    modecor = MO2
                    If My.Settings.m15cw = "Y" Then
                        Addclaster()
                    End If

                Case 21070 To 21073
                    modecor = MO1
                    If My.Settings.m15Data = "Y" Then
                        Addclaster()
                    End If
                Case 21074 To 21075
                    modecor = MO4
                    If My.Settings.m15Data = "Y" Then
                        Addclaster()
                    End If
                Case 21075 To 21079
                    modecor = MO7
                    If My.Settings.m15Data = "Y" Then
                        Addclaster()
                    End If

                Case 21080 To 21099
                    modecor = MO6
                    If My.Settings.m15Data = "Y" Then
                        Addclaster()
                    End If
                Case 21100 To 21450
                    modecor = MO3
                    If My.Settings.m15ssb = "Y" Then
                        Addclaster()
                    End If

                    '18mhz
                Case 18068 To 18099
                    modecor = MO2
                    If My.Settings.m17cw = "Y" Then
                        Addclaster()
                    End If

                Case 18100 To 18101
                    modecor = MO4
                    If My.Settings.m17Data = "Y" Then
                        Addclaster()
                    End If
                Case 18101 To 18105
                    modecor = MO1
                    If My.Settings.m17Data = "Y" Then
                        Addclaster()
                    End If

                Case 18106 To 18109
                    modecor = MO6
                    If My.Settings.m17Data = "Y" Then
                        Addclaster()
                    End If
                Case 18110 To 18168
                    modecor = MO3
                    If My.Settings.m17ssb = "Y" Then
                        Addclaster()
                    End If
                    '14mhz
                Case 14000 To 14069
                    modecor = MO2
                    If My.Settings.m20cw = "Y" Then
                        Addclaster()
                    End If
                Case 14070 To 14073
                    modecor = MO1
                    If My.Settings.m20Data = "Y" Then
                        Addclaster()
                    End If
                Case 14074 To 14075
                    modecor = MO4
                    If My.Settings.m20Data = "Y" Then
                        Addclaster()
                    End If

                Case 14076 To 14079
                    modecor = MO7
                    If My.Settings.m20Data = "Y" Then
                        Addclaster()
                    End If
                Case 14080 To 14110
                    modecor = MO6
                    If My.Settings.m20Data = "Y" Then
                        Addclaster()
                    End If
                Case 14111 To 14350
                    modecor = MO3
                    If My.Settings.m20ssb = "Y" Then
                        Addclaster()
                    End If

                    '7mhz
                Case 7000 To 7034
                    modecor = MO2
                    If My.Settings.m40cw = "Y" Then
                        Addclaster()
                    End If
                Case 7035 To 7040
                    modecor = MO1
                    If My.Settings.m40Data = "Y" Then
                        Addclaster()
                    End If
                Case 7041 To 7073
                    modecor = MO6
                    If My.Settings.m40Data = "Y" Then
                        Addclaster()
                    End If
                Case 7074 To 7075
                    modecor = MO4
                    If My.Settings.m40Data = "Y" Then
                        Addclaster()
                    End If
                Case 7076 To 7078
                    modecor = MO7
                    If My.Settings.m40Data = "Y" Then
                        Addclaster()
                    End If
                ' On 40M the phone segment stores MO5 and is gated by m40ssb, not by a Data
                ' setting.
                Case 7079 To 7300
                    modecor = MO5
                    If My.Settings.m40ssb = "Y" Then
                        Addclaster()
                    End If

                    '3.5mhz
                Case 3500 To 3569
                    modecor = MO2
                    If My.Settings.m80cw = "Y" Then
                        Addclaster()
                    End If
                Case 3570 To 3572
                    modecor = MO1
                    If My.Settings.m80Data = "Y" Then
                        Addclaster()
                    End If
                Case 3573 To 3575
                    modecor = MO4
                    If My.Settings.m80Data = "Y" Then
                        Addclaster()
                    End If
                Case 3576 To 3579
                    modecor = MO7
                    If My.Settings.m80Data = "Y" Then
                        Addclaster()
                    End If
                Case 3580 To 3585
                    modecor = MO1
                    If My.Settings.m80Data = "Y" Then
                        Addclaster()
                    End If
                Case 3586 To 3619
                    modecor = MO6
                    If My.Settings.m80Data = "Y" Then
                        Addclaster()
                    End If
                Case 3620 To 3900
                    modecor = MO5
                    If My.Settings.m80ssb = "Y" Then
                        Addclaster()
                    End If
                    '1.8mhz
                Case 1800 To 1829
                    modecor = MO2
                    If My.Settings.m160cw = "Y" Then
                        Addclaster()
                    End If
                Case 1830 To 1837
                    modecor = MO1
                    If My.Settings.m160Data = "Y" Then
                        Addclaster()
                    End If
                Case 1838 To 1839
                    modecor = MO7
                    If My.Settings.m160Data = "Y" Then
                        Addclaster()
                    End If
                Case 1840 To 1844
                    modecor = MO4
                    If My.Settings.m160Data = "Y" Then
                        Addclaster()
                    End If
                Case 1845 To 2000
                    modecor = MO5
                    If My.Settings.m160ssb = "Y" Then
                        Addclaster()
                    End If
                    '30M
                Case 10100 To 10130
                    modecor = MO2
                    If My.Settings.m30cw = "Y" Then
                        Addclaster()
                    End If
                Case 10131 To 10137
                    modecor = MO4
                    If My.Settings.m30Data = "Y" Then
                        Addclaster()
                    End If
                Case 10138 To 10140
                    modecor = MO7
                    If My.Settings.m30Data = "Y" Then
                        Addclaster()
                    End If
                Case 10140 To 10143
                    modecor = MO1
                    If My.Settings.m30Data = "Y" Then
                        Addclaster()
                    End If
                Case 10144 To 10150
                    modecor = MO6
                    If My.Settings.m30Data = "Y" Then
                        Addclaster()
                    End If
            End Select


        End If

    End Sub
    Private Sub Winsock1_DataArrival(ByVal sender As System.Object, ByVal e As Winsock2005DLL.WinsockDataArrivalEventArgs) Handles Winsock1.DataArrival
        Try
            If CheckInternetConnection() Then
                ' If the previous spot is still being handled, no new DoWork starts for this
                ' arrival.
                If Not BackgroundWorker1.IsBusy Then
                    BackgroundWorker1.RunWorkerAsync()
                End If


                ' Timer1 fires once after 5000 ms and its Tick stops it, so each grid refresh
                ' needs a later arrival to start it again.
                Timer1.Interval = 5000
                Timer1.Start()

                ' Timer3 runs the elapsed clock. Timer2, which empties the spot table, is armed
                ' only when the minute box equals FormDXclust's NumericUpDown1, and that check is
                ' made only here, when data arrives.
                Timer3.Start()
                If minutetxt.Text = FormDXclust.NumericUpDown1.Value Then Timer2.Start()

            End If

        Catch ex As Exception
            MsgBox(ex.Message)

        End Try
    End Sub


    ''' <summary>
    ''' Opens conx when it is closed and leaves it open, which is what lets the lookups in DoWork
    ''' run. Returns True only when exactly one row is affected, so a DELETE of several rows returns
    ''' False. Addclaster, Timer2 and FormClosing ignore the result.
    ''' </summary>
    Function ExecCommand(ByVal cmd As SQLiteCommand) As Boolean
        If conx.State = ConnectionState.Closed Then conx.Open()

        If cmd.ExecuteNonQuery = 1 Then
            ExecCommand = True

        Else
            ExecCommand = False

        End If
        Return ExecCommand
    End Function



    ''' <summary>
    ''' Saves the current spot from the shared fields. On Error Resume Next means a failed insert is
    ''' skipped without any message.
    ''' </summary>
    Private Sub Addclaster()
        On Error Resume Next


        ' The column order matches the table that CreateTable3 builds, and SettingGridColumns
        ' indexes the grid by that order: 1 dxde, 3 dxstation, 8 satus.
        Dim cmd As New SQLiteCommand("INSERT INTO `BKDXclust`(`dxde`, `freq`, `dxstation`, `comm`, `utctime`, `country`, `mode`, `satus`, `contestsatus`,`actband`) VALUES (@dxde ,@freq,@dxstation,@comm,@utctime,@country,@mode,@satus,@contestsatus,@actband)", conx)

        cmd.Parameters.Add("@dxde", DbType.AnsiStringFixedLength).Value = Trim(a1.ToString)
        ' freq stores the cut frequency, romv2, not the raw text a2.
        cmd.Parameters.Add("@freq", DbType.AnsiStringFixedLength).Value = Trim(romv2.ToString)
        cmd.Parameters.Add("@dxstation", DbType.AnsiStringFixedLength).Value = Trim(a3.ToString)
        cmd.Parameters.Add("@comm", DbType.AnsiStringFixedLength).Value = Trim(a4.ToString)
        cmd.Parameters.Add("@utctime", DbType.AnsiStringFixedLength).Value = Trim(a5.ToString)
        cmd.Parameters.Add("@country", DbType.AnsiStringFixedLength).Value = Trim(country.Text.ToString)
        cmd.Parameters.Add("@mode", DbType.AnsiStringFixedLength).Value = Trim(modecor.ToString)
        ' satus gets c1 untrimmed, and contestsatus is always empty from this path.
        cmd.Parameters.Add("@satus", DbType.AnsiStringFixedLength).Value = c1.ToString
        cmd.Parameters.Add("@contestsatus", DbType.AnsiStringFixedLength).Value = String.Empty
        cmd.Parameters.Add("@actband", DbType.AnsiStringFixedLength).Value = Trim(bandsxxs.ToString)
        If ExecCommand(cmd) Then

        End If

        cmd.Dispose()

    End Sub
    Private Sub Timer1_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer1.Tick
        Try
            If Winsock1.State = Winsock2005DLL.WinsockStates.States_Connected Then

                ' Each refresh rebuilds the grid from the whole table, newest utctime first.
                ' utctime is text, so the order is by string. Binding a new DataTable replaces the
                ' rows and drops their earlier colours, which is why SettingGridColumns recolours
                ' every row right after.
                Using da As New SQLiteDataAdapter("SELECT * FROM BKDXclust order by utctime DESC", conx)

                    Dim dt As DataTable = New DataTable
                    da.Fill(dt)
                    FormDXclust.DataGridView1.DataSource = dt
                    SettingGridColumns()

                End Using

            End If

            ' The colours are read again after the grid has been coloured, so a changed colour
            ' setting shows on the next refresh.
            mycallclster = My.Settings.mycallclster
            nm = My.Settings.nm
            nb = My.Settings.nb
            nbm = My.Settings.nbm
            nc = My.Settings.nc
            DXWatchcls = My.Settings.DXWatchcls
            Timer1.Stop()
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try

    End Sub
    Private Sub Timer2_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer2.Tick
        Try
            If Winsock1.State = Winsock2005DLL.WinsockStates.States_Connected Then
                ' Clears every stored spot and resets the clock to 00:00:00, stopping Timer2 and
                ' Timer3. Timer3 starts again on the next arrival. While disconnected nothing
                ' happens, and Timer2 keeps ticking until a tick finds the connection up.
                Using cmd As New SQLiteCommand("DELETE FROM `BKDXclust`", conx)
                    If ExecCommand(cmd) Then
                    End If

                End Using

                Timer2.Stop()
                Timer3.Stop()
                minute = 0
                second = 0
                Hour = 0
                secondtxt.Text = "00"
                minutetxt.Text = "00"
                hourtxt.Text = "00"
            End If
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try

    End Sub
    Private Sub SettingGridColumns()
        Try
            ' Headers, widths and hidden columns follow the BKDXclust column order: id hidden,
            ' dxde to mode shown, then satus, contestsatus and actband hidden.
            FormDXclust.DataGridView1.RowHeadersVisible = False
            FormDXclust.DataGridView1.Columns(0).Visible = False
            FormDXclust.DataGridView1.Columns(1).HeaderCell.Value = "DX de"
            FormDXclust.DataGridView1.Columns(1).Width = "100"
            FormDXclust.DataGridView1.Columns(2).HeaderCell.Value = "Frequency (MHz)"
            FormDXclust.DataGridView1.Columns(2).Width = "150"
            FormDXclust.DataGridView1.Columns(3).HeaderCell.Value = "DX Spot"
            FormDXclust.DataGridView1.Columns(3).Width = "120"
            FormDXclust.DataGridView1.Columns(4).HeaderCell.Value = "Comments"
            FormDXclust.DataGridView1.Columns(4).Width = "250"
            FormDXclust.DataGridView1.Columns(5).HeaderCell.Value = "DX Spot Time"
            FormDXclust.DataGridView1.Columns(5).Width = "100"
            FormDXclust.DataGridView1.Columns(6).HeaderCell.Value = "Country"
            FormDXclust.DataGridView1.Columns(6).Width = "200"
            FormDXclust.DataGridView1.Columns(7).HeaderCell.Value = "Mode"
            FormDXclust.DataGridView1.Columns(7).Width = "60"
            FormDXclust.DataGridView1.Columns(8).Visible = False
            FormDXclust.DataGridView1.Columns(9).Visible = False
            FormDXclust.DataGridView1.Columns(10).Visible = False

            ' The three loops run in order and each overwrites BackColor, so the status colour
            ' wins. A row whose DX call is strcallbk with satus "M" ends in the nm colour; with an
            ' empty satus it keeps the mycallclster colour. DBNull cells are skipped before the =
            ' comparison.
            For i As Integer = 0 To FormDXclust.DataGridView1.RowCount - 1

                If IsDBNull(FormDXclust.DataGridView1.Rows(i).Cells(3).Value) Then
                    Continue For
                Else

                    If FormDXclust.DataGridView1.Rows(i).Cells(3).Value = strcallbk Then
                        FormDXclust.DataGridView1.Rows(i).DefaultCellStyle.BackColor = Color.FromName(mycallclster)
                    End If
                End If
            Next i
            For i As Integer = 0 To FormDXclust.DataGridView1.RowCount - 1

                If IsDBNull(FormDXclust.DataGridView1.Rows(i).Cells(1).Value) Then
                    Continue For
                Else

                    If FormDXclust.DataGridView1.Rows(i).Cells(1).Value = strcallbk Then
                        FormDXclust.DataGridView1.Rows(i).DefaultCellStyle.BackColor = Color.FromName(mycallclster)
                    End If
                End If
            Next i

            ' Statuses other than the four, the empty one included, leave the row colour
            ' unchanged.
            For i As Integer = 0 To FormDXclust.DataGridView1.RowCount - 1

                If IsDBNull(FormDXclust.DataGridView1.Rows(i).Cells(8).Value) Then
                    Continue For
                Else

                    If FormDXclust.DataGridView1.Rows(i).Cells(8).Value = "M" Then
                        FormDXclust.DataGridView1.Rows(i).DefaultCellStyle.BackColor = Color.FromName(nm)
                    ElseIf IsDBNull(FormDXclust.DataGridView1.Rows(i).Cells(8).Value) Then
                        Continue For
                    ElseIf FormDXclust.DataGridView1.Rows(i).Cells(8).Value = "B" Then

                        FormDXclust.DataGridView1.Rows(i).DefaultCellStyle.BackColor = Color.FromName(nb)


                    ElseIf IsDBNull(FormDXclust.DataGridView1.Rows(i).Cells(8).Value) Then
                        Continue For

                    ElseIf FormDXclust.DataGridView1.Rows(i).Cells(8).Value = "M/B" Then

                        FormDXclust.DataGridView1.Rows(i).DefaultCellStyle.BackColor = Color.FromName(nbm)
                    ElseIf IsDBNull(FormDXclust.DataGridView1.Rows(i).Cells(8).Value) Then
                        Continue For

                    ElseIf FormDXclust.DataGridView1.Rows(i).Cells(8).Value = "C" Then

                        FormDXclust.DataGridView1.Rows(i).DefaultCellStyle.BackColor = Color.FromName(nc)

                    End If
                End If

            Next i

        Catch ex As Exception
            MsgBox(ex.Message)
        End Try

    End Sub

    ''' <summary>
    ''' Sends the command typed in txtSend.
    ''' </summary>
    Private Sub CmdSend_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdSend.Click
        Try
            If Winsock1.State = Winsock2005DLL.WinsockStates.States_Connected Then

                ' CR LF ends the command line. Nothing is sent while the socket is not connected.
                Winsock1.Send(txtSend.Text + vbCrLf)

            End If

        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub

    Sub Button3_Click(ByVal sender As Object, ByVal e As EventArgs) Handles Button3.Click
        Try
            ' Reverses the control states set by CmdConnect_Click and closes the socket. Spots
            ' already stored stay in the table until Timer2 or FormClosing clears them.
            cmdConnect.Enabled = True
            FormDXclust.Button1.Enabled = False
            cmdSend.Enabled = False
            Winsock1.Close()
            shpGo.Visible = False
            shpWait.Visible = False
            shpError.Visible = True
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub

    Private Sub Winsock1_Connected(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Winsock1.Connected
        Try
            If CheckInternetConnection() Then

                ' The first line sent after connecting is Stadd followed by CR LF, before any
                ' command from txtSend.
                Winsock1.Send(Stadd + vbCrLf)

            End If
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub
    Sub CmdConnect_Click(ByVal sender As Object, ByVal e As EventArgs) Handles cmdConnect.Click
        Try

            If CheckInternetConnection() Then
                ' The buttons and indicators change as soon as Connect is called, without waiting
                ' for Winsock1_Connected.
                cmdConnect.Enabled = False
                FormDXclust.Button1.Enabled = True
                Winsock1.RemoteServer = THTH.Text
                Winsock1.RemotePort = txtPort.Text
                Winsock1.Connect()
                shpGo.Visible = True
                cmdSend.Enabled = True
                shpWait.Visible = False
                shpError.Visible = False
            End If
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub
    Public Function IsExistTable3(ByVal BKDXclust As String) As Boolean

        ' Uses its own connection to the per-callsign DB file, not conx, and counts sqlite_master
        ' entries of type table with the given name. The name goes in as a parameter.
        Using consx3 As New SQLiteConnection(String.Format("Data Source= C:\BKHAMLOG\DB{0}.s3db", strcallbk))

            Dim sSQL = "Select COUNT(*)            FROM   [sqlite_master]     WHERE  [type]='table'             AND [name]=@tName   "
            Dim cmdsS3 As New SQLiteCommand(sSQL, consx3)
            cmdsS3.Parameters.AddWithValue("@tName", BKDXclust)

            If Not consx3.State = ConnectionState.Open Then consx3.Open()

            Dim iCount As Integer = CInt(cmdsS3.ExecuteScalar())

            consx3.Close()

            Return (iCount > 0)

        End Using

    End Function
    Public Function CreateTable3(ByVal BKDXclust As String)
        Try
            Using consx3 As New SQLiteConnection(String.Format("Data Source= C:\BKHAMLOG\DB{0}.s3db", strcallbk))


                ' The table name is placed into the SQL text inside brackets. Any failure, such as
                ' the table already existing, makes the function return False instead of throwing.
                Dim sSQL = String.Format("CREATE TABLE [{0}] " & _
                      "(id INTEGER  PRIMARY KEY AUTOINCREMENT NOT NULL," & _
                      "dxde VARCHAR(100)  NULL,freq VARCHAR(50)  NULL,dxstation VARCHAR(50)  NULL,comm VARCHAR(100)  NULL,utctime VARCHAR(50)  NULL,country VARCHAR(100)  NULL,mode VARCHAR(50)  NULL,satus VARCHAR(50)  NULL,contestsatus VARCHAR(50)  NULL,actband VARCHAR(50)  NULL )", BKDXclust)

                Dim cmdsS31 As New SQLiteCommand(sSQL, consx3)


                If Not consx3.State = ConnectionState.Open Then consx3.Open()

                cmdsS31.ExecuteNonQuery()


                consx3.Close()


            End Using
            Return True
        Catch ex1 As Exception

            Return False

        End Try
    End Function

    Private Sub Addtepal()
        ' Adds the actband column to an older BKDXclust table. On a load where the ALTER succeeds,
        ' the flag is not set. On the next load the ALTER fails because the column now exists; if
        ' the exception's HResult equals the tested value, updatedtable2 is set to 1 and saved,
        ' and later loads skip the step.
        If My.Settings.updatedtable2 <> "1" Then
            Dim cns As New SQLiteConnection

            cns.ConnectionString = String.Format("Data Source=  C:\BKHAMLOG\DB{0}.s3db", strcallbk)
            If Not cns.State = ConnectionState.Open Then cns.Open()

            Dim cmd As SQLiteCommand = cns.CreateCommand
            cmd.CommandText = "ALTER TABLE BKDXclust Add actband VARCHAR(50)  NULL"

            Try
                cmd.ExecuteNonQuery()
            Catch ex As Exception
                If ex.HResult = -2147467259 Then

                    My.Settings.updatedtable2 = 1
                    My.Settings.Save()

                End If
            End Try
        End If
    End Sub
    Private Sub FormDXclustbk_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Load
        ' DoWork updates this form's controls from the worker thread. This line turns off the
        ' exception WinForms would otherwise raise.
        Control.CheckForIllegalCrossThreadCalls = False
        ' Runs on its own connection before conx is created, so the table has actband before any
        ' spot is saved.
        Addtepal()
        ' An empty Stadd is replaced by the whole strcallbk for the first line sent after
        ' connecting and for TextBox1.
        If Stadd = String.Empty Then
            Stadd = strcallbk
        Else
            Stadd = Stadd

        End If

        mycallclster = My.Settings.mycallclster
        nm = My.Settings.nm
        nb = My.Settings.nb
        nbm = My.Settings.nbm
        nc = My.Settings.nc
        DXWatchcls = My.Settings.DXWatchcls
        ' CreateObject takes the registered class name and an empty server name. DoWork calls
        ' CallParser without checking for Nothing.
        CallParser = CreateObject("CallPars.CallsignParser", "")
        CallParser.PrefixFile = "C:\bklogdata\prefix.lst"

        RichTextBox1.Text = String.Empty
        ' conx is only built here. It stays closed until ExecCommand opens it.
        conx = New SQLiteConnection(Getdbcall)


        ' When the info table has several rows, the last row's OmniRig value is kept. If the file
        ' is missing, OmniRigC stays Nothing and the non-"Y" mode names are used.
        If IO.File.Exists(GetSavePatinfoh()) Then
            Using con As New SQLiteConnection(String.Format("Data Source= C:\BKHAMLOG\settings\info{0}.s3db", strcallbk))

                Dim info As SQLiteDataReader

                Dim cmd As New SQLiteCommand(String.Format("SELECT * FROM info{0} ORDER BY id", strcallbk), con)

                If Not con.State = ConnectionState.Open Then con.Open()

                info = cmd.ExecuteReader

                While info.Read
                    OmniRigC = info("OmniRig").ToString

                End While

            End Using
        End If

        Dim thestr As String = Before(Stadd, "/")
        TextBox1.Text = Stadd

        ' DoWork reads column 1 of this watch list for the watch colouring, and column 0 (id) is
        ' hidden here.
        Using cn2 As SQLiteConnection = GetConLogData()
            Dim cmd2 As New SQLiteDataAdapter("select * from DXwatch order by id", cn2)
            Dim ds2 As New DataSet
            cmd2.Fill(ds2, "DXwatch")

            FormDXclust.DataGridView2.DataSource = ds2.Tables("DXwatch").DefaultView

            With FormDXclust.DataGridView2
                .RowHeadersVisible = False
                .Columns(0).Visible = False
                .Columns(1).HeaderCell.Value = "wcall"
                FormDXclust.DataGridView2.Columns(1).Width = "100"

            End With
        End Using

    End Sub

    Private Sub FormDXclustbk_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        Try


            ' Closing disconnects, empties BKDXclust so the next session starts with no spots, and
            ' saves the window position and size into the info row whose id is Getid.
            If Winsock1.State = Winsock2005DLL.WinsockStates.States_Connected Then
                Winsock1.Close()
            End If


            Dim cmdDel As New SQLiteCommand("DELETE FROM `BKDXclust`", conx)
            If ExecCommand(cmdDel) Then
            End If

            Using con As New SQLiteConnection(String.Format("Data Source= C:\BKHAMLOG\settings\info{0}.s3db", strcallbk))

                Dim cmd As New SQLiteCommand(String.Format("UPDATE info{0} SET FormDXclusterX=@FormDXclusterX, FormDXclusterY=@FormDXclusterY , FormDXclusterSizeWidth=@FormDXclusterSizeWidth , FormDXclusterSizeHeight=@FormDXclusterSizeHeight WHERE id=@id ", strcallbk), con)
                If Not con.State = ConnectionState.Open Then con.Open()
                cmd.Parameters.AddWithValue("@FormDXclusterX", Me.Location.X)
                cmd.Parameters.AddWithValue("@FormDXclusterY", Me.Location.Y)
                cmd.Parameters.AddWithValue("@FormDXclusterSizeWidth", Me.Size.Width)
                cmd.Parameters.AddWithValue("@FormDXclusterSizeHeight", Me.Size.Height)
                cmd.Parameters.AddWithValue("@id", Getid)

                cmd.ExecuteNonQuery()
                con.Close()

            End Using


        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub
    ReadOnly R As New ResizeControls
    Private Sub FormDXclustbk_Resize(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Resize
        StartPosition = FormStartPosition.CenterScreen
        R.ad()

    End Sub
    Private Sub FormDXclustbk_HandleCreated(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.HandleCreated
        R.Container = Me


    End Sub
    ''' <summary>
    ''' Elapsed-clock counters for Timer3. They start at 10 minutes 58 seconds, and Timer2 resets
    ''' them to zero.
    ''' </summary>
    Dim second As Integer = 58
    Dim minute As Integer = 10
    Dim Hour As Integer = 0

    Private Sub Timer3_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer3.Tick
        Try
            ' Each tick adds one second, carrying into minute at 60 and into hour at 60 minutes.
            ' minutetxt and hourtxt change only on a carry. With the starting values, the second
            ' tick makes second 60, so minute becomes 11 and second 0.
            second += 1
            secondtxt.Text = second
            If second = 60 Then
                minute += 1
                second = 0
                minutetxt.Text = minute
            End If
            If minute = 60 Then
                Hour += 1
                second = 0
                minute = 0
                minutetxt.Text = minute
                hourtxt.Text = Hour
            End If
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try



    End Sub
    Private Sub TextBox1_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TextBox1.TextChanged

    End Sub
End Class
