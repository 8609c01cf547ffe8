Imports System.Data.SQLite
Partial Public Class FormworkDXcontest
    Inherits Form

    ''' <summary>
    ''' Fills the score and multiplier fields for the contact being entered. Points.Text is never
    ''' reset here. If no rule of the chosen contest matches the two continents or countries, the
    ''' value from the previous contact stays on screen. Within a contest the If blocks are
    ''' independent, not ElseIf, so a later match overwrites an earlier one. That is why the country
    ''' and same-prefix tests placed after each continent table win over it.
    ''' </summary>
    Private Sub Checkstatus4contest()

        ' These values are read once so that every rule below compares the same text. OMPFX is
        ' checked against PFXX for same-prefix scoring.
        OMContinent = ContinentMEBox.Text
        ' The prefix is copied as typed, with no trimming, so each PFXX = OMPFX test in the
        ' contest sections is an exact text match against the own prefix. A trailing space in
        ' prfxBox means no match there. Only the DL-DX multiplier lookup trims the prefix, and
        ' that lookup reads prfxBox directly rather than OMPFX.
        OMPFX = prfxBox.Text
        ' OMcountry feeds both the country count just below and every country-name rule in the
        ' contest sections, such as "Bulgaria", "Czech Rep." or "Fed. Rep. of Germany". Those
        ' rules compare whole strings. A country bonus applies only when the country box holds
        ' exactly the spelling written in this method.
        OMcountry = countryMEBox.Text

        ' One connection serves every query in this method: the country count first, then
        ' whichever exchange or prefix count the chosen contest runs. It is created on each call
        ' and disposed in the Finally block, so no connection is held open between one contact and
        ' the next.
        Dim ConDB4 As SQLiteConnection
        Dim sSQLCom4 As SQLiteCommand

        ' Each station folder and contest has its own database. Every "already worked" count below
        ' covers only this contest's log.
        ConDB4 = New SQLiteConnection(String.Format("Data Source= C:\BKHAMLOG\contest\{0}\DB{1}.s3db", AllMod.strcallbk, bklogcontest))
        ' The Try begins after the connection object is built, so it covers the open and all the
        ' queries but not the constructor. There is no Catch. A failure while opening the file or
        ' running a query leaves this method as an exception for its caller, and the Finally block
        ' still disposes the connection on that path.
        Try
        ' A newly created connection is always closed, so this line always opens it.
        If ConDB4.State = ConnectionState.Open Then Else ConDB4.Open()

        ' The lookup counts by country name, but the hint shows the prefix. Two different prefixes
        ' of one country therefore count as a single multiplier.
        sSQLCom4 = New SQLiteCommand("SELECT COUNT(*) FROM DBqsos WHERE country = @country AND Band = @Band", ConDB4)
        ' The band comes from bands.Text, so the count is made per band. A country already logged
        ' on one band gives zero on another, and the Multi hint is shown again there.
        sSQLCom4.Parameters.AddWithValue("Band", bands.Text)
        sSQLCom4.Parameters.AddWithValue("country", OMcountry)
        ' COUNT(*) always yields one row, so ExecuteScalar returns a number even when nothing
        ' matches, and Convert.ToInt32 turns that into 0. rowCount4 is not declared in this
        ' method, so the count is still held there after the method returns.
        rowCount4 = Convert.ToInt32(sSQLCom4.ExecuteScalar())
        ' rowCount4 is an Integer tested as a Boolean, so any count above zero means this country
        ' is already logged on this band and the hint is cleared. A count of zero shows the
        ' prefix, highlighted, as a new country.
        If rowCount4 Then
            ' Resetting BackColor to Color.Empty returns the box to its default look, so the
            ' highlight of a previous new country does not carry over to a repeated one.
            Multi.Text = String.Empty
            Multi.BackColor = Color.Empty
        Else
            ' SystemColors.Info is the system tooltip background colour. It marks the new-country
            ' hint in a different colour from the Color.Yellow that the contest sections use for
            ' Multi22.
            Multi.Text = prfxBox.Text
            Multi.BackColor = SystemColors.Info
        End If

        '**************************************************
        '***** Section for contest LZ DX *****************
        ''''''''''''''''''''''''''''''''''''''''''''''''''''''
        If contestnx = "LZ DX Contest" Then
            ' Label24 shows the other station's zone as a hint. It is cleared below when the
            ' exchange is already logged on this band.
            Label24.Text = "ITU zones Or LZ Districts " & LituzoneMEBox.Text
            ' Continentx1 is the own continent and OMContinent the other station's. In this
            ' contest each own-continent block gives 1 for the same continent and 3 for any other,
            ' so own EU working NA gives 3 and EU to EU gives 1. An OMContinent value outside the
            ' six codes matches no line in the block.
            If Continentx1 = "EU" Then
                If OMContinent = "EU" Then : Points.Text = "1"
                End If
                If OMContinent = "NA" Then : Points.Text = "3"
                End If
                If OMContinent = "SA" Then : Points.Text = "3"
                End If
                If OMContinent = "OC" Then : Points.Text = "3"
                End If
                If OMContinent = "AS" Then : Points.Text = "3"
                End If
                If OMContinent = "AF" Then : Points.Text = "3"
                End If
                ' This is placed after the continent lines, so a Bulgarian contact scores 10
                ' whatever its continent.
                If OMcountry = "Bulgaria" Then : Points.Text = "10"
                End If
            End If

            ' Own AS follows the same pattern: AS to AS gives 1, and EU, NA, SA, OC or AF give 3.
            ' A Bulgarian station still ends at 10, because its line comes after the six continent
            ' lines.
            If Continentx1 = "AS" Then
                If OMContinent = "EU" Then : Points.Text = "3"
                End If
                If OMContinent = "NA" Then : Points.Text = "3"
                End If
                If OMContinent = "SA" Then : Points.Text = "3"
                End If
                If OMContinent = "OC" Then : Points.Text = "3"
                End If
                If OMContinent = "AS" Then : Points.Text = "1"
                End If
                If OMContinent = "AF" Then : Points.Text = "3"
                End If
                If OMcountry = "Bulgaria" Then : Points.Text = "10"
                End If
            End If

            ' Own NA: only NA to NA gives 1, and the five other continents give 3. For example,
            ' own NA working AF gives 3, and own NA working a station in Bulgaria gives 10.
            If Continentx1 = "NA" Then
                If OMContinent = "EU" Then : Points.Text = "3"
                End If
                If OMContinent = "NA" Then : Points.Text = "1"
                End If
                If OMContinent = "SA" Then : Points.Text = "3"
                End If
                If OMContinent = "OC" Then : Points.Text = "3"
                End If
                If OMContinent = "AS" Then : Points.Text = "3"
                End If
                If OMContinent = "AF" Then : Points.Text = "3"
                End If
                If OMcountry = "Bulgaria" Then : Points.Text = "10"
                End If
            End If

            ' Own SA follows the same table, with SA to SA at 1 and the Bulgarian override at 10
            ' last.
            If Continentx1 = "SA" Then
                If OMContinent = "EU" Then : Points.Text = "3"
                End If
                If OMContinent = "NA" Then : Points.Text = "3"
                End If
                If OMContinent = "SA" Then : Points.Text = "1"
                End If
                If OMContinent = "OC" Then : Points.Text = "3"
                End If
                If OMContinent = "AS" Then : Points.Text = "3"
                End If
                If OMContinent = "AF" Then : Points.Text = "3"
                End If
                If OMcountry = "Bulgaria" Then : Points.Text = "10"
                End If
            End If

            ' Own OC: OC to OC gives 1, and any other of the six continents gives 3, before the
            ' Bulgarian line.
            If Continentx1 = "OC" Then
                If OMContinent = "EU" Then : Points.Text = "3"
                End If
                If OMContinent = "NA" Then : Points.Text = "3"
                End If
                If OMContinent = "SA" Then : Points.Text = "3"
                End If
                If OMContinent = "OC" Then : Points.Text = "1"
                End If
                If OMContinent = "AS" Then : Points.Text = "3"
                End If
                If OMContinent = "AF" Then : Points.Text = "3"
                End If
                If OMcountry = "Bulgaria" Then : Points.Text = "10"
                End If
            End If

            ' Own AF completes the table. All six own continents have a block in this section, so
            ' a code outside the six on the own side sets no points at all here.
            If Continentx1 = "AF" Then
                If OMContinent = "EU" Then : Points.Text = "3"
                End If
                If OMContinent = "NA" Then : Points.Text = "3"
                End If
                If OMContinent = "SA" Then : Points.Text = "3"
                End If
                If OMContinent = "OC" Then : Points.Text = "3"
                End If
                If OMContinent = "AS" Then : Points.Text = "3"
                End If
                If OMContinent = "AF" Then : Points.Text = "1"
                End If
                If OMcountry = "Bulgaria" Then : Points.Text = "10"
                End If
            End If

            ' This runs after the continent blocks and replaces their 10 for Bulgarian contacts,
            ' so Bulgaria-to-Bulgaria scores 1.
            If mycountryX = "Bulgaria" Then
                ' The inner test also requires OMcountry to be Bulgaria. A Bulgarian station
                ' working a foreign one therefore keeps the 1 or 3 set by its continent block.
                If OMcountry = "Bulgaria" Then : Points.Text = "1"
                End If
            End If

            ' An empty exchange only clears the colour. Multi22 text and visibility stay as the
            ' previous contact left them.
            If Exchange_r.Text = String.Empty Then : Multi22.BackColor = Color.Empty
            Else
                ' The count looks for earlier rows on this band whose rcvd_number equals the
                ' trimmed exchange. The same zone or district worked on another band counts as
                ' zero here and is highlighted as new again.
                Dim sSQLCom6 As New SQLiteCommand("SELECT COUNT(*) FROM DBqsos WHERE rcvd_number = @rcvd_number AND Band = @Band", ConDB4)
                ' Spaces around the typed exchange are ignored for the lookup, but Multi22 shows
                ' the text as typed.
                sSQLCom6.Parameters.AddWithValue("rcvd_number", Trim(Exchange_r.Text))
                sSQLCom6.Parameters.AddWithValue("Band", bands.Text)
                ' i5 is 0 when the exchange has not been logged on this band, and 1 or more
                ' otherwise. The If below only tells zero from non-zero.
                Dim i5 As Integer = Convert.ToInt32(sSQLCom6.ExecuteScalar())
                ' Any earlier contact on this band with the same trimmed exchange means the
                ' exchange is not new: the hint is hidden and Label24 is cleared. Otherwise the
                ' exchange is shown in yellow as a new multiplier.
                If i5 Then
                    ' The box is emptied as well as hidden. The next new exchange must make it
                    ' visible again, which the Else branch does first.
                    Multi22.Text = String.Empty
                    Multi22.BackColor = Color.Empty
                    Multi22.Visible = False
                    ' Clearing Label24 removes the zone hint written at the top of this section.
                    ' Each call of this method writes it again before any lookup, so it stays
                    ' empty only until the next call.
                    Label24.Text = String.Empty
                Else
                    ' Visible is set before the text and colour, so a box hidden by an earlier
                    ' worked exchange reappears with the new value.
                    Multi22.Visible = True
                    Multi22.Text = Exchange_r.Text
                    Multi22.BackColor = Color.Yellow
                End If
            End If

        End If
        '***************************************************************
        '***** Section for contest IARU HF World Championship **********
        '*************************************************************** 
        If contestnx = "IARU HF World Championship" Then
            ' The label is fixed text here and carries no zone value, unlike the LZ DX label,
            ' which appends LituzoneMEBox.
            Label24.Text = "ITU Zone Or IARU Society"
            ' The colour is cleared first. A text exchange skips the lookup below, and without
            ' this it could keep the yellow of an earlier contact.
            Multi22.BackColor = Color.Empty
            ' The IARU table gives 3 for the same continent and 5 for different continents. Own AS
            ' working EU gives 5, and AS to AS gives 3. The zone and exchange tests after all six
            ' blocks may still replace these with 1.
            If Continentx1 = "AS" Then
                If OMContinent = "AS" Then : Points.Text = "3"
                End If
                If OMContinent = "EU" Then : Points.Text = "5"
                End If
                If OMContinent = "OC" Then : Points.Text = "5"
                End If
                If OMContinent = "AF" Then : Points.Text = "5"
                End If
                If OMContinent = "NA" Then : Points.Text = "5"
                End If
                If OMContinent = "SA" Then : Points.Text = "5"
                End If
            End If

            ' Own NA: NA to NA gives 3, and SA, EU, OC, AS or AF give 5.
            If Continentx1 = "NA" Then
                If OMContinent = "NA" Then : Points.Text = "3"
                End If
                If OMContinent = "SA" Then : Points.Text = "5"
                End If
                If OMContinent = "EU" Then : Points.Text = "5"
                End If
                If OMContinent = "OC" Then : Points.Text = "5"
                End If
                If OMContinent = "AS" Then : Points.Text = "5"
                End If
                If OMContinent = "AF" Then : Points.Text = "5"
                End If
            End If

            If Continentx1 = "SA" Then
                If OMContinent = "NA" Then : Points.Text = "5"
                End If
                If OMContinent = "SA" Then : Points.Text = "3"
                End If
                If OMContinent = "EU" Then : Points.Text = "5"
                End If
                If OMContinent = "OC" Then : Points.Text = "5"
                End If
                If OMContinent = "AS" Then : Points.Text = "5"
                End If
                If OMContinent = "AF" Then : Points.Text = "5"
                End If
            End If

            ' Own EU: EU to EU gives 3, and any of the other five continents gives 5. For example,
            ' own EU working OC gives 5 unless the zone or exchange rule below sets 1.
            If Continentx1 = "EU" Then
                If OMContinent = "NA" Then : Points.Text = "5"
                End If
                If OMContinent = "SA" Then : Points.Text = "5"
                End If
                If OMContinent = "EU" Then : Points.Text = "3"
                End If
                If OMContinent = "OC" Then : Points.Text = "5"
                End If
                If OMContinent = "AS" Then : Points.Text = "5"
                End If
                If OMContinent = "AF" Then : Points.Text = "5"
                End If
            End If

            If Continentx1 = "OC" Then
                If OMContinent = "NA" Then : Points.Text = "5"
                End If
                If OMContinent = "SA" Then : Points.Text = "5"
                End If
                If OMContinent = "EU" Then : Points.Text = "5"
                End If
                If OMContinent = "OC" Then : Points.Text = "3"
                End If
                If OMContinent = "AS" Then : Points.Text = "5"
                End If
                If OMContinent = "AF" Then : Points.Text = "5"
                End If
            End If

            ' Own AF ends the table. All six own continents are covered, so with known codes on
            ' both sides Points always receives a 3 or 5 before the overrides.
            If Continentx1 = "AF" Then
                If OMContinent = "NA" Then : Points.Text = "5"
                End If
                If OMContinent = "SA" Then : Points.Text = "5"
                End If
                If OMContinent = "EU" Then : Points.Text = "5"
                End If
                If OMContinent = "OC" Then : Points.Text = "5"
                End If
                If OMContinent = "AS" Then : Points.Text = "5"
                End If
                If OMContinent = "AF" Then : Points.Text = "3"
                End If
            End If

            ' A contact in the same ITU zone as the own station scores 1, overriding the continent
            ' table.
            If itzX = LituzoneMEBox.Text Then : Points.Text = "1"
            End If
            ' An exchange that is not numeric scores 1. This includes an empty exchange, because
            ' IsNumeric returns False for an empty string. For example, "HQ" scores 1, while "28"
            ' from another zone and continent keeps the 5 set above.
            If Not IsNumeric(Exchange_r.Text) Then : Points.Text = "1"
            End If
            ' At this point the non-numeric rule has already run. An empty exchange therefore both
            ' scores 1 and only resets the Multi22 colour.
            If Exchange_r.Text = String.Empty Then : Multi22.BackColor = Color.Empty
            Else
                ' Only numeric exchanges, the zones, are looked up as multipliers. Text exchanges
                ' leave Multi22 with the colour cleared above.
                If IsNumeric(Exchange_r.Text) Then
                    ' Only numeric exchanges reach this count. For example, zone 28 already logged
                    ' on this band hides the hint, and a first 28 on the band shows it in yellow.
                    Dim sSQLCom6 As New SQLiteCommand("SELECT COUNT(*) FROM DBqsos WHERE rcvd_number = @rcvd_number AND Band = @Band", ConDB4)
                    sSQLCom6.Parameters.AddWithValue("rcvd_number", Trim(Exchange_r.Text))
                    sSQLCom6.Parameters.AddWithValue("Band", bands.Text)
                    Dim i5 As Integer = Convert.ToInt32(sSQLCom6.ExecuteScalar())
                    ' Unlike the other sections, Multi22 keeps the exchange text here while it is
                    ' hidden.
                    If i5 Then
                        ' The text is still written before the box is hidden. Anything that makes
                        ' Multi22 visible again would show this already-worked zone.
                        Multi22.Text = Exchange_r.Text
                        Multi22.BackColor = Color.Empty
                        Multi22.Visible = False
                        ' Label24 is emptied along with the hint. The fixed IARU text comes back
                        ' on the next call of this method.
                        Label24.Text = String.Empty
                    Else
                        Multi22.Visible = True
                        Multi22.Text = Exchange_r.Text
                        Multi22.BackColor = Color.Yellow
                    End If
                End If
            End If
        End If
        '''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''
        '******* Section for contest Czech Rep district  **********' 
        '''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''
        If contestnx = "OK OM DX Contest CW" Then
            ' The label is written on every call, which undoes any clearing done by the lookup for
            ' the previous contact.
            Label24.Text = "SN Or district code "

            ' When the own station is in the Czech or Slovak Rep., points depend only on the other
            ' station's continent.
            If mycountryX = "Czech Rep." Then
                ' Own Czech station: EU contacts give 1, and NA, SA, OC, AS or AF give 3. A
                ' contact whose continent text is none of these six leaves Points unchanged.
                If OMContinent = "EU" Then : Points.Text = "1"
                End If
                If OMContinent = "NA" Then : Points.Text = "3"
                End If
                If OMContinent = "SA" Then : Points.Text = "3"
                End If
                If OMContinent = "OC" Then : Points.Text = "3"
                End If
                If OMContinent = "AS" Then : Points.Text = "3"
                End If
                If OMContinent = "AF" Then : Points.Text = "3"
                End If
            End If

            ' The Slovak block repeats the Czech table value for value, so both own countries
            ' score foreign contacts alike.
            If mycountryX = "Slovak Rep." Then
                If OMContinent = "EU" Then : Points.Text = "1"
                End If
                If OMContinent = "NA" Then : Points.Text = "3"
                End If
                If OMContinent = "SA" Then : Points.Text = "3"
                End If
                If OMContinent = "OC" Then : Points.Text = "3"
                End If
                If OMContinent = "AS" Then : Points.Text = "3"
                End If
                If OMContinent = "AF" Then : Points.Text = "3"
                End If
            End If

            ' These run after the own-country blocks above. A Czech or Slovak contact is therefore
            ' scored by own continent, 1 from EU and 3 from elsewhere, replacing the value set
            ' above.
            If Continentx1 = "EU" Then
                ' An own station outside the Czech and Slovak Rep. gets a score only through these
                ' lines. Its contacts with any other country keep the Points of the previous
                ' contact.
                If OMcountry = "Slovak Rep." Then : Points.Text = "1"
                End If
                If OMcountry = "Czech Rep." Then : Points.Text = "1"
                End If
            End If

            ' For example, own AS working a Slovak station gives 3. Own EU working a Czech station
            ' gives 1, whichever country the own station is in.
            If Continentx1 = "AS" Then
                If OMcountry = "Slovak Rep." Then : Points.Text = "3"
                End If
                If OMcountry = "Czech Rep." Then : Points.Text = "3"
                End If
            End If

            If Continentx1 = "NA" Then
                If OMcountry = "Slovak Rep." Then : Points.Text = "3"
                End If
                If OMcountry = "Czech Rep." Then : Points.Text = "3"
                End If
            End If

            If Continentx1 = "SA" Then
                If OMcountry = "Slovak Rep." Then : Points.Text = "3"
                End If
                If OMcountry = "Czech Rep." Then : Points.Text = "3"
                End If
            End If

            If Continentx1 = "OC" Then
                If OMcountry = "Slovak Rep." Then : Points.Text = "3"
                End If
                If OMcountry = "Czech Rep." Then : Points.Text = "3"
                End If
            End If
            If Continentx1 = "AF" Then
                If OMcountry = "Slovak Rep." Then : Points.Text = "3"
                End If
                If OMcountry = "Czech Rep." Then : Points.Text = "3"
                End If
            End If

            ' A numeric exchange is taken as a serial number and is never a multiplier. Only a
            ' text district code is looked up.
            If Exchange_r.Text = String.Empty Then : Multi22.BackColor = Color.Empty
            ElseIf IsNumeric(Exchange_r.Text) Then : Multi22.BackColor = Color.Empty
            ElseIf Not IsNumeric(Exchange_r.Text) Then
                ' District codes are text, so only they reach the database. For example, "ABC" is
                ' counted against rcvd_number on this band, while "5" only clears the colour in
                ' the branch above.
                Dim sSQLCom6 As New SQLiteCommand("SELECT COUNT(*) FROM DBqsos WHERE rcvd_number = @rcvd_number AND Band = @Band", ConDB4)
                sSQLCom6.Parameters.AddWithValue("rcvd_number", Trim(Exchange_r.Text))
                sSQLCom6.Parameters.AddWithValue("Band", bands.Text)
                Dim i5 As Integer = Convert.ToInt32(sSQLCom6.ExecuteScalar())
                ' A code already logged on this band hides the hint and empties Label24. A first
                ' code shows it in yellow.
                If i5 Then
                    Multi22.Text = String.Empty
                    Multi22.BackColor = Color.Empty
                    Multi22.Visible = False
                    Label24.Text = String.Empty
                Else
                    Multi22.Visible = True
                    Multi22.Text = Exchange_r.Text
                    Multi22.BackColor = Color.Yellow
                End If
            End If
        End If  ' OK OM DX CW
        '''''''''''''''''''''''''''''''''''''''''''''''''''''
        '******* Section for contest Ukraine Region  ********' 
        '''''''''''''''''''''''''''''''''''''''''''''''''''''
        If contestnx = "EPC Ukraine DX Contest" Then
            ' Fixed label text, rewritten on each call.
            Label24.Text = "SN Or oblast Code  "

            ' Cleared first, so an empty or numeric exchange, which leaves the colour untouched
            ' below, ends up uncoloured.
            Multi22.BackColor = Color.Empty

            ' This method never hides Label21. The region list therefore stays up after a
            ' non-Ukrainian contact follows a Ukrainian one.
            If OMcountry = "Ukraine" Then
                ' The label is shown and filled each time a Ukrainian contact is entered. Repeated
                ' calls only rewrite the same text.
                Label21.Visible = True
                ' The region list is display text for the operator. Nothing in this method checks
                ' the typed exchange against it.
                Label21.Text = "Region Ukraine: UR01 UR02 UR03 UR04 UR05 UR06 UR07 UR08 UR09 UR10 UR11 UR12 UR13 UR14 UR15 UR16 UR17 UR18 UR19 UR20 UR21 UR22 UR23 UR24 UR25 UR27 UR26"
            End If

            ' Only the own continents AS, SA, EU, OC and AF have a block in this contest. With any
            ' other Continentx1 value, neither the continent rule nor the Ukraine rule is applied.
            If Continentx1 = "AS" Then
                ' EPC scoring: 5 for another continent, 2 for the same one, 10 for a Ukrainian
                ' station, and 1 for a station sharing the own prefix. For example, own AS working
                ' EU gives 5, a Ukrainian station gives 10, and a Ukrainian station with the own
                ' prefix gives 1.
                If OMContinent = "NA" Then : Points.Text = "5"
                End If
                If OMContinent = "AF" Then : Points.Text = "5"
                End If
                If OMContinent = "EU" Then : Points.Text = "5"
                End If
                If OMContinent = "OC" Then : Points.Text = "5"
                End If
                If OMContinent = "SA" Then : Points.Text = "5"
                End If
                If OMContinent = "AS" Then : Points.Text = "2"
                End If
                If OMcountry = "Ukraine" Then : Points.Text = "10"
                End If
                ' A contact with the same prefix as the own station (PFXX) scores 1. This test
                ' comes last in each block, so it wins over both the continent value and the
                ' Ukraine 10.
                If PFXX = OMPFX Then : Points.Text = "1"
                End If
            End If

            If Continentx1 = "SA" Then
                If OMContinent = "NA" Then : Points.Text = "5"
                End If
                If OMContinent = "AF" Then : Points.Text = "5"
                End If
                If OMContinent = "EU" Then : Points.Text = "5"
                End If
                If OMContinent = "OC" Then : Points.Text = "5"
                End If
                If OMContinent = "SA" Then : Points.Text = "2"
                End If
                If OMContinent = "AS" Then : Points.Text = "5"
                End If
                If OMcountry = "Ukraine" Then : Points.Text = "10"
                End If
                If PFXX = OMPFX Then : Points.Text = "1"
                End If
            End If

            ' Own EU: EU to EU gives 2. A Ukrainian station is first set to 2 by the EU line and
            ' then to 10 by the Ukraine line.
            If Continentx1 = "EU" Then
                If OMContinent = "NA" Then : Points.Text = "5"
                End If
                If OMContinent = "SA" Then : Points.Text = "5"
                End If
                If OMContinent = "AF" Then : Points.Text = "5"
                End If
                If OMContinent = "OC" Then : Points.Text = "5"
                End If
                If OMContinent = "AS" Then : Points.Text = "5"
                End If
                If OMContinent = "EU" Then : Points.Text = "2"
                End If
                If OMcountry = "Ukraine" Then : Points.Text = "10"
                End If
                If PFXX = OMPFX Then : Points.Text = "1"
                End If
            End If

            ' Own OC: OC to OC gives 2, other continents 5, then the Ukraine and same-prefix
            ' overrides in that order.
            If Continentx1 = "OC" Then
                If OMContinent = "NA" Then : Points.Text = "5"
                End If
                If OMContinent = "SA" Then : Points.Text = "5"
                End If
                If OMContinent = "EU" Then : Points.Text = "5"
                End If
                If OMContinent = "AF" Then : Points.Text = "5"
                End If
                If OMContinent = "AS" Then : Points.Text = "5"
                End If
                If OMContinent = "OC" Then : Points.Text = "2"
                End If
                If OMcountry = "Ukraine" Then : Points.Text = "10"
                End If
                If PFXX = OMPFX Then : Points.Text = "1"
                End If
            End If

            ' Own AF closes the set. No NA block exists in this contest, so for own NA only the
            ' Ukraine-to-Ukraine rule below can set Points.
            If Continentx1 = "AF" Then
                If OMContinent = "NA" Then : Points.Text = "5"
                End If
                If OMContinent = "SA" Then : Points.Text = "5"
                End If
                If OMContinent = "EU" Then : Points.Text = "5"
                End If
                If OMContinent = "OC" Then : Points.Text = "5"
                End If
                If OMContinent = "AS" Then : Points.Text = "5"
                End If
                If OMContinent = "AF" Then : Points.Text = "2"
                End If
                If OMcountry = "Ukraine" Then : Points.Text = "10"
                End If
                If PFXX = OMPFX Then : Points.Text = "1"
                End If
            End If

            ' Ukraine-to-Ukraine scores 1 whatever the continents, because this test runs after
            ' all the continent blocks.
            If mycountryX = "Ukraine" Then
                ' The own-country test is nested around the contact-country test. A Ukrainian
                ' station working a foreign one therefore keeps the continent or prefix score from
                ' its block.
                If OMcountry = "Ukraine" Then : Points.Text = "1"
                End If
            End If
            ' As in the OK OM section, a numeric exchange is a serial number and only resets the
            ' colour. Only text oblast codes are looked up.
            If Exchange_r.Text = String.Empty Then : Multi22.BackColor = Color.Empty
            ElseIf IsNumeric(Exchange_r.Text) Then : Multi22.BackColor = Color.Empty
            ElseIf Not IsNumeric(Exchange_r.Text) Then
                ' Counts earlier contacts on this band with the same trimmed oblast code, so an
                ' oblast counts as new once per band.
                Dim sSQLCom6 As New SQLiteCommand("SELECT COUNT(*) FROM DBqsos WHERE rcvd_number = @rcvd_number AND Band = @Band", ConDB4)
                sSQLCom6.Parameters.AddWithValue("rcvd_number", Trim(Exchange_r.Text))
                sSQLCom6.Parameters.AddWithValue("Band", bands.Text)
                Dim i5 As Integer = Convert.ToInt32(sSQLCom6.ExecuteScalar())
                ' A worked oblast hides Multi22 and empties Label24. A new one is shown in yellow,
                ' with Visible set first.
                If i5 Then
                    Multi22.Text = String.Empty
                    Multi22.BackColor = Color.Empty
                    Multi22.Visible = False
                    Label24.Text = String.Empty

                Else
                    Multi22.Visible = True
                    Multi22.Text = Exchange_r.Text
                    Multi22.BackColor = Color.Yellow
                End If
            End If
        End If  ' end EPC Ukraine
        '''''''''''''''''''''''''''''''''''''''''''''
        '******* Section for contest  YB DX SSB  ****' 
        '''''''''''''''''''''''''''''''''''''''''''''
        If contestnx = "YB DX SSB" Or contestnx = "YB DX RTTY" Then
            ' Both YB DX modes share these rules.
            Label24.Text = "Serial Number"

            ' The colour is cleared before scoring. The exchange branch at the end then only
            ' colours the box again for a new Indonesian prefix.
            Multi22.BackColor = Color.Empty

            ' YB DX scoring: 3 for another continent, 2 for the same one, 10 for an Indonesian
            ' station, and 1 for a shared own prefix. For example, own AS working AS gives 2, an
            ' Indonesian station gives 10, and one sharing the own prefix gives 1.
            If Continentx1 = "AS" Then
                If OMContinent = "NA" Then : Points.Text = "3"
                End If
                If OMContinent = "AF" Then : Points.Text = "3"
                End If
                If OMContinent = "EU" Then : Points.Text = "3"
                End If
                If OMContinent = "OC" Then : Points.Text = "3"
                End If
                If OMContinent = "SA" Then : Points.Text = "3"
                End If
                If OMContinent = "AS" Then : Points.Text = "2"
                End If
                If OMcountry = "Indonesia" Then : Points.Text = "10"
                End If
                If PFXX = OMPFX Then : Points.Text = "1"
                End If
            End If

            ' Own SA: SA to SA gives 2, and the other five continents give 3.
            If Continentx1 = "SA" Then
                If OMContinent = "NA" Then : Points.Text = "3"
                End If
                If OMContinent = "AF" Then : Points.Text = "3"
                End If
                If OMContinent = "EU" Then : Points.Text = "3"
                End If
                If OMContinent = "OC" Then : Points.Text = "3"
                End If
                If OMContinent = "SA" Then : Points.Text = "2"
                End If
                If OMContinent = "AS" Then : Points.Text = "3"
                End If
                If OMcountry = "Indonesia" Then : Points.Text = "10"
                End If
                If PFXX = OMPFX Then : Points.Text = "1"
                End If
            End If

            ' Own EU: EU to EU gives 2, and NA, SA, AF, OC or AS give 3, before the Indonesia and
            ' prefix overrides.
            If Continentx1 = "EU" Then
                If OMContinent = "NA" Then : Points.Text = "3"
                End If
                If OMContinent = "SA" Then : Points.Text = "3"
                End If
                If OMContinent = "AF" Then : Points.Text = "3"
                End If
                If OMContinent = "OC" Then : Points.Text = "3"
                End If
                If OMContinent = "AS" Then : Points.Text = "3"
                End If
                If OMContinent = "EU" Then : Points.Text = "2"
                End If
                If OMcountry = "Indonesia" Then : Points.Text = "10"
                End If
                If PFXX = OMPFX Then : Points.Text = "1"
                End If
            End If

            If Continentx1 = "OC" Then
                If OMContinent = "NA" Then : Points.Text = "3"
                End If
                If OMContinent = "SA" Then : Points.Text = "3"
                End If
                If OMContinent = "EU" Then : Points.Text = "3"
                End If
                If OMContinent = "AF" Then : Points.Text = "3"
                End If
                If OMContinent = "AS" Then : Points.Text = "3"
                End If
                If OMContinent = "OC" Then : Points.Text = "2"
                End If
                If OMcountry = "Indonesia" Then : Points.Text = "10"
                End If
                If PFXX = OMPFX Then : Points.Text = "1"
                End If
            End If

            ' Own AF ends the table. There is no NA block here, so with own NA this section sets
            ' no points.
            If Continentx1 = "AF" Then
                If OMContinent = "NA" Then : Points.Text = "3"
                End If
                If OMContinent = "SA" Then : Points.Text = "3"
                End If
                If OMContinent = "EU" Then : Points.Text = "3"
                End If
                If OMContinent = "OC" Then : Points.Text = "3"
                End If
                If OMContinent = "AS" Then : Points.Text = "3"
                End If
                If OMContinent = "AF" Then : Points.Text = "2"
                End If
                If OMcountry = "Indonesia" Then : Points.Text = "10"
                End If
                If PFXX = OMPFX Then : Points.Text = "1"
                End If
            End If

            ' The Indonesian prefix check runs only once an exchange has been typed, even though
            ' it uses the call sign rather than the exchange.
            If Exchange_r.Text = String.Empty Then : Multi22.BackColor = Color.Empty
            Else
                ' The exchange is only a serial number in this contest, so it is never counted.
                ' Only an Indonesian station triggers a multiplier lookup.
                If OMcountry = "Indonesia" Then
                    Dim PFXI As String

                    ' The multiplier for an Indonesian station is the first three characters of
                    ' its call sign, not the exchange. A call shorter than three characters gives
                    ' a shorter prefix, and an empty call gives an empty one.
                    PFXI = Mid(callss.Text, 1, 3)
                    ' The box is made visible before the query, and the branches below then either
                    ' hide it again or fill it.
                    Multi22.Visible = True
                    ' Counts earlier contacts on this band whose PFX column equals the first three
                    ' characters of the call sign held in PFXI. The three-character prefix is what
                    ' counts as the multiplier here, not prfxBox.
                    Dim sSQLCom9 As New SQLiteCommand("SELECT COUNT(*) FROM DBqsos WHERE PFX = @PFX AND Band = @Band", ConDB4)
                    sSQLCom9.Parameters.AddWithValue("PFX", PFXI)
                    sSQLCom9.Parameters.AddWithValue("Band", bands.Text)
                    Dim i9 As Integer = Convert.ToInt32(sSQLCom9.ExecuteScalar())
                    If i9 Then
                        Multi22.Text = String.Empty
                        Multi22.BackColor = Color.Empty
                        Multi22.Visible = False
                        ' Label24 is emptied. It goes back to "Serial Number" at the top of this
                        ' section on the next call.
                        Label24.Text = String.Empty
                    Else
                        Multi22.Visible = True
                        ' Multi22 shows PFXI, the three characters cut from the call sign, so the
                        ' hint can differ from the prefix box.
                        Multi22.Text = PFXI
                        Multi22.BackColor = Color.Yellow
                    End If
                Else
                    ' A non-Indonesian contact with an exchange only resets the colour. Multi22
                    ' text and visibility stay as the previous contact left them.
                    Multi22.BackColor = Color.Empty
                End If
            End If
        End If  ' end YBDX
        'DL-DX RTTY CONTEST
        If contestnx = "DL-DX RTTY Contest" Then
            ' This contest sets no Label24 text, so the label keeps its last value.
            Multi22.BackColor = Color.Empty
            ' DL-DX scoring: 15 for another continent, 10 for the same one, 18 for a German
            ' station from outside Europe, and 5 for a shared own prefix. For example, own AS
            ' working NA gives 15 and AS to AS gives 10.
            If Continentx1 = "AS" Then
                If OMContinent = "NA" Then : Points.Text = "15"
                End If
                If OMContinent = "AF" Then : Points.Text = "15"
                End If
                If OMContinent = "EU" Then : Points.Text = "15"
                End If
                If OMContinent = "OC" Then : Points.Text = "15"
                End If
                If OMContinent = "SA" Then : Points.Text = "15"
                End If
                If OMContinent = "AS" Then : Points.Text = "10"
                End If
                ' Both country names score the same. A German contact is worth 18 from outside
                ' Europe and 13 from Europe.
                If OMcountry = "Fed. Rep. of Germany" Then : Points.Text = "18"
                End If
                If OMcountry = "Germany" Then : Points.Text = "18"
                End If
                ' A same-prefix contact scores 5. This test is last in the block, so it overrides
                ' even the German score.
                If PFXX = OMPFX Then : Points.Text = "5"
                End If
            End If

            ' Own SA follows the same table: SA to SA gives 10, and the other five continents give
            ' 15.
            If Continentx1 = "SA" Then
                If OMContinent = "NA" Then : Points.Text = "15"
                End If
                If OMContinent = "AF" Then : Points.Text = "15"
                End If
                If OMContinent = "EU" Then : Points.Text = "15"
                End If
                If OMContinent = "OC" Then : Points.Text = "15"
                End If
                If OMContinent = "SA" Then : Points.Text = "10"
                End If
                If OMContinent = "AS" Then : Points.Text = "15"
                End If
                If OMcountry = "Fed. Rep. of Germany" Then : Points.Text = "18"
                End If
                If OMcountry = "Germany" Then : Points.Text = "18"
                End If
                If PFXX = OMPFX Then : Points.Text = "5"
                End If
            End If

            ' Own EU: EU to EU gives 10. A German station is set to 10 by that line and then
            ' raised to 13 by the Germany lines.
            If Continentx1 = "EU" Then
                If OMContinent = "NA" Then : Points.Text = "15"
                End If
                If OMContinent = "SA" Then : Points.Text = "15"
                End If
                If OMContinent = "AF" Then : Points.Text = "15"
                End If
                If OMContinent = "OC" Then : Points.Text = "15"
                End If
                If OMContinent = "AS" Then : Points.Text = "15"
                End If
                If OMContinent = "EU" Then : Points.Text = "10"
                End If
                If OMcountry = "Fed. Rep. of Germany" Then : Points.Text = "13"
                End If
                If OMcountry = "Germany" Then : Points.Text = "13"
                End If
                If PFXX = OMPFX Then : Points.Text = "5"
                End If
            End If

            ' Own OC: OC to OC gives 10, other continents 15, German stations 18.
            If Continentx1 = "OC" Then
                If OMContinent = "NA" Then : Points.Text = "15"
                End If
                If OMContinent = "SA" Then : Points.Text = "15"
                End If
                If OMContinent = "EU" Then : Points.Text = "15"
                End If
                If OMContinent = "AF" Then : Points.Text = "15"
                End If
                If OMContinent = "AS" Then : Points.Text = "15"
                End If
                If OMContinent = "OC" Then : Points.Text = "10"
                End If
                If OMcountry = "Fed. Rep. of Germany" Then : Points.Text = "18"
                End If
                If OMcountry = "Germany" Then : Points.Text = "18"
                End If
                If PFXX = OMPFX Then : Points.Text = "5"
                End If
            End If

            ' Own AF closes the table. There is no NA block in this contest either, so own NA
            ' leaves Points as it was.
            If Continentx1 = "AF" Then
                If OMContinent = "NA" Then : Points.Text = "15"
                End If
                If OMContinent = "SA" Then : Points.Text = "15"
                End If
                If OMContinent = "EU" Then : Points.Text = "15"
                End If
                If OMContinent = "OC" Then : Points.Text = "15"
                End If
                If OMContinent = "AS" Then : Points.Text = "15"
                End If
                If OMContinent = "AF" Then : Points.Text = "10"
                End If
                If OMcountry = "Fed. Rep. of Germany" Then : Points.Text = "18"
                End If
                If OMcountry = "Germany" Then : Points.Text = "18"
                End If
                If PFXX = OMPFX Then : Points.Text = "5"
                End If
            End If

            ' The prefix counts as a multiplier only for these four countries. The lookup uses the
            ' trimmed prefix against the PFX column.
            If OMcountry = "Australia" Or
                    OMcountry = "Canada" Or
                    OMcountry = "Japan" Or
                    OMcountry = "United States of America" Then
                ' The lookup trims the prefix, but the hint below shows prfxBox untrimmed. So the
                ' matching ignores surrounding spaces, while the display keeps them.
                Dim sSQLCom9 As New SQLiteCommand("SELECT COUNT(*) FROM DBqsos WHERE PFX = @PFX AND Band = @Band", ConDB4)
                sSQLCom9.Parameters.AddWithValue("PFX", Trim(prfxBox.Text))
                sSQLCom9.Parameters.AddWithValue("Band", bands.Text)
                Dim i9 As Integer = Convert.ToInt32(sSQLCom9.ExecuteScalar())
                ' When the prefix is already worked, Multi22 is emptied but its Visible state is
                ' left as it was.
                If i9 Then
                    Multi22.Text = String.Empty
                    Multi22.BackColor = Color.Empty
                Else
                    ' A prefix from one of the four countries not yet logged on this band is shown
                    ' in yellow. Visible is set here because the worked branch above never sets
                    ' it.
                    Multi22.Visible = True
                    Multi22.Text = prfxBox.Text
                    Multi22.BackColor = Color.Yellow
                End If
            Else
                ' For other countries only the colour is reset. Multi22 may still show text from
                ' an earlier contact.
                Multi22.BackColor = Color.Empty
            End If
        End If

        ' The ARI section combines a 1/3 continent table with a 10 for Italian stations, then
        ' empties Points for Italy-to-Italy and same-prefix contacts.
        If contestnx = "A.R.I. International DX Contest" Then
            Label24.Text = "SN Or province "

            Multi22.BackColor = Color.Empty

            ' Label21 is only shown and filled here. A later non-Italian contact leaves the
            ' province list on screen.
            If OMcountry = "Italy" Then
                Label21.Visible = True
                Label21.Text = "province:  AL, AT, BI, CN, GE, IM, NO, SP, SV, TO, VB, VC. AO. BG, BS, CO, CR, LC, LO, MB, MI, MN, PV, SO, VA. BL, PD, RO, TV " & vbCrLf &
                    " VE, VI, VR. BZ, TN. GO, PN, TS, UD. BO, FC, FE, MO, PC, PR, RA, RE, RN. AR, FI, GR, LI, LU, MS, PI, PO, PT, SI. AN, AP, AQ, CH " & vbCrLf &
                    " FM, MC, PE, PS PU, TE. BA, BR, BT, FG, LE, MT, TA. AV, BN, CB, CE, CS, CZ, IS, KR, NA, PZ, RC, SA, VV. FR, LT, PG, RI, RM, TR, VT " & vbCrLf &
                    " AG, CL, CT, EN, ME, PA, RG, SR, TP. CA, CI, NU, OG, OR, OT, SS, VS."
            End If

            ' ARI table: 1 for the same continent, 3 for another. Own AS working OC gives 3, and
            ' AS to AS gives 1.
            If Continentx1 = "AS" Then
                If OMContinent = "NA" Then : Points.Text = "3"
                End If
                If OMContinent = "AF" Then : Points.Text = "3"
                End If
                If OMContinent = "EU" Then : Points.Text = "3"
                End If
                If OMContinent = "OC" Then : Points.Text = "3"
                End If
                If OMContinent = "SA" Then : Points.Text = "3"
                End If
                If OMContinent = "AS" Then : Points.Text = "1"
                End If
            End If

            ' Own SA: SA to SA gives 1, and the other continents give 3.
            If Continentx1 = "SA" Then
                If OMContinent = "NA" Then : Points.Text = "3"
                End If
                If OMContinent = "AF" Then : Points.Text = "3"
                End If
                If OMContinent = "EU" Then : Points.Text = "3"
                End If
                If OMContinent = "OC" Then : Points.Text = "3"
                End If
                If OMContinent = "SA" Then : Points.Text = "1"
                End If
                If OMContinent = "AS" Then : Points.Text = "3"
                End If
            End If

            If Continentx1 = "EU" Then
                If OMContinent = "NA" Then : Points.Text = "3"
                End If
                If OMContinent = "SA" Then : Points.Text = "3"
                End If
                If OMContinent = "AF" Then : Points.Text = "3"
                End If
                If OMContinent = "OC" Then : Points.Text = "3"
                End If
                If OMContinent = "AS" Then : Points.Text = "3"
                End If

                ' EU to EU gives 1. For example, own EU working an Italian station is first set to
                ' 1 here and then to 10 by the Italy lines below.
                If OMContinent = "EU" Then : Points.Text = "1"
                End If
            End If

            If Continentx1 = "OC" Then
                If OMContinent = "NA" Then : Points.Text = "3"
                End If
                If OMContinent = "SA" Then : Points.Text = "3"
                End If
                If OMContinent = "EU" Then : Points.Text = "3"
                End If
                If OMContinent = "AF" Then : Points.Text = "3"
                End If
                If OMContinent = "AS" Then : Points.Text = "3"
                End If
                If OMContinent = "OC" Then : Points.Text = "1"
                End If
            End If

            ' Own AF is the last of the five continent blocks. Own NA relies only on the Italy
            ' line further down.
            If Continentx1 = "AF" Then
                If OMContinent = "NA" Then : Points.Text = "3"
                End If
                If OMContinent = "SA" Then : Points.Text = "3"
                End If
                If OMContinent = "EU" Then : Points.Text = "3"
                End If
                If OMContinent = "OC" Then : Points.Text = "3"
                End If
                If OMContinent = "AS" Then : Points.Text = "3"
                End If
                If OMContinent = "AF" Then : Points.Text = "1"
                End If
            End If

            ' The Italy lines cover all six own continents, including NA, which has no block in
            ' the continent table above. A non-Italian contact from NA therefore keeps its
            ' previous points.
            If Continentx1 = "AS" Then
                If OMcountry = "Italy" Then : Points.Text = "10"
                End If
            End If
            ' North America continent
            If Continentx1 = "NA" Then
                ' With own NA this is the only line in the section that can set a score, and it
                ' does so only for an Italian station.
                If OMcountry = "Italy" Then : Points.Text = "10"
                End If
            End If

            If Continentx1 = "SA" Then
                If OMcountry = "Italy" Then : Points.Text = "10"
                End If
            End If
            ' Ocean continent
            If Continentx1 = "OC" Then
                If OMcountry = "Italy" Then : Points.Text = "10"
                End If
            End If
            ' Europe continent
            If Continentx1 = "EU" Then
                If OMcountry = "Italy" Then : Points.Text = "10"
                End If
            End If
            ' Africa continent
            If Continentx1 = "AF" Then
                If OMcountry = "Italy" Then : Points.Text = "10"
                End If
            End If

            ' Italy-to-Italy contacts, and any contact sharing the own prefix, clear Points
            ' instead of scoring.
            If mycountryX = "Italy" Then
                ' An empty string is written rather than a number. For example, own Italy working
                ' Italy is set to 10 by the Italy lines and then emptied here.
                If OMcountry = "Italy" Then : Points.Text = String.Empty
                End If
            End If
            ' This runs for every country pair. A foreign station sharing the own prefix also ends
            ' with Points empty, overriding any continent or Italy score.
            If PFXX = OMPFX Then : Points.Text = String.Empty
            End If
            'multi2
            If Exchange_r.Text = String.Empty Then : Multi22.BackColor = Color.Empty
            ElseIf IsNumeric(Exchange_r.Text) Then : Multi22.BackColor = Color.Empty
            ElseIf Not IsNumeric(Exchange_r.Text) Then
                ' Only text exchanges, the provinces, are counted on this band. Numeric serial
                ' numbers stop at the branch above.
                Dim sSQLCom6 As New SQLiteCommand("SELECT COUNT(*) FROM DBqsos WHERE rcvd_number = @rcvd_number AND Band = @Band", ConDB4)
                sSQLCom6.Parameters.AddWithValue("rcvd_number", Trim(Exchange_r.Text))
                sSQLCom6.Parameters.AddWithValue("Band", bands.Text)
                Dim i5 As Integer = Convert.ToInt32(sSQLCom6.ExecuteScalar())
                ' A worked province hides Multi22 and clears Label24. A new one is shown in yellow
                ' with Visible set first.
                If i5 Then
                    Multi22.Text = String.Empty
                    Multi22.BackColor = Color.Empty
                    Multi22.Visible = False
                    Label24.Text = String.Empty
                Else
                    Multi22.Visible = True
                    Multi22.Text = Exchange_r.Text
                    Multi22.BackColor = Color.Yellow
                End If
            End If
        End If

        ' The UBA PSK63 section gives a flat 1 point and looks up text exchanges as multipliers.
        If contestnx = "UBA PSK63 Prefix Contest" Then
            Label24.Text = "SN Or province "
            ' Cleared first, so empty or numeric exchanges end uncoloured.
            Multi22.BackColor = Color.Empty
            If OMcountry = "Belgium" Then
                Label21.Visible = True
                ' The section list is display text for the operator. It is partly space-separated
                ' and partly tab-separated, and nothing in this method checks the typed exchange
                ' against it.
                Label21.Text = "UBA Section: AAA HAC PHI ACC HCC RAC ALT HOB RAF ARA HRT RAM ARC IPR RAT AST KSD  RBO ATH KTK RCA ATO LGE RCB BDX LIR " & vbCrLf &
                " RCN BFA LLV REM BLW LUS RST BRC LVN RSX BSE MCL SNW BTS MLB THN BXE MNS TLS CDZ MTT TRA CLR MWV TRC CPN NBT TWS CRD NLB UBA DNZ NMR VHF " & vbCrLf &
                " DRC" & vbTab & "NNV" & vbTab & "WLD" & vbTab & "DST" & vbTab & "NOK" & vbTab & "WRA" & vbTab & "EKO" & vbTab & "NOL" & vbTab & "WRC" & vbTab & "ERA" & vbTab & "ODE" & vbTab & "WTN" & vbTab & "GBN" & vbTab & "ONZ" & vbTab & "WTO" & vbTab & "GBX" & vbTab & "ORA XXX" & vbTab & "GDV" & vbTab & "OSA" & vbTab & "ZLB" & vbTab & "GNT" & vbTab & "OSB" & vbTab & "ZLZ" & vbTab & "GTM" & vbTab & "OST" & vbTab & "ZTM"
            End If
            ' Any own continent except NA gives 1 point, whatever the other station is.
            If Continentx1 = "AS" Then : Points.Text = "1"
            ElseIf Continentx1 = "SA" Then : Points.Text = "1"
            ElseIf Continentx1 = "EU" Then : Points.Text = "1"
            ElseIf Continentx1 = "OC" Then : Points.Text = "1"
            ElseIf Continentx1 = "AF" Then : Points.Text = "1"
            End If
            ' check multi /p
            If Exchange_r.Text = String.Empty Then : Multi22.BackColor = Color.Empty
            ElseIf IsNumeric(Exchange_r.Text) Then : Multi22.BackColor = Color.Empty
            ElseIf Not IsNumeric(Exchange_r.Text) Then
                ' Counts earlier contacts on this band with the same trimmed section text.
                Dim sSQLCom6 As New SQLiteCommand("SELECT COUNT(*) FROM DBqsos WHERE rcvd_number = @rcvd_number AND Band = @Band", ConDB4)
                sSQLCom6.Parameters.AddWithValue("rcvd_number", Trim(Exchange_r.Text))
                sSQLCom6.Parameters.AddWithValue("Band", bands.Text)
                Dim i5 As Integer = Convert.ToInt32(sSQLCom6.ExecuteScalar())
                ' A worked section hides the hint and clears Label24. A new one is shown in
                ' yellow.
                If i5 Then
                    Multi22.Text = String.Empty
                    Multi22.BackColor = Color.Empty
                    Multi22.Visible = False
                    Label24.Text = String.Empty
                Else
                    Multi22.Visible = True
                    Multi22.Text = Exchange_r.Text
                    Multi22.BackColor = Color.Yellow
                End If
            End If
        End If

        ' The SSB and CW modes share this section. OrElse skips the second comparison when the
        ' first one already matches.
        If contestnx = "UBA DX Contest SSB" OrElse contestnx = "UBA DX Contest CW" Then
            Label24.Text = "SN Or province "
            ' The colour is reset before scoring. The exchange branch at the end recolours the box
            ' only for a new province.
            Multi22.BackColor = Color.Empty
            If OMcountry = "Belgium" Then
                Label21.Visible = True
                Label21.Text = "Belgian provinces: AN, BW, HT, LB, LG, NM, LU, OV, VB and WV."
            End If

            ' These Belgian scores are overwritten further down. Each continent block for AS, SA,
            ' EU, OC and AF ends by setting a Belgian contact to 10, which also replaces the
            ' Belgium-to-Belgium 1. The values here remain only when Continentx1 matches none of
            ' those five.
            If OMcountry = "Belgium" Then
                If Continentx1 = "AS" Then : Points.Text = "3"
                ElseIf Continentx1 = "SA" Then : Points.Text = "3"
                ElseIf Continentx1 = "EU" Then : Points.Text = "2"
                ElseIf Continentx1 = "OC" Then : Points.Text = "3"
                ElseIf Continentx1 = "AF" Then : Points.Text = "3"
                End If
                If mycountryX = "Belgium" Then : Points.Text = "1"
                End If
            End If

            ' UBA DX table: a contact in EU gives 3 and a contact on any other continent gives 1,
            ' whatever the own continent. A Belgian station then gets 10. For example, own AS
            ' working EU gives 3, and own EU working NA gives 1.
            If Continentx1 = "AS" Then
                If OMContinent = "NA" Then : Points.Text = "1"
                End If
                If OMContinent = "AF" Then : Points.Text = "1"
                End If
                If OMContinent = "EU" Then : Points.Text = "3"
                End If
                If OMContinent = "OC" Then : Points.Text = "1"
                End If
                If OMContinent = "SA" Then : Points.Text = "1"
                End If
                If OMContinent = "AS" Then : Points.Text = "1"
                End If
                If OMcountry = "Belgium" Then : Points.Text = "10"
                End If
            End If

            ' Own SA: EU contacts give 3, all others 1, and Belgian stations 10.
            If Continentx1 = "SA" Then
                If OMContinent = "NA" Then : Points.Text = "1"
                End If
                If OMContinent = "AF" Then : Points.Text = "1"
                End If
                If OMContinent = "EU" Then : Points.Text = "3"
                End If
                If OMContinent = "OC" Then : Points.Text = "1"
                End If
                If OMContinent = "SA" Then : Points.Text = "1"
                End If
                If OMContinent = "AS" Then : Points.Text = "1"
                End If
                If OMcountry = "Belgium" Then : Points.Text = "10"
                End If
            End If

            ' Own EU: EU to EU gives 3 and other continents 1. A Belgian station is set to 3 by
            ' the EU line and then to 10.
            If Continentx1 = "EU" Then
                If OMContinent = "NA" Then : Points.Text = "1"
                End If
                If OMContinent = "SA" Then : Points.Text = "1"
                End If
                If OMContinent = "AF" Then : Points.Text = "1"
                End If
                If OMContinent = "OC" Then : Points.Text = "1"
                End If
                If OMContinent = "AS" Then : Points.Text = "1"
                End If
                If OMContinent = "EU" Then : Points.Text = "3"
                End If
                If OMcountry = "Belgium" Then : Points.Text = "10"
                End If
            End If

            ' Own OC: EU contacts 3, others 1, Belgian 10.
            If Continentx1 = "OC" Then
                If OMContinent = "NA" Then : Points.Text = "1"
                End If
                If OMContinent = "SA" Then : Points.Text = "1"
                End If
                If OMContinent = "EU" Then : Points.Text = "3"
                End If
                If OMContinent = "AF" Then : Points.Text = "1"
                End If
                If OMContinent = "AS" Then : Points.Text = "1"
                End If
                If OMContinent = "OC" Then : Points.Text = "1"
                End If
                If OMcountry = "Belgium" Then : Points.Text = "10"
                End If
            End If

            ' Own AF ends the table. There is no NA block, so for own NA the Belgian values set at
            ' the start of the section are the only scores.
            If Continentx1 = "AF" Then
                If OMContinent = "NA" Then : Points.Text = "1"
                End If
                If OMContinent = "SA" Then : Points.Text = "1"
                End If
                If OMContinent = "EU" Then : Points.Text = "3"
                End If
                If OMContinent = "OC" Then : Points.Text = "1"
                End If
                If OMContinent = "AS" Then : Points.Text = "1"
                End If
                If OMContinent = "AF" Then : Points.Text = "1"
                End If
                If OMcountry = "Belgium" Then : Points.Text = "10"
                End If
            End If
            ''''''''''''''''''''''''''''''''''''''''''''
            ' check if exist go to the multi line    '
            ''''''''''''''''''''''''''''''''''''''''''''
            Dim strText As String = Exchange_r.Text
            Dim nums As Boolean = False
            Dim Letters As Boolean = False

            ' Char.IsNumber flags digits and Char.IsLetter flags letters. For example, "AN" sets
            ' only Letters, "123" sets only nums, and "A12" sets both.
            For Each c As Char In strText.ToCharArray
                If Char.IsNumber(c) Then nums = True
                If Char.IsLetter(c) Then Letters = True
            Next
            ' The branches are tested in order: empty, numeric, then containing letters. An
            ' exchange with neither digits forming a number nor letters, such as "-", reaches no
            ' branch and keeps the colour cleared at the top of the section.
            If Exchange_r.Text = String.Empty Then : Multi22.BackColor = Color.Empty
            ElseIf IsNumeric(Exchange_r.Text) Then : Multi22.BackColor = Color.Empty
            ElseIf Letters Then
                ' Counts earlier contacts on this band with the same trimmed province text.
                ' Exchanges such as "A12" that mix letters and digits are looked up too.
                Dim sSQLCom6 As New SQLiteCommand("SELECT COUNT(*) FROM DBqsos WHERE rcvd_number = @rcvd_number and Band = @Band", ConDB4)
                sSQLCom6.Parameters.AddWithValue("rcvd_number", Trim(Exchange_r.Text))
                sSQLCom6.Parameters.AddWithValue("Band", bands.Text)
                Dim i5 As Integer = Convert.ToInt32(sSQLCom6.ExecuteScalar())
                If i5 Then
                    ' The Exit Sub lies inside the Try, so the Finally block still disposes the
                    ' connection before the method returns.
                    Multi22.BackColor = Color.Empty
                    ' Leaving here skips only the Mexico section, whose contest name cannot equal
                    ' this one. Multi22 keeps whatever text it had before.
                    Exit Sub
                Else
                    ' Visible is not set here. The yellow hint appears only if Multi22 is already
                    ' visible from an earlier contact or section.
                    Multi22.Text = Exchange_r.Text
                    Multi22.BackColor = Color.Yellow
                End If
            End If
        End If
        ' MEXICO RTTY Int'l Contest
        If contestnx = "Mexico RTTY International Contest" Then
            ' Label text is rewritten on each call, undoing any clearing by the lookup for the
            ' previous contact.
            Label24.Text = "SN Or province "
            Multi22.BackColor = Color.Empty
            ' Label21 is only shown here. A later non-Mexican contact leaves the state list on
            ' screen.
            If OMcountry = "Mexico" Then
                Label21.Visible = True
                Label21.Text = "MEXICAN STATES : AGS BC BCS CAM CHS CHH COA COL DF EMX DGO GTO GRO HGO JAL MIC MOR NAY NL OAX PUE QRO " & vbCrLf &
                " QTR SLP SIN SO TAB TMS TLX VER YUC ZAC"
            End If

            ' Mexico scoring: a flat 3 for every continent pair, then 4 for a Mexican station and
            ' 2 for a shared own prefix. For example, own AS working a Mexican station gives 4, or
            ' 2 if it also shares the own prefix.
            If Continentx1 = "AS" Then
                If OMContinent = "NA" Then : Points.Text = "3"
                End If
                If OMContinent = "AF" Then : Points.Text = "3"
                End If
                If OMContinent = "EU" Then : Points.Text = "3"
                End If
                If OMContinent = "OC" Then : Points.Text = "3"
                End If
                If OMContinent = "SA" Then : Points.Text = "3"
                End If
                If OMContinent = "AS" Then : Points.Text = "3"
                End If
                ' A Mexican contact scores 4 and a same-prefix contact scores 2. Both override the
                ' flat 3 that every continent pair gets.
                If OMcountry = "Mexico" Then : Points.Text = "4"
                End If
                If PFXX = OMPFX Then : Points.Text = "2"
                End If
            End If

            If Continentx1 = "SA" Then
                If OMContinent = "NA" Then : Points.Text = "3"
                End If
                If OMContinent = "AF" Then : Points.Text = "3"
                End If
                If OMContinent = "EU" Then : Points.Text = "3"
                End If
                If OMContinent = "OC" Then : Points.Text = "3"
                End If
                If OMContinent = "SA" Then : Points.Text = "3"
                End If
                If OMContinent = "AS" Then : Points.Text = "3"
                End If
                If OMcountry = "Mexico" Then : Points.Text = "4"
                End If
                If PFXX = OMPFX Then : Points.Text = "2"
                End If
            End If

            ' Own EU follows the same flat pattern: 3 for all six continents, then the Mexico and
            ' prefix overrides.
            If Continentx1 = "EU" Then
                If OMContinent = "NA" Then : Points.Text = "3"
                End If
                If OMContinent = "SA" Then : Points.Text = "3"
                End If
                If OMContinent = "AF" Then : Points.Text = "3"
                End If
                If OMContinent = "OC" Then : Points.Text = "3"
                End If
                If OMContinent = "AS" Then : Points.Text = "3"
                End If
                If OMContinent = "EU" Then : Points.Text = "3"
                End If
                If OMcountry = "Mexico" Then : Points.Text = "4"
                End If
                If PFXX = OMPFX Then : Points.Text = "2"
                End If
            End If

            If Continentx1 = "OC" Then
                If OMContinent = "NA" Then : Points.Text = "3"
                End If
                If OMContinent = "SA" Then : Points.Text = "3"
                End If
                If OMContinent = "EU" Then : Points.Text = "3"
                End If
                If OMContinent = "AF" Then : Points.Text = "3"
                End If
                If OMContinent = "AS" Then : Points.Text = "3"
                End If
                If OMContinent = "OC" Then : Points.Text = "3"
                End If
                If OMcountry = "Mexico" Then : Points.Text = "4"
                End If
                If PFXX = OMPFX Then : Points.Text = "2"
                End If
            End If

            If Continentx1 = "AF" Then
                If OMContinent = "NA" Then : Points.Text = "3"
                End If
                If OMContinent = "SA" Then : Points.Text = "3"
                End If
                If OMContinent = "EU" Then : Points.Text = "3"
                End If
                If OMContinent = "OC" Then : Points.Text = "3"
                End If
                If OMContinent = "AS" Then : Points.Text = "3"
                End If
                If OMContinent = "AF" Then : Points.Text = "3"
                End If
                If OMcountry = "Mexico" Then : Points.Text = "4"
                End If
                If PFXX = OMPFX Then : Points.Text = "2"
                End If
            End If

            ' Unlike several other sections, this contest has an NA block. An own station in North
            ' America is scored the same way as on the other continents.
            If Continentx1 = "NA" Then
                If OMContinent = "NA" Then : Points.Text = "3"
                End If
                If OMContinent = "SA" Then : Points.Text = "3"
                End If
                If OMContinent = "EU" Then : Points.Text = "3"
                End If
                If OMContinent = "OC" Then : Points.Text = "3"
                End If
                If OMContinent = "AS" Then : Points.Text = "3"
                End If
                If OMContinent = "AF" Then : Points.Text = "3"
                End If
                If OMcountry = "Mexico" Then : Points.Text = "4"
                End If
                If PFXX = OMPFX Then : Points.Text = "2"
                End If
            End If

            If Exchange_r.Text = String.Empty Then : Multi22.BackColor = Color.Empty
            ElseIf IsNumeric(Exchange_r.Text) Then : Multi22.BackColor = Color.Empty
            ElseIf Not IsNumeric(Exchange_r.Text) Then
                ' Only text exchanges, the state codes, are counted on this band. Numeric serial
                ' numbers stop at the branch above.
                Dim sSQLCom6 As New SQLiteCommand("SELECT COUNT(*) FROM DBqsos WHERE rcvd_number = @rcvd_number AND Band = @Band", ConDB4)
                sSQLCom6.Parameters.AddWithValue("rcvd_number", Trim(Exchange_r.Text))
                sSQLCom6.Parameters.AddWithValue("Band", bands.Text)
                Dim i5 As Integer = Convert.ToInt32(sSQLCom6.ExecuteScalar())
                ' A worked state hides Multi22 and clears Label24. A new one is shown in yellow
                ' with Visible set first.
                If i5 Then
                    Multi22.Text = String.Empty
                    Multi22.BackColor = Color.Empty
                    Multi22.Visible = False
                    Label24.Text = String.Empty
                Else
                    Multi22.Visible = True
                    Multi22.Text = Exchange_r.Text
                    Multi22.BackColor = Color.Yellow
                End If
            End If
        End If

        Finally
            ' Dispose closes the connection opened at the start. It runs on every way out of the
            ' Try: normal end, the Exit Sub in the UBA DX section, and any exception from a query.
            ConDB4.Dispose()
        End Try
    End Sub
End Class
