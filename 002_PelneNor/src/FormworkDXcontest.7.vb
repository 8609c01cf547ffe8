Partial Public Class FormworkDXcontest
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Recomputes points and multiplier flags for the contact on the form, using the contest named
    ''' in contestnx. Each contest block writes Points.Text through a run of separate If statements,
    ''' so when several rules match, the last one wins, and moving a rule changes the score. Points
    ''' is not cleared on entry. When no rule matches, for example an unlisted band or a continent
    ''' code other than AS, NA, SA, EU, OC or AF, Points keeps the value from the previous contact.
    ''' The multiplier lookups may Exit Sub early. That only ends the method, because the later
    ''' blocks test other contest names.
    ''' </summary>
    Private Sub Checkstatus1contest()
        ' The scoring rules compare these copies, taken once on entry. They must hold exactly the
        ' codes used below, such as EU or 160M, with no extra spaces.
        OMContinent = ContinentMEBox.Text
        ' OMPFX is the copy that the All Asian, CQ WW, 160-meter and Ukrainian rules compare with
        ' PFXX, and that the Baltic list checks. The country flag near the top reads prfxBox.Text
        ' directly instead. Both give the same text during this call, because nothing here writes
        ' to prfxBox.
        OMPFX = prfxBox.Text
        ' OMbands is read only by the All Asian and OK DX band rows. Every SQL lookup passes
        ' bands.Text itself. So a change to how the band is read must be made in both places, or
        ' scoring and multiplier counts could use different bands.
        OMbands = bands.Text
        ' OMcountry is used by the country lookups and by the Canada, United States and Ukraine
        ' tests. Its text must therefore match both the country column stored in DBqsos and
        ' literal names such as Canada written further down.
        OMcountry = countryMEBox.Text

        ' Each contest log is a separate SQLite file. It sits in a folder named by
        ' AllMod.strcallbk and is named DB followed by bklogcontest, so bklogcontest 7 opens
        ' DB7.s3db. All multiplier counts below come only from that file.
        Using DX As New SQLite.SQLiteConnection(String.Format("Data Source= C:\BKHAMLOG\contest\{0}\DB{1}.s3db", AllMod.strcallbk, bklogcontest))
        ' A connection created with New starts Closed, so on this path the Open call always runs.
        ' The connection lives until End Using at the bottom. That disposal also happens on each
        ' Exit Sub and after the GoTo jumps, because every label sits inside this Using.
        If DX.State = ConnectionState.Open Then
        Else
            ' Every query below runs on this one connection and expects a DBqsos table in the
            ' file.
            DX.Open()
        End If


        ' Country multiplier: a country is new when the log holds no QSO with that country on this
        ' band. For this contest the mode in sMODECUSB must also match, so the same country worked
        ' in another mode still counts as new.
        If contestnx = "TRC DX Contest (Thracian Rose Club)" Then
            ' COUNT(*) always returns one row holding one number, so ExecuteScalar gives zero, not
            ' an empty result, when nothing matches. Parameters are bound by name, so the
            ' AddWithValue calls need not follow the order of the placeholders in the SQL.
            Using commandn = New System.Data.SQLite.SQLiteCommand("SELECT COUNT(*) FROM DBqsos WHERE mode=@mode AND country = @country AND Band = @Band", DX)
                ' sMODECUSB is not read from a control here. The count therefore reflects whatever
                ' mode value the form last stored in it before this method was called.
                commandn.Parameters.AddWithValue("mode", sMODECUSB)
                commandn.Parameters.AddWithValue("Band", bands.Text)
                commandn.Parameters.AddWithValue("country", OMcountry)
                ' rowCount4 is a field rather than a local, so after the call it still holds the
                ' country count from whichever branch ran. ExecuteScalar returns the count as an
                ' Object, and Convert.ToInt32 turns it into an Integer for the zero test.
                rowCount4 = Convert.ToInt32(commandn.ExecuteScalar)
                ' A zero count means not yet worked under these conditions. The prefix is then
                ' shown on Multi as the new multiplier.
                If rowCount4 <> 0 Then
                    ' Hiding Multi leaves its old text and colour in place. The next new country
                    ' overwrites both on the Else path.
                    Multi.Visible = False
                Else
                    Multi.Visible = True
                    ' The flag shows the prefix text rather than OMcountry, so a new country
                    ' appears as its prefix and not as the country name that was counted.
                    Multi.Text = prfxBox.Text
                    ' SystemColors.Info is the system tooltip background. This colour follows the
                    ' Windows theme, unlike the fixed yellow used for Multi22 further down.
                    Multi.BackColor = SystemColors.Info
                End If
            End Using
        ElseIf contestnx = "Ukrainian DX Contest" Then
            ' Mode is not part of this check. A country worked in any mode on this band counts as
            ' worked.
            Using commandn = New System.Data.SQLite.SQLiteCommand("SELECT COUNT(*) FROM DBqsos WHERE country = @country AND Band = @Band", DX)
                ' This is the same count with only two conditions. Example: a country worked on
                ' 20M in CW makes a 20M SSB contact with it not new here, while the TRC branch
                ' would still flag it because mode differs.
                commandn.Parameters.AddWithValue("country", OMcountry)
                commandn.Parameters.AddWithValue("Band", bands.Text)
                rowCount4 = Convert.ToInt32(commandn.ExecuteScalar)
                If rowCount4 <> 0 Then
                    ' Both the TRC and the Ukrainian branches toggle Visible. In those two
                    ' contests Multi is therefore seen only while the current contact is a new
                    ' country.
                    Multi.Visible = False
                Else
                    Multi.Visible = True
                    Multi.Text = prfxBox.Text
                    Multi.BackColor = SystemColors.Info
                End If
            End Using
        Else

            ' Unlike the two branches above, this path never changes Multi.Visible. When the
            ' country is already worked it only clears the text and leaves BackColor as it was.
            Using commandn = New System.Data.SQLite.SQLiteCommand("SELECT COUNT(*) FROM DBqsos WHERE country = @country AND Band = @Band", DX)
                ' This branch serves every contest name not tested just above: All Asian, CQ WW,
                ' Baltic, Canada, the 160-meter and OK DX contests, and any name this method does
                ' not know.
                commandn.Parameters.AddWithValue("Band", bands.Text)
                commandn.Parameters.AddWithValue("country", OMcountry)
                rowCount4 = Convert.ToInt32(commandn.ExecuteScalar)
                If rowCount4 <> 0 Then
                    Multi.Text = String.Empty
                Else
                    ' Visible is not set on this path. The prefix is seen only if Multi is already
                    ' visible when this runs.
                    Multi.Text = prfxBox.Text
                    Multi.BackColor = SystemColors.Info
                End If

            End Using

        End If


        '.......................... All Asian DX Contest  ..................

        If contestnx = "All Asian DX Contest SSB" Or contestnx = "All Asian DX Contest CW" Then

            ' Points depend on band as well as continents. When Continentx1 is AS, another AS
            ' station scores 3 on 160M, 2 on 80M and 10M, and 1 on 40M to 15M. Any other continent
            ' scores 9, 6, 3 and 6 on those same band groups. When Continentx1 is not AS, only a
            ' contact with an AS station scores.
            Label24.Visible = False

            ' From here on, each row tests continent and band together, so for known codes and
            ' bands only one row matches. The exception is the prefix test that follows. No
            ' database lookup or Multi22 flag exists for this contest beyond the country check at
            ' the top.
            If Continentx1 = "AS" And OMContinent = "AS" And OMbands = "160M" Then Points.Text = "3"
            ' This empties Points when the prefixes are equal, but any later band row that matches
            ' overwrites it. The empty result only stands where no later row matches, which for
            ' two AS stations is 160M. Example: Continentx1 AS, OMContinent AS, equal prefixes on
            ' 80M scores 2, not empty.
            If PFXX = OMPFX Then Points.Text = String.Empty

            ' The 160M rows for an AS Continentx1 against any other continent all give 9. Example:
            ' AS to EU on 160M gives 9 even with equal prefixes, because the prefix test already
            ' ran and this row overwrites its empty result.
            If Continentx1 = "AS" And OMContinent = "NA" And OMbands = "160M" Then Points.Text = "9"
            If Continentx1 = "AS" And OMContinent = "SA" And OMbands = "160M" Then Points.Text = "9"
            If Continentx1 = "AS" And OMContinent = "EU" And OMbands = "160M" Then Points.Text = "9"
            If Continentx1 = "AS" And OMContinent = "OC" And OMbands = "160M" Then Points.Text = "9"
            If Continentx1 = "AS" And OMContinent = "AF" And OMbands = "160M" Then Points.Text = "9"

            ' The 80M rows give 2 within AS and 6 for any other continent. Example: AS to NA on
            ' 80M gives 6.
            If Continentx1 = "AS" And OMContinent = "AS" And OMbands = "80M" Then Points.Text = "2"
            If Continentx1 = "AS" And OMContinent = "NA" And OMbands = "80M" Then Points.Text = "6"
            If Continentx1 = "AS" And OMContinent = "SA" And OMbands = "80M" Then Points.Text = "6"
            If Continentx1 = "AS" And OMContinent = "EU" And OMbands = "80M" Then Points.Text = "6"
            If Continentx1 = "AS" And OMContinent = "OC" And OMbands = "80M" Then Points.Text = "6"
            If Continentx1 = "AS" And OMContinent = "AF" And OMbands = "80M" Then Points.Text = "6"

            ' On 40M, 20M and 15M an AS Continentx1 scores 1 within AS and 3 elsewhere. The order
            ' of rows inside each band group does not matter, because only one OMContinent can
            ' match. Example: AS to EU on 20M gives 3.
            If Continentx1 = "AS" And OMContinent = "NA" And OMbands = "40M" Then Points.Text = "3"
            If Continentx1 = "AS" And OMContinent = "SA" And OMbands = "40M" Then Points.Text = "3"
            If Continentx1 = "AS" And OMContinent = "EU" And OMbands = "40M" Then Points.Text = "3"
            If Continentx1 = "AS" And OMContinent = "AS" And OMbands = "40M" Then Points.Text = "1"
            If Continentx1 = "AS" And OMContinent = "OC" And OMbands = "40M" Then Points.Text = "3"
            If Continentx1 = "AS" And OMContinent = "AF" And OMbands = "40M" Then Points.Text = "3"

            If Continentx1 = "AS" And OMContinent = "AS" And OMbands = "20M" Then Points.Text = "1"
            If Continentx1 = "AS" And OMContinent = "NA" And OMbands = "20M" Then Points.Text = "3"
            If Continentx1 = "AS" And OMContinent = "SA" And OMbands = "20M" Then Points.Text = "3"
            If Continentx1 = "AS" And OMContinent = "EU" And OMbands = "20M" Then Points.Text = "3"
            If Continentx1 = "AS" And OMContinent = "OC" And OMbands = "20M" Then Points.Text = "3"
            If Continentx1 = "AS" And OMContinent = "AF" And OMbands = "20M" Then Points.Text = "3"

            If Continentx1 = "AS" And OMContinent = "NA" And OMbands = "15M" Then Points.Text = "3"
            If Continentx1 = "AS" And OMContinent = "SA" And OMbands = "15M" Then Points.Text = "3"
            If Continentx1 = "AS" And OMContinent = "EU" And OMbands = "15M" Then Points.Text = "3"
            If Continentx1 = "AS" And OMContinent = "OC" And OMbands = "15M" Then Points.Text = "3"
            If Continentx1 = "AS" And OMContinent = "AS" And OMbands = "15M" Then Points.Text = "1"
            If Continentx1 = "AS" And OMContinent = "AF" And OMbands = "15M" Then Points.Text = "3"

            ' The 10M rows repeat the 80M values, 2 within AS and 6 elsewhere. A band text such as
            ' 12M or 6M matches none of these rows, so for an AS Continentx1 Points keeps its
            ' earlier value, or is empty after the prefix test.
            If Continentx1 = "AS" And OMContinent = "NA" And OMbands = "10M" Then Points.Text = "6"
            If Continentx1 = "AS" And OMContinent = "AS" And OMbands = "10M" Then Points.Text = "2"
            If Continentx1 = "AS" And OMContinent = "SA" And OMbands = "10M" Then Points.Text = "6"
            If Continentx1 = "AS" And OMContinent = "EU" And OMbands = "10M" Then Points.Text = "6"
            If Continentx1 = "AS" And OMContinent = "OC" And OMbands = "10M" Then Points.Text = "6"
            If Continentx1 = "AS" And OMContinent = "AF" And OMbands = "10M" Then Points.Text = "6"

            ' When Continentx1 is not AS, an AS station scores 3, 2, 1, 1, 1 and 2 from 160M down
            ' to 10M. A band outside these six leaves Points unchanged.
            If Continentx1 = "NA" And OMContinent = "AS" And OMbands = "160M" Then Points.Text = "3"
            ' These AS rows and the NA empty rows that follow never both match, because one set
            ' needs OMContinent AS and the other a non-AS OMContinent. Example: NA to AS on 80M
            ' gives 2.
            If Continentx1 = "NA" And OMContinent = "AS" And OMbands = "80M" Then Points.Text = "2"
            If Continentx1 = "NA" And OMContinent = "AS" And OMbands = "40M" Then Points.Text = "1"
            If Continentx1 = "NA" And OMContinent = "AS" And OMbands = "20M" Then Points.Text = "1"
            If Continentx1 = "NA" And OMContinent = "AS" And OMbands = "15M" Then Points.Text = "1"
            If Continentx1 = "NA" And OMContinent = "AS" And OMbands = "10M" Then Points.Text = "2"

            ' For any pair where neither side is AS, Points is emptied on every band, so such a
            ' contact is worth nothing.
            If Continentx1 = "NA" And OMContinent = "NA" Then Points.Text = String.Empty
            ' The empty rows ignore the band, so an NA to SA contact ends with an empty Points on
            ' 20M and on 160M alike.
            If Continentx1 = "NA" And OMContinent = "SA" Then Points.Text = String.Empty
            If Continentx1 = "NA" And OMContinent = "EU" Then Points.Text = String.Empty
            If Continentx1 = "NA" And OMContinent = "OC" Then Points.Text = String.Empty
            If Continentx1 = "NA" And OMContinent = "AF" Then Points.Text = String.Empty

            ' SA uses the same six AS values as NA. Example: SA to AS on 15M gives 1.
            If Continentx1 = "SA" And OMContinent = "AS" And OMbands = "160M" Then Points.Text = "3"
            If Continentx1 = "SA" And OMContinent = "AS" And OMbands = "80M" Then Points.Text = "2"
            If Continentx1 = "SA" And OMContinent = "AS" And OMbands = "40M" Then Points.Text = "1"
            If Continentx1 = "SA" And OMContinent = "AS" And OMbands = "20M" Then Points.Text = "1"
            If Continentx1 = "SA" And OMContinent = "AS" And OMbands = "15M" Then Points.Text = "1"
            If Continentx1 = "SA" And OMContinent = "AS" And OMbands = "10M" Then Points.Text = "2"

            ' These five rows cover every non-AS continent code. For an SA Continentx1, only an AS
            ' contact can keep a number.
            If Continentx1 = "SA" And OMContinent = "NA" Then Points.Text = String.Empty
            If Continentx1 = "SA" And OMContinent = "SA" Then Points.Text = String.Empty
            If Continentx1 = "SA" And OMContinent = "EU" Then Points.Text = String.Empty
            If Continentx1 = "SA" And OMContinent = "OC" Then Points.Text = String.Empty
            If Continentx1 = "SA" And OMContinent = "AF" Then Points.Text = String.Empty

            ' Example: Continentx1 EU and OMContinent AS on 40M match only this group's 40M row
            ' and give 1. On 160M the same pair gives 3.
            If Continentx1 = "EU" And OMContinent = "AS" And OMbands = "160M" Then Points.Text = "3"
            If Continentx1 = "EU" And OMContinent = "AS" And OMbands = "80M" Then Points.Text = "2"
            If Continentx1 = "EU" And OMContinent = "AS" And OMbands = "40M" Then Points.Text = "1"
            If Continentx1 = "EU" And OMContinent = "AS" And OMbands = "20M" Then Points.Text = "1"
            If Continentx1 = "EU" And OMContinent = "AS" And OMbands = "15M" Then Points.Text = "1"
            If Continentx1 = "EU" And OMContinent = "AS" And OMbands = "10M" Then Points.Text = "2"

            ' These empty rows do not depend on PFXX. An EU to EU contact is worth nothing whether
            ' or not the prefixes are equal.
            If Continentx1 = "EU" And OMContinent = "NA" Then Points.Text = String.Empty
            If Continentx1 = "EU" And OMContinent = "SA" Then Points.Text = String.Empty
            If Continentx1 = "EU" And OMContinent = "EU" Then Points.Text = String.Empty
            If Continentx1 = "EU" And OMContinent = "OC" Then Points.Text = String.Empty
            If Continentx1 = "EU" And OMContinent = "AF" Then Points.Text = String.Empty

            ' OC follows the same pattern as the other non-AS continents. Example: OC to AS on 10M
            ' gives 2.
            If Continentx1 = "OC" And OMContinent = "AS" And OMbands = "160M" Then Points.Text = "3"
            If Continentx1 = "OC" And OMContinent = "AS" And OMbands = "80M" Then Points.Text = "2"
            If Continentx1 = "OC" And OMContinent = "AS" And OMbands = "40M" Then Points.Text = "1"
            If Continentx1 = "OC" And OMContinent = "AS" And OMbands = "20M" Then Points.Text = "1"
            If Continentx1 = "OC" And OMContinent = "AS" And OMbands = "15M" Then Points.Text = "1"
            If Continentx1 = "OC" And OMContinent = "AS" And OMbands = "10M" Then Points.Text = "2"

            If Continentx1 = "OC" And OMContinent = "NA" Then Points.Text = String.Empty
            If Continentx1 = "OC" And OMContinent = "SA" Then Points.Text = String.Empty
            If Continentx1 = "OC" And OMContinent = "EU" Then Points.Text = String.Empty
            If Continentx1 = "OC" And OMContinent = "OC" Then Points.Text = String.Empty
            If Continentx1 = "OC" And OMContinent = "AF" Then Points.Text = String.Empty

            ' AF completes the six continent groups. A Continentx1 outside the six codes, such as
            ' an empty string, matches no row in this block. Points then keeps its earlier value
            ' unless the prefix test empties it.
            If Continentx1 = "AF" And OMContinent = "AS" And OMbands = "160M" Then Points.Text = "3"
            If Continentx1 = "AF" And OMContinent = "AS" And OMbands = "80M" Then Points.Text = "2"
            If Continentx1 = "AF" And OMContinent = "AS" And OMbands = "40M" Then Points.Text = "1"
            If Continentx1 = "AF" And OMContinent = "AS" And OMbands = "20M" Then Points.Text = "1"
            If Continentx1 = "AF" And OMContinent = "AS" And OMbands = "15M" Then Points.Text = "1"
            If Continentx1 = "AF" And OMContinent = "AS" And OMbands = "10M" Then Points.Text = "2"

            If Continentx1 = "AF" And OMContinent = "NA" Then Points.Text = String.Empty
            If Continentx1 = "AF" And OMContinent = "SA" Then Points.Text = String.Empty
            If Continentx1 = "AF" And OMContinent = "EU" Then Points.Text = String.Empty
            If Continentx1 = "AF" And OMContinent = "OC" Then Points.Text = String.Empty
            If Continentx1 = "AF" And OMContinent = "AF" Then Points.Text = String.Empty

        End If

        '.......................... TRC DX Contest (Thracian Rose Club)   ................
        If contestnx = "TRC DX Contest (Thracian Rose Club)" Then
            ' The score depends on which exchange fields are numeric. After all the steps below:
            ' an empty Exchange_r gives empty Points; a numeric Exchange_s with a non-numeric
            ' Exchange_r gives 10; both non-numeric gives 1; a numeric Exchange_r gives the
            ' continent table, which is 1 for the same continent and 2 otherwise. The first table's
            ' rows cover Continentx1 AS, SA, EU, OC and AF; the numeric one's NA too.
            If Not IsNumeric(Exchange_s.Text) Then
                ' Each group here sets Points from OMContinent alone, with no band test, so the
                ' TRC score is the same on every band. Example: Continentx1 AS and OMContinent EU
                ' give 2.
                If Continentx1 = "AS" Then
                    If OMContinent = "EU" Then Points.Text = "2"
                    If OMContinent = "NA" Then Points.Text = "2"
                    If OMContinent = "SA" Then Points.Text = "2"
                    If OMContinent = "OC" Then Points.Text = "2"
                    If OMContinent = "AS" Then Points.Text = "1"
                    If OMContinent = "AF" Then Points.Text = "2"

                End If
                If Continentx1 = "SA" Then
                    If OMContinent = "EU" Then Points.Text = "2"
                    If OMContinent = "NA" Then Points.Text = "2"
                    If OMContinent = "SA" Then Points.Text = "1"
                    If OMContinent = "OC" Then Points.Text = "2"
                    If OMContinent = "AS" Then Points.Text = "2"
                    If OMContinent = "AF" Then Points.Text = "2"
                End If
                ' The EU group scores 1 only for another EU station and 2 for the other five
                ' codes. An OMContinent outside the six leaves Points unchanged.
                If Continentx1 = "EU" Then
                    If OMContinent = "EU" Then Points.Text = "1"
                    If OMContinent = "NA" Then Points.Text = "2"
                    If OMContinent = "SA" Then Points.Text = "2"
                    If OMContinent = "OC" Then Points.Text = "2"
                    If OMContinent = "AS" Then Points.Text = "2"
                    If OMContinent = "AF" Then Points.Text = "2"
                End If
                If Continentx1 = "OC" Then
                    If OMContinent = "EU" Then Points.Text = "2"
                    If OMContinent = "NA" Then Points.Text = "2"
                    If OMContinent = "SA" Then Points.Text = "2"
                    If OMContinent = "OC" Then Points.Text = "1"
                    If OMContinent = "AS" Then Points.Text = "2"
                    If OMContinent = "AF" Then Points.Text = "2"
                End If
                If Continentx1 = "AF" Then
                    If OMContinent = "EU" Then Points.Text = "2"
                    If OMContinent = "NA" Then Points.Text = "2"
                    If OMContinent = "SA" Then Points.Text = "2"
                    If OMContinent = "OC" Then Points.Text = "2"
                    If OMContinent = "AS" Then Points.Text = "2"
                    If OMContinent = "AF" Then Points.Text = "1"
                End If
            Else
                ' IsNumeric of an empty string is False, so an empty Exchange_r also gets 10 here.
                ' The empty check further down clears it again.
                If Not IsNumeric(Exchange_r.Text) Then
                    ' This flat 10 stands only while Exchange_s is numeric and Exchange_r is
                    ' neither numeric nor empty. The both-non-numeric test cannot fire in that
                    ' case, and the numeric table is skipped. Example: Exchange_s 59 and
                    ' Exchange_r AB give 10.
                    Points.Text = "10"
                ElseIf Exchange_r.Text = String.Empty Then


                End If
            End If

            ' This replaces the continent table from the first step. With both exchanges
            ' non-numeric the contact scores a flat 1 whatever the continents, for example 1
            ' rather than 2 for EU to AS.
            If Not IsNumeric(Exchange_r.Text) AndAlso Not IsNumeric(Exchange_s.Text) Then
                ' Example: Exchange_s AB and Exchange_r CD, EU to AS. The first table sets 2, then
                ' this line sets 1.
                Points.Text = "1"
            End If

            ' A numeric Exchange_r always takes the continent table and replaces anything set
            ' above. For example, EU to AS gives 2 and EU to EU gives 1.
            If IsNumeric(Exchange_r.Text) Then
                ' Once Exchange_r is numeric, Exchange_s plays no part, so Exchange_s 59 or AB
                ' give the same result. Example: NA to NA gives 1 and NA to OC gives 2.
                If Continentx1 = "AS" Then
                    If OMContinent = "EU" Then Points.Text = "2"
                    If OMContinent = "NA" Then Points.Text = "2"
                    If OMContinent = "SA" Then Points.Text = "2"
                    If OMContinent = "OC" Then Points.Text = "2"
                    If OMContinent = "AS" Then Points.Text = "1"
                    If OMContinent = "AF" Then Points.Text = "2"

                End If
                If Continentx1 = "SA" Then
                    If OMContinent = "EU" Then Points.Text = "2"
                    If OMContinent = "NA" Then Points.Text = "2"
                    If OMContinent = "SA" Then Points.Text = "1"
                    If OMContinent = "OC" Then Points.Text = "2"
                    If OMContinent = "AS" Then Points.Text = "2"
                    If OMContinent = "AF" Then Points.Text = "2"
                End If
                If Continentx1 = "EU" Then
                    If OMContinent = "EU" Then Points.Text = "1"
                    If OMContinent = "NA" Then Points.Text = "2"
                    If OMContinent = "SA" Then Points.Text = "2"
                    If OMContinent = "OC" Then Points.Text = "2"
                    If OMContinent = "AS" Then Points.Text = "2"
                    If OMContinent = "AF" Then Points.Text = "2"
                End If
                If Continentx1 = "OC" Then
                    If OMContinent = "EU" Then Points.Text = "2"
                    If OMContinent = "NA" Then Points.Text = "2"
                    If OMContinent = "SA" Then Points.Text = "2"
                    If OMContinent = "OC" Then Points.Text = "1"
                    If OMContinent = "AS" Then Points.Text = "2"
                    If OMContinent = "AF" Then Points.Text = "2"
                End If
                If Continentx1 = "AF" Then
                    If OMContinent = "EU" Then Points.Text = "2"
                    If OMContinent = "NA" Then Points.Text = "2"
                    If OMContinent = "SA" Then Points.Text = "2"
                    If OMContinent = "OC" Then Points.Text = "2"
                    If OMContinent = "AS" Then Points.Text = "2"
                    If OMContinent = "AF" Then Points.Text = "1"
                End If
                ' This NA group appears only in the numeric table. An NA Continentx1 therefore
                ' gets a continent score only when Exchange_r is numeric, and otherwise gets 10 or
                ' 1.
                If Continentx1 = "NA" Then
                    If OMContinent = "EU" Then Points.Text = "2"
                    If OMContinent = "NA" Then Points.Text = "1"
                    If OMContinent = "SA" Then Points.Text = "2"
                    If OMContinent = "OC" Then Points.Text = "2"
                    If OMContinent = "AS" Then Points.Text = "2"
                    If OMContinent = "AF" Then Points.Text = "2"
                End If
            End If

            ' swsdr is a field, so the received exchange copied here can still be read after the
            ' method returns.
            swsdr = Exchange_r.Text

            ' Both flags start False on each call and are only ever set to True in the loop. An
            ' empty exchange therefore leaves both False.
            Dim hasLetter As Boolean = False
            Dim hasNumber As Boolean = False

            ' Classifies the received exchange. Only a value holding both letters and digits, such
            ' as AB12, goes on to the membership lookup. An exchange of only letters or only
            ' digits skips it.
            For Each c As Char In swsdr.ToCharArray

                ' Char.IsNumber accepts any Unicode number character, not only 0 to 9, and
                ' Char.IsLetter accepts any Unicode letter. An exchange that mixes a non-Latin
                ' letter with a digit therefore counts as having both.
                If Char.IsNumber(c) Then hasNumber = True
                If Char.IsLetter(c) Then hasLetter = True
            Next

            ' An empty received exchange means no score at all, whatever the steps above set.
            If Exchange_r.Text = String.Empty Then
                ' This overrides the 10 or 1 set earlier. Because the ElseIf is never tested in
                ' this case, no membership lookup runs for an empty exchange.
                Points.Text = String.Empty

            ElseIf hasLetter And hasNumber Then

                Dim s As String = Exchange_r.Text + Space(3) : Mid(s, 1, 3) = Val(Mid(s, 1, 3)).ToString("00")

                ' Membership multiplier: it is new when no QSO in the log has inputmembre TRC for
                ' this country, mode and band.
                Using commandM As New System.Data.SQLite.SQLiteCommand("SELECT COUNT(*) FROM DBqsos WHERE country=@country AND MODE=@MODE AND inputmembre=@inputmembre and  Band=@Band", DX)
                ' The query counts rows marked TRC in the inputmembre column and does not include
                ' the exchange text itself. Two different letter-and-digit exchanges for the same
                ' country, mode and band therefore count as the same multiplier.
                commandM.Parameters.AddWithValue("country", OMcountry)
                commandM.Parameters.AddWithValue("mode", sMODECUSB)
                commandM.Parameters.AddWithValue("inputmembre", "TRC")
                commandM.Parameters.AddWithValue("Band", bands.Text)
                ' This rowCount is a local of the Using block, separate from the rowCount4 field
                ' filled by the country check at the top.
                Dim rowCount As Integer = Convert.ToInt32(commandM.ExecuteScalar)

                ' Already counted, so the flag is hidden and the check ends here. Nothing after
                ' this block applies to this contest.
                If rowCount <> 0 Then
                    ' Setting BackColor to Color.Empty makes the label take its parent's
                    ' background again.
                    Multi22.BackColor = Color.Empty
                    Multi22.Visible = False
                    ' Exit Sub inside the two Using blocks still disposes both the command and the
                    ' connection before the method ends.
                    Exit Sub
                Else
                    ' A new membership multiplier is shown in yellow with the fixed text TRC
                    ' rather than the exchange.
                    Multi22.Visible = True
                    ' Multi22 is touched only inside this letter-and-digit branch of the TRC
                    ' block. A later contact whose exchange lacks letters or digits leaves this
                    ' yellow TRC showing.
                    Multi22.BackColor = Color.Yellow
                    Multi22.Text = "TRC"
                End If
                End Using


            End If

        End If

        '...........................CQ WW SSB Contest...................
        If contestnx = "CQ WW SSB Contest" Or contestnx = "CQ WW CW Contest" Then

            ' Scores 1 for the same continent and 3 for a different one. Points is empty when PFXX
            ' equals OMPFX. The prefix test comes last in each group, so it wins over the
            ' continent rule. Example: EU to EU with different prefixes gives 1; with equal
            ' prefixes, empty.
            Label24.Text = "CQ zones " & LcqzoneMEBox.Text
            ' The six continent rows in each group exclude one another, so only the prefix test
            ' can change the row's result. Example: AS to NA with different prefixes gives 3.
            If Continentx1 = "AS" Then
                If OMContinent = "NA" Then Points.Text = "3"
                If OMContinent = "SA" Then Points.Text = "3"
                If OMContinent = "EU" Then Points.Text = "3"
                If OMContinent = "OC" Then Points.Text = "3"
                If OMContinent = "AF" Then Points.Text = "3"
                If OMContinent = "AS" Then Points.Text = "1"
                ' The prefix test sits inside each continent group. If Continentx1 is not one of
                ' the six codes, equal prefixes do not empty Points, and it keeps its earlier
                ' value.
                If PFXX = OMPFX Then Points.Text = String.Empty
            End If

            ' Example: Continentx1 NA and OMContinent NA with different prefixes gives 1. NA to OC
            ' gives 3.
            If Continentx1 = "NA" Then
                If OMContinent = "NA" Then Points.Text = "1"
                If OMContinent = "SA" Then Points.Text = "3"
                If OMContinent = "EU" Then Points.Text = "3"
                If OMContinent = "OC" Then Points.Text = "3"
                If OMContinent = "AS" Then Points.Text = "3"
                If OMContinent = "AF" Then Points.Text = "3"
                If PFXX = OMPFX Then Points.Text = String.Empty
            End If

            If Continentx1 = "SA" Then
                If OMContinent = "NA" Then Points.Text = "3"
                If OMContinent = "SA" Then Points.Text = "1"
                If OMContinent = "EU" Then Points.Text = "3"
                If OMContinent = "OC" Then Points.Text = "3"
                If OMContinent = "AS" Then Points.Text = "3"
                If OMContinent = "AF" Then Points.Text = "3"
                If PFXX = OMPFX Then Points.Text = String.Empty
            End If
            ' Example: Continentx1 EU and OMContinent AF gives 3. The same pair with equal
            ' prefixes gives an empty Points.
            If Continentx1 = "EU" Then
                If OMContinent = "NA" Then Points.Text = "3"
                If OMContinent = "SA" Then Points.Text = "3"
                If OMContinent = "EU" Then Points.Text = "1"
                If OMContinent = "OC" Then Points.Text = "3"
                If OMContinent = "AS" Then Points.Text = "3"
                If OMContinent = "AF" Then Points.Text = "3"
                If PFXX = OMPFX Then Points.Text = String.Empty
            End If
            If Continentx1 = "OC" Then
                If OMContinent = "NA" Then Points.Text = "3"
                If OMContinent = "SA" Then Points.Text = "3"
                If OMContinent = "EU" Then Points.Text = "3"
                If OMContinent = "OC" Then Points.Text = "1"
                If OMContinent = "AS" Then Points.Text = "3"
                If OMContinent = "AF" Then Points.Text = "3"
                If PFXX = OMPFX Then Points.Text = String.Empty
            End If
            ' The AF group lists its rows in a different order from the others, but the result is
            ' the same because only one OMContinent can match.
            If Continentx1 = "AF" Then
                If OMContinent = "NA" Then Points.Text = "3"
                If OMContinent = "SA" Then Points.Text = "3"
                If OMContinent = "EU" Then Points.Text = "3"
                If OMContinent = "AF" Then Points.Text = "1"
                If OMContinent = "AS" Then Points.Text = "3"
                If OMContinent = "OC" Then Points.Text = "3"
                If PFXX = OMPFX Then Points.Text = String.Empty
            End If

            ' IsDBNull on a String is always False. This condition therefore skips the lookup only
            ' when Exchange_r.Text is Nothing or blank after trimming.
            If Not (IsDBNull(Exchange_r.Text) = False AndAlso Not (Exchange_r.Text Is Nothing)) _
              OrElse Exchange_r.Text.Trim() = String.Empty Then

            Else
                ' excqz is a field, so the last zone text looked up stays stored after the call.
                ' The OK DX block writes the same field.
                excqz = Exchange_r.Text
                ' No CInt is applied here, unlike the OK DX block. A non-numeric entry is
                ' therefore looked up as typed, after Trim, instead of throwing. The stored cqz
                ' values must match the text produced here exactly.
                number = String.Format("{00:00#}", excqz)

                ' The zone count uses band only, not mode. Example: a zone already logged on 20M
                ' makes it not new for any 20M contact. An entry of 5 is searched as 5, while the
                ' OK DX block searches the same entry as 05.
                Using commandM As New System.Data.SQLite.SQLiteCommand("SELECT COUNT(*) FROM DBqsos WHERE cqz = @cqz AND Band = @Band", DX)
                ' Trim applies to the lookup value only. A padded entry is searched without its
                ' spaces, but Multi22 later shows number with the spaces kept.
                commandM.Parameters.AddWithValue("cqz", Trim(number))
                commandM.Parameters.AddWithValue("Band", bands.Text)
                Dim rowCount As Integer = Convert.ToInt32(commandM.ExecuteScalar)
                ' A worked zone only resets BackColor. The visibility of Multi22 is not changed on
                ' either path here.
                If rowCount <> 0 Then
                    ' When the zone is already worked, Multi22 keeps the text of a previous new
                    ' zone and only loses the yellow.
                    Multi22.BackColor = Color.Empty
                Else
                    ' The flag shows number, the same text used for the lookup, not the raw field.
                    Multi22.Text = number
                    ' Visible is not set here, so the yellow zone is seen only if Multi22 is
                    ' already visible when this runs.
                    Multi22.BackColor = Color.Yellow
                End If
                End Using
            End If
        End If
        '.......................Baltic Contest........................
        If contestnx = "Baltic Contest" Then
            ' Three layers, each overriding the one before. First, every continent pair scores 1.
            ' Then, if PFXX is one of the listed ES, YL or LY prefixes, EU scores 1 and any other
            ' continent 2. Finally, if OMPFX is one of those prefixes, the score is 10 when
            ' Continentx1 is EU and 20 otherwise.
            If Continentx1 = "EU" Then
                ' The first layer gives 1 for every pair of the six continent codes. A code
                ' outside those six leaves Points as it was before this block. Baltic has no
                ' database lookup or Multi22 flag beyond the country check at the top.
                If OMContinent = "EU" Then Points.Text = "1"
                If OMContinent = "NA" Then Points.Text = "1"
                If OMContinent = "SA" Then Points.Text = "1"
                If OMContinent = "OC" Then Points.Text = "1"
                If OMContinent = "AS" Then Points.Text = "1"
                If OMContinent = "AF" Then Points.Text = "1"
            End If
            If Continentx1 = "NA" Then
                If OMContinent = "EU" Then Points.Text = "1"
                If OMContinent = "NA" Then Points.Text = "1"
                If OMContinent = "SA" Then Points.Text = "1"
                If OMContinent = "OC" Then Points.Text = "1"
                If OMContinent = "AS" Then Points.Text = "1"
                If OMContinent = "AF" Then Points.Text = "1"
            End If
            If Continentx1 = "SA" Then
                If OMContinent = "EU" Then Points.Text = "1"
                If OMContinent = "NA" Then Points.Text = "1"
                If OMContinent = "SA" Then Points.Text = "1"
                If OMContinent = "OC" Then Points.Text = "1"
                If OMContinent = "AS" Then Points.Text = "1"
                If OMContinent = "AF" Then Points.Text = "1"
            End If
            If Continentx1 = "OC" Then
                If OMContinent = "EU" Then Points.Text = "1"
                If OMContinent = "NA" Then Points.Text = "1"
                If OMContinent = "SA" Then Points.Text = "1"
                If OMContinent = "OC" Then Points.Text = "1"
                If OMContinent = "AS" Then Points.Text = "1"
                If OMContinent = "AF" Then Points.Text = "1"
            End If
            If Continentx1 = "AS" Then
                If OMContinent = "EU" Then Points.Text = "1"
                If OMContinent = "NA" Then Points.Text = "1"
                If OMContinent = "SA" Then Points.Text = "1"
                If OMContinent = "OC" Then Points.Text = "1"
                If OMContinent = "AS" Then Points.Text = "1"
                If OMContinent = "AF" Then Points.Text = "1"
            End If
            If Continentx1 = "AF" Then
                If OMContinent = "EU" Then Points.Text = "1"
                If OMContinent = "NA" Then Points.Text = "1"
                If OMContinent = "SA" Then Points.Text = "1"
                If OMContinent = "OC" Then Points.Text = "1"
                If OMContinent = "AS" Then Points.Text = "1"
                If OMContinent = "AF" Then Points.Text = "1"
            End If

            ' Prefixes are compared as whole strings, which is why ES and ES0 to ES9 are listed
            ' one by one. A prefix such as ES10 matches none of them.
            If PFXX = "ES" Then
                ' Example: PFXX ES, OMContinent NA and an OMPFX not in the list give 1 from the
                ' first layer, then 2 here.
                If OMContinent = "EU" Then Points.Text = "1"
                If OMContinent = "SA" Then Points.Text = "2"
                If OMContinent = "AF" Then Points.Text = "2"
                If OMContinent = "OC" Then Points.Text = "2"
                If OMContinent = "NA" Then Points.Text = "2"
                If OMContinent = "AS" Then Points.Text = "2"
            End If

            If PFXX = "ES1" Then
                If OMContinent = "EU" Then Points.Text = "1"
                If OMContinent = "SA" Then Points.Text = "2"
                If OMContinent = "AF" Then Points.Text = "2"
                If OMContinent = "OC" Then Points.Text = "2"
                If OMContinent = "NA" Then Points.Text = "2"
                If OMContinent = "AS" Then Points.Text = "2"
            End If

            If PFXX = "ES2" Then
                If OMContinent = "EU" Then Points.Text = "1"
                If OMContinent = "SA" Then Points.Text = "2"
                If OMContinent = "AF" Then Points.Text = "2"
                If OMContinent = "OC" Then Points.Text = "2"
                If OMContinent = "NA" Then Points.Text = "2"
                If OMContinent = "AS" Then Points.Text = "2"
            End If

            If PFXX = "ES3" Then
                If OMContinent = "EU" Then Points.Text = "1"
                If OMContinent = "SA" Then Points.Text = "2"
                If OMContinent = "AF" Then Points.Text = "2"
                If OMContinent = "OC" Then Points.Text = "2"
                If OMContinent = "NA" Then Points.Text = "2"
                If OMContinent = "AS" Then Points.Text = "2"
            End If

            If PFXX = "ES4" Then
                If OMContinent = "EU" Then Points.Text = "1"
                If OMContinent = "SA" Then Points.Text = "2"
                If OMContinent = "AF" Then Points.Text = "2"
                If OMContinent = "OC" Then Points.Text = "2"
                If OMContinent = "NA" Then Points.Text = "2"
                If OMContinent = "AS" Then Points.Text = "2"
            End If

            If PFXX = "ES5" Then
                If OMContinent = "EU" Then Points.Text = "1"
                If OMContinent = "SA" Then Points.Text = "2"
                If OMContinent = "AF" Then Points.Text = "2"
                If OMContinent = "OC" Then Points.Text = "2"
                If OMContinent = "NA" Then Points.Text = "2"
                If OMContinent = "AS" Then Points.Text = "2"
            End If

            If PFXX = "ES6" Then
                If OMContinent = "EU" Then Points.Text = "1"
                If OMContinent = "SA" Then Points.Text = "2"
                If OMContinent = "AF" Then Points.Text = "2"
                If OMContinent = "OC" Then Points.Text = "2"
                If OMContinent = "NA" Then Points.Text = "2"
                If OMContinent = "AS" Then Points.Text = "2"
            End If

            If PFXX = "ES7" Then
                If OMContinent = "EU" Then Points.Text = "1"
                If OMContinent = "SA" Then Points.Text = "2"
                If OMContinent = "AF" Then Points.Text = "2"
                If OMContinent = "OC" Then Points.Text = "2"
                If OMContinent = "NA" Then Points.Text = "2"
                If OMContinent = "AS" Then Points.Text = "2"
            End If
            If PFXX = "ES8" Then
                If OMContinent = "EU" Then Points.Text = "1"
                If OMContinent = "SA" Then Points.Text = "2"
                If OMContinent = "AF" Then Points.Text = "2"
                If OMContinent = "OC" Then Points.Text = "2"
                If OMContinent = "NA" Then Points.Text = "2"
                If OMContinent = "AS" Then Points.Text = "2"
            End If
            If PFXX = "ES9" Then
                If OMContinent = "EU" Then Points.Text = "1"
                If OMContinent = "SA" Then Points.Text = "2"
                If OMContinent = "AF" Then Points.Text = "2"
                If OMContinent = "OC" Then Points.Text = "2"
                If OMContinent = "NA" Then Points.Text = "2"
                If OMContinent = "AS" Then Points.Text = "2"
            End If
            If PFXX = "ES0" Then
                If OMContinent = "EU" Then Points.Text = "1"
                If OMContinent = "SA" Then Points.Text = "2"
                If OMContinent = "AF" Then Points.Text = "2"
                If OMContinent = "OC" Then Points.Text = "2"
                If OMContinent = "NA" Then Points.Text = "2"
                If OMContinent = "AS" Then Points.Text = "2"
            End If

            ' YL and LY match only as those exact strings. A longer prefix text falls back to the
            ' first layer's 1.
            If PFXX = "YL" Then
                If OMContinent = "EU" Then Points.Text = "1"
                If OMContinent = "SA" Then Points.Text = "2"
                If OMContinent = "AF" Then Points.Text = "2"
                If OMContinent = "OC" Then Points.Text = "2"
                If OMContinent = "NA" Then Points.Text = "2"
                If OMContinent = "AS" Then Points.Text = "2"
            End If
            If PFXX = "LY" Then
                If OMContinent = "EU" Then Points.Text = "1"
                If OMContinent = "SA" Then Points.Text = "2"
                If OMContinent = "AF" Then Points.Text = "2"
                If OMContinent = "OC" Then Points.Text = "2"
                If OMContinent = "NA" Then Points.Text = "2"
                If OMContinent = "AS" Then Points.Text = "2"
            End If
            ' These rows come last in the block, so they decide the score whenever OMPFX is
            ' listed. Example: Continentx1 AS, OMContinent EU, OMPFX YL scores 1 from the first
            ' layer, then 20 here.
            If Continentx1 = "EU" Then
                ' No condition here looks at OMContinent. Continentx1 EU with OMPFX LY therefore
                ' gives 10 even when OMContinent is empty or unknown.
                If OMPFX = "ES" Then Points.Text = "10"
                If OMPFX = "ES1" Then Points.Text = "10"
                If OMPFX = "ES2" Then Points.Text = "10"
                If OMPFX = "ES3" Then Points.Text = "10"
                If OMPFX = "ES4" Then Points.Text = "10"
                If OMPFX = "ES5" Then Points.Text = "10"
                If OMPFX = "ES6" Then Points.Text = "10"
                If OMPFX = "ES7" Then Points.Text = "10"
                If OMPFX = "ES8" Then Points.Text = "10"
                If OMPFX = "ES9" Then Points.Text = "10"
                If OMPFX = "ES0" Then Points.Text = "10"
                If OMPFX = "YL" Then Points.Text = "10"
                If OMPFX = "LY" Then Points.Text = "10"

            End If
            ' Every non-EU Continentx1 gives 20 for a listed OMPFX. A Continentx1 outside the six
            ' codes gets neither 10 nor 20 and keeps the result of the earlier layers.
            If Continentx1 = "AS" Then
                If OMPFX = "ES" Then Points.Text = "20"
                If OMPFX = "ES1" Then Points.Text = "20"
                If OMPFX = "ES2" Then Points.Text = "20"
                If OMPFX = "ES3" Then Points.Text = "20"
                If OMPFX = "ES4" Then Points.Text = "20"
                If OMPFX = "ES5" Then Points.Text = "20"
                If OMPFX = "ES6" Then Points.Text = "20"
                If OMPFX = "ES7" Then Points.Text = "20"
                If OMPFX = "ES8" Then Points.Text = "20"
                If OMPFX = "ES9" Then Points.Text = "20"
                If OMPFX = "ES0" Then Points.Text = "20"
                If OMPFX = "YL" Then Points.Text = "20"
                If OMPFX = "LY" Then Points.Text = "20"
            End If
            If Continentx1 = "NA" Then
                If OMPFX = "ES" Then Points.Text = "20"
                If OMPFX = "ES1" Then Points.Text = "20"
                If OMPFX = "ES2" Then Points.Text = "20"
                If OMPFX = "ES3" Then Points.Text = "20"
                If OMPFX = "ES4" Then Points.Text = "20"
                If OMPFX = "ES5" Then Points.Text = "20"
                If OMPFX = "ES6" Then Points.Text = "20"
                If OMPFX = "ES7" Then Points.Text = "20"
                If OMPFX = "ES8" Then Points.Text = "20"
                If OMPFX = "ES9" Then Points.Text = "20"
                If OMPFX = "ES0" Then Points.Text = "20"
                If OMPFX = "YL" Then Points.Text = "20"
                If OMPFX = "LY" Then Points.Text = "20"
            End If
            If Continentx1 = "SA" Then
                If OMPFX = "ES" Then Points.Text = "20"
                If OMPFX = "ES1" Then Points.Text = "20"
                If OMPFX = "ES2" Then Points.Text = "20"
                If OMPFX = "ES3" Then Points.Text = "20"
                If OMPFX = "ES4" Then Points.Text = "20"
                If OMPFX = "ES5" Then Points.Text = "20"
                If OMPFX = "ES6" Then Points.Text = "20"
                If OMPFX = "ES7" Then Points.Text = "20"
                If OMPFX = "ES8" Then Points.Text = "20"
                If OMPFX = "ES9" Then Points.Text = "20"
                If OMPFX = "ES0" Then Points.Text = "20"
                If OMPFX = "YL" Then Points.Text = "20"
                If OMPFX = "LY" Then Points.Text = "20"
            End If
            If Continentx1 = "OC" Then
                If OMPFX = "ES" Then Points.Text = "20"
                If OMPFX = "ES1" Then Points.Text = "20"
                If OMPFX = "ES2" Then Points.Text = "20"
                If OMPFX = "ES3" Then Points.Text = "20"
                If OMPFX = "ES4" Then Points.Text = "20"
                If OMPFX = "ES5" Then Points.Text = "20"
                If OMPFX = "ES6" Then Points.Text = "20"
                If OMPFX = "ES7" Then Points.Text = "20"
                If OMPFX = "ES8" Then Points.Text = "20"
                If OMPFX = "ES9" Then Points.Text = "20"
                If OMPFX = "ES0" Then Points.Text = "20"
                If OMPFX = "YL" Then Points.Text = "20"
                If OMPFX = "LY" Then Points.Text = "20"
            End If
            If Continentx1 = "AF" Then
                If OMPFX = "ES" Then Points.Text = "20"
                If OMPFX = "ES1" Then Points.Text = "20"
                If OMPFX = "ES2" Then Points.Text = "20"
                If OMPFX = "ES3" Then Points.Text = "20"
                If OMPFX = "ES4" Then Points.Text = "20"
                If OMPFX = "ES5" Then Points.Text = "20"
                If OMPFX = "ES6" Then Points.Text = "20"
                If OMPFX = "ES7" Then Points.Text = "20"
                If OMPFX = "ES8" Then Points.Text = "20"
                If OMPFX = "ES9" Then Points.Text = "20"
                If OMPFX = "ES0" Then Points.Text = "20"
                If OMPFX = "YL" Then Points.Text = "20"
                If OMPFX = "LY" Then Points.Text = "20"
            End If
        End If
        '............................Canada Day Contest  and the Canada Winter Contest..........
        If contestnx = "Canada Day Contest" Or contestnx = "Canada Winter Contest" Then
            ' Every continent pair scores 2, a contact whose OMcountry is Canada scores 10, and
            ' the callsigns listed further down score 20. Later rows override earlier ones, so the
            ' callsign rule wins over the country rule.
            Label24.Text = "state OR SN " & Exchange_r.Text

            ' The hint list is shown only when OMcountry is exactly Canada. Nothing in this method
            ' hides it again for other countries.
            If OMcountry = "Canada" Then
                ' Label21 is also written by the 160-meter and Ukrainian blocks with their own
                ' hint text. What it shows depends on which contest last set it.
                Label21.Visible = True
                Label21.Text = " Canada province or territory. YT , NT , NU , BC , AB , SK , MB , ON , QC , NB , PE , NL , NS"
            End If

            ' All six continent groups give the same 2. For known codes the score starts at 2 in
            ' every direction, and a code outside the six leaves Points untouched.
            If Continentx1 = "EU" Then

                If OMContinent = "SA" Then Points.Text = "2"
                If OMContinent = "EU" Then Points.Text = "2"
                If OMContinent = "OC" Then Points.Text = "2"
                If OMContinent = "AS" Then Points.Text = "2"
                If OMContinent = "NA" Then Points.Text = "2"
                If OMContinent = "AF" Then Points.Text = "2"
            End If

            If Continentx1 = "SA" Then
                If OMContinent = "SA" Then Points.Text = "2"
                If OMContinent = "EU" Then Points.Text = "2"
                If OMContinent = "OC" Then Points.Text = "2"
                If OMContinent = "AS" Then Points.Text = "2"
                If OMContinent = "NA" Then Points.Text = "2"
                If OMContinent = "AF" Then Points.Text = "2"
            End If

            If Continentx1 = "OC" Then
                If OMContinent = "SA" Then Points.Text = "2"
                If OMContinent = "EU" Then Points.Text = "2"
                If OMContinent = "OC" Then Points.Text = "2"
                If OMContinent = "AS" Then Points.Text = "2"
                If OMContinent = "NA" Then Points.Text = "2"
                If OMContinent = "AF" Then Points.Text = "2"
            End If
            If Continentx1 = "AS" Then
                If OMContinent = "SA" Then Points.Text = "2"
                If OMContinent = "EU" Then Points.Text = "2"
                If OMContinent = "OC" Then Points.Text = "2"
                If OMContinent = "AS" Then Points.Text = "2"
                If OMContinent = "NA" Then Points.Text = "2"
                If OMContinent = "AF" Then Points.Text = "2"
            End If
            If Continentx1 = "NA" Then
                If OMContinent = "SA" Then Points.Text = "2"
                If OMContinent = "EU" Then Points.Text = "2"
                If OMContinent = "OC" Then Points.Text = "2"
                If OMContinent = "AS" Then Points.Text = "2"
                If OMContinent = "NA" Then Points.Text = "2"
                If OMContinent = "AF" Then Points.Text = "2"
            End If
            If Continentx1 = "AF" Then
                If OMContinent = "SA" Then Points.Text = "2"
                If OMContinent = "EU" Then Points.Text = "2"
                If OMContinent = "OC" Then Points.Text = "2"
                If OMContinent = "AS" Then Points.Text = "2"
                If OMContinent = "NA" Then Points.Text = "2"
                If OMContinent = "AF" Then Points.Text = "2"
            End If
            ' The country test runs only under the six continent codes. If Continentx1 holds
            ' anything else, Points stays as set earlier.
            If Continentx1 = "EU" Then
                ' Example: Continentx1 EU and OMcountry Canada gives 10, overwriting the 2 set
                ' just before.
                If OMcountry = "Canada" Then Points.Text = "10"
            End If
            If Continentx1 = "AS" Then
                If OMcountry = "Canada" Then Points.Text = "10"
            End If
            If Continentx1 = "NA" Then
                If OMcountry = "Canada" Then Points.Text = "10"
            End If
            If Continentx1 = "SA" Then
                If OMcountry = "Canada" Then Points.Text = "10"
            End If
            If Continentx1 = "OC" Then
                If OMcountry = "Canada" Then Points.Text = "10"
            End If
            If Continentx1 = "AF" Then
                If OMcountry = "Canada" Then Points.Text = "10"
            End If
            ' callss.Text is compared as a whole string. Any suffix or extra space on the callsign
            ' drops the contact back to 10 or 2.
            If Continentx1 = "EU" Then
                ' This list holds fourteen callsigns. Example: Continentx1 NA and callss VE4RAC
                ' gives 20, while a callsign outside the list with OMcountry Canada gets 10.
                If callss.Text = "VA2RAC" Then Points.Text = "20"
                If callss.Text = "VA3RAC" Then Points.Text = "20"
                If callss.Text = "VE1RAC" Then Points.Text = "20"
                If callss.Text = "VE4RAC" Then Points.Text = "20"
                If callss.Text = "VE5RAC" Then Points.Text = "20"
                If callss.Text = "VE6RAC" Then Points.Text = "20"
                If callss.Text = "VE7RAC" Then Points.Text = "20"
                If callss.Text = "VE8RAC" Then Points.Text = "20"
                If callss.Text = "VE9RAC" Then Points.Text = "20"
                If callss.Text = "VO1RAC" Then Points.Text = "20"
                If callss.Text = "VO2RAC" Then Points.Text = "20"
                If callss.Text = "VY0RAC" Then Points.Text = "20"
                If callss.Text = "VY1RAC" Then Points.Text = "20"
                If callss.Text = "VY2RAC" Then Points.Text = "20"
            End If
            If Continentx1 = "SA" Then
                If callss.Text = "VA2RAC" Then Points.Text = "20"
                If callss.Text = "VA3RAC" Then Points.Text = "20"
                If callss.Text = "VE1RAC" Then Points.Text = "20"
                If callss.Text = "VE4RAC" Then Points.Text = "20"
                If callss.Text = "VE5RAC" Then Points.Text = "20"
                If callss.Text = "VE6RAC" Then Points.Text = "20"
                If callss.Text = "VE7RAC" Then Points.Text = "20"
                If callss.Text = "VE8RAC" Then Points.Text = "20"
                If callss.Text = "VE9RAC" Then Points.Text = "20"
                If callss.Text = "VO1RAC" Then Points.Text = "20"
                If callss.Text = "VO2RAC" Then Points.Text = "20"
                If callss.Text = "VY0RAC" Then Points.Text = "20"
                If callss.Text = "VY1RAC" Then Points.Text = "20"
                If callss.Text = "VY2RAC" Then Points.Text = "20"
            End If
            If Continentx1 = "AS" Then
                If callss.Text = "VA2RAC" Then Points.Text = "20"
                If callss.Text = "VA3RAC" Then Points.Text = "20"
                If callss.Text = "VE1RAC" Then Points.Text = "20"
                If callss.Text = "VE4RAC" Then Points.Text = "20"
                If callss.Text = "VE5RAC" Then Points.Text = "20"
                If callss.Text = "VE6RAC" Then Points.Text = "20"
                If callss.Text = "VE7RAC" Then Points.Text = "20"
                If callss.Text = "VE8RAC" Then Points.Text = "20"
                If callss.Text = "VE9RAC" Then Points.Text = "20"
                If callss.Text = "VO1RAC" Then Points.Text = "20"
                If callss.Text = "VO2RAC" Then Points.Text = "20"
                If callss.Text = "VY0RAC" Then Points.Text = "20"
                If callss.Text = "VY1RAC" Then Points.Text = "20"
                If callss.Text = "VY2RAC" Then Points.Text = "20"
            End If
            If Continentx1 = "NA" Then
                If callss.Text = "VA2RAC" Then Points.Text = "20"
                If callss.Text = "VA3RAC" Then Points.Text = "20"
                If callss.Text = "VE1RAC" Then Points.Text = "20"
                If callss.Text = "VE4RAC" Then Points.Text = "20"
                If callss.Text = "VE5RAC" Then Points.Text = "20"
                If callss.Text = "VE6RAC" Then Points.Text = "20"
                If callss.Text = "VE7RAC" Then Points.Text = "20"
                If callss.Text = "VE8RAC" Then Points.Text = "20"
                If callss.Text = "VE9RAC" Then Points.Text = "20"
                If callss.Text = "VO1RAC" Then Points.Text = "20"
                If callss.Text = "VO2RAC" Then Points.Text = "20"
                If callss.Text = "VY0RAC" Then Points.Text = "20"
                If callss.Text = "VY1RAC" Then Points.Text = "20"
                If callss.Text = "VY2RAC" Then Points.Text = "20"
            End If
            If Continentx1 = "OC" Then
                If callss.Text = "VA2RAC" Then Points.Text = "20"
                If callss.Text = "VA3RAC" Then Points.Text = "20"
                If callss.Text = "VE1RAC" Then Points.Text = "20"
                If callss.Text = "VE4RAC" Then Points.Text = "20"
                If callss.Text = "VE5RAC" Then Points.Text = "20"
                If callss.Text = "VE6RAC" Then Points.Text = "20"
                If callss.Text = "VE7RAC" Then Points.Text = "20"
                If callss.Text = "VE8RAC" Then Points.Text = "20"
                If callss.Text = "VE9RAC" Then Points.Text = "20"
                If callss.Text = "VO1RAC" Then Points.Text = "20"
                If callss.Text = "VO2RAC" Then Points.Text = "20"
                If callss.Text = "VY0RAC" Then Points.Text = "20"
                If callss.Text = "VY1RAC" Then Points.Text = "20"
                If callss.Text = "VY2RAC" Then Points.Text = "20"
            End If
            If Continentx1 = "AF" Then
                If callss.Text = "VA2RAC" Then Points.Text = "20"
                If callss.Text = "VA3RAC" Then Points.Text = "20"
                If callss.Text = "VE1RAC" Then Points.Text = "20"
                If callss.Text = "VE4RAC" Then Points.Text = "20"
                If callss.Text = "VE5RAC" Then Points.Text = "20"
                If callss.Text = "VE6RAC" Then Points.Text = "20"
                If callss.Text = "VE7RAC" Then Points.Text = "20"
                If callss.Text = "VE8RAC" Then Points.Text = "20"
                If callss.Text = "VE9RAC" Then Points.Text = "20"
                If callss.Text = "VO1RAC" Then Points.Text = "20"
                If callss.Text = "VO2RAC" Then Points.Text = "20"
                If callss.Text = "VY0RAC" Then Points.Text = "20"
                If callss.Text = "VY1RAC" Then Points.Text = "20"
                If callss.Text = "VY2RAC" Then Points.Text = "20"

            End If
            ' A numeric received exchange jumps past the lookup. Only a non-numeric one is checked
            ' as a multiplier, against rcvd_number on this band with no mode filter.
            If Exchange_r.Text = String.Empty Then

            Else
                ' IsNumeric also accepts forms such as 12.5, or a number with surrounding spaces.
                ' Those entries skip the lookup as well.
                If IsNumeric(Exchange_r.Text) Then GoTo out1
                If Not IsNumeric(Exchange_r.Text) Then


                    ' The query has no contest or mode filter. Any row in this log file with the
                    ' same rcvd_number and band counts as worked. Example: ON already stored on
                    ' 20M makes a 20M ON contact not new, while ON on 40M is flagged.
                    Using commandM As New System.Data.SQLite.SQLiteCommand("SELECT COUNT(*) FROM DBqsos WHERE rcvd_number = @rcvd_number AND Band = @Band", DX)
                    ' Trim removes surrounding spaces for the lookup only. Multi22 shows the
                    ' untrimmed Exchange_r text.
                    commandM.Parameters.AddWithValue("rcvd_number", Trim(Exchange_r.Text))
                    commandM.Parameters.AddWithValue("Band", bands.Text)
                    Dim rowCount As Integer = Convert.ToInt32(commandM.ExecuteScalar)
                    ' Found means not a new multiplier. Multi22 keeps its text; only BackColor is
                    ' reset before leaving.
                    If rowCount <> 0 Then
                        Multi22.BackColor = Color.Empty
                        ' Leaving here skips only blocks that test other contest names, so no
                        ' scoring for this contest is lost. The enclosing Using still closes the
                        ' connection.
                        Exit Sub
                    Else
                        ' This path sets Visible as well as text and colour. A new code therefore
                        ' appears even if an earlier call had hidden Multi22.
                        Multi22.Visible = True
                        Multi22.Text = Exchange_r.Text
                        Multi22.BackColor = Color.Yellow
                    End If
                    End Using
                End If
            End If
        End If
' Target of the jump above. It sits just after the Canada block, so control goes on to the next
' contest check.
out1:

        ' Scores 5 for the same continent and 10 for a different one. It scores 2 when PFXX equals
        ' OMPFX; that test runs after the continent rows, so it wins. Example: NA to EU with
        ' different prefixes gives 10.
        If contestnx = "CQ World Wide 160-Meter SSB" Or contestnx = "CQ World Wide 160-Meter CW" Then
            ' Label24 gets the zone text on every call for this contest. The Canada and United
            ' States hint labels that follow are only ever shown by this block, never hidden.
            Label24.Text = "CQ zones Or state " & LcqzoneMEBox.Text
            If OMcountry = "Canada" Then
                Label21.Visible = True
                Label21.Text = "Canada :- YT NT NU BC AB SK MB ON QC NB PE NL NS"
            End If
            If OMcountry = "United States of America" Then
                Label22.Visible = True
                ' vbCrLf splits the state list over two lines of Label22. Label22 is not written
                ' by any other block in this method.
                Label22.Text = "U.S :- AL AZ AR CA CO CT DE FL GA ID IL IN IA KS KY LA ME MD MA MI MN MS MO MT NE NV NH NJ NM NY NC ND OH OK OR " & vbCrLf _
& " PA RI SC SD TN TX UT VT VA WA WV WI WY"
            End If
            ' Example: Continentx1 AS and OMContinent AS with different prefixes give 5. Equal
            ' prefixes give 2, not the empty value that CQ WW uses.
            If Continentx1 = "AS" Then
                If OMContinent = "NA" Then Points.Text = "10"
                If OMContinent = "SA" Then Points.Text = "10"
                If OMContinent = "EU" Then Points.Text = "10"
                If OMContinent = "OC" Then Points.Text = "10"
                If OMContinent = "AF" Then Points.Text = "10"
                If OMContinent = "AS" Then Points.Text = "5"
                If PFXX = OMPFX Then Points.Text = "2"
            End If
            If Continentx1 = "NA" Then
                If OMContinent = "SA" Then Points.Text = "10"
                If OMContinent = "EU" Then Points.Text = "10"
                If OMContinent = "OC" Then Points.Text = "10"
                If OMContinent = "AS" Then Points.Text = "10"
                If OMContinent = "AF" Then Points.Text = "10"
                If OMContinent = "NA" Then Points.Text = "5"
                If PFXX = OMPFX Then Points.Text = "2"
            End If
            If Continentx1 = "SA" Then
                If OMContinent = "NA" Then Points.Text = "10"
                If OMContinent = "EU" Then Points.Text = "10"
                If OMContinent = "OC" Then Points.Text = "10"
                If OMContinent = "AS" Then Points.Text = "10"
                If OMContinent = "AF" Then Points.Text = "10"
                If OMContinent = "SA" Then Points.Text = "5"
                If PFXX = OMPFX Then Points.Text = "2"
            End If
            ' Example: Continentx1 EU and OMContinent NA give 10, and EU to EU gives 5.
            If Continentx1 = "EU" Then
                If OMContinent = "NA" Then Points.Text = "10"
                If OMContinent = "SA" Then Points.Text = "10"
                If OMContinent = "OC" Then Points.Text = "10"
                If OMContinent = "AS" Then Points.Text = "10"
                If OMContinent = "AF" Then Points.Text = "10"
                If OMContinent = "EU" Then Points.Text = "5"
                If PFXX = OMPFX Then Points.Text = "2"
            End If
            If Continentx1 = "OC" Then
                If OMContinent = "NA" Then Points.Text = "10"
                If OMContinent = "SA" Then Points.Text = "10"
                If OMContinent = "EU" Then Points.Text = "10"
                If OMContinent = "AS" Then Points.Text = "10"
                If OMContinent = "AF" Then Points.Text = "10"
                If OMContinent = "OC" Then Points.Text = "5"
                If PFXX = OMPFX Then Points.Text = "2"
            End If
            If Continentx1 = "AF" Then
                If OMContinent = "NA" Then Points.Text = "10"
                If OMContinent = "SA" Then Points.Text = "10"
                If OMContinent = "EU" Then Points.Text = "10"
                If OMContinent = "AS" Then Points.Text = "10"
                If OMContinent = "OC" Then Points.Text = "10"
                If OMContinent = "AF" Then Points.Text = "5"
                If PFXX = OMPFX Then Points.Text = "2"
            End If
            ' An empty received exchange skips the lookup, so Multi22 stays as the previous
            ' contact left it.
            If Exchange_r.Text = String.Empty Then
            Else
                ' Same rule as the Canada block. Numeric exchanges skip the lookup, and a
                ' non-numeric exchange is checked against rcvd_number on this band.
                If IsNumeric(Exchange_r.Text) Then GoTo out12
                If Not IsNumeric(Exchange_r.Text) Then

                    ' As in the Canada block, there is no contest or mode filter. Any row in this
                    ' log file with the same rcvd_number and band counts as worked.
                    Using commandM As New System.Data.SQLite.SQLiteCommand("SELECT COUNT(*) FROM DBqsos WHERE rcvd_number = @rcvd_number AND Band = @Band", DX)
                    commandM.Parameters.AddWithValue("rcvd_number", Trim(Exchange_r.Text))
                    commandM.Parameters.AddWithValue("Band", bands.Text)
                    Dim rowCount As Integer = Convert.ToInt32(commandM.ExecuteScalar)
                    If rowCount <> 0 Then
                        Multi22.BackColor = Color.Empty
                        Exit Sub
                    Else
                        Multi22.Visible = True
                        Multi22.Text = Exchange_r.Text
                        Multi22.BackColor = Color.Yellow
                    End If
                    End Using
                End If
            End If
        End If
' Target of the jump above. It sits just after the 160-meter block, so control goes on to the next
' contest check.
out12:
        ' This test is reached both by normal flow and by the jump from the 160-meter block. In
        ' either case, only the OK DX contest enters it.
        If contestnx = "OK DX RTTY Contest" Then

            ' 80M and 40M score 6 for a different continent and 3 for the same one. 20M, 15M and
            ' 10M score 2 and 1. No row covers 160M or any other band, so Points keeps its earlier
            ' value there.
            Label24.Text = "CQ zones " & LcqzoneMEBox.Text

            ' Each group covers one continent and one band, so a contact matches at most one
            ' group. Example: AS to EU gives 6 on 80M and 2 on 20M.
            If Continentx1 = "AS" Then

                If OMbands = "80M" Then
                    If OMContinent = "NA" Then Points.Text = "6"
                    If OMContinent = "SA" Then Points.Text = "6"
                    If OMContinent = "EU" Then Points.Text = "6"
                    If OMContinent = "OC" Then Points.Text = "6"
                    If OMContinent = "AF" Then Points.Text = "6"
                    If OMContinent = "AS" Then Points.Text = "3"
                End If
            End If
            If Continentx1 = "AS" Then
                If OMbands = "40M" Then
                    If OMContinent = "NA" Then Points.Text = "6"
                    If OMContinent = "SA" Then Points.Text = "6"
                    If OMContinent = "EU" Then Points.Text = "6"
                    If OMContinent = "OC" Then Points.Text = "6"
                    If OMContinent = "AF" Then Points.Text = "6"
                    If OMContinent = "AS" Then Points.Text = "3"
                End If
            End If
            If Continentx1 = "AS" Then
                If OMbands = "20M" Then
                    If OMContinent = "NA" Then Points.Text = "2"
                    If OMContinent = "SA" Then Points.Text = "2"
                    If OMContinent = "EU" Then Points.Text = "2"
                    If OMContinent = "OC" Then Points.Text = "2"
                    If OMContinent = "AF" Then Points.Text = "2"
                    If OMContinent = "AS" Then Points.Text = "1"
                End If
            End If
            If Continentx1 = "AS" Then
                If OMbands = "15M" Then
                    If OMContinent = "NA" Then Points.Text = "2"
                    If OMContinent = "SA" Then Points.Text = "2"
                    If OMContinent = "EU" Then Points.Text = "2"
                    If OMContinent = "OC" Then Points.Text = "2"
                    If OMContinent = "AF" Then Points.Text = "2"
                    If OMContinent = "AS" Then Points.Text = "1"
                End If
            End If
            If Continentx1 = "AS" Then
                If OMbands = "10M" Then
                    If OMContinent = "NA" Then Points.Text = "2"
                    If OMContinent = "SA" Then Points.Text = "2"
                    If OMContinent = "EU" Then Points.Text = "2"
                    If OMContinent = "OC" Then Points.Text = "2"
                    If OMContinent = "AF" Then Points.Text = "2"
                    If OMContinent = "AS" Then Points.Text = "1"
                End If
            End If

            ' Example: EU to EU gives 3 on 40M and 1 on 10M.
            If Continentx1 = "EU" Then
                If OMbands = "80M" Then
                    If OMContinent = "NA" Then Points.Text = "6"
                    If OMContinent = "SA" Then Points.Text = "6"
                    If OMContinent = "AS" Then Points.Text = "6"
                    If OMContinent = "OC" Then Points.Text = "6"
                    If OMContinent = "AF" Then Points.Text = "6"
                    If OMContinent = "EU" Then Points.Text = "3"
                End If
            End If
            If Continentx1 = "EU" Then
                If OMbands = "40M" Then
                    If OMContinent = "NA" Then Points.Text = "6"
                    If OMContinent = "SA" Then Points.Text = "6"
                    If OMContinent = "AS" Then Points.Text = "6"
                    If OMContinent = "OC" Then Points.Text = "6"
                    If OMContinent = "AF" Then Points.Text = "6"
                    If OMContinent = "EU" Then Points.Text = "3"
                End If
            End If
            If Continentx1 = "EU" Then
                If OMbands = "20M" Then
                    If OMContinent = "NA" Then Points.Text = "2"
                    If OMContinent = "SA" Then Points.Text = "2"
                    If OMContinent = "AS" Then Points.Text = "2"
                    If OMContinent = "OC" Then Points.Text = "2"
                    If OMContinent = "AF" Then Points.Text = "2"
                    If OMContinent = "EU" Then Points.Text = "1"
                End If
            End If
            If Continentx1 = "EU" Then
                If OMbands = "15M" Then
                    If OMContinent = "NA" Then Points.Text = "2"
                    If OMContinent = "SA" Then Points.Text = "2"
                    If OMContinent = "AS" Then Points.Text = "2"
                    If OMContinent = "OC" Then Points.Text = "2"
                    If OMContinent = "AF" Then Points.Text = "2"
                    If OMContinent = "EU" Then Points.Text = "1"
                End If

            End If
            If Continentx1 = "EU" Then
                If OMbands = "10M" Then
                    If OMContinent = "NA" Then Points.Text = "2"
                    If OMContinent = "SA" Then Points.Text = "2"
                    If OMContinent = "AS" Then Points.Text = "2"
                    If OMContinent = "OC" Then Points.Text = "2"
                    If OMContinent = "AF" Then Points.Text = "2"
                    If OMContinent = "EU" Then Points.Text = "1"
                End If
            End If

            ' Example: NA to SA on 15M gives 2, and NA to NA on 80M gives 3.
            If Continentx1 = "NA" Then
                If OMbands = "80M" Then
                    If OMContinent = "EU" Then Points.Text = "6"
                    If OMContinent = "SA" Then Points.Text = "6"
                    If OMContinent = "AS" Then Points.Text = "6"
                    If OMContinent = "OC" Then Points.Text = "6"
                    If OMContinent = "AF" Then Points.Text = "6"
                    If OMContinent = "NA" Then Points.Text = "3"
                End If
            End If
            If Continentx1 = "NA" Then
                If OMbands = "40M" Then
                    If OMContinent = "EU" Then Points.Text = "6"
                    If OMContinent = "SA" Then Points.Text = "6"
                    If OMContinent = "AS" Then Points.Text = "6"
                    If OMContinent = "OC" Then Points.Text = "6"
                    If OMContinent = "AF" Then Points.Text = "6"
                    If OMContinent = "NA" Then Points.Text = "3"
                End If
            End If
            If Continentx1 = "NA" Then
                If OMbands = "20M" Then
                    If OMContinent = "EU" Then Points.Text = "2"
                    If OMContinent = "SA" Then Points.Text = "2"
                    If OMContinent = "AS" Then Points.Text = "2"
                    If OMContinent = "OC" Then Points.Text = "2"
                    If OMContinent = "AF" Then Points.Text = "2"
                    If OMContinent = "NA" Then Points.Text = "1"
                End If
            End If
            If Continentx1 = "NA" Then
                If OMbands = "15M" Then
                    If OMContinent = "EU" Then Points.Text = "2"
                    If OMContinent = "SA" Then Points.Text = "2"
                    If OMContinent = "AS" Then Points.Text = "2"
                    If OMContinent = "OC" Then Points.Text = "2"
                    If OMContinent = "AF" Then Points.Text = "2"
                    If OMContinent = "NA" Then Points.Text = "1"
                End If
            End If
            If Continentx1 = "NA" Then
                If OMbands = "10M" Then
                    If OMContinent = "EU" Then Points.Text = "2"
                    If OMContinent = "SA" Then Points.Text = "2"
                    If OMContinent = "AS" Then Points.Text = "2"
                    If OMContinent = "OC" Then Points.Text = "2"
                    If OMContinent = "AF" Then Points.Text = "2"
                    If OMContinent = "NA" Then Points.Text = "1"
                End If
            End If
            If Continentx1 = "SA" Then
                If OMbands = "80M" Then
                    If OMContinent = "EU" Then Points.Text = "6"
                    If OMContinent = "NA" Then Points.Text = "6"
                    If OMContinent = "AS" Then Points.Text = "6"
                    If OMContinent = "OC" Then Points.Text = "6"
                    If OMContinent = "AF" Then Points.Text = "6"
                    If OMContinent = "SA" Then Points.Text = "3"
                End If
            End If
            If Continentx1 = "SA" Then
                If OMbands = "40M" Then
                    If OMContinent = "EU" Then Points.Text = "6"
                    If OMContinent = "NA" Then Points.Text = "6"
                    If OMContinent = "AS" Then Points.Text = "6"
                    If OMContinent = "OC" Then Points.Text = "6"
                    If OMContinent = "AF" Then Points.Text = "6"
                    If OMContinent = "SA" Then Points.Text = "3"
                End If
            End If
            If Continentx1 = "SA" Then
                If OMbands = "20M" Then
                    If OMContinent = "EU" Then Points.Text = "2"
                    If OMContinent = "NA" Then Points.Text = "2"
                    If OMContinent = "AS" Then Points.Text = "2"
                    If OMContinent = "OC" Then Points.Text = "2"
                    If OMContinent = "AF" Then Points.Text = "2"
                    If OMContinent = "SA" Then Points.Text = "1"
                End If
            End If
            If Continentx1 = "SA" Then
                If OMbands = "15M" Then
                    If OMContinent = "EU" Then Points.Text = "2"
                    If OMContinent = "NA" Then Points.Text = "2"
                    If OMContinent = "AS" Then Points.Text = "2"
                    If OMContinent = "OC" Then Points.Text = "2"
                    If OMContinent = "AF" Then Points.Text = "2"
                    If OMContinent = "SA" Then Points.Text = "1"
                End If
            End If
            If Continentx1 = "SA" Then
                If OMbands = "10M" Then
                    If OMContinent = "EU" Then Points.Text = "2"
                    If OMContinent = "NA" Then Points.Text = "2"
                    If OMContinent = "AS" Then Points.Text = "2"
                    If OMContinent = "OC" Then Points.Text = "2"
                    If OMContinent = "AF" Then Points.Text = "2"
                    If OMContinent = "SA" Then Points.Text = "1"
                End If
            End If


            ' Example: OC to AF on 80M gives 6.
            If Continentx1 = "OC" Then
                If OMbands = "80M" Then
                    If OMContinent = "EU" Then Points.Text = "6"
                    If OMContinent = "NA" Then Points.Text = "6"
                    If OMContinent = "AS" Then Points.Text = "6"
                    If OMContinent = "SA" Then Points.Text = "6"
                    If OMContinent = "AF" Then Points.Text = "6"
                    If OMContinent = "OC" Then Points.Text = "3"
                End If
            End If
            If Continentx1 = "OC" Then
                If OMbands = "40M" Then
                    If OMContinent = "EU" Then Points.Text = "6"
                    If OMContinent = "NA" Then Points.Text = "6"
                    If OMContinent = "AS" Then Points.Text = "6"
                    If OMContinent = "SA" Then Points.Text = "6"
                    If OMContinent = "AF" Then Points.Text = "6"
                    If OMContinent = "OC" Then Points.Text = "3"
                End If
            End If
            If Continentx1 = "OC" Then
                If OMbands = "20M" Then
                    If OMContinent = "EU" Then Points.Text = "2"
                    If OMContinent = "NA" Then Points.Text = "2"
                    If OMContinent = "AS" Then Points.Text = "2"
                    If OMContinent = "SA" Then Points.Text = "2"
                    If OMContinent = "AF" Then Points.Text = "2"
                    If OMContinent = "OC" Then Points.Text = "1"
                End If
            End If
            If Continentx1 = "OC" Then
                If OMbands = "15M" Then
                    If OMContinent = "EU" Then Points.Text = "2"
                    If OMContinent = "NA" Then Points.Text = "2"
                    If OMContinent = "AS" Then Points.Text = "2"
                    If OMContinent = "SA" Then Points.Text = "2"
                    If OMContinent = "AF" Then Points.Text = "2"
                    If OMContinent = "OC" Then Points.Text = "1"
                End If
            End If
            If Continentx1 = "OC" Then
                If OMbands = "10M" Then
                    If OMContinent = "EU" Then Points.Text = "2"
                    If OMContinent = "NA" Then Points.Text = "2"
                    If OMContinent = "AS" Then Points.Text = "2"
                    If OMContinent = "SA" Then Points.Text = "2"
                    If OMContinent = "AF" Then Points.Text = "2"
                    If OMContinent = "OC" Then Points.Text = "1"
                End If
            End If

            ' This contest has no prefix rule, so equal prefixes score like any same-continent
            ' pair. Example: AF to AF on 20M gives 1.
            If Continentx1 = "AF" Then
                If OMbands = "80M" Then
                    If OMContinent = "EU" Then Points.Text = "6"
                    If OMContinent = "NA" Then Points.Text = "6"
                    If OMContinent = "AS" Then Points.Text = "6"
                    If OMContinent = "SA" Then Points.Text = "6"
                    If OMContinent = "OC" Then Points.Text = "6"
                    If OMContinent = "AF" Then Points.Text = "3"
                End If
            End If
            If Continentx1 = "AF" Then
                If OMbands = "40M" Then
                    If OMContinent = "EU" Then Points.Text = "6"
                    If OMContinent = "NA" Then Points.Text = "6"
                    If OMContinent = "AS" Then Points.Text = "6"
                    If OMContinent = "SA" Then Points.Text = "6"
                    If OMContinent = "OC" Then Points.Text = "6"
                    If OMContinent = "AF" Then Points.Text = "3"
                End If
            End If
            If Continentx1 = "AF" Then
                If OMbands = "20M" Then
                    If OMContinent = "EU" Then Points.Text = "2"
                    If OMContinent = "NA" Then Points.Text = "2"
                    If OMContinent = "AS" Then Points.Text = "2"
                    If OMContinent = "SA" Then Points.Text = "2"
                    If OMContinent = "OC" Then Points.Text = "2"
                    If OMContinent = "AF" Then Points.Text = "1"
                End If
            End If
            If Continentx1 = "AF" Then
                If OMbands = "15M" Then
                    If OMContinent = "EU" Then Points.Text = "2"
                    If OMContinent = "NA" Then Points.Text = "2"
                    If OMContinent = "AS" Then Points.Text = "2"
                    If OMContinent = "SA" Then Points.Text = "2"
                    If OMContinent = "OC" Then Points.Text = "2"
                    If OMContinent = "AF" Then Points.Text = "1"
                End If
            End If
            If Continentx1 = "AF" Then
                If OMbands = "10M" Then
                    If OMContinent = "EU" Then Points.Text = "2"
                    If OMContinent = "NA" Then Points.Text = "2"
                    If OMContinent = "AS" Then Points.Text = "2"
                    If OMContinent = "SA" Then Points.Text = "2"
                    If OMContinent = "OC" Then Points.Text = "2"
                    If OMContinent = "AF" Then Points.Text = "1"
                End If
            End If

            ' Same test as in the CQ WW block, plus a numeric check. A Nothing, blank or
            ' non-numeric Exchange_r skips the zone lookup.
            If Not (IsDBNull(Exchange_r.Text) = False AndAlso Not (Exchange_r.Text Is Nothing)) _
                OrElse Exchange_r.Text.Trim() = String.Empty OrElse Not IsNumeric(Exchange_r.Text) Then

            Else

                ' IsNumeric lets decimals through, and CInt rounds them to the nearest even
                ' integer at .5. Example: 2.5 becomes 2 and is looked up as 02, while 3.5 becomes
                ' 4 and is looked up as 04. A numeric value beyond the Integer range passes
                ' IsNumeric but makes CInt throw an OverflowException.
                excqz = Exchange_r.Text
                ' CInt followed by the 0# format pads the zone to two digits, so 5 becomes 05 and
                ' 14 stays 14. The cqz column must hold that form for a worked zone to be found. A
                ' non-numeric entry never reaches CInt, because the test above skips it.
                number = String.Format("{0:0#}", CInt(excqz))
                ' Example: Exchange_r 5 is searched as 05 here but as 5 in the CQ WW block. Rows
                ' are matched on cqz and band only, with no mode filter.
                Using commandM As New System.Data.SQLite.SQLiteCommand("SELECT COUNT(*) FROM DBqsos WHERE cqz = @cqz AND Band = @Band", DX)
                commandM.Parameters.AddWithValue("cqz", Trim(number))
                commandM.Parameters.AddWithValue("Band", bands.Text)
                Dim rowCount As Integer = Convert.ToInt32(commandM.ExecuteScalar)
                If rowCount <> 0 Then
                    ' A worked zone leaves Multi22 showing the previous text, only without the
                    ' yellow.
                    Multi22.BackColor = Color.Empty
                Else
                    ' Unlike the CQ WW block, this path also makes Multi22 visible.
                    Multi22.Visible = True
                    Multi22.Text = number
                    Multi22.BackColor = Color.Yellow
                End If
                End Using
            End If
        End If

        ' Ukrainian DX also runs the mode-free country check near the top. One contact can
        ' therefore flag Multi for a new country and Multi22 for a new received code.
        If contestnx = "Ukrainian DX Contest" Then
            ' Scores 3 for a different continent, 2 for the same one, and 1 when PFXX equals
            ' OMPFX. Any contact whose OMcountry is Ukraine scores 10, and that rule runs last, so
            ' it overrides the others. Example: EU to EU with equal prefixes gives 1, but 10 if
            ' that station's country is Ukraine.
            Label24.Text = "SN Or oblast Code  "

            ' Label21 is set here only when OMcountry is Ukraine. For other countries it keeps
            ' whatever text a block last wrote to it.
            If OMcountry = "Ukraine" Then
                Label21.Visible = True
                Label21.Text = "ukrainian oblasts . CH CN CR DN DO HA HE HM IF KI KO KR KV LU LV NI OD PO RI SL SU TE VI VO ZA ZH ZP"
            End If
            ' The prefix test sits last in each continent group, so it takes precedence over the
            ' same-continent 2.
            If Continentx1 = "AS" Then
                ' Example: Continentx1 AS and OMContinent AS with different prefixes give 2, and
                ' AS to NA gives 3.
                If OMContinent = "NA" Then Points.Text = "3"
                If OMContinent = "AF" Then Points.Text = "3"
                If OMContinent = "EU" Then Points.Text = "3"
                If OMContinent = "OC" Then Points.Text = "3"
                If OMContinent = "SA" Then Points.Text = "3"
                If OMContinent = "AS" Then Points.Text = "2"
                If PFXX = OMPFX Then Points.Text = "1"
            End If
            If Continentx1 = "SA" Then
                If OMContinent = "NA" Then Points.Text = "3"
                If OMContinent = "AF" Then Points.Text = "3"
                If OMContinent = "EU" Then Points.Text = "3"
                If OMContinent = "OC" Then Points.Text = "3"
                If OMContinent = "SA" Then Points.Text = "2"
                If OMContinent = "AS" Then Points.Text = "3"
                If PFXX = OMPFX Then Points.Text = "1"
            End If
            If Continentx1 = "EU" Then
                If OMContinent = "NA" Then Points.Text = "3"
                If OMContinent = "SA" Then Points.Text = "3"
                If OMContinent = "AF" Then Points.Text = "3"
                If OMContinent = "OC" Then Points.Text = "3"
                If OMContinent = "AS" Then Points.Text = "3"
                If OMContinent = "EU" Then Points.Text = "2"
                If PFXX = OMPFX Then Points.Text = "1"
            End If
            If Continentx1 = "OC" Then
                If OMContinent = "NA" Then Points.Text = "3"
                If OMContinent = "SA" Then Points.Text = "3"
                If OMContinent = "EU" Then Points.Text = "3"
                If OMContinent = "AF" Then Points.Text = "3"
                If OMContinent = "AS" Then Points.Text = "3"
                If OMContinent = "OC" Then Points.Text = "2"
                If PFXX = OMPFX Then Points.Text = "1"
            End If
            If Continentx1 = "AF" Then
                If OMContinent = "NA" Then Points.Text = "3"
                If OMContinent = "SA" Then Points.Text = "3"
                If OMContinent = "EU" Then Points.Text = "3"
                If OMContinent = "OC" Then Points.Text = "3"
                If OMContinent = "AS" Then Points.Text = "3"
                If OMContinent = "AF" Then Points.Text = "2"
                If PFXX = OMPFX Then Points.Text = "1"
            End If
            ' The country rule only fires for the six continent codes. If Continentx1 holds
            ' anything else, the 10 is not given.
            If Continentx1 = "AS" Then
                ' Example: Continentx1 AS, OMContinent EU and OMcountry Ukraine give 3 from the
                ' group above, then 10 here.
                If OMcountry = "Ukraine" Then Points.Text = "10"
            End If
            If Continentx1 = "NA" Then
                If OMcountry = "Ukraine" Then Points.Text = "10"
            End If
            If Continentx1 = "SA" Then
                If OMcountry = "Ukraine" Then Points.Text = "10"
            End If
            If Continentx1 = "OC" Then
                If OMcountry = "Ukraine" Then Points.Text = "10"
            End If
            If Continentx1 = "EU" Then
                If OMcountry = "Ukraine" Then Points.Text = "10"
            End If
            If Continentx1 = "AF" Then
                If OMcountry = "Ukraine" Then Points.Text = "10"
            End If
            If Continentx1 = "AS" Then
                If OMcountry = "Ukraine" Then Points.Text = "10"
            End If
            If Continentx1 = "NA" Then
                If OMcountry = "Ukraine" Then Points.Text = "10"
            End If
            If Continentx1 = "SA" Then
                If OMcountry = "Ukraine" Then Points.Text = "10"
            End If
            If Continentx1 = "OC" Then
                If OMcountry = "Ukraine" Then Points.Text = "10"
            End If
            If Continentx1 = "EU" Then
                If OMcountry = "Ukraine" Then Points.Text = "10"
            End If
            If Continentx1 = "AF" Then
                If OMcountry = "Ukraine" Then Points.Text = "10"
            End If
            If Exchange_r.Text = String.Empty Then
            Else
                ' Numeric exchanges skip straight to the end. A non-numeric code is looked up
                ' against rcvd_number on this band.
                If IsNumeric(Exchange_r.Text) Then GoTo out
                ' The received code, for example an oblast code from the hint list, is trimmed and
                ' counted against rcvd_number on this band with no mode filter.
                If Not IsNumeric(Exchange_r.Text) Then


                    ' Example: KI already logged on 40M makes a 40M KI contact not new, while KI
                    ' on 80M is flagged in yellow.
                    Using commandM As New System.Data.SQLite.SQLiteCommand("SELECT COUNT(*) FROM DBqsos WHERE rcvd_number = @rcvd_number AND Band = @Band", DX)
                    commandM.Parameters.AddWithValue("rcvd_number", Trim(Exchange_r.Text))
                    commandM.Parameters.AddWithValue("Band", bands.Text)

                    Dim rowCount As Integer = Convert.ToInt32(commandM.ExecuteScalar)
                    ' On a worked code this branch, unlike the others, also hides Multi22 and
                    ' clears Label24 before leaving. The hint text set at the top of this block
                    ' therefore disappears.
                    If rowCount <> 0 Then
                        Multi22.BackColor = Color.Empty
                        Multi22.Text = String.Empty
                        Multi22.Visible = False
                        Label24.Text = String.Empty
                        ' This Exit Sub skips only the label at the end. The enclosing Using still
                        ' disposes the command and the connection.
                        Exit Sub
                    Else
                        ' The new code is shown as typed, with any surrounding spaces that were
                        ' trimmed for the lookup.
                        Multi22.Visible = True
                        Multi22.Text = Exchange_r.Text
                        Multi22.BackColor = Color.Yellow
                    End If
                    End Using
                End If

            End If
        End If
' Normal flow and the jump from the Ukrainian block both arrive here, just before End Using. The
' connection is disposed after either path.
out:
        End Using
    End Sub
End Class
