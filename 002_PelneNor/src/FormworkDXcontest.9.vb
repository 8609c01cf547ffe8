Imports System.Data.SQLite

Partial Public Class FormworkDXcontest
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Runs the multiplier lookup and the points rules for the contest named in contestnx, reading
    ''' prefix, band, continent and country from the form as they stand at call time. Points.Text is
    ''' never cleared first: each rule overwrites it, so the last matching assignment wins, and when
    ''' no rule matches the field keeps whatever it held before this call. Only contestnx values
    ''' spelled exactly as in the tests below get scoring; any other contest name gets the country
    ''' lookup alone.
    ''' </summary>
    Private Sub Checkstatus2contest()

        ' These copies are taken once and used by every comparison below. The SQL lookups read
        ' bands.Text and prfxBox.Text again instead; within one call on the UI thread both hold
        ' the same text.
        OMContinent = ContinentMEBox.Text
        ' OMPFX keeps the prefix exactly as typed, spaces included. The YO, Russian and CQ WPX
        ' scoring blocks compare it with PFXX by plain string equality, so a stray space in
        ' prfxBox makes those tests fail unless PFXX has the same spacing. The CQ WPX multiplier
        ' lookup below trims its own copy of the prefix, so it can still find a match for the same
        ' text.
        OMPFX = prfxBox.Text
        ' OMbands is read only by the Scandinavian and CQ WPX scoring, which compare it with
        ' literal texts such as "40M" and "160M". A band text that matches none of those literals
        ' sets no value in those blocks, and Points keeps whatever they found there. The database
        ' lookups take the band from bands.Text directly and never use this copy.
        OMbands = bands.Text
        ' OMcountry drives three things: the country tests inside every scoring block, the
        ' per-band country lookup that decides Multi for all contests except CQ WPX, and the
        ' Label21 hints. When the country box is empty, none of the country tests match, so only
        ' the continent rules can give such a contact a score.
        OMcountry = countryMEBox.Text
        ' There is one database file for each pair of strcallbk and bklogcontest, under a fixed
        ' folder on drive C. The path is built by plain text substitution, so both values must be
        ' usable as folder and file names. Every count below reads the DBqsos table of this file,
        ' and a zero count is what marks a multiplier as new.
        Using myConn As New SQLiteConnection(String.Format("Data Source= C:\BKHAMLOG\contest\{0}\DB{1}.s3db", strcallbk, bklogcontest))

        ' A connection created on the line above always starts closed, so Open always runs here.
        ' Open throws if the file cannot be opened, and nothing in this method catches it.
        If myConn.State <> ConnectionState.Open Then
            ' The connection opens once per call, and every query below reuses it, including the
            ' exchange lookups inside the contest blocks. The whole body sits inside the Using
            ' block, so each Exit Sub further down still leaves through End Using. The connection
            ' is therefore disposed on the early returns as well as at the normal end of the
            ' method.
            myConn.Open()
        End If

        ' CQ WPX counts a multiplier per prefix and band, so this lookup uses the prefix; every
        ' other contest below looks up the country instead. WPX points are set much later, in the
        ' last block of the method.
        If contestnx = "CQ WPX SSB" Or contestnx = "CQ WPX CW" Then
            ' The prefix and band go in as parameters, so quotes or other characters in them
            ' cannot change the SQL text.
            Dim command As SQLiteCommand = New SQLiteCommand("SELECT COUNT(*) FROM DBqsos WHERE PFX = @PFX AND Band = @Band", myConn)
            ' The prefix is trimmed for the lookup only; Multi below shows prfxBox.Text as typed.
            command.Parameters.AddWithValue("PFX", Trim(prfxBox.Text))
            ' Both values come from the controls rather than from the copies taken at the top. The
            ' prefix is trimmed and the band is not. The count is kept per prefix and band, so a
            ' prefix worked on 20M and then on 40M is looked up separately each time and can show
            ' as new on each band.
            command.Parameters.AddWithValue("Band", bands.Text)
            ' COUNT(*) without GROUP BY always yields exactly one row, so ExecuteScalar returns a
            ' number here and never Nothing.
            Dim rowCount As Integer = Convert.ToInt32(command.ExecuteScalar)
            ' Any stored match means this prefix was already logged on this band. A count of zero
            ' makes it a new multiplier, shown by copying the prefix into Multi on the Info
            ' background.
            If rowCount <> 0 Then
                ' Assigning Nothing sets Color.Empty, which makes the control take its parent's
                ' background again, so an Info highlight left from an earlier call disappears. The
                ' text is cleared too. A prefix already logged on this band therefore leaves Multi
                ' empty and uncoloured, not showing the prefix at all.
                Multi.BackColor = Nothing
                Multi.Text = String.Empty
            Else
                ' This path runs on every call for as long as no matching row is stored. If the
                ' method is called again before the contact is written, the prefix stays
                ' highlighted. The highlight goes away only after a row with this prefix and this
                ' band exists in DBqsos.
                Multi.Text = prfxBox.Text
                ' SystemColors.Info is the tooltip background of the current Windows colour
                ' scheme. The shade of the new-multiplier marker in Multi therefore follows the
                ' system settings rather than a fixed colour, unlike Multi22 further down, which
                ' is always set to yellow.
                Multi.BackColor = System.Drawing.SystemColors.Info
            End If

        ElseIf contestnx = "King of Spain Contest SSB" Or contestnx = "King of Spain Contest CW" Then

            ' In King of Spain contests, contacts with Spain, Ceuta & Melilla or Canary Is. skip
            ' the country lookup entirely, so Multi keeps its previous text and colour for them.
            ' Balearic Is. is not in this list and goes through the lookup like any other country.
            If OMcountry = "Spain" Or OMcountry = "Ceuta & Melilla" Or OMcountry = "Canary Is." Then

            ElseIf OMcountry = "Ceuta & Melilla" Then

            Else
                ' Per-band country lookup. Example: a second contact with the same country on 20M
                ' finds a count of 1 and clears Multi's text, while the first contact with that
                ' country on 40M finds 0 and is flagged.
                Using command2 As SQLiteCommand = New SQLiteCommand("SELECT COUNT(*) FROM DBqsos WHERE country = @country AND Band = @Band", myConn)
                    ' The country is matched by exact equality against the stored country column.
                    ' A country stored earlier under a different spelling from the one
                    ' countryMEBox now shows would not be counted, so the contact would appear as
                    ' a new multiplier. The band, as in the prefix lookup, separates the counts
                    ' per band.
                    command2.Parameters.AddWithValue("Band", bands.Text)
                    command2.Parameters.AddWithValue("country", OMcountry)
                    ' rowCount4 is not declared in this method, so it is a member of the class.
                    ' The count written here stays in it after the call returns, unlike the local
                    ' rowCount used by the prefix lookup. The EA branch and the Else branch below
                    ' write the same member.
                    rowCount4 = Convert.ToInt32(command2.ExecuteScalar())

                    If rowCount4 <> 0 Then
                        Multi.Text = String.Empty

                    Else
                        ' Multi shows the prefix from prfxBox even though this lookup matched by
                        ' country, not by prefix.
                        Multi.Text = prfxBox.Text
                        ' The highlight is set only when the count is zero. Example: the first
                        ' contact with Portugal on 15M in a King of Spain contest counts 0, so
                        ' Multi shows the typed prefix on the Info colour. A later contact with
                        ' Portugal on 15M counts 1 and empties Multi's text.
                        Multi.BackColor = System.Drawing.SystemColors.Info

                    End If

                End Using

            End If

        ElseIf contestnx = "EA PSK63 Contest" Or contestnx = "EA RTTY Contest" Then

            ' EA PSK63 and EA RTTY run the country lookup for every contact, Spanish ones
            ' included, unlike the King of Spain branch above.
            Using command2 As SQLiteCommand = New SQLiteCommand("SELECT COUNT(*) FROM DBqsos WHERE country = @country AND Band = @Band", myConn)
                ' The query is the same text as in the King of Spain branch, but nothing skips
                ' Spanish countries here. A contact with Spain on 80M therefore becomes a
                ' multiplier the first time Spain appears on that band in DBqsos, and every later
                ' Spain contact on 80M empties Multi.
                command2.Parameters.AddWithValue("Band", bands.Text)
                command2.Parameters.AddWithValue("country", OMcountry)
                rowCount4 = Convert.ToInt32(command2.ExecuteScalar())

                ' Only whether the count is zero matters; the count itself is never shown. One
                ' stored contact with the country on this band has the same effect as fifty.
                If rowCount4 <> 0 Then
                    Multi.Text = String.Empty

                Else
                    Multi.Text = prfxBox.Text
                    Multi.BackColor = System.Drawing.SystemColors.Info

                End If

            End Using

        Else
            ' Every other contest name gets this same per-band country lookup. That includes
            ' Hungarian, YO, Russian, SP and Scandinavian contests, and also any name with no
            ' scoring rules at all.
            Using command2 As SQLiteCommand = New SQLiteCommand("SELECT COUNT(*) FROM DBqsos WHERE country = @country AND Band = @Band", myConn)
                ' Hungarian, YO, Scandinavian, Russian and SP contests all come here. In those
                ' contests Multi tracks new countries per band. For all of them except the
                ' Scandinavian contests, Multi22 also tracks new exchange codes per band. These
                ' are two separate markers, set by two separate queries against the same DBqsos
                ' table.
                command2.Parameters.AddWithValue("Band", bands.Text)
                command2.Parameters.AddWithValue("country", OMcountry)
                rowCount4 = Convert.ToInt32(command2.ExecuteScalar())

                ' Example: in the SP DX contest, the first Poland contact on 80M counts 0 and
                ' highlights Multi. A second Poland contact on 80M counts 1 and clears the text.
                ' Poland on 40M is counted separately and is highlighted again the first time it
                ' appears on that band.
                If rowCount4 <> 0 Then
                    Multi.Text = String.Empty

                Else
                    Multi.Text = prfxBox.Text
                    Multi.BackColor = System.Drawing.SystemColors.Info

                End If

            End Using

        End If

        ' Hungarian DX scoring. The six continent blocks run first and the Hungary block for
        ' mycountryX runs last, so when mycountryX is Hungary its values replace any earlier
        ' result. Example: Continentx1 EU gives 1 for an EU contact and 6 for a contact in
        ' Hungary. If mycountryX is also Hungary, that Hungarian contact ends at 1 and another EU
        ' contact at 3.
        If contestnx = "Hungarian DX Contest" Then

            ' Label24 holds the exchange prompt. The exchange lookup below clears it again when
            ' the received code was already logged on this band.
            Label24.Text = "SN Or HA codes"

            ' The county codes are only shown as a hint for contacts in Hungary; nothing here
            ' checks the received exchange against that list.
            If OMcountry = "Hungary" Then

                ' In this method, Label21 is made visible in the Hungarian, Spanish, YO and SP
                ' blocks, and it is never set hidden anywhere in it. For contacts outside those
                ' countries, this method leaves Label21 as it already was.
                Label21.Visible = True
                ' The list of codes is a fixed hint. The received exchange in Exchange_r is
                ' compared only against earlier stored exchanges, by the lookup at the end of this
                ' block, and never against the codes listed here.
                Label21.Text = "HA codes: ZA, GY, VA, KO, VE, SO, TO, BA, FE, BP, NG, HE, PE, SZ, BE, CS, BN, BO, SA, HB."

            End If

            ' Inside one continent block the OMContinent tests are separate Ifs, and at most one
            ' can match a single code. The country test after them overrides: same continent
            ' scores 1, another continent 3, a contact in Hungary 6.
            If Continentx1 = "AS" Then

                ' Continentx1 decides which of the six tables runs. They are separate Ifs on one
                ' value, so exactly one table runs when Continentx1 holds one of the six codes,
                ' and none runs otherwise. Example with Continentx1 AS: an NA contact gets 3, an
                ' AS contact gets 1, and an AF contact gets 3.
                If OMContinent = "NA" Then
                    Points.Text = "3"

                End If
                If OMContinent = "SA" Then
                    Points.Text = "3"

                End If
                If OMContinent = "EU" Then
                    Points.Text = "3"

                End If
                If OMContinent = "OC" Then
                    Points.Text = "3"

                End If
                If OMContinent = "AF" Then
                    Points.Text = "3"

                End If
                If OMContinent = "AS" Then
                    ' In this table, 1 is given only for a contact on the same continent. Every
                    ' other of the six codes gives 3, and an OMContinent outside the six codes
                    ' leaves Points as it was before this call.
                    Points.Text = "1"

                End If

                ' Example: a contact whose OMContinent is EU and whose OMcountry is Hungary gets 3
                ' from the EU test above and then 6 here. The country test therefore decides the
                ' score for Hungarian contacts, whatever continent code the form holds for them.
                If OMcountry = "Hungary" Then
                    Points.Text = "6"
                End If
            End If
            ' With Continentx1 NA, the only 1 is for OMContinent NA. Example: an SA contact gets
            ' 3, an NA contact gets 1, and a Hungarian contact ends at 6. When mycountryX is
            ' Hungary, the block further down replaces these values.
            If Continentx1 = "NA" Then
                If OMContinent = "NA" Then
                    Points.Text = "1"

                End If
                If OMContinent = "SA" Then
                    Points.Text = "3"

                End If
                If OMContinent = "EU" Then
                    Points.Text = "3"

                End If
                If OMContinent = "OC" Then
                    Points.Text = "3"

                End If
                If OMContinent = "AF" Then
                    Points.Text = "3"

                End If
                If OMContinent = "AS" Then
                    Points.Text = "3"

                End If

                If OMcountry = "Hungary" Then
                    Points.Text = "6"
                End If

            End If
            ' Continentx1 SA follows the same pattern: SA contacts score 1, the other five codes
            ' score 3, and Hungary scores 6. Example: an OC contact gets 3.
            If Continentx1 = "SA" Then
                If OMContinent = "NA" Then
                    Points.Text = "3"

                End If
                If OMContinent = "SA" Then
                    Points.Text = "1"

                End If
                If OMContinent = "EU" Then
                    Points.Text = "3"

                End If
                If OMContinent = "OC" Then
                    Points.Text = "3"

                End If
                If OMContinent = "AF" Then
                    Points.Text = "3"

                End If
                If OMContinent = "AS" Then
                    Points.Text = "3"

                End If

                If OMcountry = "Hungary" Then
                    Points.Text = "6"
                End If

            End If
            ' Continentx1 OC. If OMContinent is empty or holds a code outside the six, no
            ' continent test here matches, and only the Hungary test can still set Points.
            If Continentx1 = "OC" Then
                If OMContinent = "NA" Then
                    Points.Text = "3"

                End If
                If OMContinent = "SA" Then
                    Points.Text = "3"

                End If
                If OMContinent = "EU" Then
                    Points.Text = "3"

                End If
                If OMContinent = "OC" Then
                    Points.Text = "1"

                End If
                If OMContinent = "AF" Then
                    Points.Text = "3"

                End If
                If OMContinent = "AS" Then
                    Points.Text = "3"

                End If

                If OMcountry = "Hungary" Then
                    Points.Text = "6"
                End If

            End If
            ' Continentx1 AF: AF contacts score 1 and contacts on the other five continents score
            ' 3. Example: an AS contact gets 3, and a Hungarian contact with OMContinent EU gets 3
            ' and then 6.
            If Continentx1 = "AF" Then
                If OMContinent = "NA" Then
                    Points.Text = "3"

                End If
                If OMContinent = "SA" Then
                    Points.Text = "3"

                End If
                If OMContinent = "EU" Then
                    Points.Text = "3"

                End If
                If OMContinent = "OC" Then
                    Points.Text = "3"

                End If
                If OMContinent = "AF" Then
                    Points.Text = "1"

                End If
                If OMContinent = "AS" Then
                    Points.Text = "3"

                End If

                If OMcountry = "Hungary" Then
                    Points.Text = "6"
                End If


            End If
            ' The Hungary block below changes the EU table's results the most. With mycountryX
            ' Hungary, an EU contact first gets 1 here and then 3 there, and an NA contact gets 3
            ' here and then 5 there.
            If Continentx1 = "EU" Then
                If OMContinent = "NA" Then
                    Points.Text = "3"

                End If
                If OMContinent = "SA" Then
                    Points.Text = "3"

                End If
                If OMContinent = "EU" Then
                    Points.Text = "1"

                End If
                If OMContinent = "OC" Then
                    Points.Text = "3"

                End If
                If OMContinent = "AF" Then
                    Points.Text = "3"

                End If
                If OMContinent = "AS" Then
                    Points.Text = "3"

                End If


                ' For a station whose mycountryX is not Hungary, this is the last points
                ' assignment in the Hungarian contest. A Hungarian contact therefore ends at 6 on
                ' any continent code.
                If OMcountry = "Hungary" Then
                    Points.Text = "6"
                End If

            End If


            ' This block runs last, so with mycountryX Hungary its values win: other continents
            ' score 5, Europe 3 and Hungary 1. An OMContinent outside the six codes leaves the
            ' continent-block result in place.
            If mycountryX = "Hungary" Then

                ' Trace for a station with mycountryX Hungary and Continentx1 EU. An AS contact
                ' gets 3 from the EU table and 5 here. A German contact with OMContinent EU gets 1
                ' and then 3. A Hungarian contact gets 6 and then 1. The table row run earlier
                ' decides nothing that survives.
                If OMContinent = "NA" Then
                    Points.Text = "5"

                End If
                If OMContinent = "SA" Then
                    Points.Text = "5"

                End If
                If OMContinent = "EU" Then
                    Points.Text = "3"

                End If
                If OMContinent = "OC" Then
                    Points.Text = "5"

                End If
                If OMContinent = "AF" Then
                    Points.Text = "5"

                End If
                If OMContinent = "AS" Then
                    Points.Text = "5"

                End If

                ' This is the last write of the Hungarian scoring, so the value 1 holds even
                ' though the continent table above gave 6 to the same contact.
                If OMcountry = "Hungary" Then
                    Points.Text = "1"
                End If

            End If

            ' The received exchange counts as a multiplier only when it is neither empty nor
            ' numeric. Anything IsNumeric accepts, such as 599 or 001, is taken as a serial number
            ' and gets no lookup, so Multi22 is left as it was.
            If Exchange_r.Text = String.Empty Then

            ElseIf (IsNumeric(Exchange_r.Text) = True) Then

            ElseIf IsNumeric(Exchange_r.Text) = False Then
                ' The code is matched against the rcvd_number column for the current band using
                ' the trimmed text; Multi22 below shows the text as typed.
                Dim command10 As SQLiteCommand = New SQLiteCommand("SELECT COUNT(*) FROM DBqsos WHERE rcvd_number = @rcvd_number AND Band = @Band", myConn)
                ' The exchange is compared in trimmed form, so a typed " BP" is looked up as BP.
                ' Example: the first BP received on 40M finds 0 rows. Multi22 below, however,
                ' shows the text untrimmed.
                command10.Parameters.AddWithValue("rcvd_number", Trim(Exchange_r.Text))
                ' The band comes straight from bands.Text, so exchange codes count per band, just
                ' as the country multipliers in Multi do.
                command10.Parameters.AddWithValue("Band", bands.Text)
                Dim rowCount10 As Integer = Convert.ToInt32(command10.ExecuteScalar)


                ' The code was already logged on this band, so the highlight is hidden and the
                ' Label24 prompt set at the top of this block is cleared. Exit Sub then leaves the
                ' method and skips everything after it. No later block tests the Hungarian contest
                ' name, so the points set above stay as they are.
                If rowCount10 <> 0 Then
                    ' Nothing again sets Color.Empty. Multi22 is also hidden, so a repeated code
                    ' leaves no visible trace of an earlier yellow highlight.
                    Multi22.BackColor = Nothing
                    Multi22.Text = String.Empty
                    Multi22.Visible = False
                    ' Clearing Label24 here removes the "SN Or HA codes" prompt set at the top of
                    ' this block on the same call. A repeated code therefore ends the call with an
                    ' empty prompt.
                    Label24.Text = String.Empty
                    ' The return also passes through the End Using of the connection, so the
                    ' connection is disposed here. Points keeps the Hungarian value set above, and
                    ' Multi keeps what the country lookup gave it.
                    Exit Sub

                End If
                ' Zero matches means this is the first time the code is logged on this band, so it
                ' is shown in yellow as a new multiplier.
                Multi22.Visible = True
                ' Example: after BP was logged on 40M, a new contact sending BP on 20M still
                ' counts 0 for that band, so Multi22 shows BP on yellow again. A serial number
                ' such as 599 never reaches this line.
                Multi22.Text = Exchange_r.Text
                Multi22.BackColor = System.Drawing.Color.Yellow
            End If

        End If

        ' King of Spain and both EA contests share this scoring block. The continent blocks give 1
        ' to every contact and 3 to Spain. The Spanish mycountryX blocks run later and overwrite
        ' that with 1 for any continent and 2 for Spain, Balearic Is., Canary Is. or Ceuta &
        ' Melilla. Example: Continentx1 EU working Spain gives 3, while mycountryX Canary Is.
        ' working Spain ends at 2.
        If contestnx = "King of Spain Contest SSB" Or contestnx = "King of Spain Contest CW" Or contestnx = "EA PSK63 Contest" Or contestnx = "EA RTTY Contest" Then

            ' Label24 is overwritten here for all four Spanish contests. A repeated exchange code
            ' later in this block clears it again before the method leaves.
            Label24.Text = "SN Or EA Abbreviation"

            ' Only the hint label depends on this test, and the abbreviation list is display text
            ' that is never used to check the exchange.
            If OMcountry = "Spain" Or OMcountry = "Ceuta & Melilla" Or OMcountry = "Canary Is." Or OMcountry = "Ceuta & Melilla" Then

                'AV,BU,C,LE,LO,LU,O,OU,P,PO,S,SA,SG,SO,VA,ZA,BI,HU,NA,SS,TE,VI,Z
                Label21.Visible = True
                ' The hint is two lines joined by vbCrLf, so it shows in full only if Label21 can
                ' display two lines of text.
                Label21.Text = "EA Abbreviation:  AV, BU, C, LE, LO, LU, O, OU, P, PO, S, SA, SG, SO, VA, ZA, BI, HU, NA, SS, TE, VI, Z, B, GI, L, T, BA, CC, CR, CU " & vbCrLf &
                    " GU, M, TO, A, AB, CS, MU, V, IB, AL, CA, CO, GR, H, J, MA, SE, GC, TF, CE, ML"

            End If

            ' Every continent result here is 1, so OMContinent only has to match one of the six
            ' codes. A contact in Spain then raises it to 3. Balearic Is., Canary Is. and Ceuta &
            ' Melilla are not tested in these blocks and keep the continent value.
            If Continentx1 = "EU" Then
                ' Trace with Continentx1 EU and a mycountryX outside the four Spanish names: an NA
                ' contact scores 1, a contact in Spain scores 3, and a contact in Canary Is.
                ' scores 1, because only the exact name Spain is raised in this table.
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
                ' Only the exact name Spain is raised to 3 here. The three other Spanish
                ' territories keep the continent value of 1 unless a Spanish mycountryX block
                ' below changes it.
                If OMcountry = "Spain" Then
                    Points.Text = "3"

                End If
            End If
            ' The AS table is identical to the EU one: every continent code gives 1 and Spain
            ' gives 3. The station's own continent therefore makes no difference to the score in
            ' these contests.
            If Continentx1 = "AS" Then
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

                ' As in the EU table, this country test comes after the six continent tests, so a
                ' contact in Spain ends at 3 whatever continent code the form holds for it.
                If OMcountry = "Spain" Then
                    Points.Text = "3"

                End If

            End If
            ' All six continent tables give the same values. If one of them alone were changed,
            ' the result would start to depend on Continentx1, so the six have to be changed
            ' together to keep the current scoring.
            If Continentx1 = "NA" Then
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
                If OMcountry = "Spain" Then
                    Points.Text = "3"
                End If
            End If
            ' With Continentx1 SA and an empty OMContinent, none of the six continent tests match,
            ' but a contact in Spain still gets 3 from the country test at the end of this table.
            If Continentx1 = "SA" Then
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

                If OMcountry = "Spain" Then
                    Points.Text = "3"

                End If

            End If
            ' Continentx1 OC gives the same results: 1 for any of the six continent codes and 3
            ' for Spain. Example: an OC contact in the Pacific gets 1.
            If Continentx1 = "OC" Then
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


                If OMcountry = "Spain" Then
                    Points.Text = "3"

                End If

            End If
            ' The AF table is the last continent table before the Spanish mycountryX blocks, so
            ' anything it sets can still be replaced when mycountryX is one of the four Spanish
            ' names.
            If Continentx1 = "AF" Then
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

                If OMcountry = "Spain" Then
                    Points.Text = "3"

                End If


            End If

            ' This block runs after the continent blocks, so for mycountryX Spain its result is
            ' final. Example: working Balearic Is. gives 1 from OMContinent EU and then 2.
            ' Balearic Is., Canary Is. and Ceuta & Melilla below use the identical table.
            If mycountryX = "Spain" Then

                ' For a Spanish station, the continent tables' result is replaced in full: any of
                ' the six continent codes gives 1, and each of the four Spanish names gives 2.
                ' Example: Continentx1 EU, mycountryX Spain, working Spain. The EU table gives 3,
                ' this block sets 1 for OMContinent EU, and then sets 2.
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
                ' The four Spanish-name tests each give 2. A contact with a Spanish territory that
                ' has an empty OMContinent still gets 2 from them.
                If OMcountry = "Spain" Then
                    Points.Text = "2"

                End If
                If OMcountry = "Balearic Is." Then
                    Points.Text = "2"

                End If
                If OMcountry = "Canary Is." Then
                    Points.Text = "2"

                End If
                If OMcountry = "Ceuta & Melilla" Then
                    Points.Text = "2"

                End If
            End If

            ' The Balearic Is. table is the same as the Spain table, so a Balearic station working
            ' Spain also ends at 2, and one working a non-Spanish EU station ends at 1.
            If mycountryX = "Balearic Is." Then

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
                If OMcountry = "Spain" Then
                    Points.Text = "2"

                End If
                If OMcountry = "Balearic Is." Then
                    Points.Text = "2"

                End If
                If OMcountry = "Canary Is." Then
                    Points.Text = "2"

                End If
                If OMcountry = "Ceuta & Melilla" Then
                    Points.Text = "2"

                End If
            End If
            ' The Canary Is. table has the same values. Example: a Canary station working an AF
            ' contact outside Spanish territory gets 1, and one working Ceuta & Melilla gets 2.
            If mycountryX = "Canary Is." Then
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

                If OMcountry = "Spain" Then
                    Points.Text = "2"

                End If
                If OMcountry = "Balearic Is." Then
                    Points.Text = "2"

                End If
                If OMcountry = "Canary Is." Then
                    Points.Text = "2"

                End If
                If OMcountry = "Ceuta & Melilla" Then
                    Points.Text = "2"

                End If
            End If

            ' The four mycountryX blocks test different names, so at most one of them runs, and
            ' the order among them does not change the result.
            If mycountryX = "Ceuta & Melilla" Then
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

                If OMcountry = "Spain" Then
                    Points.Text = "2"

                End If
                If OMcountry = "Balearic Is." Then
                    Points.Text = "2"

                End If
                If OMcountry = "Canary Is." Then
                    Points.Text = "2"

                End If
                If OMcountry = "Ceuta & Melilla" Then
                    Points.Text = "2"
                End If
            End If


            ' This is the same exchange lookup as in the Hungarian block. On a repeated code, Exit
            ' Sub also skips the YO, Scandinavian, Russian, SP and WPX blocks, none of which match
            ' these contest names.
            If Exchange_r.Text = String.Empty Then

            ElseIf (IsNumeric(Exchange_r.Text) = True) Then

            ElseIf IsNumeric(Exchange_r.Text) = False Then
                ' This lookup also uses the trimmed text. In the Spanish contests, the
                ' abbreviations become Multi22 multipliers per band. A serial number such as 015
                ' is numeric, skips the lookup and leaves Multi22 unchanged.
                Dim command10 As SQLiteCommand = New SQLiteCommand("SELECT COUNT(*) FROM DBqsos WHERE rcvd_number = @rcvd_number AND Band = @Band", myConn)
                command10.Parameters.AddWithValue("rcvd_number", Trim(Exchange_r.Text))
                command10.Parameters.AddWithValue("Band", bands.Text)
                Dim rowCount10 As Integer = Convert.ToInt32(command10.ExecuteScalar)


                If rowCount10 <> 0 Then
                    Multi22.BackColor = Nothing
                    Multi22.Text = String.Empty
                    Multi22.Visible = False
                    Label24.Text = String.Empty
                    ' After this return, Points holds the Spanish value already set above, and
                    ' Multi keeps the result of the earlier country lookup. The connection is
                    ' disposed by the enclosing Using.
                    Exit Sub

                End If
                Multi22.Visible = True
                ' Example: M received on 20M with no earlier M on 20M shows M on yellow. A later M
                ' on 20M takes the branch above and hides Multi22.
                Multi22.Text = Exchange_r.Text
                Multi22.BackColor = System.Drawing.Color.Yellow
            End If



        End If


        ' YO DX scoring. Here the mycountryX block comes before the continent blocks, the reverse
        ' of the Hungarian and Spanish blocks, so any continent block that matches replaces its
        ' result. Example: mycountryX Romania and Continentx1 EU, working a Romanian station in
        ' Europe. The Romania block gives 2 and then 8, the EU block gives 2 and 8 again, and the
        ' result ends at 1 if PFXX equals OMPFX.
        If contestnx = "YO DX HF Contest" Then

            ' The prompt is set before the exchange lookup, which may clear it again.
            Label24.Text = "SN Or YO Abbreviations"

            ' As in the Hungarian block, the hint appears only for Romanian contacts and only
            ' lists codes. The exchange is never checked against it.
            If OMcountry = "Romania" Then
                Label21.Visible = True
                Label21.Text = "YO Abbreviations  :- AR, CS, HD, TM, BU, IF,CT, BR, GL, TL, VN, AB, BH, BN, CJ, SM, SJ, MM, BV, CV, HR, MS, SB, AG, DJ, GJ " & vbCrLf &
                    " MH, OT, VL, BC, BT, IS, NT, SV, VS, BZ, CL, DB, GR, IL, PH, TR,"

            End If
            Dim Cofx1 As String = callss.Text
            If Cofx1.StartsWith("YO") Then

            End If

            ' Romania block: 4 for other continents, 2 for Europe and 8 for a Romanian contact.
            If mycountryX = "Romania" Then
                ' Because the continent tables come after this block, its values last only when
                ' Continentx1 holds none of the six codes. Otherwise the matching continent table
                ' overwrites every continent value set here, and it gives 8 to Romania again.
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

                If OMcountry = "Romania" Then
                    Points.Text = "8"
                End If

            End If
            ' Continent blocks: 2 for a contact on the same continent as Continentx1 and 4
            ' otherwise, then 8 for Romania and 1 when PFXX equals OMPFX.
            If Continentx1 = "AS" Then
                ' Continentx1 AS: AS contacts score 2, the other five codes score 4, Romania
                ' scores 8, and equal prefixes score 1. Example: an NA contact gets 4, or 1 if
                ' PFXX equals OMPFX.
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

                If OMcountry = "Romania" Then
                    Points.Text = "8"
                End If
                ' The prefix test comes last, so it outranks even the 8 for Romania; the
                ' mycountryX block above has no such test.
                If PFXX = OMPFX Then
                    Points.Text = "1"
                End If

            End If
            ' Trace for Continentx1 NA: an EU contact gets 4, an NA contact gets 2, a Romanian
            ' contact gets 8, and any of these becomes 1 when PFXX equals OMPFX.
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

                If OMcountry = "Romania" Then
                    Points.Text = "8"
                End If

                If PFXX = OMPFX Then
                    Points.Text = "1"
                End If

            End If
            ' Continentx1 SA uses the same rule: 2 for SA, 4 for the other five codes, 8 for
            ' Romania and 1 for equal prefixes.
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

                If OMcountry = "Romania" Then
                    Points.Text = "8"
                End If


                If PFXX = OMPFX Then
                    Points.Text = "1"
                End If

            End If
            ' Continentx1 OC: OC contacts score 2 and other continents 4. If OMContinent is
            ' outside the six codes, only the Romania and prefix tests can still set Points.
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

                If OMcountry = "Romania" Then
                    Points.Text = "8"
                End If

                If PFXX = OMPFX Then
                    Points.Text = "1"
                End If

            End If
            ' Continentx1 AF: an AF contact gets 2, and an EU contact gets 4.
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


                If OMcountry = "Romania" Then
                    Points.Text = "8"
                End If

                If PFXX = OMPFX Then
                    Points.Text = "1"
                End If

            End If
            ' Example with Continentx1 EU and PFXX different from OMPFX: a Romanian contact gets 2
            ' from the EU test and then 8, and an AS contact gets 4.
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

                If OMcountry = "Romania" Then
                    Points.Text = "8"
                End If

                ' This test comes last, so when PFXX equals OMPFX even a Romanian contact ends at
                ' 1 instead of 8.
                If PFXX = OMPFX Then
                    Points.Text = "1"
                End If

            End If


            ' This is the same exchange lookup as above. A numeric exchange keeps its points and
            ' leaves Multi22 unchanged.
            If Exchange_r.Text = String.Empty Then

            ElseIf (IsNumeric(Exchange_r.Text) = True) Then

            ElseIf IsNumeric(Exchange_r.Text) = False Then
                ' The Hungarian and Spanish lookups run only for other contest names, so for the
                ' YO contest this is the only exchange lookup. It takes the trimmed text on the
                ' current band.
                Dim command10 As SQLiteCommand = New SQLiteCommand("SELECT COUNT(*) FROM DBqsos WHERE rcvd_number = @rcvd_number AND Band = @Band", myConn)
                command10.Parameters.AddWithValue("rcvd_number", Trim(Exchange_r.Text))
                command10.Parameters.AddWithValue("Band", bands.Text)
                Dim rowCount10 As Integer = Convert.ToInt32(command10.ExecuteScalar)


                ' A repeated code returns here after Points has been set by the YO tables. Label24
                ' loses the prompt set at the top of this block.
                If rowCount10 <> 0 Then
                    Multi22.BackColor = Nothing
                    Multi22.Text = String.Empty
                    Multi22.Visible = False
                    Label24.Text = String.Empty
                    Exit Sub

                End If
                Multi22.Visible = True
                Multi22.Text = Exchange_r.Text
                ' Example: CJ received for the first time on 80M is shown on yellow. The same CJ
                ' on 40M is counted separately for that band.
                Multi22.BackColor = System.Drawing.Color.Yellow
            End If

        End If

        ' Scandinavian Activity scoring. Only the eleven countries named in the mycountryX blocks
        ' have a table: Europe scores 2, other continents 3, and a contact with any of the same
        ' eleven countries gets empty Points text. Example: mycountryX Sweden working an EU
        ' station outside the eleven gives 2. This contest sets no exchange prompt and runs no
        ' exchange lookup.
        If contestnx = "Scandinavian Activity Contest SSB" Or contestnx = "Scandinavian Activity Contest CW" Then

            ' Trace for a Svalbard station: an NA contact gets 3, a non-Scandinavian EU contact
            ' gets 2, and a Norway contact gets empty text. The band tables and the EU test
            ' further down can still replace the empty text.
            If mycountryX = "Svalbard" Then

                If OMContinent = "NA" Then
                    Points.Text = "3"

                End If
                If OMContinent = "SA" Then
                    Points.Text = "3"

                End If
                If OMContinent = "EU" Then
                    Points.Text = "2"

                End If
                If OMContinent = "OC" Then
                    Points.Text = "3"

                End If
                If OMContinent = "AF" Then
                    Points.Text = "3"

                End If
                If OMContinent = "AS" Then
                    Points.Text = "3"

                End If

                ' Contacts between two of the eleven countries get an empty string, not 0.
                If OMcountry = "Svalbard" Then
                    ' Empty text survives only if no later test matches. With Continentx1 EU, the
                    ' EU test at the end of this contest replaces it with 1. With Continentx1 AS,
                    ' NA, SA, OC or AF on one of the five listed bands, the band tables replace it
                    ' with 3 or 1.
                    Points.Text = ""
                End If
                If OMcountry = "Jan Mayen" Then
                    Points.Text = ""
                End If
                If OMcountry = "Market Reef" Then
                    Points.Text = ""
                End If
                If OMcountry = "Norway" Then
                    Points.Text = ""
                End If
                If OMcountry = "Finland" Then
                    Points.Text = ""
                End If
                If OMcountry = "Aland Is." Then
                    Points.Text = ""
                End If
                If OMcountry = "Greenland" Then
                    Points.Text = ""
                End If
                If OMcountry = "Faroe Is." Then
                    Points.Text = ""
                End If
                If OMcountry = "Denmark" Then
                    Points.Text = ""
                End If
                If OMcountry = "Sweden" Then
                    Points.Text = ""
                End If
                If OMcountry = "Iceland" Then
                    Points.Text = ""
                End If
            End If

            ' Jan Mayen uses the same table as Svalbard, so a Jan Mayen station gets 2 for EU, 3
            ' for the other five continent codes, and empty text for the eleven names.
            If mycountryX = "Jan Mayen" Then
                If OMContinent = "NA" Then
                    Points.Text = "3"

                End If
                If OMContinent = "SA" Then
                    Points.Text = "3"

                End If
                If OMContinent = "EU" Then
                    Points.Text = "2"

                End If
                If OMContinent = "OC" Then
                    Points.Text = "3"

                End If
                If OMContinent = "AF" Then
                    Points.Text = "3"

                End If
                If OMContinent = "AS" Then
                    Points.Text = "3"

                End If

                If OMcountry = "Svalbard" Then
                    Points.Text = ""
                End If
                If OMcountry = "Jan Mayen" Then
                    Points.Text = ""
                End If
                If OMcountry = "Market Reef" Then
                    Points.Text = ""
                End If
                If OMcountry = "Norway" Then
                    Points.Text = ""
                End If
                If OMcountry = "Finland" Then
                    Points.Text = ""
                End If
                If OMcountry = "Aland Is." Then
                    Points.Text = ""
                End If
                If OMcountry = "Greenland" Then
                    Points.Text = ""
                End If
                If OMcountry = "Faroe Is." Then
                    Points.Text = ""
                End If
                If OMcountry = "Denmark" Then
                    Points.Text = ""
                End If
                If OMcountry = "Sweden" Then
                    Points.Text = ""
                End If
                If OMcountry = "Iceland" Then
                    Points.Text = ""
                End If
            End If

            ' Market Reef has the same table. An OMContinent outside the six codes and a country
            ' outside the eleven names leave Points unchanged here.
            If mycountryX = "Market Reef" Then
                If OMContinent = "NA" Then
                    Points.Text = "3"

                End If
                If OMContinent = "SA" Then
                    Points.Text = "3"

                End If
                If OMContinent = "EU" Then
                    Points.Text = "2"

                End If
                If OMContinent = "OC" Then
                    Points.Text = "3"

                End If
                If OMContinent = "AF" Then
                    Points.Text = "3"

                End If
                If OMContinent = "AS" Then
                    Points.Text = "3"

                End If

                If OMcountry = "Svalbard" Then
                    Points.Text = ""
                End If
                If OMcountry = "Jan Mayen" Then
                    Points.Text = ""
                End If
                If OMcountry = "Market Reef" Then
                    Points.Text = ""
                End If
                If OMcountry = "Norway" Then
                    Points.Text = ""
                End If
                If OMcountry = "Finland" Then
                    Points.Text = ""
                End If
                If OMcountry = "Aland Is." Then
                    Points.Text = ""
                End If
                If OMcountry = "Greenland" Then
                    Points.Text = ""
                End If
                If OMcountry = "Faroe Is." Then
                    Points.Text = ""
                End If
                If OMcountry = "Denmark" Then
                    Points.Text = ""
                End If
                If OMcountry = "Sweden" Then
                    Points.Text = ""
                End If
                If OMcountry = "Iceland" Then
                    Points.Text = ""
                End If
            End If

            ' Example: a Norway station with Continentx1 EU working Japan with OMContinent AS gets
            ' 3. That value is final, because the band tables and the EU test only touch contacts
            ' with the eleven countries.
            If mycountryX = "Norway" Then
                If OMContinent = "NA" Then
                    Points.Text = "3"

                End If
                If OMContinent = "SA" Then
                    Points.Text = "3"

                End If
                If OMContinent = "EU" Then
                    Points.Text = "2"

                End If
                If OMContinent = "OC" Then
                    Points.Text = "3"

                End If
                If OMContinent = "AF" Then
                    Points.Text = "3"

                End If
                If OMContinent = "AS" Then
                    Points.Text = "3"

                End If

                If OMcountry = "Svalbard" Then
                    Points.Text = ""
                End If
                If OMcountry = "Jan Mayen" Then
                    Points.Text = ""
                End If
                If OMcountry = "Market Reef" Then
                    Points.Text = ""
                End If
                If OMcountry = "Norway" Then
                    Points.Text = ""
                End If
                If OMcountry = "Finland" Then
                    Points.Text = ""
                End If
                If OMcountry = "Aland Is." Then
                    Points.Text = ""
                End If
                If OMcountry = "Greenland" Then
                    Points.Text = ""
                End If
                If OMcountry = "Faroe Is." Then
                    Points.Text = ""
                End If
                If OMcountry = "Denmark" Then
                    Points.Text = ""
                End If
                If OMcountry = "Sweden" Then
                    Points.Text = ""
                End If
                If OMcountry = "Iceland" Then
                    Points.Text = ""
                End If
            End If
            ' A Finland station follows the same table. Example: an AF contact gets 3, and a
            ' Finland-to-Sweden contact gets empty text here before the later tests run.
            If mycountryX = "Finland" Then
                If OMContinent = "NA" Then
                    Points.Text = "3"

                End If
                If OMContinent = "SA" Then
                    Points.Text = "3"

                End If
                If OMContinent = "EU" Then
                    Points.Text = "2"

                End If
                If OMContinent = "OC" Then
                    Points.Text = "3"

                End If
                If OMContinent = "AF" Then
                    Points.Text = "3"

                End If
                If OMContinent = "AS" Then
                    Points.Text = "3"

                End If

                If OMcountry = "Svalbard" Then
                    Points.Text = ""
                End If
                If OMcountry = "Jan Mayen" Then
                    Points.Text = ""
                End If
                If OMcountry = "Market Reef" Then
                    Points.Text = ""
                End If
                If OMcountry = "Norway" Then
                    Points.Text = ""
                End If
                If OMcountry = "Finland" Then
                    Points.Text = ""
                End If
                If OMcountry = "Aland Is." Then
                    Points.Text = ""
                End If
                If OMcountry = "Greenland" Then
                    Points.Text = ""
                End If
                If OMcountry = "Faroe Is." Then
                    Points.Text = ""
                End If
                If OMcountry = "Denmark" Then
                    Points.Text = ""
                End If
                If OMcountry = "Sweden" Then
                    Points.Text = ""
                End If
                If OMcountry = "Iceland" Then
                    Points.Text = ""
                End If
            End If

            ' Aland Is. station: an EU contact outside the eleven names gets 2 and an OC contact
            ' gets 3.
            If mycountryX = "Aland Is." Then

                If OMContinent = "NA" Then
                    Points.Text = "3"

                End If
                If OMContinent = "SA" Then
                    Points.Text = "3"

                End If
                If OMContinent = "EU" Then
                    Points.Text = "2"

                End If
                If OMContinent = "OC" Then
                    Points.Text = "3"

                End If
                If OMContinent = "AF" Then
                    Points.Text = "3"

                End If
                If OMContinent = "AS" Then
                    Points.Text = "3"

                End If

                If OMcountry = "Svalbard" Then
                    Points.Text = ""
                End If
                If OMcountry = "Jan Mayen" Then
                    Points.Text = ""
                End If
                If OMcountry = "Market Reef" Then
                    Points.Text = ""
                End If
                If OMcountry = "Norway" Then
                    Points.Text = ""
                End If
                If OMcountry = "Finland" Then
                    Points.Text = ""
                End If
                If OMcountry = "Aland Is." Then
                    Points.Text = ""
                End If
                If OMcountry = "Greenland" Then
                    Points.Text = ""
                End If
                If OMcountry = "Faroe Is." Then
                    Points.Text = ""
                End If
                If OMcountry = "Denmark" Then
                    Points.Text = ""
                End If
                If OMcountry = "Sweden" Then
                    Points.Text = ""
                End If
                If OMcountry = "Iceland" Then
                    Points.Text = ""
                End If
            End If
            ' A Greenland station whose Continentx1 is NA shows how the later blocks interact.
            ' Working Denmark on 40M, it gets empty text here and 3 from the NA band table. On 20M
            ' the same contact ends at 1.
            If mycountryX = "Greenland" Then

                If OMContinent = "NA" Then
                    Points.Text = "3"

                End If
                If OMContinent = "SA" Then
                    Points.Text = "3"

                End If
                If OMContinent = "EU" Then
                    Points.Text = "2"

                End If
                If OMContinent = "OC" Then
                    Points.Text = "3"

                End If
                If OMContinent = "AF" Then
                    Points.Text = "3"

                End If
                If OMContinent = "AS" Then
                    Points.Text = "3"

                End If

                If OMcountry = "Svalbard" Then
                    Points.Text = ""
                End If
                If OMcountry = "Jan Mayen" Then
                    Points.Text = ""
                End If
                If OMcountry = "Market Reef" Then
                    Points.Text = ""
                End If
                If OMcountry = "Norway" Then
                    Points.Text = ""
                End If
                If OMcountry = "Finland" Then
                    Points.Text = ""
                End If
                If OMcountry = "Aland Is." Then
                    Points.Text = ""
                End If
                If OMcountry = "Greenland" Then
                    Points.Text = ""
                End If
                If OMcountry = "Faroe Is." Then
                    Points.Text = ""
                End If
                If OMcountry = "Denmark" Then
                    Points.Text = ""
                End If
                If OMcountry = "Sweden" Then
                    Points.Text = ""
                End If
                If OMcountry = "Iceland" Then
                    Points.Text = ""
                End If
            End If
            ' Faroe Is. uses the same table. The eleven country tests come after the continent
            ' tests, so for a contact with one of the eleven countries the empty text replaces the
            ' continent value.
            If mycountryX = "Faroe Is." Then
                If OMContinent = "NA" Then
                    Points.Text = "3"

                End If
                If OMContinent = "SA" Then
                    Points.Text = "3"

                End If
                If OMContinent = "EU" Then
                    Points.Text = "2"

                End If
                If OMContinent = "OC" Then
                    Points.Text = "3"

                End If
                If OMContinent = "AF" Then
                    Points.Text = "3"

                End If
                If OMContinent = "AS" Then
                    Points.Text = "3"

                End If

                If OMcountry = "Svalbard" Then
                    Points.Text = ""
                End If
                If OMcountry = "Jan Mayen" Then
                    Points.Text = ""
                End If
                If OMcountry = "Market Reef" Then
                    Points.Text = ""
                End If
                If OMcountry = "Norway" Then
                    Points.Text = ""
                End If
                If OMcountry = "Finland" Then
                    Points.Text = ""
                End If
                If OMcountry = "Aland Is." Then
                    Points.Text = ""
                End If
                If OMcountry = "Greenland" Then
                    Points.Text = ""
                End If
                If OMcountry = "Faroe Is." Then
                    Points.Text = ""
                End If
                If OMcountry = "Denmark" Then
                    Points.Text = ""
                End If
                If OMcountry = "Sweden" Then
                    Points.Text = ""
                End If
                If OMcountry = "Iceland" Then
                    Points.Text = ""
                End If
            End If

            ' A Denmark station with Continentx1 EU working Sweden gets 2 from the EU continent
            ' test, then empty text, and finally 1 from the EU test at the end of this contest.
            If mycountryX = "Denmark" Then

                If OMContinent = "NA" Then
                    Points.Text = "3"

                End If
                If OMContinent = "SA" Then
                    Points.Text = "3"

                End If
                If OMContinent = "EU" Then
                    Points.Text = "2"

                End If
                If OMContinent = "OC" Then
                    Points.Text = "3"

                End If
                If OMContinent = "AF" Then
                    Points.Text = "3"

                End If
                If OMContinent = "AS" Then
                    Points.Text = "3"

                End If

                If OMcountry = "Svalbard" Then
                    Points.Text = ""
                End If
                If OMcountry = "Jan Mayen" Then
                    Points.Text = ""
                End If
                If OMcountry = "Market Reef" Then
                    Points.Text = ""
                End If
                If OMcountry = "Norway" Then
                    Points.Text = ""
                End If
                If OMcountry = "Finland" Then
                    Points.Text = ""
                End If
                If OMcountry = "Aland Is." Then
                    Points.Text = ""
                End If
                If OMcountry = "Greenland" Then
                    Points.Text = ""
                End If
                If OMcountry = "Faroe Is." Then
                    Points.Text = ""
                End If
                If OMcountry = "Denmark" Then
                    Points.Text = ""
                End If
                If OMcountry = "Sweden" Then
                    Points.Text = ""
                End If
                If OMcountry = "Iceland" Then
                    Points.Text = ""
                End If
            End If
            ' The Sweden table has the same values. Only one mycountryX block can run on a call,
            ' since each one tests a different name.
            If mycountryX = "Sweden" Then
                If OMContinent = "NA" Then
                    Points.Text = "3"

                End If
                If OMContinent = "SA" Then
                    Points.Text = "3"

                End If
                If OMContinent = "EU" Then
                    Points.Text = "2"

                End If
                If OMContinent = "OC" Then
                    Points.Text = "3"

                End If
                If OMContinent = "AF" Then
                    Points.Text = "3"

                End If
                If OMContinent = "AS" Then
                    Points.Text = "3"

                End If

                If OMcountry = "Svalbard" Then
                    Points.Text = ""
                End If
                If OMcountry = "Jan Mayen" Then
                    Points.Text = ""
                End If
                If OMcountry = "Market Reef" Then
                    Points.Text = ""
                End If
                If OMcountry = "Norway" Then
                    Points.Text = ""
                End If
                If OMcountry = "Finland" Then
                    Points.Text = ""
                End If
                If OMcountry = "Aland Is." Then
                    Points.Text = ""
                End If
                If OMcountry = "Greenland" Then
                    Points.Text = ""
                End If
                If OMcountry = "Faroe Is." Then
                    Points.Text = ""
                End If
                If OMcountry = "Denmark" Then
                    Points.Text = ""
                End If
                If OMcountry = "Sweden" Then
                    Points.Text = ""
                End If
                If OMcountry = "Iceland" Then
                    Points.Text = ""
                End If
            End If
            ' Iceland is the last mycountryX table. Its result, empty text included, is what the
            ' band tables and the EU test then see and may replace.
            If mycountryX = "Iceland" Then

                If OMContinent = "NA" Then
                    Points.Text = "3"

                End If
                If OMContinent = "SA" Then
                    Points.Text = "3"

                End If
                If OMContinent = "EU" Then
                    Points.Text = "2"

                End If
                If OMContinent = "OC" Then
                    Points.Text = "3"

                End If
                If OMContinent = "AF" Then
                    Points.Text = "3"

                End If
                If OMContinent = "AS" Then
                    Points.Text = "3"

                End If

                If OMcountry = "Svalbard" Then
                    Points.Text = ""
                End If
                If OMcountry = "Jan Mayen" Then
                    Points.Text = ""
                End If
                If OMcountry = "Market Reef" Then
                    Points.Text = ""
                End If
                If OMcountry = "Norway" Then
                    Points.Text = ""
                End If
                If OMcountry = "Finland" Then
                    Points.Text = ""
                End If
                If OMcountry = "Aland Is." Then
                    Points.Text = ""
                End If
                If OMcountry = "Greenland" Then
                    Points.Text = ""
                End If
                If OMcountry = "Faroe Is." Then
                    Points.Text = ""
                End If
                If OMcountry = "Denmark" Then
                    Points.Text = ""
                End If
                If OMcountry = "Sweden" Then
                    Points.Text = ""
                End If
                If OMcountry = "Iceland" Then
                    Points.Text = ""
                End If
            End If

            ' The band blocks run after every mycountryX block, so they override its result. They
            ' only change contacts with one of the eleven countries: 80M and 40M give 3, while
            ' 20M, 15M and 10M give 1. Example: Continentx1 NA working Norway gives 3 on 40M and 1
            ' on 20M. 160M and any other band text are not covered and keep the earlier value. The
            ' band text must equal "80M", "40M" and so on exactly as written.
            If OMbands = "80M" Then
                ' The band tables are grouped by band and then by Continentx1, but every continent
                ' gets the same values: 3 on 80M and 40M, and 1 on 20M, 15M and 10M. Example:
                ' Continentx1 AS working Finland on 15M gives 1.
                If Continentx1 = "AS" Then
                    If OMcountry = "Svalbard" Then
                        Points.Text = "3"
                    End If
                    If OMcountry = "Jan Mayen" Then
                        Points.Text = "3"
                    End If
                    If OMcountry = "Market Reef" Then
                        Points.Text = "3"
                    End If
                    If OMcountry = "Norway" Then
                        Points.Text = "3"
                    End If
                    If OMcountry = "Finland" Then
                        Points.Text = "3"
                    End If
                    If OMcountry = "Aland Is." Then
                        Points.Text = "3"
                    End If
                    If OMcountry = "Greenland" Then
                        Points.Text = "3"
                    End If
                    If OMcountry = "Faroe Is." Then
                        Points.Text = "3"
                    End If
                    If OMcountry = "Denmark" Then
                        Points.Text = "3"
                    End If
                    If OMcountry = "Sweden" Then
                        Points.Text = "3"
                    End If
                    If OMcountry = "Iceland" Then
                        Points.Text = "3"
                    End If
                End If
            End If
            ' On 40M an AS station working any of the eleven countries ends at 3, whatever the
            ' mycountryX table gave it before.
            If OMbands = "40M" Then
                If Continentx1 = "AS" Then
                    If OMcountry = "Svalbard" Then
                        Points.Text = "3"
                    End If
                    If OMcountry = "Jan Mayen" Then
                        Points.Text = "3"
                    End If
                    If OMcountry = "Market Reef" Then
                        Points.Text = "3"
                    End If
                    If OMcountry = "Norway" Then
                        Points.Text = "3"
                    End If
                    If OMcountry = "Finland" Then
                        Points.Text = "3"
                    End If
                    If OMcountry = "Aland Is." Then
                        Points.Text = "3"
                    End If
                    If OMcountry = "Greenland" Then
                        Points.Text = "3"
                    End If
                    If OMcountry = "Faroe Is." Then
                        Points.Text = "3"
                    End If
                    If OMcountry = "Denmark" Then
                        Points.Text = "3"
                    End If
                    If OMcountry = "Sweden" Then
                        Points.Text = "3"
                    End If
                    If OMcountry = "Iceland" Then
                        Points.Text = "3"
                    End If
                End If
            End If
            ' On 20M the same contacts end at 1. A contact outside the eleven names keeps the
            ' continent value from the mycountryX table, or its earlier Points if no mycountryX
            ' table ran.
            If OMbands = "20M" Then
                If Continentx1 = "AS" Then
                    If OMcountry = "Svalbard" Then
                        Points.Text = "1"
                    End If
                    If OMcountry = "Jan Mayen" Then
                        Points.Text = "1"
                    End If
                    If OMcountry = "Market Reef" Then
                        Points.Text = "1"
                    End If
                    If OMcountry = "Norway" Then
                        Points.Text = "1"
                    End If
                    If OMcountry = "Finland" Then
                        Points.Text = "1"
                    End If
                    If OMcountry = "Aland Is." Then
                        Points.Text = "1"
                    End If
                    If OMcountry = "Greenland" Then
                        Points.Text = "1"
                    End If
                    If OMcountry = "Faroe Is." Then
                        Points.Text = "1"
                    End If
                    If OMcountry = "Denmark" Then
                        Points.Text = "1"
                    End If
                    If OMcountry = "Sweden" Then
                        Points.Text = "1"
                    End If
                    If OMcountry = "Iceland" Then
                        Points.Text = "1"
                    End If
                End If
            End If
            ' On 15M the eleven-country value is 1.
            If OMbands = "15M" Then
                If Continentx1 = "AS" Then
                    If OMcountry = "Svalbard" Then
                        Points.Text = "1"
                    End If
                    If OMcountry = "Jan Mayen" Then
                        Points.Text = "1"
                    End If
                    If OMcountry = "Market Reef" Then
                        Points.Text = "1"
                    End If
                    If OMcountry = "Norway" Then
                        Points.Text = "1"
                    End If
                    If OMcountry = "Finland" Then
                        Points.Text = "1"
                    End If
                    If OMcountry = "Aland Is." Then
                        Points.Text = "1"
                    End If
                    If OMcountry = "Greenland" Then
                        Points.Text = "1"
                    End If
                    If OMcountry = "Faroe Is." Then
                        Points.Text = "1"
                    End If
                    If OMcountry = "Denmark" Then
                        Points.Text = "1"
                    End If
                    If OMcountry = "Sweden" Then
                        Points.Text = "1"
                    End If
                    If OMcountry = "Iceland" Then
                        Points.Text = "1"
                    End If
                End If
            End If
            ' On 10M the value is 1 as well. 160M has no table in this contest, so a 160M contact
            ' keeps the value from the mycountryX table.
            If OMbands = "10M" Then
                If Continentx1 = "AS" Then
                    If OMcountry = "Svalbard" Then
                        Points.Text = "1"
                    End If
                    If OMcountry = "Jan Mayen" Then
                        Points.Text = "1"
                    End If
                    If OMcountry = "Market Reef" Then
                        Points.Text = "1"
                    End If
                    If OMcountry = "Norway" Then
                        Points.Text = "1"
                    End If
                    If OMcountry = "Finland" Then
                        Points.Text = "1"
                    End If
                    If OMcountry = "Aland Is." Then
                        Points.Text = "1"
                    End If
                    If OMcountry = "Greenland" Then
                        Points.Text = "1"
                    End If
                    If OMcountry = "Faroe Is." Then
                        Points.Text = "1"
                    End If
                    If OMcountry = "Denmark" Then
                        Points.Text = "1"
                    End If
                    If OMcountry = "Sweden" Then
                        Points.Text = "1"
                    End If
                    If OMcountry = "Iceland" Then
                        Points.Text = "1"
                    End If
                End If
            End If

            ' The NA group repeats the AS values. Example: a station with Continentx1 NA and a
            ' mycountryX outside the eleven names working Norway on 80M gets 3, while a contact
            ' outside the eleven names sets nothing here.
            If OMbands = "80M" Then
                If Continentx1 = "NA" Then
                    If OMcountry = "Svalbard" Then
                        Points.Text = "3"
                    End If
                    If OMcountry = "Jan Mayen" Then
                        Points.Text = "3"
                    End If
                    If OMcountry = "Market Reef" Then
                        Points.Text = "3"
                    End If
                    If OMcountry = "Norway" Then
                        Points.Text = "3"
                    End If
                    If OMcountry = "Finland" Then
                        Points.Text = "3"
                    End If
                    If OMcountry = "Aland Is." Then
                        Points.Text = "3"
                    End If
                    If OMcountry = "Greenland" Then
                        Points.Text = "3"
                    End If
                    If OMcountry = "Faroe Is." Then
                        Points.Text = "3"
                    End If
                    If OMcountry = "Denmark" Then
                        Points.Text = "3"
                    End If
                    If OMcountry = "Sweden" Then
                        Points.Text = "3"
                    End If
                    If OMcountry = "Iceland" Then
                        Points.Text = "3"
                    End If
                End If
            End If
            ' On 40M with Continentx1 NA, contacts with the eleven countries get 3.
            If OMbands = "40M" Then
                If Continentx1 = "NA" Then
                    If OMcountry = "Svalbard" Then
                        Points.Text = "3"
                    End If
                    If OMcountry = "Jan Mayen" Then
                        Points.Text = "3"
                    End If
                    If OMcountry = "Market Reef" Then
                        Points.Text = "3"
                    End If
                    If OMcountry = "Norway" Then
                        Points.Text = "3"
                    End If
                    If OMcountry = "Finland" Then
                        Points.Text = "3"
                    End If
                    If OMcountry = "Aland Is." Then
                        Points.Text = "3"
                    End If
                    If OMcountry = "Greenland" Then
                        Points.Text = "3"
                    End If
                    If OMcountry = "Faroe Is." Then
                        Points.Text = "3"
                    End If
                    If OMcountry = "Denmark" Then
                        Points.Text = "3"
                    End If
                    If OMcountry = "Sweden" Then
                        Points.Text = "3"
                    End If
                    If OMcountry = "Iceland" Then
                        Points.Text = "3"
                    End If
                End If
            End If
            ' On 20M with Continentx1 NA, contacts with the eleven countries get 1.
            If OMbands = "20M" Then
                If Continentx1 = "NA" Then
                    If OMcountry = "Svalbard" Then
                        Points.Text = "1"
                    End If
                    If OMcountry = "Jan Mayen" Then
                        Points.Text = "1"
                    End If
                    If OMcountry = "Market Reef" Then
                        Points.Text = "1"
                    End If
                    If OMcountry = "Norway" Then
                        Points.Text = "1"
                    End If
                    If OMcountry = "Finland" Then
                        Points.Text = "1"
                    End If
                    If OMcountry = "Aland Is." Then
                        Points.Text = "1"
                    End If
                    If OMcountry = "Greenland" Then
                        Points.Text = "1"
                    End If
                    If OMcountry = "Faroe Is." Then
                        Points.Text = "1"
                    End If
                    If OMcountry = "Denmark" Then
                        Points.Text = "1"
                    End If
                    If OMcountry = "Sweden" Then
                        Points.Text = "1"
                    End If
                    If OMcountry = "Iceland" Then
                        Points.Text = "1"
                    End If
                End If
            End If
            If OMbands = "15M" Then
                If Continentx1 = "NA" Then
                    If OMcountry = "Svalbard" Then
                        Points.Text = "1"
                    End If
                    If OMcountry = "Jan Mayen" Then
                        Points.Text = "1"
                    End If
                    If OMcountry = "Market Reef" Then
                        Points.Text = "1"
                    End If
                    If OMcountry = "Norway" Then
                        Points.Text = "1"
                    End If
                    If OMcountry = "Finland" Then
                        Points.Text = "1"
                    End If
                    If OMcountry = "Aland Is." Then
                        Points.Text = "1"
                    End If
                    If OMcountry = "Greenland" Then
                        Points.Text = "1"
                    End If
                    If OMcountry = "Faroe Is." Then
                        Points.Text = "1"
                    End If
                    If OMcountry = "Denmark" Then
                        Points.Text = "1"
                    End If
                    If OMcountry = "Sweden" Then
                        Points.Text = "1"
                    End If
                    If OMcountry = "Iceland" Then
                        Points.Text = "1"
                    End If
                End If
            End If
            If OMbands = "10M" Then
                If Continentx1 = "NA" Then
                    If OMcountry = "Svalbard" Then
                        Points.Text = "1"
                    End If
                    If OMcountry = "Jan Mayen" Then
                        Points.Text = "1"
                    End If
                    If OMcountry = "Market Reef" Then
                        Points.Text = "1"
                    End If
                    If OMcountry = "Norway" Then
                        Points.Text = "1"
                    End If
                    If OMcountry = "Finland" Then
                        Points.Text = "1"
                    End If
                    If OMcountry = "Aland Is." Then
                        Points.Text = "1"
                    End If
                    If OMcountry = "Greenland" Then
                        Points.Text = "1"
                    End If
                    If OMcountry = "Faroe Is." Then
                        Points.Text = "1"
                    End If
                    If OMcountry = "Denmark" Then
                        Points.Text = "1"
                    End If
                    If OMcountry = "Sweden" Then
                        Points.Text = "1"
                    End If
                    If OMcountry = "Iceland" Then
                        Points.Text = "1"
                    End If
                End If
            End If

            ' The SA group has the same values as the other band groups. With Continentx1 SA, a
            ' contact with Iceland gets 3 on 80M and 1 on 10M.
            If OMbands = "80M" Then
                If Continentx1 = "SA" Then
                    If OMcountry = "Svalbard" Then
                        Points.Text = "3"
                    End If
                    If OMcountry = "Jan Mayen" Then
                        Points.Text = "3"
                    End If
                    If OMcountry = "Market Reef" Then
                        Points.Text = "3"
                    End If
                    If OMcountry = "Norway" Then
                        Points.Text = "3"
                    End If
                    If OMcountry = "Finland" Then
                        Points.Text = "3"
                    End If
                    If OMcountry = "Aland Is." Then
                        Points.Text = "3"
                    End If
                    If OMcountry = "Greenland" Then
                        Points.Text = "3"
                    End If
                    If OMcountry = "Faroe Is." Then
                        Points.Text = "3"
                    End If
                    If OMcountry = "Denmark" Then
                        Points.Text = "3"
                    End If
                    If OMcountry = "Sweden" Then
                        Points.Text = "3"
                    End If
                    If OMcountry = "Iceland" Then
                        Points.Text = "3"
                    End If
                End If
            End If
            If OMbands = "40M" Then
                If Continentx1 = "SA" Then
                    If OMcountry = "Svalbard" Then
                        Points.Text = "3"
                    End If
                    If OMcountry = "Jan Mayen" Then
                        Points.Text = "3"
                    End If
                    If OMcountry = "Market Reef" Then
                        Points.Text = "3"
                    End If
                    If OMcountry = "Norway" Then
                        Points.Text = "3"
                    End If
                    If OMcountry = "Finland" Then
                        Points.Text = "3"
                    End If
                    If OMcountry = "Aland Is." Then
                        Points.Text = "3"
                    End If
                    If OMcountry = "Greenland" Then
                        Points.Text = "3"
                    End If
                    If OMcountry = "Faroe Is." Then
                        Points.Text = "3"
                    End If
                    If OMcountry = "Denmark" Then
                        Points.Text = "3"
                    End If
                    If OMcountry = "Sweden" Then
                        Points.Text = "3"
                    End If
                    If OMcountry = "Iceland" Then
                        Points.Text = "3"
                    End If
                End If
            End If
            If OMbands = "20M" Then
                If Continentx1 = "SA" Then
                    If OMcountry = "Svalbard" Then
                        Points.Text = "1"
                    End If
                    If OMcountry = "Jan Mayen" Then
                        Points.Text = "1"
                    End If
                    If OMcountry = "Market Reef" Then
                        Points.Text = "1"
                    End If
                    If OMcountry = "Norway" Then
                        Points.Text = "1"
                    End If
                    If OMcountry = "Finland" Then
                        Points.Text = "1"
                    End If
                    If OMcountry = "Aland Is." Then
                        Points.Text = "1"
                    End If
                    If OMcountry = "Greenland" Then
                        Points.Text = "1"
                    End If
                    If OMcountry = "Faroe Is." Then
                        Points.Text = "1"
                    End If
                    If OMcountry = "Denmark" Then
                        Points.Text = "1"
                    End If
                    If OMcountry = "Sweden" Then
                        Points.Text = "1"
                    End If
                    If OMcountry = "Iceland" Then
                        Points.Text = "1"
                    End If
                End If
            End If
            If OMbands = "15M" Then
                If Continentx1 = "SA" Then
                    If OMcountry = "Svalbard" Then
                        Points.Text = "1"
                    End If
                    If OMcountry = "Jan Mayen" Then
                        Points.Text = "1"
                    End If
                    If OMcountry = "Market Reef" Then
                        Points.Text = "1"
                    End If
                    If OMcountry = "Norway" Then
                        Points.Text = "1"
                    End If
                    If OMcountry = "Finland" Then
                        Points.Text = "1"
                    End If
                    If OMcountry = "Aland Is." Then
                        Points.Text = "1"
                    End If
                    If OMcountry = "Greenland" Then
                        Points.Text = "1"
                    End If
                    If OMcountry = "Faroe Is." Then
                        Points.Text = "1"
                    End If
                    If OMcountry = "Denmark" Then
                        Points.Text = "1"
                    End If
                    If OMcountry = "Sweden" Then
                        Points.Text = "1"
                    End If
                    If OMcountry = "Iceland" Then
                        Points.Text = "1"
                    End If
                End If
            End If
            If OMbands = "10M" Then
                If Continentx1 = "SA" Then
                    If OMcountry = "Svalbard" Then
                        Points.Text = "1"
                    End If
                    If OMcountry = "Jan Mayen" Then
                        Points.Text = "1"
                    End If
                    If OMcountry = "Market Reef" Then
                        Points.Text = "1"
                    End If
                    If OMcountry = "Norway" Then
                        Points.Text = "1"
                    End If
                    If OMcountry = "Finland" Then
                        Points.Text = "1"
                    End If
                    If OMcountry = "Aland Is." Then
                        Points.Text = "1"
                    End If
                    If OMcountry = "Greenland" Then
                        Points.Text = "1"
                    End If
                    If OMcountry = "Faroe Is." Then
                        Points.Text = "1"
                    End If
                    If OMcountry = "Denmark" Then
                        Points.Text = "1"
                    End If
                    If OMcountry = "Sweden" Then
                        Points.Text = "1"
                    End If
                    If OMcountry = "Iceland" Then
                        Points.Text = "1"
                    End If
                End If
            End If

            ' The OC group repeats the pattern: 3 on the two lowest listed bands, and 1 on 20M,
            ' 15M and 10M.
            If OMbands = "80M" Then
                If Continentx1 = "OC" Then
                    If OMcountry = "Svalbard" Then
                        Points.Text = "3"
                    End If
                    If OMcountry = "Jan Mayen" Then
                        Points.Text = "3"
                    End If
                    If OMcountry = "Market Reef" Then
                        Points.Text = "3"
                    End If
                    If OMcountry = "Norway" Then
                        Points.Text = "3"
                    End If
                    If OMcountry = "Finland" Then
                        Points.Text = "3"
                    End If
                    If OMcountry = "Aland Is." Then
                        Points.Text = "3"
                    End If
                    If OMcountry = "Greenland" Then
                        Points.Text = "3"
                    End If
                    If OMcountry = "Faroe Is." Then
                        Points.Text = "3"
                    End If
                    If OMcountry = "Denmark" Then
                        Points.Text = "3"
                    End If
                    If OMcountry = "Sweden" Then
                        Points.Text = "3"
                    End If
                    If OMcountry = "Iceland" Then
                        Points.Text = "3"
                    End If
                End If
            End If
            If OMbands = "40M" Then
                If Continentx1 = "OC" Then
                    If OMcountry = "Svalbard" Then
                        Points.Text = "3"
                    End If
                    If OMcountry = "Jan Mayen" Then
                        Points.Text = "3"
                    End If
                    If OMcountry = "Market Reef" Then
                        Points.Text = "3"
                    End If
                    If OMcountry = "Norway" Then
                        Points.Text = "3"
                    End If
                    If OMcountry = "Finland" Then
                        Points.Text = "3"
                    End If
                    If OMcountry = "Aland Is." Then
                        Points.Text = "3"
                    End If
                    If OMcountry = "Greenland" Then
                        Points.Text = "3"
                    End If
                    If OMcountry = "Faroe Is." Then
                        Points.Text = "3"
                    End If
                    If OMcountry = "Denmark" Then
                        Points.Text = "3"
                    End If
                    If OMcountry = "Sweden" Then
                        Points.Text = "3"
                    End If
                    If OMcountry = "Iceland" Then
                        Points.Text = "3"
                    End If
                End If
            End If
            If OMbands = "20M" Then
                If Continentx1 = "OC" Then
                    If OMcountry = "Svalbard" Then
                        Points.Text = "1"
                    End If
                    If OMcountry = "Jan Mayen" Then
                        Points.Text = "1"
                    End If
                    If OMcountry = "Market Reef" Then
                        Points.Text = "1"
                    End If
                    If OMcountry = "Norway" Then
                        Points.Text = "1"
                    End If
                    If OMcountry = "Finland" Then
                        Points.Text = "1"
                    End If
                    If OMcountry = "Aland Is." Then
                        Points.Text = "1"
                    End If
                    If OMcountry = "Greenland" Then
                        Points.Text = "1"
                    End If
                    If OMcountry = "Faroe Is." Then
                        Points.Text = "1"
                    End If
                    If OMcountry = "Denmark" Then
                        Points.Text = "1"
                    End If
                    If OMcountry = "Sweden" Then
                        Points.Text = "1"
                    End If
                    If OMcountry = "Iceland" Then
                        Points.Text = "1"
                    End If
                End If
            End If
            If OMbands = "15M" Then
                If Continentx1 = "OC" Then
                    If OMcountry = "Svalbard" Then
                        Points.Text = "1"
                    End If
                    If OMcountry = "Jan Mayen" Then
                        Points.Text = "1"
                    End If
                    If OMcountry = "Market Reef" Then
                        Points.Text = "1"
                    End If
                    If OMcountry = "Norway" Then
                        Points.Text = "1"
                    End If
                    If OMcountry = "Finland" Then
                        Points.Text = "1"
                    End If
                    If OMcountry = "Aland Is." Then
                        Points.Text = "1"
                    End If
                    If OMcountry = "Greenland" Then
                        Points.Text = "1"
                    End If
                    If OMcountry = "Faroe Is." Then
                        Points.Text = "1"
                    End If
                    If OMcountry = "Denmark" Then
                        Points.Text = "1"
                    End If
                    If OMcountry = "Sweden" Then
                        Points.Text = "1"
                    End If
                    If OMcountry = "Iceland" Then
                        Points.Text = "1"
                    End If
                End If
            End If
            If OMbands = "10M" Then
                If Continentx1 = "OC" Then
                    If OMcountry = "Svalbard" Then
                        Points.Text = "1"
                    End If
                    If OMcountry = "Jan Mayen" Then
                        Points.Text = "1"
                    End If
                    If OMcountry = "Market Reef" Then
                        Points.Text = "1"
                    End If
                    If OMcountry = "Norway" Then
                        Points.Text = "1"
                    End If
                    If OMcountry = "Finland" Then
                        Points.Text = "1"
                    End If
                    If OMcountry = "Aland Is." Then
                        Points.Text = "1"
                    End If
                    If OMcountry = "Greenland" Then
                        Points.Text = "1"
                    End If
                    If OMcountry = "Faroe Is." Then
                        Points.Text = "1"
                    End If
                    If OMcountry = "Denmark" Then
                        Points.Text = "1"
                    End If
                    If OMcountry = "Sweden" Then
                        Points.Text = "1"
                    End If
                    If OMcountry = "Iceland" Then
                        Points.Text = "1"
                    End If
                End If
            End If

            ' The AF group is the last band group. After it, only the EU test can change Points,
            ' and that test runs only for Continentx1 EU.
            If OMbands = "80M" Then
                If Continentx1 = "AF" Then
                    If OMcountry = "Svalbard" Then
                        Points.Text = "3"
                    End If
                    If OMcountry = "Jan Mayen" Then
                        Points.Text = "3"
                    End If
                    If OMcountry = "Market Reef" Then
                        Points.Text = "3"
                    End If
                    If OMcountry = "Norway" Then
                        Points.Text = "3"
                    End If
                    If OMcountry = "Finland" Then
                        Points.Text = "3"
                    End If
                    If OMcountry = "Aland Is." Then
                        Points.Text = "3"
                    End If
                    If OMcountry = "Greenland" Then
                        Points.Text = "3"
                    End If
                    If OMcountry = "Faroe Is." Then
                        Points.Text = "3"
                    End If
                    If OMcountry = "Denmark" Then
                        Points.Text = "3"
                    End If
                    If OMcountry = "Sweden" Then
                        Points.Text = "3"
                    End If
                    If OMcountry = "Iceland" Then
                        Points.Text = "3"
                    End If
                End If
            End If
            If OMbands = "40M" Then
                If Continentx1 = "AF" Then
                    If OMcountry = "Svalbard" Then
                        Points.Text = "3"
                    End If
                    If OMcountry = "Jan Mayen" Then
                        Points.Text = "3"
                    End If
                    If OMcountry = "Market Reef" Then
                        Points.Text = "3"
                    End If
                    If OMcountry = "Norway" Then
                        Points.Text = "3"
                    End If
                    If OMcountry = "Finland" Then
                        Points.Text = "3"
                    End If
                    If OMcountry = "Aland Is." Then
                        Points.Text = "3"
                    End If
                    If OMcountry = "Greenland" Then
                        Points.Text = "3"
                    End If
                    If OMcountry = "Faroe Is." Then
                        Points.Text = "3"
                    End If
                    If OMcountry = "Denmark" Then
                        Points.Text = "3"
                    End If
                    If OMcountry = "Sweden" Then
                        Points.Text = "3"
                    End If
                    If OMcountry = "Iceland" Then
                        Points.Text = "3"
                    End If
                End If
            End If
            If OMbands = "20M" Then
                If Continentx1 = "AF" Then
                    If OMcountry = "Svalbard" Then
                        Points.Text = "1"
                    End If
                    If OMcountry = "Jan Mayen" Then
                        Points.Text = "1"
                    End If
                    If OMcountry = "Market Reef" Then
                        Points.Text = "1"
                    End If
                    If OMcountry = "Norway" Then
                        Points.Text = "1"
                    End If
                    If OMcountry = "Finland" Then
                        Points.Text = "1"
                    End If
                    If OMcountry = "Aland Is." Then
                        Points.Text = "1"
                    End If
                    If OMcountry = "Greenland" Then
                        Points.Text = "1"
                    End If
                    If OMcountry = "Faroe Is." Then
                        Points.Text = "1"
                    End If
                    If OMcountry = "Denmark" Then
                        Points.Text = "1"
                    End If
                    If OMcountry = "Sweden" Then
                        Points.Text = "1"
                    End If
                    If OMcountry = "Iceland" Then
                        Points.Text = "1"
                    End If
                End If
            End If
            If OMbands = "15M" Then
                If Continentx1 = "AF" Then
                    If OMcountry = "Svalbard" Then
                        Points.Text = "1"
                    End If
                    If OMcountry = "Jan Mayen" Then
                        Points.Text = "1"
                    End If
                    If OMcountry = "Market Reef" Then
                        Points.Text = "1"
                    End If
                    If OMcountry = "Norway" Then
                        Points.Text = "1"
                    End If
                    If OMcountry = "Finland" Then
                        Points.Text = "1"
                    End If
                    If OMcountry = "Aland Is." Then
                        Points.Text = "1"
                    End If
                    If OMcountry = "Greenland" Then
                        Points.Text = "1"
                    End If
                    If OMcountry = "Faroe Is." Then
                        Points.Text = "1"
                    End If
                    If OMcountry = "Denmark" Then
                        Points.Text = "1"
                    End If
                    If OMcountry = "Sweden" Then
                        Points.Text = "1"
                    End If
                    If OMcountry = "Iceland" Then
                        Points.Text = "1"
                    End If
                End If
            End If
            If OMbands = "10M" Then
                If Continentx1 = "AF" Then
                    If OMcountry = "Svalbard" Then
                        Points.Text = "1"
                    End If
                    If OMcountry = "Jan Mayen" Then
                        Points.Text = "1"
                    End If
                    If OMcountry = "Market Reef" Then
                        Points.Text = "1"
                    End If
                    If OMcountry = "Norway" Then
                        Points.Text = "1"
                    End If
                    If OMcountry = "Finland" Then
                        Points.Text = "1"
                    End If
                    If OMcountry = "Aland Is." Then
                        Points.Text = "1"
                    End If
                    If OMcountry = "Greenland" Then
                        Points.Text = "1"
                    End If
                    If OMcountry = "Faroe Is." Then
                        Points.Text = "1"
                    End If
                    If OMcountry = "Denmark" Then
                        Points.Text = "1"
                    End If
                    If OMcountry = "Sweden" Then
                        Points.Text = "1"
                    End If
                    If OMcountry = "Iceland" Then
                        Points.Text = "1"
                    End If
                End If
            End If

            ' The EU test follows the band blocks, so for Continentx1 EU it runs on every band.
            ' Contacts with one of the eleven countries score 1.
            If Continentx1 = "EU" Then
                ' Continentx1 EU has no band tables, so for such a station every contact with the
                ' eleven countries ends at 1 on any band, including 160M and band texts outside
                ' the listed ones.
                If OMcountry = "Svalbard" Then
                    Points.Text = "1"
                End If
                If OMcountry = "Jan Mayen" Then
                    Points.Text = "1"
                End If
                If OMcountry = "Market Reef" Then
                    Points.Text = "1"
                End If
                If OMcountry = "Norway" Then
                    Points.Text = "1"
                End If
                If OMcountry = "Finland" Then
                    Points.Text = "1"
                End If
                If OMcountry = "Aland Is." Then
                    Points.Text = "1"
                End If
                If OMcountry = "Greenland" Then
                    Points.Text = "1"
                End If
                If OMcountry = "Faroe Is." Then
                    Points.Text = "1"
                End If
                If OMcountry = "Denmark" Then
                    Points.Text = "1"
                End If
                If OMcountry = "Sweden" Then
                    Points.Text = "1"
                End If
                If OMcountry = "Iceland" Then
                    Points.Text = "1"
                End If
            End If

        End If


        ' Russian 160-Meter scoring. The continent blocks give 3 for a contact on the same
        ' continent as Continentx1 and 5 otherwise. Any of the five Russian-side country names
        ' gives 10, and PFXX equal to OMPFX, tested last, gives 2. Example: Continentx1 EU working
        ' Russia (As) in AS gives 5 and then 10. With mycountryX Russia (Eu) the block below makes
        ' that contact 5.
        If contestnx = "Russian 160-Meter Contest" Then

            ' This prompt is set before the scoring. The exchange lookup at the end of this block
            ' clears it again when the received code was already logged on this band.
            Label24.Text = "SN Or oblast Code  "

            ' Continentx1 AS: an AS contact gets 3 and the other five codes get 5. Example: an EU
            ' contact gets 5, and a contact named Russia (Eu) gets 10, unless PFXX equals OMPFX,
            ' which gives 2.
            If Continentx1 = "AS" Then
                If OMContinent = "NA" Then
                    Points.Text = "5"

                End If
                If OMContinent = "SA" Then
                    Points.Text = "5"

                End If
                If OMContinent = "EU" Then
                    Points.Text = "5"

                End If
                If OMContinent = "OC" Then
                    Points.Text = "5"

                End If
                If OMContinent = "AF" Then
                    Points.Text = "5"

                End If
                If OMContinent = "AS" Then
                    Points.Text = "3"

                End If

                ' Five country names count as Russian here, Antarctica among them, and each scores
                ' 10 whatever OMContinent was.
                If OMcountry = "Russia" Then
                    Points.Text = "10"
                End If
                If OMcountry = "Russia (As)" Then
                    Points.Text = "10"
                End If
                If OMcountry = "Russia (Eu)" Then
                    Points.Text = "10"
                End If
                If OMcountry = "Kaliningradskaya Obl." Then
                    Points.Text = "10"
                End If
                If OMcountry = "Antarctica" Then
                    Points.Text = "10"
                End If

                ' The prefix test comes after the country tests, so equal prefixes outrank the 10
                ' points for a Russian contact.
                If PFXX = OMPFX Then
                    Points.Text = "2"
                End If
            End If
            ' Trace for Continentx1 NA: an NA contact gets 3, an AF contact gets 5, and a
            ' Kaliningradskaya Obl. contact gets 10. If mycountryX is one of the four names with a
            ' table below, that table replaces the value.
            If Continentx1 = "NA" Then
                If OMContinent = "NA" Then
                    Points.Text = "3"

                End If
                If OMContinent = "SA" Then
                    Points.Text = "5"

                End If
                If OMContinent = "EU" Then
                    Points.Text = "5"

                End If
                If OMContinent = "OC" Then
                    Points.Text = "5"

                End If
                If OMContinent = "AS" Then
                    Points.Text = "5"

                End If
                If OMContinent = "AF" Then
                    Points.Text = "5"

                End If
                If OMcountry = "Russia" Then
                    Points.Text = "10"
                End If
                If OMcountry = "Russia (As)" Then
                    Points.Text = "10"
                End If
                If OMcountry = "Russia (Eu)" Then
                    Points.Text = "10"
                End If
                If OMcountry = "Kaliningradskaya Obl." Then
                    Points.Text = "10"
                End If
                If OMcountry = "Antarctica" Then
                    Points.Text = "10"
                End If

                If PFXX = OMPFX Then
                    Points.Text = "2"
                End If

            End If
            ' Continentx1 SA follows the same rule: 3 for the same continent, 5 for the others, 10
            ' for the five Russian-side names, and 2 for equal prefixes.
            If Continentx1 = "SA" Then
                If OMContinent = "NA" Then
                    Points.Text = "5"

                End If
                If OMContinent = "SA" Then
                    Points.Text = "3"

                End If
                If OMContinent = "EU" Then
                    Points.Text = "5"

                End If
                If OMContinent = "OC" Then
                    Points.Text = "5"

                End If
                If OMContinent = "AS" Then
                    Points.Text = "5"

                End If
                If OMContinent = "AF" Then
                    Points.Text = "5"

                End If
                If OMcountry = "Russia" Then
                    Points.Text = "10"
                End If
                If OMcountry = "Russia (As)" Then
                    Points.Text = "10"
                End If
                If OMcountry = "Russia (Eu)" Then
                    Points.Text = "10"
                End If
                If OMcountry = "Kaliningradskaya Obl." Then
                    Points.Text = "10"
                End If
                If OMcountry = "Antarctica" Then
                    Points.Text = "10"
                End If
                If PFXX = OMPFX Then
                    Points.Text = "2"
                End If


            End If
            ' Continentx1 EU: an EU contact outside the five names gets 3, and a Russia (As)
            ' contact with OMContinent AS gets 5 and then 10.
            If Continentx1 = "EU" Then
                If OMContinent = "NA" Then
                    Points.Text = "5"

                End If
                If OMContinent = "SA" Then
                    Points.Text = "5"

                End If
                If OMContinent = "EU" Then
                    Points.Text = "3"

                End If
                If OMContinent = "OC" Then
                    Points.Text = "5"

                End If
                If OMContinent = "AS" Then
                    Points.Text = "5"

                End If
                If OMContinent = "AF" Then
                    Points.Text = "5"

                End If
                If OMcountry = "Russia" Then
                    Points.Text = "10"
                End If
                If OMcountry = "Russia (As)" Then
                    Points.Text = "10"
                End If
                If OMcountry = "Russia (Eu)" Then
                    Points.Text = "10"
                End If
                If OMcountry = "Kaliningradskaya Obl." Then
                    Points.Text = "10"
                End If
                If OMcountry = "Antarctica" Then
                    Points.Text = "10"
                End If
                If PFXX = OMPFX Then
                    Points.Text = "2"
                End If

            End If
            ' Continentx1 OC: an OC contact gets 3. If OMContinent is outside the six codes, only
            ' the country and prefix tests can set Points.
            If Continentx1 = "OC" Then
                If OMContinent = "NA" Then
                    Points.Text = "5"

                End If
                If OMContinent = "SA" Then
                    Points.Text = "5"

                End If
                If OMContinent = "EU" Then
                    Points.Text = "5"

                End If
                If OMContinent = "OC" Then
                    Points.Text = "3"

                End If
                If OMContinent = "AS" Then
                    Points.Text = "5"

                End If
                If OMContinent = "AF" Then
                    Points.Text = "5"

                End If
                If OMcountry = "Russia" Then
                    Points.Text = "10"
                End If
                If OMcountry = "Russia (As)" Then
                    Points.Text = "10"
                End If
                If OMcountry = "Russia (Eu)" Then
                    Points.Text = "10"
                End If
                If OMcountry = "Kaliningradskaya Obl." Then
                    Points.Text = "10"
                End If
                If OMcountry = "Antarctica" Then
                    Points.Text = "10"
                End If

                If PFXX = OMPFX Then
                    Points.Text = "2"
                End If
            End If
            ' Continentx1 AF is the last continent table. For a station whose mycountryX matches
            ' none of the four names below, its result is final.
            If Continentx1 = "AF" Then
                If OMContinent = "NA" Then
                    Points.Text = "5"

                End If
                If OMContinent = "SA" Then
                    Points.Text = "5"

                End If
                If OMContinent = "EU" Then
                    Points.Text = "5"

                End If
                If OMContinent = "AF" Then
                    Points.Text = "3"

                End If
                If OMContinent = "AS" Then
                    Points.Text = "5"

                End If
                If OMContinent = "OC" Then
                    Points.Text = "5"

                End If
                If OMcountry = "Russia" Then
                    Points.Text = "10"
                End If
                If OMcountry = "Russia (As)" Then
                    Points.Text = "10"
                End If
                If OMcountry = "Russia (Eu)" Then
                    Points.Text = "10"
                End If
                If OMcountry = "Kaliningradskaya Obl." Then
                    Points.Text = "10"
                End If
                If OMcountry = "Antarctica" Then
                    Points.Text = "10"
                End If
                If PFXX = OMPFX Then
                    Points.Text = "2"
                End If

            End If

            ' These mycountryX blocks run after the continent blocks and replace their result, and
            ' they have no prefix test. Europe scores 3 and other continents 5; for Russia (As) it
            ' is Asia that scores 3. Contacts within the same part of Russia score 2 and contacts
            ' across parts score 5; Russia (Eu) and Kaliningradskaya Obl. count as the same part.
            ' Antarctica scores 2 only with Antarctica.
            If mycountryX = "Russia (Eu)" Then

                ' Trace for mycountryX Russia (Eu) and Continentx1 EU. A Russia (As) contact with
                ' OMContinent AS gets 5, then 10, then 5 and 5 here. A Russia (Eu) contact gets 3,
                ' then 10, then 3 and finally 2. A contact named plain Russia matches no test here
                ' and keeps this block's continent value, 3 for EU.
                If OMContinent = "NA" Then
                    Points.Text = "5"

                End If
                If OMContinent = "SA" Then
                    Points.Text = "5"

                End If
                If OMContinent = "EU" Then
                    Points.Text = "3"

                End If
                If OMContinent = "OC" Then
                    Points.Text = "5"

                End If
                If OMContinent = "AF" Then
                    Points.Text = "5"

                End If
                If OMContinent = "AS" Then
                    Points.Text = "5"

                End If

                ' Equal prefixes gave 2 in the continent table, but this block has no prefix test.
                ' A Russia (Eu) station working a Russia (As) contact with the same prefix
                ' therefore ends at 5.
                If OMcountry = "Russia (As)" Then
                    Points.Text = "5"
                End If
                If OMcountry = "Russia (Eu)" Then
                    Points.Text = "2"
                End If
                If OMcountry = "Kaliningradskaya Obl." Then
                    Points.Text = "2"
                End If
                If OMcountry = "Antarctica" Then
                    Points.Text = "5"
                End If

            End If

            ' For a Russia (As) station, the same-continent value 3 belongs to Asia. Example: an
            ' EU contact gets 5, and a Russia (As) contact gets 3 and then 2.
            If mycountryX = "Russia (As)" Then

                If OMContinent = "NA" Then
                    Points.Text = "5"

                End If
                If OMContinent = "SA" Then
                    Points.Text = "5"

                End If
                If OMContinent = "EU" Then
                    Points.Text = "5"

                End If
                If OMContinent = "OC" Then
                    Points.Text = "5"

                End If
                If OMContinent = "AF" Then
                    Points.Text = "5"

                End If
                If OMContinent = "AS" Then
                    Points.Text = "3"

                End If

                If OMcountry = "Russia (As)" Then
                    Points.Text = "2"
                End If
                If OMcountry = "Russia (Eu)" Then
                    Points.Text = "5"
                End If
                If OMcountry = "Kaliningradskaya Obl." Then
                    Points.Text = "5"
                End If
                If OMcountry = "Antarctica" Then
                    Points.Text = "5"
                End If


            End If
            ' The Kaliningradskaya Obl. table matches the Russia (Eu) table. A Kaliningrad station
            ' working Russia (Eu) gets 2, and one working Russia (As) gets 5.
            If mycountryX = "Kaliningradskaya Obl." Then

                If OMContinent = "NA" Then
                    Points.Text = "5"

                End If
                If OMContinent = "SA" Then
                    Points.Text = "5"

                End If
                If OMContinent = "EU" Then
                    Points.Text = "3"

                End If
                If OMContinent = "OC" Then
                    Points.Text = "5"

                End If
                If OMContinent = "AF" Then
                    Points.Text = "5"

                End If
                If OMContinent = "AS" Then
                    Points.Text = "5"

                End If

                If OMcountry = "Russia (As)" Then
                    Points.Text = "5"
                End If
                If OMcountry = "Russia (Eu)" Then
                    Points.Text = "2"
                End If
                If OMcountry = "Kaliningradskaya Obl." Then
                    Points.Text = "2"
                End If
                If OMcountry = "Antarctica" Then
                    Points.Text = "5"
                End If

            End If

            ' An Antarctica station gets 2 only for another Antarctica contact, and 5 for the
            ' three named Russian parts. An EU contact scores 3 here.
            If mycountryX = "Antarctica" Then
                If OMContinent = "NA" Then
                    Points.Text = "5"

                End If
                If OMContinent = "SA" Then
                    Points.Text = "5"

                End If
                If OMContinent = "EU" Then
                    Points.Text = "3"

                End If
                If OMContinent = "OC" Then
                    Points.Text = "5"

                End If
                If OMContinent = "AF" Then
                    Points.Text = "5"

                End If
                If OMContinent = "AS" Then
                    Points.Text = "5"

                End If

                If OMcountry = "Russia (As)" Then
                    Points.Text = "5"
                End If
                If OMcountry = "Russia (Eu)" Then
                    Points.Text = "5"
                End If
                If OMcountry = "Kaliningradskaya Obl." Then
                    Points.Text = "5"
                End If
                If OMcountry = "Antarctica" Then
                    Points.Text = "2"
                End If
            End If


            ' This is the same exchange lookup as above; a repeated code leaves the method early,
            ' after the points are already set.
            If Exchange_r.Text = String.Empty Then

            ElseIf (IsNumeric(Exchange_r.Text) = True) Then


            ElseIf IsNumeric(Exchange_r.Text) = False Then
                ' This is the only exchange lookup reached for the Russian 160-Meter contest. It
                ' uses the trimmed code and the current band.
                Dim command5 As SQLiteCommand = New SQLiteCommand("SELECT COUNT(*) FROM DBqsos WHERE rcvd_number = @rcvd_number AND Band = @Band", myConn)
                command5.Parameters.AddWithValue("rcvd_number", Trim(Exchange_r.Text))
                command5.Parameters.AddWithValue("Band", bands.Text)
                Dim rowCount5 As Integer = Convert.ToInt32(command5.ExecuteScalar)


                If rowCount5 <> 0 Then
                    Multi22.BackColor = Nothing
                    Multi22.Text = String.Empty
                    Multi22.Visible = False
                    Label24.Text = String.Empty
                    ' A repeated oblast code leaves here with the points already set. The
                    ' connection is disposed by the enclosing Using.
                    Exit Sub

                End If
                Multi22.Visible = True
                Multi22.Text = Exchange_r.Text
                ' Example: an oblast code received for the first time on 160M is shown on yellow
                ' in Multi22.
                Multi22.BackColor = System.Drawing.Color.Yellow

            End If

        End If

        ' SP DX scoring. Every Continentx1 block gives 3 for a contact with Poland, whatever the
        ' continent, and sets nothing for other contacts, which keep their earlier Points. A
        ' station whose mycountryX is Poland gets 3 for other continents, 1 for Europe and empty
        ' text for Poland.
        If contestnx = "SP DX Contest" Then

            ' This prompt is set before the scoring. A repeated code in the lookup at the end of
            ' this block clears it again.
            Label24.Text = "SN Or SP Voivodeship"

            If OMcountry = "Poland" Then

                Label21.Visible = True
                Label21.Text = " SP Voivodeship :- B, C, D, F, G, J, K, L, M, O, P, R, S, U, W, Z."

            End If

            ' Example with Continentx1 AS: a contact with Germany sets nothing in any SP table, so
            ' Points keeps the value it held before this call. A contact with Poland gets 3.
            If Continentx1 = "AS" Then
                If OMcountry = "Poland" Then
                    Points.Text = "3"

                End If
            End If
            If Continentx1 = "NA" Then
                If OMcountry = "Poland" Then
                    Points.Text = "3"

                End If
            End If
            If Continentx1 = "SA" Then
                If OMcountry = "Poland" Then
                    Points.Text = "3"

                End If

            End If
            If Continentx1 = "OC" Then
                If OMcountry = "Poland" Then
                    Points.Text = "3"

                End If

            End If
            If Continentx1 = "AF" Then

                If OMcountry = "Poland" Then
                    Points.Text = "3"

                End If


            End If
            ' With Continentx1 EU, a Poland contact also gets 3. The six continent tables differ
            ' only in the Continentx1 value they test.
            If Continentx1 = "EU" Then
                If OMcountry = "Poland" Then
                    Points.Text = "3"

                End If

            End If


            ' Trace for mycountryX Poland and Continentx1 EU: a German contact gets 1, a Japanese
            ' contact gets 3, and a Polish contact gets 3 from the EU table, then 1 from
            ' OMContinent EU, then empty text.
            If mycountryX = "Poland" Then

                If OMContinent = "NA" Then
                    Points.Text = "3"

                End If
                If OMContinent = "SA" Then
                    Points.Text = "3"

                End If
                If OMContinent = "EU" Then
                    Points.Text = "1"

                End If
                If OMContinent = "OC" Then
                    Points.Text = "3"

                End If
                If OMContinent = "AF" Then
                    Points.Text = "3"

                End If
                If OMContinent = "AS" Then
                    Points.Text = "3"

                End If


                ' Poland-to-Poland contacts get empty text, replacing the 3 from the continent
                ' blocks above.
                If OMcountry = "Poland" Then
                    Points.Text = ""
                End If

            End If

            ' This is the same exchange lookup as in the other blocks, with the command inside
            ' Using. Exit Sub inside Using still disposes the command before the method returns.
            If Exchange_r.Text = String.Empty Then
            ElseIf (IsNumeric(Exchange_r.Text) = True) Then

            ElseIf IsNumeric(Exchange_r.Text) = False Then
                ' This lookup sits inside Using, unlike the others. It counts the trimmed code on
                ' the current band.
                Using command5 As SQLiteCommand = New SQLiteCommand("SELECT COUNT(*) FROM DBqsos WHERE rcvd_number = @rcvd_number AND Band = @Band", myConn)
                    command5.Parameters.AddWithValue("rcvd_number", Trim(Exchange_r.Text))
                    command5.Parameters.AddWithValue("Band", bands.Text)
                    Dim rowCount5 As Integer = Convert.ToInt32(command5.ExecuteScalar)

                    If rowCount5 <> 0 Then
                        Multi22.BackColor = Nothing
                        Multi22.Text = String.Empty
                        Multi22.Visible = False
                        Label24.Text = String.Empty
                        ' The return leaves both the command's Using and the connection's Using,
                        ' so both are disposed before the method returns.
                        Exit Sub
                    End If

                    Multi22.Visible = True
                    Multi22.Text = Exchange_r.Text
                    ' Example: voivodeship code K received for the first time on 40M is shown on
                    ' yellow. The same K on 40M later clears Label24 and hides Multi22.
                    Multi22.BackColor = System.Drawing.Color.Yellow

                End Using
            End If

        End If

        ' This uses the same point table as the Russian 160-Meter block, except that there is no
        ' mycountryX block for Antarctica. A station with that mycountryX keeps the
        ' continent-block result.
        If contestnx = "Russian DX Contest" Then

            ' This prompt is the same text as in the Russian 160-Meter block. A repeated code in
            ' the lookup at the end of this block clears it.
            Label24.Text = "SN Or oblast Code  "

            ' The Russian DX values are the same as in the Russian 160-Meter contest. Example:
            ' Continentx1 AS working an EU contact gives 5, and working Russia gives 10.
            If Continentx1 = "AS" Then
                If OMContinent = "NA" Then
                    Points.Text = "5"

                End If
                If OMContinent = "SA" Then
                    Points.Text = "5"

                End If
                If OMContinent = "EU" Then
                    Points.Text = "5"

                End If
                If OMContinent = "OC" Then
                    Points.Text = "5"

                End If
                If OMContinent = "AF" Then
                    Points.Text = "5"

                End If
                If OMContinent = "AS" Then
                    Points.Text = "3"

                End If

                If OMcountry = "Russia" Then
                    Points.Text = "10"
                End If
                If OMcountry = "Russia (As)" Then
                    Points.Text = "10"
                End If
                If OMcountry = "Russia (Eu)" Then
                    Points.Text = "10"
                End If
                If OMcountry = "Kaliningradskaya Obl." Then
                    Points.Text = "10"
                End If
                If OMcountry = "Antarctica" Then
                    Points.Text = "10"
                End If
                ' As in the other tables, equal prefixes come last and give 2, even for a contact
                ' named Russia.
                If PFXX = OMPFX Then
                    Points.Text = "2"
                End If
            End If
            ' Continentx1 NA: 3 for an NA contact and 5 for the other five codes.
            If Continentx1 = "NA" Then
                If OMContinent = "NA" Then
                    Points.Text = "3"

                End If
                If OMContinent = "SA" Then
                    Points.Text = "5"

                End If
                If OMContinent = "EU" Then
                    Points.Text = "5"

                End If
                If OMContinent = "OC" Then
                    Points.Text = "5"

                End If
                If OMContinent = "AS" Then
                    Points.Text = "5"

                End If
                If OMContinent = "AF" Then
                    Points.Text = "5"

                End If
                If OMcountry = "Russia" Then
                    Points.Text = "10"
                End If
                If OMcountry = "Russia (As)" Then
                    Points.Text = "10"
                End If
                If OMcountry = "Russia (Eu)" Then
                    Points.Text = "10"
                End If
                If OMcountry = "Kaliningradskaya Obl." Then
                    Points.Text = "10"
                End If
                If OMcountry = "Antarctica" Then
                    Points.Text = "10"
                End If
                If PFXX = OMPFX Then
                    Points.Text = "2"
                End If

            End If
            If Continentx1 = "SA" Then
                If OMContinent = "NA" Then
                    Points.Text = "5"

                End If
                If OMContinent = "SA" Then
                    Points.Text = "3"

                End If
                If OMContinent = "EU" Then
                    Points.Text = "5"

                End If
                If OMContinent = "OC" Then
                    Points.Text = "5"

                End If
                If OMContinent = "AS" Then
                    Points.Text = "5"

                End If
                If OMContinent = "AF" Then
                    Points.Text = "5"

                End If
                If OMcountry = "Russia" Then
                    Points.Text = "10"
                End If
                If OMcountry = "Russia (As)" Then
                    Points.Text = "10"
                End If
                If OMcountry = "Russia (Eu)" Then
                    Points.Text = "10"
                End If
                If OMcountry = "Kaliningradskaya Obl." Then
                    Points.Text = "10"
                End If
                If OMcountry = "Antarctica" Then
                    Points.Text = "10"
                End If
                If PFXX = OMPFX Then
                    Points.Text = "2"
                End If

            End If
            ' Example with Continentx1 EU and mycountryX outside the tables below: an NA contact
            ' gets 5 and a Russia (As) contact gets 10. That result is final.
            If Continentx1 = "EU" Then
                If OMContinent = "NA" Then
                    Points.Text = "5"

                End If
                If OMContinent = "SA" Then
                    Points.Text = "5"

                End If
                If OMContinent = "EU" Then
                    Points.Text = "3"

                End If
                If OMContinent = "OC" Then
                    Points.Text = "5"

                End If
                If OMContinent = "AS" Then
                    Points.Text = "5"

                End If
                If OMContinent = "AF" Then
                    Points.Text = "5"

                End If
                If OMcountry = "Russia" Then
                    Points.Text = "10"
                End If
                If OMcountry = "Russia (As)" Then
                    Points.Text = "10"
                End If
                If OMcountry = "Russia (Eu)" Then
                    Points.Text = "10"
                End If
                If OMcountry = "Kaliningradskaya Obl." Then
                    Points.Text = "10"
                End If
                If OMcountry = "Antarctica" Then
                    Points.Text = "10"
                End If
                If PFXX = OMPFX Then
                    Points.Text = "2"
                End If

            End If
            If Continentx1 = "OC" Then
                If OMContinent = "NA" Then
                    Points.Text = "5"

                End If
                If OMContinent = "SA" Then
                    Points.Text = "5"

                End If
                If OMContinent = "EU" Then
                    Points.Text = "5"

                End If
                If OMContinent = "OC" Then
                    Points.Text = "3"

                End If
                If OMContinent = "AS" Then
                    Points.Text = "5"

                End If
                If OMContinent = "AF" Then
                    Points.Text = "5"

                End If
                If OMcountry = "Russia" Then
                    Points.Text = "10"
                End If
                If OMcountry = "Russia (As)" Then
                    Points.Text = "10"
                End If
                If OMcountry = "Russia (Eu)" Then
                    Points.Text = "10"
                End If
                If OMcountry = "Kaliningradskaya Obl." Then
                    Points.Text = "10"
                End If
                If OMcountry = "Antarctica" Then
                    Points.Text = "10"
                End If

                If PFXX = OMPFX Then
                    Points.Text = "2"
                End If

            End If
            ' The AF table is the last continent table. An Antarctica station has no mycountryX
            ' table in this contest, so for it this result stands.
            If Continentx1 = "AF" Then
                If OMContinent = "NA" Then
                    Points.Text = "5"

                End If
                If OMContinent = "SA" Then
                    Points.Text = "5"

                End If
                If OMContinent = "EU" Then
                    Points.Text = "5"

                End If
                If OMContinent = "AF" Then
                    Points.Text = "3"

                End If
                If OMContinent = "AS" Then
                    Points.Text = "5"

                End If
                If OMContinent = "OC" Then
                    Points.Text = "5"

                End If
                If OMcountry = "Russia" Then
                    Points.Text = "10"
                End If
                If OMcountry = "Russia (As)" Then
                    Points.Text = "10"
                End If
                If OMcountry = "Russia (Eu)" Then
                    Points.Text = "10"
                End If
                If OMcountry = "Kaliningradskaya Obl." Then
                    Points.Text = "10"
                End If
                If OMcountry = "Antarctica" Then
                    Points.Text = "10"
                End If
                If PFXX = OMPFX Then
                    Points.Text = "2"
                End If

            End If

            ' The mycountryX tables replace the continent result. A Russia (Eu) station working
            ' Russia (Eu) ends at 2, and one working Russia (As) ends at 5, even when the prefixes
            ' are equal.
            If mycountryX = "Russia (Eu)" Then

                If OMContinent = "NA" Then
                    Points.Text = "5"

                End If
                If OMContinent = "SA" Then
                    Points.Text = "5"

                End If
                If OMContinent = "EU" Then
                    Points.Text = "3"

                End If
                If OMContinent = "OC" Then
                    Points.Text = "5"

                End If
                If OMContinent = "AF" Then
                    Points.Text = "5"

                End If
                If OMContinent = "AS" Then
                    Points.Text = "5"

                End If

                If OMcountry = "Russia (As)" Then
                    Points.Text = "5"
                End If
                If OMcountry = "Russia (Eu)" Then
                    Points.Text = "2"
                End If
                If OMcountry = "Kaliningradskaya Obl." Then
                    Points.Text = "2"
                End If
                If OMcountry = "Antarctica" Then
                    Points.Text = "5"
                End If

            End If

            ' Russia (As) station: an AS contact gets 3 and a Russia (As) contact gets 2.
            If mycountryX = "Russia (As)" Then

                If OMContinent = "NA" Then
                    Points.Text = "5"

                End If
                If OMContinent = "SA" Then
                    Points.Text = "5"

                End If
                If OMContinent = "EU" Then
                    Points.Text = "5"

                End If
                If OMContinent = "OC" Then
                    Points.Text = "5"

                End If
                If OMContinent = "AF" Then
                    Points.Text = "5"

                End If
                If OMContinent = "AS" Then
                    Points.Text = "3"

                End If

                If OMcountry = "Russia (As)" Then
                    Points.Text = "2"
                End If
                If OMcountry = "Russia (Eu)" Then
                    Points.Text = "5"
                End If
                If OMcountry = "Kaliningradskaya Obl." Then
                    Points.Text = "5"
                End If
                If OMcountry = "Antarctica" Then
                    Points.Text = "5"
                End If


            End If
            ' A Kaliningradskaya Obl. station gets 2 for Russia (Eu) and for another Kaliningrad
            ' contact, and 5 for Russia (As) and Antarctica.
            If mycountryX = "Kaliningradskaya Obl." Then

                If OMContinent = "NA" Then
                    Points.Text = "5"

                End If
                If OMContinent = "SA" Then
                    Points.Text = "5"

                End If
                If OMContinent = "EU" Then
                    Points.Text = "3"

                End If
                If OMContinent = "OC" Then
                    Points.Text = "5"

                End If
                If OMContinent = "AF" Then
                    Points.Text = "5"

                End If
                If OMContinent = "AS" Then
                    Points.Text = "5"

                End If

                If OMcountry = "Russia (As)" Then
                    Points.Text = "5"
                End If
                If OMcountry = "Russia (Eu)" Then
                    Points.Text = "2"
                End If
                If OMcountry = "Kaliningradskaya Obl." Then
                    Points.Text = "2"
                End If
                If OMcountry = "Antarctica" Then
                    Points.Text = "5"
                End If

            End If

            ' This is the same exchange lookup as above; it is the last step for Russian DX
            ' contacts.
            If Exchange_r.Text = String.Empty Then

            ElseIf (IsNumeric(Exchange_r.Text) = True) Then


            ElseIf IsNumeric(Exchange_r.Text) = False Then
                ' This is the only exchange lookup reached for the Russian DX contest, because the
                ' blocks that hold the other lookups test other contest names.
                Dim command5 As SQLiteCommand = New SQLiteCommand("SELECT COUNT(*) FROM DBqsos WHERE rcvd_number = @rcvd_number AND Band = @Band", myConn)
                command5.Parameters.AddWithValue("rcvd_number", Trim(Exchange_r.Text))
                command5.Parameters.AddWithValue("Band", bands.Text)
                Dim rowCount5 As Integer = Convert.ToInt32(command5.ExecuteScalar)


                If rowCount5 <> 0 Then
                    Multi22.BackColor = Nothing
                    Multi22.Text = String.Empty
                    Multi22.Visible = False
                    Label24.Text = String.Empty
                    ' A repeated code leaves with the Russian points already set. The WPX scoring
                    ' after this point would not run for this contest name anyway.
                    Exit Sub

                End If
                Multi22.Visible = True
                Multi22.Text = Exchange_r.Text
                Multi22.BackColor = System.Drawing.Color.Yellow

            End If

        End If

        ' CQ WPX scoring by band and Continentx1. On 160M, 80M and 40M a contact on another
        ' continent gives 6 and one on the same continent gives 2, or 4 when both are NA. On 20M,
        ' 15M and 10M these become 3, 1, and 2 for NA. PFXX equal to OMPFX is tested last in every
        ' block and always gives 1. Example: Continentx1 NA gives 4 for an NA contact on 40M, 2 on
        ' 20M, and 6 for an EU contact on 80M. Bands other than these six leave Points unchanged.
        If contestnx = "CQ WPX SSB" Or contestnx = "CQ WPX CW" Then

            ' No mycountryX table takes part in CQ WPX scoring. Only OMbands, Continentx1,
            ' OMContinent and the prefix test decide the result, and the multiplier was already
            ' decided by the prefix lookup at the top of the method.
            If OMbands = "160M" Then


                ' Continentx1 AS on 160M: an AS contact gets 2 and the other five codes get 6.
                ' Example: an EU contact gets 6, or 1 when PFXX equals OMPFX.
                If Continentx1 = "AS" Then
                    If OMContinent = "AS" Then
                        Points.Text = "2"
                    End If
                    If OMContinent = "NA" Then
                        Points.Text = "6"
                    End If
                    If OMContinent = "SA" Then
                        Points.Text = "6"
                    End If
                    If OMContinent = "EU" Then
                        Points.Text = "6"
                    End If
                    If OMContinent = "OC" Then
                        Points.Text = "6"
                    End If
                    If OMContinent = "AF" Then
                        Points.Text = "6"
                    End If
                    ' This test comes after the continent tests, so equal prefixes score 1 even
                    ' when the continents differ.
                    If PFXX = OMPFX Then
                        Points.Text = "1"
                    End If
                End If
            End If
            ' 80M uses the 160M values. With Continentx1 AS, an OC contact gets 6.
            If OMbands = "80M" Then
                If Continentx1 = "AS" Then
                    If OMContinent = "AS" Then
                        Points.Text = "2"
                    End If
                    If OMContinent = "NA" Then
                        Points.Text = "6"
                    End If
                    If OMContinent = "SA" Then
                        Points.Text = "6"
                    End If
                    If OMContinent = "EU" Then
                        Points.Text = "6"
                    End If
                    If OMContinent = "OC" Then
                        Points.Text = "6"
                    End If
                    If OMContinent = "AF" Then
                        Points.Text = "6"
                    End If
                    If PFXX = OMPFX Then
                        Points.Text = "1"
                    End If
                End If
            End If
            ' On 40M the tests are in a different order, but each sets a value for a different
            ' OMContinent, so the result is the same as on 80M.
            If OMbands = "40M" Then

                If Continentx1 = "AS" Then

                    If OMContinent = "NA" Then
                        Points.Text = "6"
                    End If
                    If OMContinent = "SA" Then
                        Points.Text = "6"
                    End If
                    If OMContinent = "EU" Then
                        Points.Text = "6"
                    End If
                    If OMContinent = "AS" Then
                        Points.Text = "2"
                    End If
                    If OMContinent = "OC" Then
                        Points.Text = "6"
                    End If
                    If OMContinent = "AF" Then
                        Points.Text = "6"
                    End If
                    If PFXX = OMPFX Then
                        Points.Text = "1"
                    End If
                End If
            End If
            ' On 20M the values drop: an AS contact gets 1 and the other five codes get 3. The
            ' prefix test then gives 1, which only changes contacts on other continents.
            If OMbands = "20M" Then
                If Continentx1 = "AS" Then

                    If OMContinent = "AS" Then
                        Points.Text = "1"
                    End If
                    If OMContinent = "NA" Then
                        Points.Text = "3"
                    End If
                    If OMContinent = "SA" Then
                        Points.Text = "3"
                    End If
                    If OMContinent = "EU" Then
                        Points.Text = "3"
                    End If
                    If OMContinent = "OC" Then
                        Points.Text = "3"
                    End If
                    If OMContinent = "AF" Then
                        Points.Text = "3"
                    End If
                    If PFXX = OMPFX Then
                        Points.Text = "1"
                    End If
                End If
            End If
            ' On 15M, an AS station gets 3 for an NA contact and 1 for an AS contact.
            If OMbands = "15M" Then
                If Continentx1 = "AS" Then
                    If OMContinent = "NA" Then
                        Points.Text = "3"
                    End If
                    If OMContinent = "SA" Then
                        Points.Text = "3"
                    End If
                    If OMContinent = "EU" Then
                        Points.Text = "3"
                    End If
                    If OMContinent = "OC" Then
                        Points.Text = "3"
                    End If
                    If OMContinent = "AS" Then
                        Points.Text = "1"
                    End If
                    If OMContinent = "AF" Then
                        Points.Text = "3"
                    End If
                    If PFXX = OMPFX Then
                        Points.Text = "1"
                    End If
                End If
            End If
            ' On 10M the values are the same as on 20M. A band text other than the six listed
            ' bands matches none of these tables.
            If OMbands = "10M" Then
                If Continentx1 = "AS" Then
                    If OMContinent = "NA" Then
                        Points.Text = "3"
                    End If
                    If OMContinent = "AS" Then
                        Points.Text = "1"
                    End If
                    If OMContinent = "SA" Then
                        Points.Text = "3"
                    End If
                    If OMContinent = "EU" Then
                        Points.Text = "3"
                    End If
                    If OMContinent = "OC" Then
                        Points.Text = "3"
                    End If
                    If OMContinent = "AF" Then
                        Points.Text = "3"
                    End If
                    If PFXX = OMPFX Then
                        Points.Text = "1"
                    End If
                End If
            End If

            ' Continentx1 EU on 160M: an EU contact gets 2 and a contact on another continent gets
            ' 6.
            If OMbands = "160M" Then
                If Continentx1 = "EU" Then
                    If OMContinent = "EU" Then
                        Points.Text = "2"
                    End If
                    If OMContinent = "NA" Then
                        Points.Text = "6"
                    End If
                    If OMContinent = "SA" Then
                        Points.Text = "6"
                    End If
                    If OMContinent = "AS" Then
                        Points.Text = "6"
                    End If
                    If OMContinent = "OC" Then
                        Points.Text = "6"
                    End If
                    If OMContinent = "AF" Then
                        Points.Text = "6"
                    End If
                    If PFXX = OMPFX Then
                        Points.Text = "1"
                    End If
                End If
            End If
            If OMbands = "80M" Then
                If Continentx1 = "EU" Then
                    If OMContinent = "EU" Then
                        Points.Text = "2"
                    End If
                    If OMContinent = "NA" Then
                        Points.Text = "6"
                    End If
                    If OMContinent = "SA" Then
                        Points.Text = "6"
                    End If
                    If OMContinent = "AS" Then
                        Points.Text = "6"
                    End If
                    If OMContinent = "OC" Then
                        Points.Text = "6"
                    End If
                    If OMContinent = "AF" Then
                        Points.Text = "6"
                    End If
                    If PFXX = OMPFX Then
                        Points.Text = "1"
                    End If
                End If
            End If
            ' Example: an EU station on 40M gets 6 for an AF contact and 2 for an EU contact, or 1
            ' for either if PFXX equals OMPFX.
            If OMbands = "40M" Then
                If Continentx1 = "EU" Then
                    If OMContinent = "NA" Then
                        Points.Text = "6"
                    End If
                    If OMContinent = "SA" Then
                        Points.Text = "6"
                    End If
                    If OMContinent = "AS" Then
                        Points.Text = "6"
                    End If
                    If OMContinent = "EU" Then
                        Points.Text = "2"
                    End If
                    If OMContinent = "OC" Then
                        Points.Text = "6"
                    End If
                    If OMContinent = "AF" Then
                        Points.Text = "6"
                    End If
                    If PFXX = OMPFX Then
                        Points.Text = "1"
                    End If
                End If
            End If
            ' On 20M an EU station gets 1 for an EU contact and 3 for the other five codes.
            If OMbands = "20M" Then
                If Continentx1 = "EU" Then
                    If OMContinent = "EU" Then
                        Points.Text = "1"
                    End If
                    If OMContinent = "NA" Then
                        Points.Text = "3"
                    End If
                    If OMContinent = "SA" Then
                        Points.Text = "3"
                    End If
                    If OMContinent = "AS" Then
                        Points.Text = "3"
                    End If
                    If OMContinent = "OC" Then
                        Points.Text = "3"
                    End If
                    If OMContinent = "AF" Then
                        Points.Text = "3"
                    End If
                    If PFXX = OMPFX Then
                        Points.Text = "1"
                    End If
                End If
            End If
            If OMbands = "15M" Then
                If Continentx1 = "EU" Then
                    If OMContinent = "NA" Then
                        Points.Text = "3"
                    End If
                    If OMContinent = "SA" Then
                        Points.Text = "3"
                    End If
                    If OMContinent = "AS" Then
                        Points.Text = "3"
                    End If
                    If OMContinent = "OC" Then
                        Points.Text = "3"
                    End If
                    If OMContinent = "EU" Then
                        Points.Text = "1"
                    End If
                    If OMContinent = "AF" Then
                        Points.Text = "3"
                    End If
                    If PFXX = OMPFX Then
                        Points.Text = "1"
                    End If
                End If
            End If
            If OMbands = "10M" Then
                If Continentx1 = "EU" Then
                    If OMContinent = "NA" Then
                        Points.Text = "3"
                    End If
                    If OMContinent = "EU" Then
                        Points.Text = "1"
                    End If
                    If OMContinent = "SA" Then
                        Points.Text = "3"
                    End If
                    If OMContinent = "AS" Then
                        Points.Text = "3"
                    End If
                    If OMContinent = "OC" Then
                        Points.Text = "3"
                    End If
                    If OMContinent = "AF" Then
                        Points.Text = "3"
                    End If
                    If PFXX = OMPFX Then
                        Points.Text = "1"
                    End If
                End If
            End If

            ' NA is the one continent whose same-continent contacts score 4 on the low bands and 2
            ' on the high ones. For AS, EU, SA, OC and AF the same-continent values are 2 and 1.
            If OMbands = "160M" Then
                ' On 160M an NA station gets 4 for an NA contact and 6 for the other five codes.
                ' The prefix test still turns either value into 1.
                If Continentx1 = "NA" Then
                    If OMContinent = "NA" Then
                        Points.Text = "4"
                    End If
                    If OMContinent = "EU" Then
                        Points.Text = "6"
                    End If
                    If OMContinent = "SA" Then
                        Points.Text = "6"
                    End If
                    If OMContinent = "AS" Then
                        Points.Text = "6"
                    End If
                    If OMContinent = "OC" Then
                        Points.Text = "6"
                    End If
                    If OMContinent = "AF" Then
                        Points.Text = "6"
                    End If
                    If PFXX = OMPFX Then
                        Points.Text = "1"
                    End If
                End If
            End If

            If OMbands = "80M" Then
                If Continentx1 = "NA" Then
                    If OMContinent = "NA" Then
                        Points.Text = "4"
                    End If
                    If OMContinent = "EU" Then
                        Points.Text = "6"
                    End If
                    If OMContinent = "SA" Then
                        Points.Text = "6"
                    End If
                    If OMContinent = "AS" Then
                        Points.Text = "6"
                    End If
                    If OMContinent = "OC" Then
                        Points.Text = "6"
                    End If
                    If OMContinent = "AF" Then
                        Points.Text = "6"
                    End If
                    If PFXX = OMPFX Then
                        Points.Text = "1"
                    End If
                End If
            End If
            ' On 40M the NA-to-NA value is 4, as on 160M and 80M.
            If OMbands = "40M" Then
                If Continentx1 = "NA" Then
                    If OMContinent = "EU" Then
                        Points.Text = "6"
                    End If
                    If OMContinent = "SA" Then
                        Points.Text = "6"
                    End If
                    If OMContinent = "AS" Then
                        Points.Text = "6"
                    End If
                    If OMContinent = "NA" Then
                        Points.Text = "4"
                    End If
                    If OMContinent = "OC" Then
                        Points.Text = "6"
                    End If
                    If OMContinent = "AF" Then
                        Points.Text = "6"
                    End If
                    If PFXX = OMPFX Then
                        Points.Text = "1"
                    End If
                End If
            End If
            ' On 20M an NA contact gets 2 instead of 4. Contacts on other continents get 3.
            If OMbands = "20M" Then
                If Continentx1 = "NA" Then
                    If OMContinent = "NA" Then
                        Points.Text = "2"
                    End If
                    If OMContinent = "EU" Then
                        Points.Text = "3"
                    End If
                    If OMContinent = "SA" Then
                        Points.Text = "3"
                    End If
                    If OMContinent = "AS" Then
                        Points.Text = "3"
                    End If
                    If OMContinent = "OC" Then
                        Points.Text = "3"
                    End If
                    If OMContinent = "AF" Then
                        Points.Text = "3"
                    End If
                    If PFXX = OMPFX Then
                        Points.Text = "1"
                    End If
                End If
            End If
            If OMbands = "15M" Then
                If Continentx1 = "NA" Then
                    If OMContinent = "EU" Then
                        Points.Text = "3"
                    End If
                    If OMContinent = "SA" Then
                        Points.Text = "3"
                    End If
                    If OMContinent = "AS" Then
                        Points.Text = "3"
                    End If
                    If OMContinent = "OC" Then
                        Points.Text = "3"
                    End If
                    If OMContinent = "NA" Then
                        Points.Text = "2"
                    End If
                    If OMContinent = "AF" Then
                        Points.Text = "3"
                    End If
                    If PFXX = OMPFX Then
                        Points.Text = "1"
                    End If
                End If
            End If
            If OMbands = "10M" Then
                If Continentx1 = "NA" Then
                    If OMContinent = "EU" Then
                        Points.Text = "3"
                    End If
                    If OMContinent = "NA" Then
                        Points.Text = "2"
                    End If
                    If OMContinent = "SA" Then
                        Points.Text = "3"
                    End If
                    If OMContinent = "AS" Then
                        Points.Text = "3"
                    End If
                    If OMContinent = "OC" Then
                        Points.Text = "3"
                    End If
                    If OMContinent = "AF" Then
                        Points.Text = "3"
                    End If
                    If PFXX = OMPFX Then
                        Points.Text = "1"
                    End If
                End If
            End If

            ' Continentx1 SA follows the shared pattern: 2 for the same continent and 6 for others
            ' on the low bands. Example: an SA contact on 80M gets 2.
            If OMbands = "160M" Then
                If Continentx1 = "SA" Then
                    If OMContinent = "SA" Then
                        Points.Text = "2"
                    End If
                    If OMContinent = "EU" Then
                        Points.Text = "6"
                    End If
                    If OMContinent = "NA" Then
                        Points.Text = "6"
                    End If
                    If OMContinent = "AS" Then
                        Points.Text = "6"
                    End If
                    If OMContinent = "OC" Then
                        Points.Text = "6"
                    End If
                    If OMContinent = "AF" Then
                        Points.Text = "6"
                    End If
                    If PFXX = OMPFX Then
                        Points.Text = "1"
                    End If
                End If
            End If
            If OMbands = "80M" Then
                If Continentx1 = "SA" Then
                    If OMContinent = "SA" Then
                        Points.Text = "2"
                    End If
                    If OMContinent = "EU" Then
                        Points.Text = "6"
                    End If
                    If OMContinent = "NA" Then
                        Points.Text = "6"
                    End If
                    If OMContinent = "AS" Then
                        Points.Text = "6"
                    End If
                    If OMContinent = "OC" Then
                        Points.Text = "6"
                    End If
                    If OMContinent = "AF" Then
                        Points.Text = "6"
                    End If
                    If PFXX = OMPFX Then
                        Points.Text = "1"
                    End If
                End If
            End If
            If OMbands = "40M" Then
                If Continentx1 = "SA" Then
                    If OMContinent = "EU" Then
                        Points.Text = "6"
                    End If
                    If OMContinent = "NA" Then
                        Points.Text = "6"
                    End If
                    If OMContinent = "AS" Then
                        Points.Text = "6"
                    End If
                    If OMContinent = "SA" Then
                        Points.Text = "2"
                    End If
                    If OMContinent = "OC" Then
                        Points.Text = "6"
                    End If
                    If OMContinent = "AF" Then
                        Points.Text = "6"
                    End If
                    If PFXX = OMPFX Then
                        Points.Text = "1"
                    End If
                End If
            End If
            ' On 20M an SA station gets 1 for an SA contact and 3 for an NA contact.
            If OMbands = "20M" Then
                If Continentx1 = "SA" Then
                    If OMContinent = "SA" Then
                        Points.Text = "1"
                    End If
                    If OMContinent = "EU" Then
                        Points.Text = "3"
                    End If
                    If OMContinent = "NA" Then
                        Points.Text = "3"
                    End If
                    If OMContinent = "AS" Then
                        Points.Text = "3"
                    End If
                    If OMContinent = "OC" Then
                        Points.Text = "3"
                    End If
                    If OMContinent = "AF" Then
                        Points.Text = "3"
                    End If
                    If PFXX = OMPFX Then
                        Points.Text = "1"
                    End If
                End If
            End If
            If OMbands = "15M" Then
                If Continentx1 = "SA" Then
                    If OMContinent = "EU" Then
                        Points.Text = "3"
                    End If
                    If OMContinent = "NA" Then
                        Points.Text = "3"
                    End If
                    If OMContinent = "AS" Then
                        Points.Text = "3"
                    End If
                    If OMContinent = "OC" Then
                        Points.Text = "3"
                    End If
                    If OMContinent = "SA" Then
                        Points.Text = "1"
                    End If
                    If OMContinent = "AF" Then
                        Points.Text = "3"
                    End If
                    If PFXX = OMPFX Then
                        Points.Text = "1"
                    End If
                End If
            End If
            If OMbands = "10M" Then
                If Continentx1 = "SA" Then
                    If OMContinent = "EU" Then
                        Points.Text = "3"
                    End If
                    If OMContinent = "SA" Then
                        Points.Text = "1"
                    End If
                    If OMContinent = "NA" Then
                        Points.Text = "3"
                    End If
                    If OMContinent = "AS" Then
                        Points.Text = "3"
                    End If
                    If OMContinent = "OC" Then
                        Points.Text = "3"
                    End If
                    If OMContinent = "AF" Then
                        Points.Text = "3"
                    End If
                    If PFXX = OMPFX Then
                        Points.Text = "1"
                    End If
                End If
            End If

            ' Continentx1 OC on 160M: an OC contact gets 2 and an EU contact gets 6.
            If OMbands = "160M" Then
                If Continentx1 = "OC" Then
                    If OMContinent = "OC" Then
                        Points.Text = "2"
                    End If
                    If OMContinent = "EU" Then
                        Points.Text = "6"
                    End If
                    If OMContinent = "NA" Then
                        Points.Text = "6"
                    End If
                    If OMContinent = "AS" Then
                        Points.Text = "6"
                    End If
                    If OMContinent = "SA" Then
                        Points.Text = "6"
                    End If
                    If OMContinent = "AF" Then
                        Points.Text = "6"
                    End If
                    If PFXX = OMPFX Then
                        Points.Text = "1"
                    End If
                End If
            End If
            If OMbands = "80M" Then
                If Continentx1 = "OC" Then
                    If OMContinent = "OC" Then
                        Points.Text = "2"
                    End If
                    If OMContinent = "EU" Then
                        Points.Text = "6"
                    End If
                    If OMContinent = "NA" Then
                        Points.Text = "6"
                    End If
                    If OMContinent = "AS" Then
                        Points.Text = "6"
                    End If
                    If OMContinent = "SA" Then
                        Points.Text = "6"
                    End If
                    If OMContinent = "AF" Then
                        Points.Text = "6"
                    End If
                    If PFXX = OMPFX Then
                        Points.Text = "1"
                    End If
                End If
            End If
            If OMbands = "40M" Then
                If Continentx1 = "OC" Then
                    If OMContinent = "EU" Then
                        Points.Text = "6"
                    End If
                    If OMContinent = "NA" Then
                        Points.Text = "6"
                    End If
                    If OMContinent = "AS" Then
                        Points.Text = "6"
                    End If
                    If OMContinent = "OC" Then
                        Points.Text = "2"
                    End If
                    If OMContinent = "SA" Then
                        Points.Text = "6"
                    End If
                    If OMContinent = "AF" Then
                        Points.Text = "6"
                    End If
                    If PFXX = OMPFX Then
                        Points.Text = "1"
                    End If
                End If
            End If
            ' On 20M an OC station gets 1 for an OC contact and 3 for the other five codes.
            If OMbands = "20M" Then
                If Continentx1 = "OC" Then
                    If OMContinent = "OC" Then
                        Points.Text = "1"
                    End If
                    If OMContinent = "EU" Then
                        Points.Text = "3"
                    End If
                    If OMContinent = "NA" Then
                        Points.Text = "3"
                    End If
                    If OMContinent = "AS" Then
                        Points.Text = "3"
                    End If
                    If OMContinent = "SA" Then
                        Points.Text = "3"
                    End If
                    If OMContinent = "AF" Then
                        Points.Text = "3"
                    End If
                    If PFXX = OMPFX Then
                        Points.Text = "1"
                    End If
                End If
            End If
            If OMbands = "15M" Then
                If Continentx1 = "OC" Then
                    If OMContinent = "EU" Then
                        Points.Text = "3"
                    End If
                    If OMContinent = "NA" Then
                        Points.Text = "3"
                    End If
                    If OMContinent = "AS" Then
                        Points.Text = "3"
                    End If
                    If OMContinent = "SA" Then
                        Points.Text = "3"
                    End If
                    If OMContinent = "OC" Then
                        Points.Text = "1"
                    End If
                    If OMContinent = "AF" Then
                        Points.Text = "3"
                    End If
                    If PFXX = OMPFX Then
                        Points.Text = "1"
                    End If
                End If
            End If
            If OMbands = "10M" Then
                If Continentx1 = "OC" Then
                    If OMContinent = "EU" Then
                        Points.Text = "3"
                    End If
                    If OMContinent = "OC" Then
                        Points.Text = "1"
                    End If
                    If OMContinent = "NA" Then
                        Points.Text = "3"
                    End If
                    If OMContinent = "AS" Then
                        Points.Text = "3"
                    End If
                    If OMContinent = "SA" Then
                        Points.Text = "3"
                    End If
                    If OMContinent = "AF" Then
                        Points.Text = "3"
                    End If
                    If PFXX = OMPFX Then
                        Points.Text = "1"
                    End If
                End If
            End If

            ' Continentx1 AF on 160M: an AF contact gets 2 and an NA contact gets 6.
            If OMbands = "160M" Then
                If Continentx1 = "AF" Then
                    If OMContinent = "AF" Then
                        Points.Text = "2"
                    End If
                    If OMContinent = "EU" Then
                        Points.Text = "6"
                    End If
                    If OMContinent = "NA" Then
                        Points.Text = "6"
                    End If
                    If OMContinent = "AS" Then
                        Points.Text = "6"
                    End If
                    If OMContinent = "SA" Then
                        Points.Text = "6"
                    End If
                    If OMContinent = "OC" Then
                        Points.Text = "6"
                    End If
                    If PFXX = OMPFX Then
                        Points.Text = "1"
                    End If
                End If
            End If
            If OMbands = "80M" Then
                If Continentx1 = "AF" Then
                    If OMContinent = "AF" Then
                        Points.Text = "2"
                    End If
                    If OMContinent = "EU" Then
                        Points.Text = "6"
                    End If
                    If OMContinent = "NA" Then
                        Points.Text = "6"
                    End If
                    If OMContinent = "AS" Then
                        Points.Text = "6"
                    End If
                    If OMContinent = "SA" Then
                        Points.Text = "6"
                    End If
                    If OMContinent = "OC" Then
                        Points.Text = "6"
                    End If
                    If PFXX = OMPFX Then
                        Points.Text = "1"
                    End If
                End If
            End If
            If OMbands = "40M" Then
                If Continentx1 = "AF" Then
                    If OMContinent = "EU" Then
                        Points.Text = "6"
                    End If
                    If OMContinent = "NA" Then
                        Points.Text = "6"
                    End If
                    If OMContinent = "AS" Then
                        Points.Text = "6"
                    End If
                    If OMContinent = "AF" Then
                        Points.Text = "2"
                    End If
                    If OMContinent = "SA" Then
                        Points.Text = "6"
                    End If
                    If OMContinent = "OC" Then
                        Points.Text = "6"
                    End If
                    If PFXX = OMPFX Then
                        Points.Text = "1"
                    End If
                End If
            End If
            ' On 20M an AF station gets 1 for an AF contact and 3 for an OC contact.
            If OMbands = "20M" Then
                If Continentx1 = "AF" Then
                    If OMContinent = "AF" Then
                        Points.Text = "1"
                    End If
                    If OMContinent = "EU" Then
                        Points.Text = "3"
                    End If
                    If OMContinent = "NA" Then
                        Points.Text = "3"
                    End If
                    If OMContinent = "AS" Then
                        Points.Text = "3"
                    End If
                    If OMContinent = "SA" Then
                        Points.Text = "3"
                    End If
                    If OMContinent = "OC" Then
                        Points.Text = "3"
                    End If
                    If PFXX = OMPFX Then
                        Points.Text = "1"
                    End If
                End If
            End If
            If OMbands = "15M" Then
                If Continentx1 = "AF" Then
                    If OMContinent = "EU" Then
                        Points.Text = "3"
                    End If
                    If OMContinent = "NA" Then
                        Points.Text = "3"
                    End If
                    If OMContinent = "AS" Then
                        Points.Text = "3"
                    End If
                    If OMContinent = "SA" Then
                        Points.Text = "3"
                    End If
                    If OMContinent = "AF" Then
                        Points.Text = "1"
                    End If
                    If OMContinent = "OC" Then
                        Points.Text = "3"
                    End If
                    If PFXX = OMPFX Then
                        Points.Text = "1"
                    End If
                End If
            End If
            ' 10M for Continentx1 AF is the last table. If Continentx1 holds none of the six
            ' codes, no WPX table runs, and Points keeps its value from before the call.
            If OMbands = "10M" Then
                If Continentx1 = "AF" Then
                    If OMContinent = "EU" Then
                        Points.Text = "3"
                    End If
                    If OMContinent = "AF" Then
                        Points.Text = "1"
                    End If
                    If OMContinent = "NA" Then
                        Points.Text = "3"
                    End If
                    If OMContinent = "AS" Then
                        Points.Text = "3"
                    End If
                    If OMContinent = "SA" Then
                        Points.Text = "3"
                    End If
                    If OMContinent = "OC" Then
                        Points.Text = "3"
                    End If
                    If PFXX = OMPFX Then
                        ' This is the last points assignment of the method. After it, End Using
                        ' closes the connection that was opened at the top.
                        Points.Text = "1"
                    End If
                End If
            End If

        End If

        End Using

    End Sub

End Class
