' Scores the contact being entered against the rules of the current contest and shows whether it
' is a new multiplier. The band, continent, prefix and country in the entry boxes are copied into
' form-level fields. The contest's SQLite log file is opened, and COUNT(*) lookups on DBqsos
' decide whether the country, the received exchange or the call is new on this band. A
' country-per-band check runs for every contest and drives the Multi box. Then only the block
' whose name equals contestnx writes Points and drives Multi22 and Label24. Inside each block a
' later assignment overwrites an earlier one, so the order of the Ifs sets which rule wins.
Imports System.Data.SQLite

Partial Public Class FormworkDXcontest
    Inherits Form

    ''' <summary>
    ''' Meant to run after the entry boxes have been filled. It reads bands, ContinentMEBox,
    ''' prfxBox, countryMEBox, Exchange_r, callss and LcqzoneMEBox, together with the form state
    ''' contestnx, Continentx1, mycountryX, PFXX and sMODECUSB. Points is never reset here, so a
    ''' combination that no rule matches keeps whatever Points held before the call.
    ''' </summary>
    Private Sub Checkstatus6contest()

        ' These four fields hold a snapshot of the worked station's data. All the comparisons
        ' below use this snapshot, while the SQL parameters read bands.Text and prfxBox.Text
        ' directly.
        OMbands = bands.Text
        OMContinent = ContinentMEBox.Text
        OMPFX = prfxBox.Text
        OMcountry = countryMEBox.Text

        '6 check Multi contest
        Dim conx As New SQLiteConnection("Data Source= C:\BKHAMLOG\contest\" & AllMod.strcallbk & String.Format("\DB{0}.s3db", bklogcontest))
        ' The log file path is built from AllMod.strcallbk and bklogcontest. For example, with
        ' bklogcontest = 3 the file is DB3.s3db inside the C:\BKHAMLOG\contest\<strcallbk> folder.
        ' Every command in this method shares this one connection until the Close at the end.
        If conx.State <> ConnectionState.Open Then
            conx.Open()
        End If

        ' AndAlso binds tighter than Or, so this reads as SSB Or (CW AndAlso Japan). The net
        ' effect is the same for both modes. A Japanese station in either JA contest takes the
        ' empty inner branch, and the Multi box is left untouched. Any other case reaches a
        ' country/band count that behaves the same, either below or in the Else branch.
        If contestnx = "JAPAN INTERNATIONAL DX CONTEST SSB" Or contestnx = "JAPAN INTERNATIONAL DX CONTEST CW" AndAlso (OMcountry = "Japan") Then
            ' The empty Then branch means no country multiplier check is made for Japan itself in
            ' the JA contests.
            If (OMcountry = "Japan") Then
            Else

                ' This counts contacts already logged with the same country on the same band. A
                ' count of 0 means the country is new on this band.
                Dim xGetCount4 As New SQLiteCommand("SELECT COUNT(*) FROM DBqsos WHERE country = @country AND Band = @Band", conx)

                xGetCount4.Parameters.AddWithValue("Band", bands.Text)
                xGetCount4.Parameters.AddWithValue("country", OMcountry)
                ' rowCount4 is a form-level field and not a local variable, so the last count
                ' stays visible to other code after this method returns.
                rowCount4 = Convert.ToInt32(xGetCount4.ExecuteScalar())


                ' If the country is already worked on this band, Multi is cleared. If not, Multi
                ' shows the prefix on the Info background to flag a new country multiplier.
                If rowCount4 <> 0 Then
                    Multi.Text = String.Empty
                    Multi.BackColor = Color.Empty
                Else
                    '4M Country Only JA-JD
                    Multi.Text = prfxBox.Text
                    Multi.BackColor = SystemColors.Info
                End If

            End If
        Else
            '10 and 11 check Multi contest

            Dim xGetCount10 As New SQLiteCommand("SELECT COUNT(*) FROM DBqsos WHERE country = @country AND Band = @Band", conx)

            ' The same country-per-band test applies to every contest other than the JA case
            ' above. For example, if Germany is already logged on 20M, Multi goes blank; on a band
            ' where it is not logged, Multi shows the prefix.
            xGetCount10.Parameters.AddWithValue("Band", bands.Text)
            xGetCount10.Parameters.AddWithValue("country", OMcountry)
            rowCount4 = Convert.ToInt32(xGetCount10.ExecuteScalar())

            ' Color.Empty returns the background to the control's default, so a highlight from an
            ' earlier call is removed.
            If rowCount4 <> 0 Then
                Multi.Text = String.Empty
                Multi.BackColor = Color.Empty
            Else
                '4M Country Only JA-JD
                Multi.Text = prfxBox.Text
                Multi.BackColor = SystemColors.Info

            End If
        End If

        '11 Points
        If contestnx = "JAPAN INTERNATIONAL DX CONTEST SSB" Or contestnx = "JAPAN INTERNATIONAL DX CONTEST CW" Then

            ' Label24 gives the operator a prompt. A Japanese station is shown its own CQ zone,
            ' and any other station is told that only Japanese stations count.
            If mycountryX = "Japan" Then
                Label24.Text = "CQ zones " + LcqzoneMEBox.Text
            Else
                Label24.Text = "WORK country Only JA-JD"
            End If

            ' When Continentx1 is one of the six listed continents and the worked station is in
            ' Japan, points depend only on the band: 160M scores 4, 80M scores 2, 40M, 20M and 15M
            ' score 1, and 10M scores 2. A Continentx1 outside this list, or any other band,
            ' leaves Points unchanged.
            If Continentx1 = "AS" Or Continentx1 = "NA" Or Continentx1 = "SA" Or Continentx1 = "EU" Or Continentx1 = "OC" Or Continentx1 = "AF" Then
                If OMcountry = "Japan" Then
                    If OMbands = "160M" Then
                        Points.Text = "4"
                    End If
                End If
            End If

            If Continentx1 = "AS" Or Continentx1 = "NA" Or Continentx1 = "SA" Or Continentx1 = "EU" Or Continentx1 = "OC" Or Continentx1 = "AF" Then
                If OMcountry = "Japan" Then
                    If OMbands = "80M" Then
                        Points.Text = "2"
                    End If
                End If
            End If



            If Continentx1 = "AS" Or Continentx1 = "NA" Or Continentx1 = "SA" Or Continentx1 = "EU" Or Continentx1 = "OC" Or Continentx1 = "AF" Then
                If OMcountry = "Japan" Then
                    If OMbands = "40M" Then
                        Points.Text = "1"
                    End If
                End If
            End If

            If Continentx1 = "AS" Or Continentx1 = "NA" Or Continentx1 = "SA" Or Continentx1 = "EU" Or Continentx1 = "OC" Or Continentx1 = "AF" Then
                If OMcountry = "Japan" Then
                    If OMbands = "20M" Then
                        Points.Text = "1"
                    End If
                End If
            End If

            If Continentx1 = "AS" Or Continentx1 = "NA" Or Continentx1 = "SA" Or Continentx1 = "EU" Or Continentx1 = "OC" Or Continentx1 = "AF" Then
                If OMcountry = "Japan" Then
                    If OMbands = "15M" Then
                        Points.Text = "1"
                    End If
                End If
            End If

            ' This block is the last band in the non-Japan table. Any band not listed, such as 6M,
            ' keeps the previous value of Points.
            If Continentx1 = "AS" Or Continentx1 = "NA" Or Continentx1 = "SA" Or Continentx1 = "EU" Or Continentx1 = "OC" Or Continentx1 = "AF" Then
                If OMcountry = "Japan" Then
                    If OMbands = "10M" Then
                        Points.Text = "2"
                    End If
                End If
            End If

            ' When the operating station is in Japan, the block below repeats the same band table
            ' for worked stations on any of the six continents. It runs after the blocks above, so
            ' its result replaces theirs.
            If mycountryX = "Japan" Then

                If OMbands = "160M" Then
                    If OMContinent = "NA" Then
                        Points.Text = "4"
                    End If

                    If OMContinent = "SA" Then
                        Points.Text = "4"
                    End If

                    If OMContinent = "EU" Then
                        Points.Text = "4"
                    End If

                    If OMContinent = "OC" Then
                        Points.Text = "4"
                    End If

                    If OMContinent = "AF" Then
                        Points.Text = "4"
                    End If

                    If OMContinent = "AS" Then
                        Points.Text = "4"
                    End If

                    ' This check must stay after the continent checks. AS would otherwise leave a
                    ' Japan-to-Japan contact with points.
                    If OMcountry = "Japan" Then
                        Points.Text = String.Empty
                    End If

                End If

                If OMbands = "80M" Then
                    If OMContinent = "NA" Then
                        Points.Text = "2"
                    End If

                    If OMContinent = "SA" Then
                        Points.Text = "2"
                    End If

                    If OMContinent = "EU" Then
                        Points.Text = "2"
                    End If

                    If OMContinent = "OC" Then
                        Points.Text = "2"
                    End If

                    If OMContinent = "AF" Then
                        Points.Text = "2"
                    End If

                    If OMContinent = "AS" Then
                        Points.Text = "2"
                    End If

                    If OMcountry = "Japan" Then
                        Points.Text = String.Empty
                    End If

                End If

                If OMbands = "40M" Then
                    If OMContinent = "NA" Then
                        Points.Text = "1"
                    End If

                    If OMContinent = "SA" Then
                        Points.Text = "1"
                    End If

                    If OMContinent = "EU" Then
                        Points.Text = "1"
                    End If

                    If OMContinent = "OC" Then
                        Points.Text = "1"
                    End If

                    If OMContinent = "AF" Then
                        Points.Text = "1"
                    End If

                    If OMContinent = "AS" Then
                        Points.Text = "1"
                    End If

                    If OMcountry = "Japan" Then
                        Points.Text = String.Empty
                    End If

                End If

                If OMbands = "20M" Then
                    If OMContinent = "NA" Then
                        Points.Text = "1"
                    End If

                    If OMContinent = "SA" Then
                        Points.Text = "1"
                    End If

                    If OMContinent = "EU" Then
                        Points.Text = "1"
                    End If

                    If OMContinent = "OC" Then
                        Points.Text = "1"
                    End If

                    If OMContinent = "AF" Then
                        Points.Text = "1"
                    End If

                    If OMContinent = "AS" Then
                        Points.Text = "1"
                    End If

                    If OMcountry = "Japan" Then
                        Points.Text = String.Empty
                    End If

                End If
                If OMbands = "15M" Then
                    If OMContinent = "NA" Then
                        Points.Text = "1"
                    End If

                    If OMContinent = "SA" Then
                        Points.Text = "1"
                    End If

                    If OMContinent = "EU" Then
                        Points.Text = "1"
                    End If

                    If OMContinent = "OC" Then
                        Points.Text = "1"
                    End If

                    If OMContinent = "AF" Then
                        Points.Text = "1"
                    End If

                    If OMContinent = "AS" Then
                        Points.Text = "1"
                    End If

                    If OMcountry = "Japan" Then
                        Points.Text = String.Empty
                    End If

                End If

                ' This is the last band in the Japan-side table. The same continent-then-Japan
                ' order applies, so 10M to any continent scores 2 and Japan to Japan scores
                ' nothing.
                If OMbands = "10M" Then
                    If OMContinent = "NA" Then
                        Points.Text = "2"
                    End If

                    If OMContinent = "SA" Then
                        Points.Text = "2"
                    End If

                    If OMContinent = "EU" Then
                        Points.Text = "2"
                    End If

                    If OMContinent = "OC" Then
                        Points.Text = "2"
                    End If

                    If OMContinent = "AF" Then
                        Points.Text = "2"
                    End If

                    If OMContinent = "AS" Then
                        Points.Text = "2"
                    End If

                    If OMcountry = "Japan" Then
                        Points.Text = String.Empty
                    End If

                End If

            End If

            '12 Multi contest
            If Exchange_r.Text = String.Empty Then
            Else
                ' The JA exchange multiplier check is keyed on the received exchange text and the
                ' band. It runs only when Exchange_r is not empty.
                If OMcountry = "Japan" Then
                    ' The highlight is reset before the lookup. Only a value not yet logged on
                    ' this band turns Multi22 yellow. Multi22's text and visibility are left as
                    ' they were when the value is already logged.
                    Multi22.BackColor = Color.Empty
                    ' Exchange_r.Text is trimmed before the lookup, so surrounding spaces do not
                    ' make a logged value look new.
                    Dim xGetCount = New SQLiteCommand("SELECT COUNT(*) FROM DBqsos WHERE rcvd_number=@rcvd_number AND Band=@Band", conx)
                    xGetCount.Parameters.AddWithValue("rcvd_number", Trim(Exchange_r.Text))
                    xGetCount.Parameters.AddWithValue("Band", bands.Text)
                    Dim aaa1 As Integer = Convert.ToInt32(xGetCount.ExecuteScalar())

                    ' A count of 0 means this exchange has not been logged on this band yet. The
                    ' exchange is then shown in Multi22 on a yellow background.
                    If aaa1 <> 0 Then
                        Multi22.BackColor = Color.Empty
                    Else
                        Multi22.Visible = True
                        Multi22.Text = Exchange_r.Text
                        Multi22.BackColor = Color.Yellow
                    End If

                Else

                    ' This lookup uses the same count as the Japan branch but is wrapped in Using,
                    ' so the command is disposed when the block ends.
                    Using oRead As New SQLiteCommand("SELECT COUNT(*) FROM DBqsos WHERE Band = @Band AND rcvd_number=@rcvd_number", conx)
                        oRead.Parameters.AddWithValue("Band", bands.Text)
                        oRead.Parameters.AddWithValue("rcvd_number", Trim(Exchange_r.Text))
                        Dim aaa4 As Integer = Convert.ToInt32(oRead.ExecuteScalar())

                        ' When the exchange is already logged on the band, Multi22 is hidden as
                        ' well as reset.
                        If aaa4 <> 0 Then
                            Multi22.BackColor = Color.Empty
                            Multi22.Visible = False
                        Else
                            ' The lookup above ran on the typed exchange. Only when that exchange
                            ' is new is Exchange_r overwritten with the contents of LcqzoneMEBox,
                            ' and Multi22 then shows that replaced value.
                            Exchange_r.Text = LcqzoneMEBox.Text
                            Multi22.Visible = True
                            Multi22.Text = Exchange_r.Text
                            Multi22.BackColor = Color.Yellow
                        End If

                    End Using

                End If

            End If

        End If

        'END 11 Points

        '12 Points YU DX HF 
        If contestnx = "YU DX HF CONTEST" Then
            ' This prompt can be erased again by the multiplier check further down when the
            ' exchange is already logged.
            Label24.Text = "SN Or YO Abbreviations"

            ' Each block below applies when Continentx1 matches its continent. A worked station on
            ' the same continent scores 2 and one on any other continent scores 4. Serbia then
            ' overrides with 10, and a matching prefix (PFXX = OMPFX) overrides everything with 1.
            ' The blocks for NA, SA, OC, AF and EU differ only in which continent scores 2.
            If Continentx1 = "AS" Then
                If OMContinent = "NA" Then
                    Points.Text = "4"
                End If

                If OMContinent = "SA" Then
                    Points.Text = "4"
                End If

                If OMContinent = "EU" Then
                    Points.Text = "4"
                End If

                If OMContinent = "OC" Then
                    Points.Text = "4"
                End If

                If OMContinent = "AF" Then
                    Points.Text = "4"
                End If

                If OMContinent = "AS" Then
                    Points.Text = "2"
                End If

                If OMcountry = "Serbia" Then
                    Points.Text = "10"
                End If

                ' The prefix test comes last within the block, so a worked station with the same
                ' prefix scores 1 even when it is in Serbia.
                If PFXX = OMPFX Then
                    Points.Text = "1"
                End If

            End If

            ' For NA, only a NA-to-NA contact scores 2. Serbia and a matching prefix keep the same
            ' override order as the AS block.
            If Continentx1 = "NA" Then
                If OMContinent = "NA" Then
                    Points.Text = "2"
                End If

                If OMContinent = "SA" Then
                    Points.Text = "4"
                End If

                If OMContinent = "EU" Then
                    Points.Text = "4"
                End If

                If OMContinent = "OC" Then
                    Points.Text = "4"
                End If

                If OMContinent = "AF" Then
                    Points.Text = "4"
                End If

                If OMContinent = "AS" Then
                    Points.Text = "4"
                End If

                If OMcountry = "Serbia" Then
                    Points.Text = "10"
                End If
                If PFXX = OMPFX Then
                    Points.Text = "1"
                End If

            End If

            If Continentx1 = "SA" Then
                If OMContinent = "NA" Then
                    Points.Text = "4"
                End If

                If OMContinent = "SA" Then
                    Points.Text = "2"
                End If

                If OMContinent = "EU" Then
                    Points.Text = "4"
                End If

                If OMContinent = "OC" Then
                    Points.Text = "4"
                End If

                If OMContinent = "AF" Then
                    Points.Text = "4"
                End If

                If OMContinent = "AS" Then
                    Points.Text = "4"
                End If

                If OMcountry = "Serbia" Then
                    Points.Text = "10"
                End If
                If PFXX = OMPFX Then
                    Points.Text = "1"
                End If

            End If

            If Continentx1 = "OC" Then
                If OMContinent = "NA" Then
                    Points.Text = "4"
                End If

                If OMContinent = "SA" Then
                    Points.Text = "4"
                End If

                If OMContinent = "EU" Then
                    Points.Text = "4"
                End If

                If OMContinent = "OC" Then
                    Points.Text = "2"
                End If

                If OMContinent = "AF" Then
                    Points.Text = "4"
                End If

                If OMContinent = "AS" Then
                    Points.Text = "4"
                End If

                If OMcountry = "Serbia" Then
                    Points.Text = "10"
                End If

                If PFXX = OMPFX Then
                    Points.Text = "1"
                End If

            End If

            If Continentx1 = "AF" Then
                If OMContinent = "NA" Then
                    Points.Text = "4"
                End If

                If OMContinent = "SA" Then
                    Points.Text = "4"
                End If

                If OMContinent = "EU" Then
                    Points.Text = "4"
                End If

                If OMContinent = "OC" Then
                    Points.Text = "4"
                End If

                If OMContinent = "AF" Then
                    Points.Text = "2"
                End If

                If OMContinent = "AS" Then
                    Points.Text = "4"
                End If

                If OMcountry = "Serbia" Then
                    Points.Text = "10"
                End If

                If PFXX = OMPFX Then
                    Points.Text = "1"
                End If

            End If

            If Continentx1 = "EU" Then
                If OMContinent = "NA" Then
                    Points.Text = "4"
                End If

                If OMContinent = "SA" Then
                    Points.Text = "4"
                End If

                If OMContinent = "EU" Then
                    Points.Text = "2"
                End If

                If OMContinent = "OC" Then
                    Points.Text = "4"
                End If

                If OMContinent = "AF" Then
                    Points.Text = "4"
                End If

                If OMContinent = "AS" Then
                    Points.Text = "4"
                End If

                If OMcountry = "Serbia" Then
                    Points.Text = "10"
                End If

                If PFXX = OMPFX Then
                    Points.Text = "1"
                End If

            End If

            ' This block runs after all the continent blocks, so for a station in Serbia its
            ' values replace theirs. Here EU scores 2, other continents score 4 and Serbia scores
            ' 1. It has no prefix check, so a prefix match set earlier can be replaced here.
            If mycountryX = "Serbia" Then

                If OMContinent = "NA" Then
                    Points.Text = "4"
                End If

                If OMContinent = "SA" Then
                    Points.Text = "4"
                End If

                If OMContinent = "EU" Then
                    Points.Text = "2"
                End If

                If OMContinent = "OC" Then
                    Points.Text = "4"
                End If

                If OMContinent = "AF" Then
                    Points.Text = "4"
                End If

                If OMContinent = "AS" Then
                    Points.Text = "4"
                End If

                ' In this block Serbia is checked last, so Serbia-to-Serbia scores 1 even though
                ' Serbia's OMContinent may already have set a value above.
                If OMcountry = "Serbia" Then
                    Points.Text = "1"
                End If

            End If

            '12 Multi contest
            If Exchange_r.Text = String.Empty Then
            Else
                ' The VB IsNumeric test decides the path. A numeric exchange such as 123 skips the
                ' multiplier check entirely. A non-numeric exchange, such as letters, is counted
                ' on the band.
                If IsNumeric(Exchange_r.Text) Then
                Else
                    If IsNumeric(Exchange_r.Text) = False Then

                        ' A count above 0 means this non-numeric exchange is already logged on
                        ' this band.
                        Dim xGetCount = New SQLiteCommand("SELECT COUNT(*) FROM DBqsos WHERE rcvd_number = @rcvd_number AND Band = @Band", conx)
                        xGetCount.Parameters.AddWithValue("rcvd_number", Trim(Exchange_r.Text))
                        xGetCount.Parameters.AddWithValue("Band", bands.Text)
                        Dim aaa1 As Integer = Convert.ToInt32(xGetCount.ExecuteScalar())

                        ' When the exchange is already logged, Multi22 is cleared and hidden, and
                        ' Label24 is emptied, which also removes the prompt set above. When it is
                        ' new, Multi22 shows it in yellow.
                        If aaa1 <> 0 Then
                            Multi22.BackColor = Color.Empty
                            Multi22.Text = String.Empty
                            Multi22.Visible = False
                            Label24.Text = String.Empty
                        Else
                            Multi22.Visible = True
                            Multi22.Text = Exchange_r.Text
                            Multi22.BackColor = Color.Yellow
                        End If

                    End If
                End If
            End If

        End If

        '13 Points  COVID - 19 Radio Communication Event 
        If contestnx = "COVID-19 Radio Communication Event" Then
            ' Label24 is only hidden here. Its text is left as it was.
            Label24.Visible = False
            ' NA is not in this list of own continents, so when Continentx1 is NA, Points is not
            ' set by this rule. For the other five, a contact with any of the six listed
            ' continents scores 1.
            If Continentx1 = "AS" Or Continentx1 = "SA" Or Continentx1 = "EU" Or Continentx1 = "OC" Or Continentx1 = "AF" Then
                If OMContinent = "EU" Then
                    Points.Text = "1"
                End If
                If OMContinent = "NA" Then
                    Points.Text = "1"
                End If
                If OMContinent = "SA" Then
                    Points.Text = "1"
                End If
                If OMContinent = "OC" Then
                    Points.Text = "1"
                End If
                If OMContinent = "AS" Then
                    Points.Text = "1"
                End If
                If OMContinent = "AF" Then
                    Points.Text = "1"
                End If
            End If

            ' Contains is a substring test, so a call with SH anywhere in it qualifies, not only
            ' one ending in SH. STAYHOME is matched by its own test, since those letters do not
            ' include SH.
            If callss.Text.Contains("STAYHOME") Or callss.Text.Contains("SH") Then
                ' The special-call multiplier is keyed on the exact call, band and mode. A count
                ' of 0 means this call has not been worked on this band in the sMODECUSB mode.
                Dim xGetCount9 As New SQLiteCommand("SELECT COUNT(*) FROM DBqsos WHERE CALLop = @CALLop AND Band = @Band AND MODE = @MODE", conx)

                xGetCount9.Parameters.AddWithValue("CALLop", callss.Text)
                xGetCount9.Parameters.AddWithValue("Band", bands.Text)
                xGetCount9.Parameters.AddWithValue("MODE", sMODECUSB)
                Dim aaa9 As Integer = Convert.ToInt32(xGetCount9.ExecuteScalar())


                If aaa9 <> 0 Then
                    Multi22.BackColor = Color.Empty
                    Multi22.Text = String.Empty
                    Multi22.Visible = False
                    Label24.Text = String.Empty
                Else
                    Multi22.Visible = True
                    Multi22.Text = callss.Text
                    Multi22.BackColor = Color.Yellow
                End If

            End If

        End If

        '14 Points   CQ World Wide VHF Contest 
        If contestnx = "CQ World Wide VHF Contest" Then
            ' For this contest, points depend on the band. The own-continent list leaves out NA,
            ' as in the COVID-19 block.
            Label24.Visible = False
            ' On 6M a contact with any of the six continents scores 1. Other bands keep the
            ' previous value of Points.
            If OMbands = "6M" Then
                If Continentx1 = "AS" Or Continentx1 = "SA" Or Continentx1 = "EU" Or Continentx1 = "OC" Or Continentx1 = "AF" Then
                    If OMContinent = "EU" Then
                        Points.Text = "1"
                    End If
                    If OMContinent = "NA" Then
                        Points.Text = "1"
                    End If
                    If OMContinent = "SA" Then
                        Points.Text = "1"
                    End If
                    If OMContinent = "OC" Then
                        Points.Text = "1"
                    End If
                    If OMContinent = "AS" Then
                        Points.Text = "1"
                    End If
                    If OMContinent = "AF" Then
                        Points.Text = "1"
                    End If
                End If
            End If

            ' On 2M a contact with any of the six continents scores 2.
            If OMbands = "2M" Then
                If Continentx1 = "AS" Or Continentx1 = "SA" Or Continentx1 = "EU" Or Continentx1 = "OC" Or Continentx1 = "AF" Then
                    If OMContinent = "EU" Then
                        Points.Text = "2"
                    End If
                    If OMContinent = "NA" Then
                        Points.Text = "2"
                    End If
                    If OMContinent = "SA" Then
                        Points.Text = "2"
                    End If
                    If OMContinent = "OC" Then
                        Points.Text = "2"
                    End If
                    If OMContinent = "AS" Then
                        Points.Text = "2"
                    End If
                    If OMContinent = "AF" Then
                        Points.Text = "2"
                    End If
                End If
            End If

            '12 Multi contest
            If Exchange_r.Text = String.Empty Then
            Else

                ' The multiplier check here follows the same path as in the YU block. A numeric
                ' exchange is skipped, and a non-numeric one is counted on the band by the trimmed
                ' exchange text.
                If IsNumeric(Exchange_r.Text) Then
                Else

                    If IsNumeric(Exchange_r.Text) = False Then

                        Dim xGetCount = New SQLiteCommand("SELECT COUNT(*) FROM DBqsos WHERE rcvd_number = @rcvd_number AND Band = @Band", conx)
                        xGetCount.Parameters.AddWithValue("rcvd_number", Trim(Exchange_r.Text))
                        xGetCount.Parameters.AddWithValue("Band", bands.Text)
                        Dim aaa1 As Integer = Convert.ToInt32(xGetCount.ExecuteScalar())

                        ' An exchange already logged on this band clears and hides Multi22 and
                        ' empties Label24. A new one is shown in yellow.
                        If aaa1 <> 0 Then
                            Multi22.BackColor = Color.Empty
                            Multi22.Text = String.Empty
                            Multi22.Visible = False
                            Label24.Text = String.Empty
                        Else
                            Multi22.Visible = True
                            Multi22.Text = Exchange_r.Text
                            Multi22.BackColor = Color.Yellow
                        End If

                    End If

                End If

            End If

        End If
        ' The connection is closed here, after whichever contest block ran. That block may include
        ' the Using command, which was already disposed at the end of its block.
        conx.Close()


    End Sub


End Class
