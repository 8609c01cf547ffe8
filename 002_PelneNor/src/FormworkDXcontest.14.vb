Imports System.Data.SQLite

Partial Public Class FormworkDXcontest
    Inherits Form

    ''' <summary>
    ''' Fills in the contest hints for the contact being entered. The first part flags a new
    ''' multiplier in Multi from earlier rows of DBqsos. The later blocks, one per contest name, set
    ''' Points and flag a new exchange in Multi22. Within a block each matching assignment to
    ''' Points.Text replaces the one before, so the last matching line wins. If a continent, band,
    ''' mode or operator continent is not in a block's lists, this method leaves Points.Text
    ''' unchanged.
    ''' </summary>
    Private Sub Checkstatus5contest()
        ' The form values are copied into these fields before any scoring. The tests below compare
        ' them as exact strings: continents as two-letter codes such as "EU", bands as text such
        ' as "80M", and countries by full name such as "Czech Rep.".
        OMContinent = ContinentMEBox.Text
        ' OMPFX is the prefix that the OK OM, UN DX and Russian WW PSK tables compare with PFXX by
        ' plain equality. When the two match, the prefix line at the end of a continent block
        ' replaces the continent value and any country value before it.
        OMPFX = prfxBox.Text
        ' OMbands drives the band tests in the scoring tables, while the queries pass bands.Text
        ' directly. Both hold the same text during this call. A band label such as "80M" must be
        ' spelled the same in the band box and in the Band column, or the counts and the tables
        ' will disagree.
        OMbands = bands.Text


        ' OMcountry is tested against literal names and is also bound as the @country parameter.
        ' If a name is spelled differently from the one stored in DBqsos, the count is zero, so
        ' the contact is flagged as a new multiplier every time.
        OMcountry = countryMEBox.Text
        ' Each call sign and contest has its own database file, built from strcallbk and
        ' bklogcontest under C:\BKHAMLOG\contest. Every query below counts rows of its DBqsos
        ' table.
        Using csonexds As New SQLiteConnection(String.Format("Data Source= C:\BKHAMLOG\contest\{0}\DB{1}.s3db", strcallbk, bklogcontest))
        ' A newly created connection starts closed, so this check passes and Open runs once. No
        ' Try block surrounds this code, so a failed Open or query raises out of the method.
        ' Points, Multi and Multi22 then keep what the previous contact left, and the Using block
        ' still disposes the connection.
        If csonexds.State <> ConnectionState.Open Then
            csonexds.Open()
        End If
        ' First pass: flag a new multiplier in Multi. In the ARRL 10-Meter Contest, stations in
        ' Canada, Mexico and the United States are skipped here. Their state or province exchange
        ' is checked in the ARRL block further down.
        If contestnx = "ARRL 10-Meter Contest" Then
            ' The three names must match exactly. On a match the Then part is empty, so Multi
            ' keeps the text, colour and visibility it had from the previous contact. For these
            ' stations only the exchange lookup in the ARRL block further down reacts.
            If OMcountry = "Canada" Or OMcountry = "Mexico" Or OMcountry = "United States of America" Then

            Else
                ' A DX station counts as new per mode, country, received exchange and band. The
                ' same country sending a different exchange is therefore flagged again.
                Dim cmd3 As New SQLiteCommand("SELECT COUNT(*) FROM DBqsos WHERE mode=@mode AND country = @country AND rcvd_number = @rcvd_number AND Band = @Band", csonexds)
                ' Parameters are bound by name, so these calls need not follow the order of the
                ' placeholders in the SQL. sMODECUSB is the mode value for every mode-filtered
                ' count in this method, and it has to match the text stored in the mode column.
                cmd3.Parameters.AddWithValue("mode", sMODECUSB)
                cmd3.Parameters.AddWithValue("country", OMcountry)
                ' Trimming lets an exchange typed with surrounding spaces, such as " 123 ",
                ' compare equal to a stored "123" instead of being counted as a different
                ' exchange.
                cmd3.Parameters.AddWithValue("rcvd_number", Trim(Exchange_r.Text))
                ' Band is compared as exact text, so "10M" in the box only matches rows stored as
                ' "10M".
                cmd3.Parameters.AddWithValue("Band", bands.Text)
                ' COUNT(*) comes back as a 64-bit integer, and Convert.ToInt32 narrows it. Zero
                ' means no earlier matching contact.
                Dim rowCount53 As Integer = Convert.ToInt32(cmd3.ExecuteScalar())
                ' Example: the first SSB contact on 10M from a country with exchange "123" finds
                ' no row and is flagged. A later contact from that country sending "124" also
                ' finds none and is flagged again. A repeat of "123" in the same mode finds one
                ' row and hides Multi.
                If rowCount53 = 0 Then
                    Multi.Visible = True
                    ' Multi shows the station's prefix, not the country name.
                    Multi.Text = prfxBox.Text
                    ' Info colour marks a new multiplier. The colour set for a known one differs
                    ' by contest: Color.Empty here, GhostWhite for TRC.
                    Multi.BackColor = SystemColors.Info
                Else
                    ' A known combination hides Multi but does not blank its text. The prefix from
                    ' an earlier new multiplier stays in the hidden box until the next new one
                    ' overwrites it.
                    Multi.Visible = False
                    Multi.BackColor = Color.Empty
                End If
            End If
        ElseIf contestnx = "TRC DIGI CONTEST" Then
            ' TRC multiplier: country per mode and band.
            Dim cmd3 As New SQLiteCommand("SELECT COUNT(*) FROM DBqsos WHERE mode=@mode AND country = @country AND Band = @Band", csonexds)
            ' TRC counts country, mode and band together, so a country is new again on each band
            ' and in each mode. Example: a country worked on 20M in one mode is flagged again on
            ' 40M, or on 20M in another mode.
            cmd3.Parameters.AddWithValue("mode", sMODECUSB)
            cmd3.Parameters.AddWithValue("Band", bands.Text)
            cmd3.Parameters.AddWithValue("country", OMcountry)
            ' rowCount4 is not declared in this method, so the count is stored outside it and
            ' keeps its value after the method returns. The ARRL branch writes to its own local
            ' instead.
            rowCount4 = Convert.ToInt32(cmd3.ExecuteScalar())
            If rowCount4 = 0 Then
                Multi.Visible = True
                Multi.Text = prfxBox.Text
                Multi.BackColor = SystemColors.Info
            Else
                Multi.Visible = False
                ' The known case gets GhostWhite here, while the Ukrainian DX DIGI, Dutch PACC and
                ' default branches use Color.Empty. The colour alone therefore does not show which
                ' contest set it.
                Multi.BackColor = Color.GhostWhite
            End If
        ElseIf contestnx = "Ukrainian DX DIGI Contest" Then
            ' Ukrainian DX DIGI multiplier: country per mode only. A country already worked in
            ' this mode is not new on another band.
            Dim cmd5 As New SQLiteCommand("SELECT COUNT(*) FROM DBqsos WHERE country = @country AND mode=@mode", csonexds)
            ' Example: a country first worked in one mode on 20M is not flagged again in the same
            ' mode on 40M, because the SQL has no band condition. In a different mode it is
            ' flagged again.
            cmd5.Parameters.AddWithValue("country", OMcountry)
            cmd5.Parameters.AddWithValue("Band", bands.Text)
            cmd5.Parameters.AddWithValue("mode", sMODECUSB)
            rowCount4 = Convert.ToInt32(cmd5.ExecuteScalar())
            If rowCount4 = 0 Then
                Multi.Visible = True
                Multi.Text = prfxBox.Text
                Multi.BackColor = SystemColors.Info
            Else
                Multi.Visible = False
                Multi.BackColor = Color.Empty
            End If
        ElseIf contestnx = "Dutch PACC Contest" Then
            ' Dutch PACC multiplier: country per mode, with no band filter.
            Dim cmd5 As New SQLiteCommand("SELECT COUNT(*) FROM DBqsos WHERE country = @country AND mode=@mode", csonexds)
            ' This is the same count as the Ukrainian DX DIGI branch, country and mode only, so a
            ' country counts once per mode across every band.
            cmd5.Parameters.AddWithValue("country", OMcountry)
            cmd5.Parameters.AddWithValue("mode", sMODECUSB)
            rowCount4 = Convert.ToInt32(cmd5.ExecuteScalar())
            If rowCount4 = 0 Then
                Multi.Visible = True
                Multi.Text = prfxBox.Text
                Multi.BackColor = SystemColors.Info
            Else
                Multi.Visible = False
                Multi.BackColor = Color.Empty
            End If

        Else
            ' Every other contest: country per band, in any mode. This branch never changes
            ' Multi.Visible, and it clears Multi.Text for a known country instead of hiding it.
            Dim cmd3 As New SQLiteCommand("SELECT COUNT(*) FROM DBqsos WHERE country = @country AND Band = @Band", csonexds)
            ' This branch serves every contest name not tested above, including OK OM, UN DX,
            ' Portugal Day, UK EI, Russian WW PSK and BATAVIA SPRINT. No mode is bound, so a
            ' country worked on 40M in CW is not new on 40M in SSB.
            cmd3.Parameters.AddWithValue("Band", bands.Text)
            cmd3.Parameters.AddWithValue("country", OMcountry)
            rowCount4 = Convert.ToInt32(cmd3.ExecuteScalar())
            If rowCount4 = 0 Then
                Multi.Text = prfxBox.Text
                Multi.BackColor = SystemColors.Info
            Else
                ' Clearing Text leaves an empty box on the form if Multi was visible from an
                ' earlier contact, because this branch does not hide it.
                Multi.Text = String.Empty
                Multi.BackColor = Color.Empty
            End If
        End If

        ' OK OM DX SSB. Each operator-continent block sets the continent value first, then 10 for
        ' Slovak Rep. or Czech Rep., then 1 when the station's prefix equals PFXX. That order
        ' decides the result. Example: an EU operator working a Slovak station gets 3 from the
        ' continent line, then 10 from the country line.
        If contestnx = "OK OM DX Contest SSB" Then
            ' Label24 gets this caption at the start of the block. It is blanked again only when a
            ' text exchange turns out to be already worked, so a numeric or empty exchange keeps
            ' the caption.
            Label24.Text = "SN Or district code "
            ' Continentx1 is the operator's own continent, compared with the same two-letter codes
            ' as OMContinent. It holds one value, so at most one of the six continent blocks runs.
            ' If it is empty or none of the six codes, no continent block sets Points, and only
            ' the mycountryX blocks below can change it.
            If Continentx1 = "EU" Then

                ' Example: an EU operator works a station whose OMContinent is "NA" and whose
                ' country is neither Slovak Rep. nor Czech Rep. The result is 5, and the later
                ' lines here change it only if PFXX equals that station's prefix.
                If OMContinent = "EU" Then Points.Text = "3"
                If OMContinent = "NA" Then Points.Text = "5"
                If OMContinent = "SA" Then Points.Text = "5"
                If OMContinent = "OC" Then Points.Text = "5"
                If OMContinent = "AS" Then Points.Text = "5"
                If OMContinent = "AF" Then Points.Text = "5"
                ' The country names include the trailing period. A value of "Slovak Rep" without
                ' it would not match, and the station would keep its continent value, 3 for an EU
                ' operator.
                If OMcountry = "Slovak Rep." Then Points.Text = "10"
                If OMcountry = "Czech Rep." Then Points.Text = "10"
                ' Last in the block, so a station with the same prefix as PFXX scores 1 even when
                ' it is in Slovak Rep. or Czech Rep.
                If PFXX = OMPFX Then Points.Text = "1"

            End If
            ' For an AS operator, Asia is the home continent and scores 3, and every other
            ' continent scores 5. Example: an AS operator working a Czech Rep. station in EU gets
            ' 5, then 10.
            If Continentx1 = "AS" Then
                If OMContinent = "EU" Then Points.Text = "5"
                If OMContinent = "NA" Then Points.Text = "5"
                If OMContinent = "SA" Then Points.Text = "5"
                If OMContinent = "OC" Then Points.Text = "5"
                If OMContinent = "AS" Then Points.Text = "3"
                If OMContinent = "AF" Then Points.Text = "5"
                If OMcountry = "Slovak Rep." Then Points.Text = "10"
                If OMcountry = "Czech Rep." Then Points.Text = "10"
                If PFXX = OMPFX Then Points.Text = "1"

            End If
            ' An NA operator follows the same pattern, with NA scoring 3. A station whose
            ' OMContinent is empty or not one of the six codes gets nothing from this block unless
            ' its country or prefix line matches.
            If Continentx1 = "NA" Then
                If OMContinent = "EU" Then Points.Text = "5"
                If OMContinent = "NA" Then Points.Text = "3"
                If OMContinent = "SA" Then Points.Text = "5"
                If OMContinent = "OC" Then Points.Text = "5"
                If OMContinent = "AS" Then Points.Text = "5"
                If OMContinent = "AF" Then Points.Text = "5"
                If OMcountry = "Slovak Rep." Then Points.Text = "10"
                If OMcountry = "Czech Rep." Then Points.Text = "10"
                If PFXX = OMPFX Then Points.Text = "1"

            End If
            ' For an SA operator, SA scores 3 and the other five continents 5, followed by the
            ' same country and prefix overrides.
            If Continentx1 = "SA" Then
                If OMContinent = "EU" Then Points.Text = "5"
                If OMContinent = "NA" Then Points.Text = "5"
                If OMContinent = "SA" Then Points.Text = "3"
                If OMContinent = "OC" Then Points.Text = "5"
                If OMContinent = "AS" Then Points.Text = "5"
                If OMContinent = "AF" Then Points.Text = "5"
                If OMcountry = "Slovak Rep." Then Points.Text = "10"
                If OMcountry = "Czech Rep." Then Points.Text = "10"
                If PFXX = OMPFX Then Points.Text = "1"

            End If
            ' For an OC operator, OC scores 3 and the other continents 5. The Slovak, Czech and
            ' prefix lines then apply in the same order.
            If Continentx1 = "OC" Then
                If OMContinent = "EU" Then Points.Text = "5"
                If OMContinent = "NA" Then Points.Text = "5"
                If OMContinent = "SA" Then Points.Text = "5"
                If OMContinent = "OC" Then Points.Text = "3"
                If OMContinent = "AS" Then Points.Text = "5"
                If OMContinent = "AF" Then Points.Text = "5"
                If OMcountry = "Slovak Rep." Then Points.Text = "10"
                If OMcountry = "Czech Rep." Then Points.Text = "10"
                If PFXX = OMPFX Then Points.Text = "1"

            End If

            ' For an AF operator, AF scores 3 and the other continents 5. Example: an AF operator
            ' working an AF station with the same prefix as PFXX gets 3, then 1.
            If Continentx1 = "AF" Then
                If OMContinent = "EU" Then Points.Text = "5"
                If OMContinent = "NA" Then Points.Text = "5"
                If OMContinent = "SA" Then Points.Text = "5"
                If OMContinent = "OC" Then Points.Text = "5"
                If OMContinent = "AS" Then Points.Text = "5"
                If OMContinent = "AF" Then Points.Text = "3"
                If OMcountry = "Slovak Rep." Then Points.Text = "10"
                If OMcountry = "Czech Rep." Then Points.Text = "10"
                If PFXX = OMPFX Then Points.Text = "1"

            End If

            ' For an operator in Czech Rep., this runs after the continent blocks and replaces
            ' their value, including the prefix value of 1. The values are EU 3, other continents
            ' 5, and Czech Rep. or Slovak Rep. 2.
            If mycountryX = "Czech Rep." Then
                ' Example: a Czech Rep. operator whose Continentx1 is EU works a Slovak Rep.
                ' station with the same prefix as PFXX. The EU block gives 3, then 10, then 1.
                ' This block then sets 3 from the continent and 2 from the country, so the result
                ' is 2.
                If OMContinent = "EU" Then Points.Text = "3"
                If OMContinent = "NA" Then Points.Text = "5"
                If OMContinent = "SA" Then Points.Text = "5"
                If OMContinent = "OC" Then Points.Text = "5"
                If OMContinent = "AS" Then Points.Text = "5"
                If OMContinent = "AF" Then Points.Text = "5"
                If OMcountry = "Czech Rep." Then Points.Text = "2"
                If OMcountry = "Slovak Rep." Then Points.Text = "2"
            End If

            ' Same replacement for an operator in Slovak Rep., with the same values.
            If mycountryX = "Slovak Rep." Then
                ' Example: a Slovak Rep. operator working a station in Germany, with OMContinent
                ' EU, ends with 3. One working a station in Japan, with AS, ends with 5, whatever
                ' the continent block set before.
                If OMContinent = "EU" Then Points.Text = "3"
                If OMContinent = "NA" Then Points.Text = "5"
                If OMContinent = "SA" Then Points.Text = "5"
                If OMContinent = "OC" Then Points.Text = "5"
                If OMContinent = "AS" Then Points.Text = "5"
                If OMContinent = "AF" Then Points.Text = "5"
                If OMcountry = "Czech Rep." Then Points.Text = "2"
                If OMcountry = "Slovak Rep." Then Points.Text = "2"
            End If

            ' An empty or numeric received exchange is a serial number and needs no lookup. Any
            ' other text is taken as a district code.
            If Exchange_r.Text = String.Empty Then
                ' An empty exchange only resets the colour. Multi22 keeps its text and visibility
                ' from the previous contact.
                Multi22.BackColor = Color.Empty
            ElseIf IsNumeric(Exchange_r.Text) Then
                ' IsNumeric accepts any text Visual Basic can read as a number, such as "599" or
                ' "-5". Such exchanges are treated as serial numbers: they get no lookup, and only
                ' the colour is reset.
                Multi22.BackColor = Color.Empty
            ElseIf Not IsNumeric(Exchange_r.Text) Then
                ' Counts earlier contacts with the same trimmed code on this band. Zero means the
                ' code is new, and it is shown in yellow.
                Dim comx As New SQLiteCommand("SELECT COUNT(*) FROM DBqsos WHERE rcvd_number = @rcvd_number AND Band = @Band", csonexds)
                ' The trimmed text is compared with rcvd_number on this band only. There is no
                ' mode or country condition, so a code already logged on this band by any station
                ' in any mode counts as known.
                comx.Parameters.AddWithValue("rcvd_number", Trim(Exchange_r.Text))
                comx.Parameters.AddWithValue("Band", bands.Text)

                Dim rowCoun1 As Integer = Convert.ToInt32(comx.ExecuteScalar())
                ' Example: "PR" received on 20M, with no earlier 20M row carrying "PR", gives 0
                ' and is flagged. The same "PR" later on 40M is flagged again, because the count
                ' is per band.
                If rowCoun1 = 0 Then

                    Multi22.Visible = True
                    ' Multi22 shows the exchange as typed, while the lookup used the trimmed text.
                    Multi22.Text = Exchange_r.Text
                    Multi22.BackColor = Color.Yellow
                Else
                    ' Text is cleared before hiding, so a code flagged for an earlier contact does
                    ' not reappear when Multi22 is shown again. Leaving with Exit Sub inside the
                    ' Using block still disposes the connection.
                    Multi22.Text = String.Empty
                    Multi22.BackColor = Color.Empty
                    Multi22.Visible = False
                    Label24.Text = String.Empty
                    ' A known code hides Multi22, clears Label24 and leaves the method. No later
                    ' block tests this contest name, so leaving early skips nothing that would
                    ' apply. The same holds for the other early exits below.
                    Exit Sub

                End If
            End If
        End If


        ' UN DX: the continent value is set first, then 10 for Kazakhstan, then 2 when the prefix
        ' equals PFXX, in that order. An operator in NA matches no block here.
        If contestnx = "UN DX CONTEST" Then
            ' This is the same caption as the OK OM block. It stays unless a text exchange proves
            ' already worked.
            Label24.Text = "SN Or district code "
            ' Resetting the colour here removes a yellow left by the previous contact, even when
            ' the exchange below is empty or numeric and no lookup runs.
            Multi22.BackColor = Color.Empty
            If Continentx1 = "AS" Then

                If OMContinent = "NA" Then Points.Text = "5"
                If OMContinent = "AF" Then Points.Text = "5"
                If OMContinent = "EU" Then Points.Text = "5"
                If OMContinent = "OC" Then Points.Text = "5"
                If OMContinent = "SA" Then Points.Text = "5"
                If OMContinent = "AS" Then Points.Text = "3"
                If OMcountry = "Kazakhstan" Then Points.Text = "10"
                ' This line is last in the block, so the prefix value 2 replaces both the
                ' continent value and the Kazakhstan value of 10.
                If PFXX = OMPFX Then Points.Text = "2"

            End If
            If Continentx1 = "SA" Then
                If OMContinent = "NA" Then Points.Text = "5"
                If OMContinent = "AF" Then Points.Text = "5"
                If OMContinent = "EU" Then Points.Text = "5"
                If OMContinent = "OC" Then Points.Text = "5"
                If OMContinent = "SA" Then Points.Text = "3"
                If OMContinent = "AS" Then Points.Text = "5"
                If OMcountry = "Kazakhstan" Then Points.Text = "10"
                If PFXX = OMPFX Then Points.Text = "2"
            End If

            ' For an EU operator, EU scores 3 and other continents 5. Example: a Kazakhstan
            ' station in AS with a different prefix gives 5, then 10.
            If Continentx1 = "EU" Then
                If OMContinent = "NA" Then Points.Text = "5"
                If OMContinent = "SA" Then Points.Text = "5"
                If OMContinent = "AF" Then Points.Text = "5"
                If OMContinent = "OC" Then Points.Text = "5"
                If OMContinent = "AS" Then Points.Text = "5"
                If OMContinent = "EU" Then Points.Text = "3"
                If OMcountry = "Kazakhstan" Then Points.Text = "10"
                If PFXX = OMPFX Then Points.Text = "2"
            End If
            ' For an OC operator, OC scores 3 and the rest 5, followed by the same country and
            ' prefix lines.
            If Continentx1 = "OC" Then
                If OMContinent = "NA" Then Points.Text = "5"
                If OMContinent = "SA" Then Points.Text = "5"
                If OMContinent = "EU" Then Points.Text = "5"
                If OMContinent = "AF" Then Points.Text = "5"
                If OMContinent = "AS" Then Points.Text = "5"
                If OMContinent = "OC" Then Points.Text = "3"
                If OMcountry = "Kazakhstan" Then Points.Text = "10"
                If PFXX = OMPFX Then Points.Text = "2"

            End If

            ' For an AF operator, AF scores 3 and the rest 5. As in every UN DX block, the final
            ' value comes from the last line that matches.
            If Continentx1 = "AF" Then
                If OMContinent = "NA" Then Points.Text = "5"
                If OMContinent = "SA" Then Points.Text = "5"
                If OMContinent = "EU" Then Points.Text = "5"
                If OMContinent = "OC" Then Points.Text = "5"
                If OMContinent = "AS" Then Points.Text = "5"
                If OMContinent = "AF" Then Points.Text = "3"
                If OMcountry = "Kazakhstan" Then Points.Text = "10"
                If PFXX = OMPFX Then Points.Text = "2"

            End If

            ' For an operator in Kazakhstan, this replaces the values above: EU 3, other
            ' continents 5 (AS included), Kazakhstan 2. The prefix rule is not reapplied.
            If mycountryX = "Kazakhstan" Then
                ' Example: a Kazakhstan operator in AS works a Kazakhstan station whose prefix
                ' equals PFXX. The AS block ends at 2 from the prefix line. This block sets 5 for
                ' AS and then 2 for Kazakhstan, so the result is 2. A station in Japan gets 5 here
                ' instead of the 3 the AS block gave.
                If OMContinent = "EU" Then Points.Text = "3"
                If OMContinent = "NA" Then Points.Text = "5"
                If OMContinent = "SA" Then Points.Text = "5"
                If OMContinent = "OC" Then Points.Text = "5"
                If OMContinent = "AS" Then Points.Text = "5"
                If OMContinent = "AF" Then Points.Text = "5"
                If OMcountry = "Kazakhstan" Then Points.Text = "2"
            End If

            If Exchange_r.Text = String.Empty Then
                ' This is the same three-way split as in the OK OM block: empty or numeric
                ' exchanges need no lookup.
                Multi22.BackColor = Color.Empty
            ElseIf IsNumeric(Exchange_r.Text) Then
                Multi22.BackColor = Color.Empty
            ElseIf Not IsNumeric(Exchange_r.Text) Then
                ' Same lookup as the OK OM block: trimmed code per band, any mode.
                Dim comx As New SQLiteCommand("SELECT COUNT(*) FROM DBqsos WHERE rcvd_number = @rcvd_number AND Band = @Band", csonexds)
                ' The trimmed code is matched against rcvd_number, filtered only by band.
                comx.Parameters.AddWithValue("rcvd_number", Trim(Exchange_r.Text))
                comx.Parameters.AddWithValue("Band", bands.Text)

                Dim rowCoun1 As Integer = Convert.ToInt32(comx.ExecuteScalar())
                ' No earlier row on this band makes the code new and shows it in yellow. Any
                ' earlier row hides Multi22 and leaves the method.
                If rowCoun1 = 0 Then

                    Multi22.Visible = True
                    Multi22.Text = Exchange_r.Text
                    Multi22.BackColor = Color.Yellow
                Else
                    Multi22.Text = String.Empty
                    Multi22.BackColor = Color.Empty
                    Multi22.Visible = False
                    Label24.Text = String.Empty
                    Exit Sub

                End If
            End If

        End If

        ' Portugal Day: the continent value is 1 or 2, then 10 for Portugal, Madeira I. and
        ' Azores. There is no prefix rule, and an operator in NA matches no block.
        If contestnx = "Portugal Day Contest" Then
            ' Portugal Day uses the same caption and the same exchange lookup as OK OM and UN DX,
            ' but its own point table.
            Label24.Text = "SN Or district code "
            Multi22.BackColor = Color.Empty
            ' Example: an AS operator working a Portugal station in EU gets 2 from the continent
            ' line, then 10 from the country line, so 10. A station in Japan gets 1.
            If Continentx1 = "AS" Then
                If OMContinent = "NA" Then Points.Text = "2"
                If OMContinent = "AF" Then Points.Text = "2"
                If OMContinent = "EU" Then Points.Text = "2"
                If OMContinent = "OC" Then Points.Text = "2"
                If OMContinent = "SA" Then Points.Text = "2"
                If OMContinent = "AS" Then Points.Text = "1"
                ' The three Portuguese entities are matched by exact name, including the period in
                ' "Madeira I.".
                If OMcountry = "Portugal" Then Points.Text = "10"
                If OMcountry = "Madeira I." Then Points.Text = "10"
                If OMcountry = "Azores" Then Points.Text = "10"
            End If
            If Continentx1 = "SA" Then
                If OMContinent = "NA" Then Points.Text = "2"
                If OMContinent = "AF" Then Points.Text = "2"
                If OMContinent = "EU" Then Points.Text = "2"
                If OMContinent = "OC" Then Points.Text = "2"
                If OMContinent = "SA" Then Points.Text = "1"
                If OMContinent = "AS" Then Points.Text = "2"
                If OMcountry = "Portugal" Then Points.Text = "10"
                If OMcountry = "Madeira I." Then Points.Text = "10"
                If OMcountry = "Azores" Then Points.Text = "10"
            End If
            ' For an EU operator, EU scores 1 and the other continents 2. Example: a station in
            ' Spain gives 1. A station on the Azores gives 10, whatever continent it was listed
            ' under.
            If Continentx1 = "EU" Then
                If OMContinent = "NA" Then Points.Text = "2"
                If OMContinent = "SA" Then Points.Text = "2"
                If OMContinent = "AF" Then Points.Text = "2"
                If OMContinent = "OC" Then Points.Text = "2"
                If OMContinent = "AS" Then Points.Text = "2"
                If OMContinent = "EU" Then Points.Text = "1"
                If OMcountry = "Portugal" Then Points.Text = "10"
                If OMcountry = "Madeira I." Then Points.Text = "10"
                If OMcountry = "Azores" Then Points.Text = "10"

            End If
            If Continentx1 = "OC" Then
                If OMContinent = "NA" Then Points.Text = "2"
                If OMContinent = "SA" Then Points.Text = "2"
                If OMContinent = "EU" Then Points.Text = "2"
                If OMContinent = "AF" Then Points.Text = "2"
                If OMContinent = "AS" Then Points.Text = "2"
                If OMContinent = "OC" Then Points.Text = "1"
                If OMcountry = "Portugal" Then Points.Text = "10"
                If OMcountry = "Madeira I." Then Points.Text = "10"
                If OMcountry = "Azores" Then Points.Text = "10"
            End If
            If Continentx1 = "AF" Then
                If OMContinent = "NA" Then Points.Text = "2"
                If OMContinent = "SA" Then Points.Text = "2"
                If OMContinent = "EU" Then Points.Text = "2"
                If OMContinent = "OC" Then Points.Text = "2"
                If OMContinent = "AS" Then Points.Text = "2"
                If OMContinent = "AF" Then Points.Text = "1"
                If OMcountry = "Portugal" Then Points.Text = "10"
                If OMcountry = "Madeira I." Then Points.Text = "10"
                If OMcountry = "Azores" Then Points.Text = "10"
            End If
            ' For an operator in Portugal, this replaces the values above: 1 for every continent,
            ' 5 for the three Portuguese entities.
            If mycountryX = "Portugal" Then
                ' Example: a Portugal operator working a station on Madeira I. gets 1 from its
                ' continent line and then 5. Any non-Portuguese station gets 1 from whichever of
                ' the six continent lines matches.
                If OMContinent = "EU" Then Points.Text = "1"
                If OMContinent = "NA" Then Points.Text = "1"
                If OMContinent = "SA" Then Points.Text = "1"
                If OMContinent = "OC" Then Points.Text = "1"
                If OMContinent = "AS" Then Points.Text = "1"
                If OMContinent = "AF" Then Points.Text = "1"
                If OMcountry = "Portugal" Then Points.Text = "5"
                If OMcountry = "Madeira I." Then Points.Text = "5"
                If OMcountry = "Azores" Then Points.Text = "5"
            End If
            If Exchange_r.Text = String.Empty Then
                ' As above, an empty or numeric exchange only resets the colour.
                Multi22.BackColor = Color.Empty
            ElseIf IsNumeric(Exchange_r.Text) Then
                Multi22.BackColor = Color.Empty
            ElseIf Not IsNumeric(Exchange_r.Text) Then
                ' Same lookup as above: trimmed code per band, any mode.
                Dim comx As New SQLiteCommand("SELECT COUNT(*) FROM DBqsos WHERE rcvd_number = @rcvd_number AND Band = @Band", csonexds)
                ' This is the same per-band lookup of the trimmed exchange, with no mode or
                ' country filter.
                comx.Parameters.AddWithValue("rcvd_number", Trim(Exchange_r.Text))
                comx.Parameters.AddWithValue("Band", bands.Text)

                Dim rowCoun1 As Integer = Convert.ToInt32(comx.ExecuteScalar())
                ' A known code clears and hides Multi22, blanks Label24 and returns. A new code is
                ' shown as typed.
                If rowCoun1 = 0 Then

                    Multi22.Visible = True
                    Multi22.Text = Exchange_r.Text
                    Multi22.BackColor = Color.Yellow
                Else
                    Multi22.Text = String.Empty
                    Multi22.BackColor = Color.Empty
                    Multi22.Visible = False
                    Label24.Text = String.Empty
                    Exit Sub

                End If
            End If

        End If


        ' Ukrainian DX DIGI. The base lines give 1 or 3, and the 80M lines after them replace that
        ' with double the value, 2 or 6. The Ukraine lines come last: 10, or 20 on 80M. For an EU
        ' operator they give 5, or 10 on 80M.
        If contestnx = "Ukrainian DX DIGI Contest" Then
            ' Points is built in three layers: the continent block, then the 80M lines, then the
            ' Ukraine lines. The result is whichever matching line came last.
            Label24.Text = "SN Or district code "
            If Continentx1 = "AS" Then
                If OMContinent = "EU" Then Points.Text = "3"
                If OMContinent = "NA" Then Points.Text = "3"
                If OMContinent = "SA" Then Points.Text = "3"
                If OMContinent = "OC" Then Points.Text = "3"
                If OMContinent = "AS" Then Points.Text = "1"
                If OMContinent = "AF" Then Points.Text = "3"
                ' Each 80M line must follow the base line for the same continent, or the doubled
                ' value would be overwritten.
                If OMContinent = "AS" And OMbands = "80M" Then Points.Text = "2"
                If OMContinent = "NA" And OMbands = "80M" Then Points.Text = "6"
                If OMContinent = "SA" And OMbands = "80M" Then Points.Text = "6"
                If OMContinent = "EU" And OMbands = "80M" Then Points.Text = "6"
                If OMContinent = "OC" And OMbands = "80M" Then Points.Text = "6"
                If OMContinent = "AF" And OMbands = "80M" Then Points.Text = "6"
                If OMcountry = "Ukraine" Then Points.Text = "10"
                ' Placed after the single-band Ukraine line, so 80M gives 20 rather than 10.
                If OMcountry = "Ukraine" And OMbands = "80M" Then Points.Text = "20"
            End If
            ' For an SA operator, SA scores 1 and other continents 3, doubled to 2 and 6 on 80M,
            ' then the Ukraine lines apply.
            If Continentx1 = "SA" Then
                If OMContinent = "EU" Then Points.Text = "3"
                If OMContinent = "NA" Then Points.Text = "3"
                If OMContinent = "SA" Then Points.Text = "1"
                If OMContinent = "OC" Then Points.Text = "3"
                If OMContinent = "AS" Then Points.Text = "3"
                If OMContinent = "AF" Then Points.Text = "3"
                If OMContinent = "AS" And OMbands = "80M" Then Points.Text = "6"
                If OMContinent = "NA" And OMbands = "80M" Then Points.Text = "6"
                If OMContinent = "SA" And OMbands = "80M" Then Points.Text = "2"
                If OMContinent = "EU" And OMbands = "80M" Then Points.Text = "6"
                If OMContinent = "OC" And OMbands = "80M" Then Points.Text = "6"
                If OMContinent = "AF" And OMbands = "80M" Then Points.Text = "6"
                If OMcountry = "Ukraine" Then Points.Text = "10"
                If OMcountry = "Ukraine" And OMbands = "80M" Then Points.Text = "20"
            End If
            ' Example: an EU operator working a Ukraine station in EU on 80M goes 1, 2, 5, 10 and
            ' ends at 10. On 40M it goes 1, 5 and ends at 5.
            If Continentx1 = "EU" Then
                If OMContinent = "EU" Then Points.Text = "1"
                If OMContinent = "NA" Then Points.Text = "3"
                If OMContinent = "SA" Then Points.Text = "3"
                If OMContinent = "OC" Then Points.Text = "3"
                If OMContinent = "AS" Then Points.Text = "3"
                If OMContinent = "AF" Then Points.Text = "3"
                If OMContinent = "AS" And OMbands = "80M" Then Points.Text = "6"
                If OMContinent = "NA" And OMbands = "80M" Then Points.Text = "6"
                If OMContinent = "SA" And OMbands = "80M" Then Points.Text = "6"
                If OMContinent = "EU" And OMbands = "80M" Then Points.Text = "2"
                If OMContinent = "OC" And OMbands = "80M" Then Points.Text = "6"
                If OMContinent = "AF" And OMbands = "80M" Then Points.Text = "6"
                If OMcountry = "Ukraine" Then Points.Text = "5"
                If OMcountry = "Ukraine" And OMbands = "80M" Then Points.Text = "10"
            End If
            ' For an OC operator, OC scores 1 and others 3, doubled on 80M, then Ukraine gives 10
            ' or 20.
            If Continentx1 = "OC" Then
                If OMContinent = "EU" Then Points.Text = "3"
                If OMContinent = "NA" Then Points.Text = "3"
                If OMContinent = "SA" Then Points.Text = "3"
                If OMContinent = "OC" Then Points.Text = "1"
                If OMContinent = "AS" Then Points.Text = "3"
                If OMContinent = "AF" Then Points.Text = "3"
                If OMContinent = "AS" And OMbands = "80M" Then Points.Text = "6"
                If OMContinent = "NA" And OMbands = "80M" Then Points.Text = "6"
                If OMContinent = "SA" And OMbands = "80M" Then Points.Text = "6"
                If OMContinent = "EU" And OMbands = "80M" Then Points.Text = "6"
                If OMContinent = "OC" And OMbands = "80M" Then Points.Text = "2"
                If OMContinent = "AF" And OMbands = "80M" Then Points.Text = "6"
                If OMcountry = "Ukraine" Then Points.Text = "10"
                If OMcountry = "Ukraine" And OMbands = "80M" Then Points.Text = "20"
            End If
            ' For an AF operator, AF scores 1 and others 3, doubled on 80M, then Ukraine gives 10
            ' or 20.
            If Continentx1 = "AF" Then
                If OMContinent = "EU" Then Points.Text = "3"
                If OMContinent = "NA" Then Points.Text = "3"
                If OMContinent = "SA" Then Points.Text = "3"
                If OMContinent = "OC" Then Points.Text = "3"
                If OMContinent = "AS" Then Points.Text = "3"
                If OMContinent = "AF" Then Points.Text = "1"
                If OMContinent = "AS" And OMbands = "80M" Then Points.Text = "6"
                If OMContinent = "NA" And OMbands = "80M" Then Points.Text = "6"
                If OMContinent = "SA" And OMbands = "80M" Then Points.Text = "6"
                If OMContinent = "EU" And OMbands = "80M" Then Points.Text = "6"
                If OMContinent = "OC" And OMbands = "80M" Then Points.Text = "6"
                If OMContinent = "AF" And OMbands = "80M" Then Points.Text = "2"
                If OMcountry = "Ukraine" Then Points.Text = "10"
                If OMcountry = "Ukraine" And OMbands = "80M" Then Points.Text = "20"

            End If
            ' For an operator in Ukraine, this replaces the values above with the same doubling on
            ' 80M. Ukrainian stations give 1, or 2 on 80M.
            If mycountryX = "Ukraine" Then
                ' Example: a Ukraine operator working a station in NA on 80M gets 3, then 6 in
                ' this block. A Ukraine station in EU on 80M goes 1, 2, 1, 2 here and ends at 2.
                If OMContinent = "EU" Then Points.Text = "1"
                If OMContinent = "NA" Then Points.Text = "3"
                If OMContinent = "SA" Then Points.Text = "3"
                If OMContinent = "OC" Then Points.Text = "3"
                If OMContinent = "AS" Then Points.Text = "3"
                If OMContinent = "AF" Then Points.Text = "3"
                If OMContinent = "AS" And OMbands = "80M" Then Points.Text = "6"
                If OMContinent = "NA" And OMbands = "80M" Then Points.Text = "6"
                If OMContinent = "SA" And OMbands = "80M" Then Points.Text = "6"
                If OMContinent = "EU" And OMbands = "80M" Then Points.Text = "2"
                If OMContinent = "OC" And OMbands = "80M" Then Points.Text = "6"
                If OMContinent = "AF" And OMbands = "80M" Then Points.Text = "6"
                If OMcountry = "Ukraine" Then Points.Text = "1"
                If OMcountry = "Ukraine" And OMbands = "80M" Then Points.Text = "2"
            End If
            ' Unlike the blocks above, an empty or numeric exchange leaves Multi22 in whatever
            ' state it already had.
            If Exchange_r.Text = String.Empty Then
            ElseIf IsNumeric(Exchange_r.Text) Then
            ElseIf Not IsNumeric(Exchange_r.Text) Then
                ' Text exchanges are counted per band and mode, so the same code in another mode
                ' is new again.
                Dim comx As New SQLiteCommand("SELECT COUNT(*) FROM DBqsos WHERE rcvd_number = @rcvd_number AND Band = @Band AND mode=@mode", csonexds)
                ' The trimmed code is compared with rcvd_number on the same band and in the same
                ' mode.
                comx.Parameters.AddWithValue("rcvd_number", Trim(Exchange_r.Text))
                comx.Parameters.AddWithValue("Band", bands.Text)
                comx.Parameters.AddWithValue("mode", sMODECUSB)
                Dim rowCoun1 As Integer = Convert.ToInt32(comx.ExecuteScalar())
                ' No matching row flags the code in yellow. Otherwise Multi22 is cleared and
                ' hidden, Label24 is blanked and the method returns.
                If rowCoun1 = 0 Then

                    Multi22.Visible = True
                    Multi22.Text = Exchange_r.Text
                    Multi22.BackColor = Color.Yellow
                Else
                    Multi22.Text = String.Empty
                    Multi22.BackColor = Color.Empty
                    Multi22.Visible = False
                    Label24.Text = String.Empty
                    Exit Sub
                End If
            End If
        End If
        ' UK EI DX covers both the SSB and CW contest names. For an operator outside EU on 80M or
        ' 40M: non-EU stations 2, EU stations 4, the listed countries 8. On 20M, 15M or 10M these
        ' are halved to 1, 2 and 4. Other bands leave Points unchanged.
        If contestnx = "UK EI DX Contests SSB" Or contestnx = "UK EI DX Contests CW" Then
            ' This caption differs in capital letters from the captions in the other blocks.
            Label24.Text = "SN Or District Code"
            ' Clearing the colour first drops a yellow flag left by the previous contact before
            ' any lookup.
            Multi22.BackColor = Color.Empty
            ' Operators in the five non-EU continents share one table. An empty or unknown
            ' Continentx1 matches neither this test nor the EU blocks, so only the listed-country
            ' block can then set Points.
            If Continentx1 = "AS" Or Continentx1 = "NA" Or Continentx1 = "SA" Or Continentx1 = "OC" Or Continentx1 = "AF" Then
                If OMbands = "80M" Or OMbands = "40M" Then

                    If OMContinent = "NA" Or OMContinent = "SA" Or OMContinent = "OC" Or OMContinent = "AF" Or OMContinent = "AS" Then Points.Text = "2"
                    If OMContinent = "EU" Then Points.Text = "4"

                    ' The country lines follow the continent lines, so a listed country overrides
                    ' the EU value.
                    If OMcountry = "Ireland" Or OMcountry = "England" Or OMcountry = "Isle of Man" Or OMcountry = "Northern Ireland" Or OMcountry = "Jersey" Then
                        Points.Text = "8"
                    End If
                    If OMcountry = "Scotland" Or OMcountry = "Guernsey" Or OMcountry = "Wales" Then
                        Points.Text = "8"

                    End If
                End If
                ' On these bands the same three steps give 1, 2 and 4. Example: an AS operator on
                ' 15M working a station in Wales gets 2, then 4.
                If OMbands = "20M" Or OMbands = "15M" Or OMbands = "10M" Then
                    If OMContinent = "NA" Or OMContinent = "SA" Or OMContinent = "OC" Or OMContinent = "AF" Or OMContinent = "AS" Then Points.Text = "1"
                    If OMContinent = "EU" Then Points.Text = "2"
                    If OMcountry = "Ireland" Or OMcountry = "England" Or OMcountry = "Isle of Man" Or OMcountry = "Northern Ireland" Or OMcountry = "Jersey" Then
                        Points.Text = "4"
                    End If
                    If OMcountry = "Scotland" Or OMcountry = "Guernsey" Or OMcountry = "Wales" Then
                        Points.Text = "4"
                    End If
                End If
            End If
            ' For an operator in EU on 80M or 40M: non-EU stations 4, EU stations 2, the listed
            ' countries 4.
            If Continentx1 = "EU" Then
                ' The EU operator table reverses the continent values on 80M or 40M: EU stations
                ' score 2 and others 4.
                If OMbands = "80M" Or OMbands = "40M" Then
                    ' Example: an EU operator on 80M working a Scotland station whose OMContinent
                    ' is EU gets 2, then 4. A station in Brazil gets 4.
                    If OMContinent = "NA" Or OMContinent = "SA" Or OMContinent = "OC" Or OMContinent = "AF" Or OMContinent = "AS" Then Points.Text = "4"
                    If OMContinent = "EU" Then Points.Text = "2"
                    If OMcountry = "Ireland" Or OMcountry = "England" Or OMcountry = "Isle of Man" Or OMcountry = "Northern Ireland" Or OMcountry = "Jersey" Then
                        Points.Text = "4"
                    End If
                    If OMcountry = "Scotland" Or OMcountry = "Guernsey" Or OMcountry = "Wales" Then
                        Points.Text = "4"
                    End If
                End If
            End If
            ' For an operator in EU on 20M, 15M or 10M: non-EU stations 2, EU stations 1, the
            ' listed countries 2.
            If Continentx1 = "EU" Then
                ' This second EU test covers the higher bands. The two EU blocks never both apply,
                ' because OMbands holds one band.
                If OMbands = "20M" Or OMbands = "15M" Or OMbands = "10M" Then
                    ' Example: an EU operator on 20M working a Wales station in EU gets 1, then 2.
                    ' A station in Australia gets 2.
                    If OMContinent = "NA" Or OMContinent = "SA" Or OMContinent = "OC" Or OMContinent = "AF" Or OMContinent = "AS" Then Points.Text = "2"
                    If OMContinent = "EU" Then Points.Text = "1"
                    If OMcountry = "Ireland" Or OMcountry = "England" Or OMcountry = "Isle of Man" Or OMcountry = "Northern Ireland" Or OMcountry = "Jersey" Then
                        Points.Text = "2"
                    End If
                    If OMcountry = "Scotland" Or OMcountry = "Guernsey" Or OMcountry = "Wales" Then
                        Points.Text = "2"
                    End If
                End If
            End If
            ' For an operator in one of the listed countries, this block runs after the continent
            ' blocks and replaces their value. Inside the night window the values are raised. On
            ' 80M or 40M a non-EU station gives 12 and an EU station 8, against 8 and 4 outside
            ' the window. On 20M, 15M or 10M the values are 8 and 4, against 4 and 2. Stations
            ' from the listed countries get whatever their continent gives here, because the
            ' country lines above are not repeated.
            If mycountryX = "Ireland" Or mycountryX = "England" Or mycountryX = "Isle of Man" Or mycountryX = "Northern Ireland" Or mycountryX = "Jersey" Or mycountryX = "Scotland" Or mycountryX = "Guernsey" Or mycountryX = "Wales" Then
                ' This is a plain string comparison of times. It matches the 01:00 to 04:59 window
                ' only when time_on.Text is zero-padded HH:mm, such as "02:30". A value like
                ' "2:30" sorts above "04:59" and is scored as daytime.
                If time_on.Text >= "01:00" And time_on.Text <= "04:59" Then

                    ' These are the band groups inside the night window. A band outside both
                    ' groups, such as 160M, keeps the continent block's value and does not turn
                    ' Exchange_s green.
                    If OMbands = "80M" Or OMbands = "40M" Then
                        ' Exchange_s turns green only inside the night window, and nothing in this
                        ' method turns it back.
                        Exchange_s.ForeColor = Color.Green
                        ' Example: an England operator at "02:30" on 40M working a station in NA
                        ' gets 12, and a station in EU gets 8. The earlier continent block's value
                        ' is replaced either way.
                        If OMContinent = "NA" Or OMContinent = "SA" Or OMContinent = "OC" Or OMContinent = "AF" Or OMContinent = "AS" Then Points.Text = "12"
                        If OMContinent = "EU" Then Points.Text = "8"

                    End If
                    If OMbands = "20M" Or OMbands = "15M" Or OMbands = "10M" Then
                        Exchange_s.ForeColor = Color.Green
                        ' Example: at "03:15" on 10M, a station in SA gives 8 and a station in EU
                        ' gives 4.
                        If OMContinent = "NA" Or OMContinent = "SA" Or OMContinent = "OC" Or OMContinent = "AF" Or OMContinent = "AS" Then Points.Text = "8"
                        If OMContinent = "EU" Then Points.Text = "4"

                    End If
                Else
                    If OMbands = "80M" Or OMbands = "40M" Then
                        ' Example: at "14:00" on 80M, a station in OC gives 8 and a station in EU
                        ' gives 4.
                        If OMContinent = "NA" Or OMContinent = "SA" Or OMContinent = "OC" Or OMContinent = "AF" Or OMContinent = "AS" Then Points.Text = "8"
                        If OMContinent = "EU" Then Points.Text = "4"

                    End If
                    If OMbands = "20M" Or OMbands = "15M" Or OMbands = "10M" Then
                        ' Example: at "14:00" on 20M, a station in AF gives 4 and a station in EU
                        ' gives 2.
                        If OMContinent = "NA" Or OMContinent = "SA" Or OMContinent = "OC" Or OMContinent = "AF" Or OMContinent = "AS" Then Points.Text = "4"
                        If OMContinent = "EU" Then Points.Text = "2"

                    End If
                End If
            End If

            ' Classifies the received exchange as letters only, digits only, or both.
            ' Char.IsNumber also accepts non-ASCII digit characters.
            Dim aa As String = Exchange_r.Text
            ' Both flags start False, so an empty exchange leaves both False. The tests below rely
            ' on their explicit empty-string checks for that case.
            Dim foundNumericChars As Boolean = False
            Dim foundLetterChars As Boolean = False
            Dim foundChar As Char
            ' Each character sets only the flags it belongs to. Example: "59A" sets both, "599"
            ' sets only foundNumericChars, "GD" only foundLetterChars, and "/" neither.
            For Each foundChar In aa.ToCharArray()
                If Char.IsNumber(foundChar) Then
                    foundNumericChars = True
                End If
                If Char.IsLetter(foundChar) Then
                    foundLetterChars = True
                End If
            Next

            ' Two classes of text get a lookup below: digits with no letters that IsNumeric
            ' rejects, then letters mixed with digits. Text made only of letters, such as "GD",
            ' matches neither test and gets no lookup in this contest.
            If Exchange_r.Text = String.Empty Then
            ElseIf IsNumeric(Exchange_r.Text) Then
            ElseIf foundNumericChars And foundLetterChars = False Then
                ' This is reached for text with a digit and no letter that IsNumeric rejects, such
                ' as "12/3". In the ElseIf above, = binds tighter than And, so the test reads
                ' foundNumericChars And (foundLetterChars = False).
                If IsDBNull(Exchange_r.Text) = False AndAlso Exchange_r.Text IsNot Nothing AndAlso Exchange_r.Text.Trim() <> String.Empty Then
                    Dim numberx As String = Exchange_r.Text

                    ' The "0#" format pads to at least two digits: 7 gives "07", 123 stays "123".
                    number = String.Format("{0:0#}", Val(Exchange_r.Text))
                    ' The lookup uses the trimmed raw exchange per band. The padded number only
                    ' goes to Multi22.Text.
                    Dim comx As New SQLiteCommand("SELECT COUNT(*) FROM DBqsos WHERE rcvd_number = @rcvd_number and  Band = @Band", csonexds)
                    ' Val reads leading digits and stops at the first other character, so "7/1"
                    ' gives 7 and number becomes "07". The count itself compares the trimmed raw
                    ' text "7/1". number is not declared in this method, so the padded value
                    ' remains after it returns.
                    comx.Parameters.AddWithValue("rcvd_number", Trim(Exchange_r.Text))
                    comx.Parameters.AddWithValue("cqz", Trim(number))
                    comx.Parameters.AddWithValue("Band", bands.Text)
                    Dim rowCoun1 As Integer = Convert.ToInt32(comx.ExecuteScalar())
                    ' No earlier row on this band shows the padded number in yellow.
                    If rowCoun1 = 0 Then

                        Multi22.Visible = True
                        Multi22.Text = number
                        Multi22.BackColor = Color.Yellow
                    Else
                        ' A known code hides Multi22 and blanks Label24 but leaves Multi22.Text
                        ' holding its last value, then returns.
                        Multi22.BackColor = Color.Empty
                        Multi22.Visible = False
                        Label24.Text = String.Empty
                        Exit Sub
                    End If
                Else
                    Multi22.BackColor = Color.Empty
                    Multi22.Visible = False
                    Label24.Text = String.Empty
                End If
            End If

            ' Letters mixed with digits are looked up per band in the same way. Only the displayed
            ' text is reformatted.
            If Exchange_r.Text = String.Empty Then
            ElseIf IsNumeric(Exchange_r.Text) Then
            ElseIf foundLetterChars And foundNumericChars Then
                ' Two spaces are appended so the two-character Mid below always has two characters
                ' to read and replace, even when the exchange is a single character.
                Dim number2 As String = Exchange_r.Text & Space(2)
                ' Rewrites the first two characters as their leading number, padded to two digits.
                ' This is for display only, because the query below still uses the raw exchange.
                ' Examples: "7K" becomes "07  ", "12AB" stays "12AB  ", and "AB12" becomes "0012
                ' " because Val of "AB" is 0.
                Mid(number2, 1, 2) = Val(Mid(number2, 1, 2)).ToString("00")
                ' This is the same per-band count of the trimmed raw exchange as for digit-only
                ' text. The reformatted number2 plays no part in matching.
                Dim comx As New SQLiteCommand("SELECT COUNT(*) FROM DBqsos WHERE rcvd_number = @rcvd_number and Band = @Band", csonexds)
                comx.Parameters.AddWithValue("rcvd_number", Trim(Exchange_r.Text))
                comx.Parameters.AddWithValue("cqz", Trim(number2))
                comx.Parameters.AddWithValue("Band", bands.Text)

                Dim rowCoun1 As Integer = Convert.ToInt32(comx.ExecuteScalar())
                ' Example: "7K" not yet logged on this band gives 0, and Multi22 shows "07  ".
                ' This branch does not change Multi22.Visible, so the yellow text shows only if
                ' the box is already visible.
                If rowCoun1 = 0 Then
                    ' Multi22 shows number2 with its trailing padding spaces. Only the parameter
                    ' copy of the exchange is trimmed.
                    Multi22.Text = number2
                    Multi22.BackColor = Color.Yellow
                Else
                    ' A known code hides Multi22, blanks Label24 and returns, with Multi22.Text
                    ' unchanged.
                    Multi22.BackColor = Color.Empty
                    Multi22.Visible = False
                    Label24.Text = String.Empty
                    Exit Sub
                End If

            End If


        End If

        ' This method sets no Label24 caption for TRC DIGI CONTEST, so the label keeps whatever it
        ' already showed.
        If contestnx = "TRC DIGI CONTEST" Then
            ' TRC scoring depends first on the sent exchange. A non-numeric sent exchange gets the
            ' continent table: 1 for the operator's own continent, 2 otherwise. With a numeric
            ' sent exchange, a non-numeric received exchange gives 10, and a numeric one gets the
            ' same continent table.
            If IsNumeric(Exchange_s.Text) = False Then

                ' Example: an AS operator with a text sent exchange working a station in AS gets
                ' 1. A station in EU gets 2.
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
                ' For an NA operator, NA scores 1 and every other continent 2. An empty or unknown
                ' Continentx1 leaves Points as it was.
                If Continentx1 = "NA" Then
                    If OMContinent = "EU" Then Points.Text = "2"
                    If OMContinent = "NA" Then Points.Text = "1"
                    If OMContinent = "SA" Then Points.Text = "2"
                    If OMContinent = "OC" Then Points.Text = "2"
                    If OMContinent = "AS" Then Points.Text = "2"
                    If OMContinent = "AF" Then Points.Text = "2"

                End If
            Else
                ' IsNumeric is false for an empty string, so an empty received exchange also takes
                ' this branch and gets 10. The empty check further down clears it again.
                If IsNumeric(Exchange_r.Text) = False Then

                    ' Example: a numeric sent exchange "001" with a received exchange "TRC42"
                    ' gives 10, whatever the continents.
                    Points.Text = "10"
                ElseIf Exchange_r.Text = String.Empty Then
                ElseIf IsNumeric(Exchange_r.Text) = False And IsNumeric(Exchange_s.Text) = False Then

                    Points.Text = "1"
                ElseIf IsNumeric(Exchange_r.Text) Then

                    ' Example: with numeric sent and received exchanges, an EU operator gets 2 for
                    ' a station in AS and 1 for a station in EU.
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
                    If Continentx1 = "NA" Then
                        If OMContinent = "EU" Then Points.Text = "2"
                        If OMContinent = "NA" Then Points.Text = "1"
                        If OMContinent = "SA" Then Points.Text = "2"
                        If OMContinent = "OC" Then Points.Text = "2"
                        If OMContinent = "AS" Then Points.Text = "2"
                        If OMContinent = "AF" Then Points.Text = "2"

                    End If
                End If
            End If
            ' swsdr is not declared in this method. It receives the raw received exchange and
            ' keeps it after the method returns. The ARRL and Dutch PACC blocks overwrite it with
            ' their own copies.
            swsdr = Exchange_r.Text
            Dim foundNumericChars1 As Boolean = False
            Dim foundLetterChars1 As Boolean = False
            Dim foundChar1 As Char
            ' Example: "TRC42" sets both flags and reaches the lookup below. "42" or "ABC" sets
            ' only one flag and gets no lookup.
            For Each foundChar1 In swsdr.ToCharArray()
                If Char.IsNumber(foundChar1) Then
                    foundNumericChars1 = True
                End If
                If Char.IsLetter(foundChar1) Then
                    foundLetterChars1 = True
                End If
            Next
            ' This runs after the TRC scoring above. An empty received exchange therefore always
            ' ends with Points blank, whatever value the scoring set.
            If Exchange_r.Text = String.Empty Then
                ' Both assignments come after the scoring, so an empty exchange always ends with
                ' no yellow and a blank Points.
                Multi22.BackColor = Color.Empty
                Points.Text = String.Empty
            ElseIf foundLetterChars1 And foundNumericChars1 Then
                Dim number1 As String = Exchange_r.Text & Space(3)
                Mid(number1, 1, 3) = Val(Mid(number1, 1, 3)).ToString("00")
                ' The TRC multiplier is new when no earlier contact with this country, mode and
                ' band was stored with inputmembre "TRC". The exchange text itself is not
                ' compared.
                Dim comx As New SQLiteCommand("SELECT COUNT(*) FROM DBqsos WHERE country=@country AND MODE=@MODE AND inputmembre=@inputmembre and  Band=@Band", csonexds)
                ' Country, mode and band come from the form. inputmembre is fixed to "TRC", so
                ' only rows stored with that marker are counted.
                comx.Parameters.AddWithValue("country", OMcountry)
                comx.Parameters.AddWithValue("mode", sMODECUSB)
                comx.Parameters.AddWithValue("inputmembre", "TRC")
                comx.Parameters.AddWithValue("Band", bands.Text)
                Dim rowCoun1 As Integer = Convert.ToInt32(comx.ExecuteScalar())

                ' Example: the first contact with a country in a given mode and band, among rows
                ' marked "TRC", gives 0 and flags TRC in yellow. A second such contact hides
                ' Multi22 and returns.
                If rowCoun1 = 0 Then
                    Multi22.Visible = True
                    Multi22.BackColor = Color.Yellow
                    ' Multi22 shows the fixed label "TRC", not the received exchange.
                    Multi22.Text = "TRC"
                Else
                    ' Here Multi22.Text keeps its value and Label24 is not blanked before
                    ' returning.
                    Multi22.Visible = False
                    Multi22.BackColor = Color.Empty
                    Exit Sub

                End If
            End If

        End If

        ' This block runs for every ARRL contact, including Canada, Mexico and United States
        ' stations that the first pass skipped. Their letter exchange is checked at the end of the
        ' block.
        If contestnx = "ARRL 10-Meter Contest" Then
            ' ARRL 10-Meter scoring. Every continent pair gives the same value, so only upmodexx
            ' matters: 2 for SSB, 4 for CW. Any other mode, or a continent outside the six, leaves
            ' Points unchanged.
            Label24.Text = "SN Or state or province"
            ' The colour is cleared before any lookup, so a previous yellow does not linger on an
            ' empty or numeric exchange.
            Multi22.BackColor = Color.Empty
            ' Shows the valid abbreviations for the worked country. These labels are only made
            ' visible here and not hidden again in this method.
            If OMcountry = "Canada" Then
                ' The Dutch PACC block also writes its province list to Label21, so the label
                ' shows whichever list was set last.
                Label21.Visible = True
                Label21.Text = "Canada :- YT NT NU BC AB SK MB ON QC NB PE NL NS"
            End If
            If OMcountry = "Mexico" Then
                ' The Mexico list is split with vbCrLf so it runs over two lines in the label.
                Label26.Visible = True

                Label26.Text = "Mexico :- AGS BAC BCS CAM CHI CHH COA COL DF DGO EMX GTO GRO HGO JAL MIC MOR NAY NLE OAX PUE QRO QUI SLP SIN " & vbCrLf & _
                              " SON TAB TAM TLX VER YUC ZAC"

            End If
            If OMcountry = "United States of America" Then
                ' The U.S. list is split with vbCrLf in the same way.
                Label22.Visible = True
                Label22.Text = "U.S :- AL AZ AR CA CO CT DE FL GA ID IL IN IA KS KY LA ME MD MA MI MN MS MO MT NE NV NH NJ NM NY NC ND OH OK OR " & vbCrLf & _
                               " PA RI SC SD TN TX UT VT VA WA WV WI WY"
            End If

            ' upmodexx is compared only with "SSB" and "CW". The queries use sMODECUSB, so the
            ' scoring mode and the mode used for counts come from different variables.
            If upmodexx = "SSB" Then

                ' Example: an AS operator in SSB gets 2 for any station whose OMContinent is one
                ' of the six codes.
                If Continentx1 = "AS" Then
                    If OMContinent = "AS" Then Points.Text = "2"
                    If OMContinent = "NA" Then Points.Text = "2"
                    If OMContinent = "SA" Then Points.Text = "2"
                    If OMContinent = "EU" Then Points.Text = "2"
                    If OMContinent = "OC" Then Points.Text = "2"
                    If OMContinent = "AF" Then Points.Text = "2"

                End If
                If Continentx1 = "NA" Then
                    If OMContinent = "NA" Then Points.Text = "2"
                    If OMContinent = "SA" Then Points.Text = "2"
                    If OMContinent = "EU" Then Points.Text = "2"
                    If OMContinent = "OC" Then Points.Text = "2"
                    If OMContinent = "AS" Then Points.Text = "2"
                    If OMContinent = "AF" Then Points.Text = "2"

                End If
                If Continentx1 = "SA" Then
                    If OMContinent = "NA" Then Points.Text = "2"
                    If OMContinent = "SA" Then Points.Text = "2"
                    If OMContinent = "EU" Then Points.Text = "2"
                    If OMContinent = "OC" Then Points.Text = "2"
                    If OMContinent = "AS" Then Points.Text = "2"
                    If OMContinent = "AF" Then Points.Text = "2"

                End If
                If Continentx1 = "EU" Then
                    If OMContinent = "NA" Then Points.Text = "2"
                    If OMContinent = "SA" Then Points.Text = "2"
                    If OMContinent = "EU" Then Points.Text = "2"
                    If OMContinent = "OC" Then Points.Text = "2"
                    If OMContinent = "AS" Then Points.Text = "2"
                    If OMContinent = "AF" Then Points.Text = "2"

                End If
                If Continentx1 = "OC" Then
                    If OMContinent = "NA" Then Points.Text = "2"
                    If OMContinent = "SA" Then Points.Text = "2"
                    If OMContinent = "EU" Then Points.Text = "2"
                    If OMContinent = "OC" Then Points.Text = "2"
                    If OMContinent = "AS" Then Points.Text = "2"
                    If OMContinent = "AF" Then Points.Text = "2"

                End If


                If Continentx1 = "AF" Then
                    If OMContinent = "NA" Then Points.Text = "2"
                    If OMContinent = "SA" Then Points.Text = "2"
                    If OMContinent = "EU" Then Points.Text = "2"
                    If OMContinent = "OC" Then Points.Text = "2"
                    If OMContinent = "AS" Then Points.Text = "2"
                    If OMContinent = "AF" Then Points.Text = "2"

                End If

            End If

            ' CW gives 4 for every continent pair. Example: an NA operator in CW working a station
            ' in EU gets 4.
            If upmodexx = "CW" Then

                If Continentx1 = "AS" Then
                    If OMContinent = "AS" Then Points.Text = "4"
                    If OMContinent = "NA" Then Points.Text = "4"
                    If OMContinent = "SA" Then Points.Text = "4"
                    If OMContinent = "EU" Then Points.Text = "4"
                    If OMContinent = "OC" Then Points.Text = "4"
                    If OMContinent = "AF" Then Points.Text = "4"

                End If
                If Continentx1 = "NA" Then
                    If OMContinent = "NA" Then Points.Text = "4"
                    If OMContinent = "SA" Then Points.Text = "4"
                    If OMContinent = "EU" Then Points.Text = "4"
                    If OMContinent = "OC" Then Points.Text = "4"
                    If OMContinent = "AS" Then Points.Text = "4"
                    If OMContinent = "AF" Then Points.Text = "4"

                End If
                If Continentx1 = "SA" Then
                    If OMContinent = "NA" Then Points.Text = "4"
                    If OMContinent = "SA" Then Points.Text = "4"
                    If OMContinent = "EU" Then Points.Text = "4"
                    If OMContinent = "OC" Then Points.Text = "4"
                    If OMContinent = "AS" Then Points.Text = "4"
                    If OMContinent = "AF" Then Points.Text = "4"

                End If
                If Continentx1 = "EU" Then
                    If OMContinent = "NA" Then Points.Text = "4"
                    If OMContinent = "SA" Then Points.Text = "4"
                    If OMContinent = "EU" Then Points.Text = "4"
                    If OMContinent = "OC" Then Points.Text = "4"
                    If OMContinent = "AS" Then Points.Text = "4"
                    If OMContinent = "AF" Then Points.Text = "4"

                End If
                If Continentx1 = "OC" Then
                    If OMContinent = "NA" Then Points.Text = "4"
                    If OMContinent = "SA" Then Points.Text = "4"
                    If OMContinent = "EU" Then Points.Text = "4"
                    If OMContinent = "OC" Then Points.Text = "4"
                    If OMContinent = "AS" Then Points.Text = "4"
                    If OMContinent = "AF" Then Points.Text = "4"

                End If


                If Continentx1 = "AF" Then
                    If OMContinent = "NA" Then Points.Text = "4"
                    If OMContinent = "SA" Then Points.Text = "4"
                    If OMContinent = "EU" Then Points.Text = "4"
                    If OMContinent = "OC" Then Points.Text = "4"
                    If OMContinent = "AS" Then Points.Text = "4"
                    If OMContinent = "AF" Then Points.Text = "4"

                End If

            End If

            ' This is the same character scan as in the TRC block, on new locals, and it
            ' overwrites swsdr.
            swsdr = Exchange_r.Text
            Dim foundNumericChars1 As Boolean = False
            Dim foundLetterChars1 As Boolean = False
            Dim foundChar1 As Char
            For Each foundChar1 In swsdr.ToCharArray()
                If Char.IsNumber(foundChar1) Then
                    foundNumericChars1 = True
                End If
                If Char.IsLetter(foundChar1) Then
                    foundLetterChars1 = True
                End If
            Next

            ' Empty and numeric exchanges only reset the colour and get no lookup.
            If Exchange_r.Text = String.Empty Then
                Multi22.BackColor = Color.Empty
            ElseIf IsNumeric(Exchange_r.Text) Then
                Multi22.BackColor = Color.Empty
            ElseIf (foundLetterChars1 And foundNumericChars1 = False) Then
                ' This is reached for letters with no digit, such as "TX" or "ON". In the test
                ' above, = binds tighter than And. Mixed text like "TX1" gets no lookup. The count
                ' has no band condition, only exchange, mode and country.
                Dim comx As New SQLiteCommand("SELECT COUNT(*) FROM DBqsos WHERE rcvd_number=@rcvd_number AND mode=@mode AND country=@country ", csonexds)
                comx.Parameters.AddWithValue("rcvd_number", Trim(Exchange_r.Text))
                comx.Parameters.AddWithValue("mode", sMODECUSB)
                comx.Parameters.AddWithValue("country", OMcountry)
                Dim rowCoun1 As Integer = Convert.ToInt32(comx.ExecuteScalar())
                ' Zero earlier matches means a new state or province for this country and mode.
                If rowCoun1 = 0 Then
                    Multi22.Visible = True
                    Multi22.Text = Exchange_r.Text
                    Multi22.BackColor = Color.Yellow
                Else
                    ' A known state or province clears and hides Multi22, blanks Label24 and
                    ' returns.
                    Multi22.Text = String.Empty
                    Multi22.BackColor = Color.Empty
                    Multi22.Visible = False
                    Label24.Text = String.Empty
                    Exit Sub

                End If
            End If

        End If
        'Dutch PACC Contest
        If contestnx = "Dutch PACC Contest" Then
            ' Dutch PACC. An operator outside the Netherlands scores 1 only for Netherlands
            ' stations, and every other station gets a blank Points. An operator in the
            ' Netherlands scores 1 for everyone.
            Label24.Text = "Province abbreviation"
            ' Label21 shows the Dutch province list only for Netherlands stations. It stays
            ' visible for later contacts, because nothing in this method hides it.
            If OMcountry = "Netherlands" Then
                Label21.Visible = True
                Label21.Text = "Dutch stations :- GR, FR, DR, OV, GD, UT, NH, ZH, NB, LB, ZL, FL."

            End If
            ' Example: an AS operator working a station in Germany, in EU, gets an empty Points. A
            ' Netherlands station gets an empty value from its continent line, then 1.
            If Continentx1 = "AS" Then
                If OMContinent = "AS" Then Points.Text = ""
                If OMContinent = "NA" Then Points.Text = ""
                If OMContinent = "SA" Then Points.Text = ""
                If OMContinent = "EU" Then Points.Text = ""
                If OMContinent = "OC" Then Points.Text = ""
                If OMContinent = "AF" Then Points.Text = ""
                If OMcountry = "Netherlands" Then Points.Text = "1"
            End If
            ' The NA, SA, EU, OC and AF operator blocks follow the same pattern: every continent
            ' clears Points, and only Netherlands sets 1.
            If Continentx1 = "NA" Then
                If OMContinent = "NA" Then Points.Text = ""
                If OMContinent = "SA" Then Points.Text = ""
                If OMContinent = "EU" Then Points.Text = ""
                If OMContinent = "OC" Then Points.Text = ""
                If OMContinent = "AS" Then Points.Text = ""
                If OMContinent = "AF" Then Points.Text = ""
                If OMcountry = "Netherlands" Then Points.Text = "1"
            End If
            If Continentx1 = "SA" Then
                If OMContinent = "NA" Then Points.Text = ""
                If OMContinent = "SA" Then Points.Text = ""
                If OMContinent = "EU" Then Points.Text = ""
                If OMContinent = "OC" Then Points.Text = ""
                If OMContinent = "AS" Then Points.Text = ""
                If OMContinent = "AF" Then Points.Text = ""
                If OMcountry = "Netherlands" Then Points.Text = "1"
            End If
            If Continentx1 = "EU" Then
                If OMContinent = "NA" Then Points.Text = ""
                If OMContinent = "SA" Then Points.Text = ""
                If OMContinent = "EU" Then Points.Text = ""
                If OMContinent = "OC" Then Points.Text = ""
                If OMContinent = "AS" Then Points.Text = ""
                If OMContinent = "AF" Then Points.Text = ""
                If OMcountry = "Netherlands" Then Points.Text = "1"
            End If
            If Continentx1 = "OC" Then
                If OMContinent = "NA" Then Points.Text = ""
                If OMContinent = "SA" Then Points.Text = ""
                If OMContinent = "EU" Then Points.Text = ""
                If OMContinent = "OC" Then Points.Text = ""
                If OMContinent = "AS" Then Points.Text = ""
                If OMContinent = "AF" Then Points.Text = ""
                If OMcountry = "Netherlands" Then Points.Text = "1"
            End If
            If Continentx1 = "AF" Then
                If OMContinent = "NA" Then Points.Text = ""
                If OMContinent = "SA" Then Points.Text = ""
                If OMContinent = "EU" Then Points.Text = ""
                If OMContinent = "OC" Then Points.Text = ""
                If OMContinent = "AS" Then Points.Text = ""
                If OMContinent = "AF" Then Points.Text = ""
                If OMcountry = "Netherlands" Then Points.Text = "1"
            End If
            ' Runs after the continent blocks, so for a Dutch operator the blank values above
            ' become 1.
            If mycountryX = "Netherlands" Then
                ' Example: a Netherlands operator working a station in Japan has Points blanked by
                ' the EU block, then set to 1 by the AS line here.
                If OMContinent = "NA" Then Points.Text = "1"
                If OMContinent = "SA" Then Points.Text = "1"
                If OMContinent = "EU" Then Points.Text = "1"
                If OMContinent = "OC" Then Points.Text = "1"
                If OMContinent = "AS" Then Points.Text = "1"
                If OMContinent = "AF" Then Points.Text = "1"
                If OMcountry = "Netherlands" Then Points.Text = "1"
            End If
            ' This is the same scan as in the ARRL block: only letter-only exchanges get a lookup.
            swsdr = Exchange_r.Text
            Dim foundNumericChars1 As Boolean = False
            Dim foundLetterChars1 As Boolean = False
            Dim foundChar1 As Char
            For Each foundChar1 In swsdr.ToCharArray()
                If Char.IsNumber(foundChar1) Then
                    foundNumericChars1 = True
                End If
                If Char.IsLetter(foundChar1) Then
                    foundLetterChars1 = True
                End If
            Next
            ' Empty and numeric exchanges do nothing in this contest, not even a colour reset.
            If Exchange_r.Text = String.Empty Then

            ElseIf IsNumeric(Exchange_r.Text) Then

            ElseIf (foundLetterChars1 And foundNumericChars1 = False) Then
                ' Letter-only codes such as "NH" are counted per exchange, mode and country, with
                ' no band condition. Example: "NH" received from a Netherlands station for the
                ' first time in this mode gives 0 and shows "NH" in yellow.
                Dim comx As New SQLiteCommand("SELECT COUNT(*) FROM DBqsos WHERE rcvd_number=@rcvd_number AND mode=@mode AND country=@country ", csonexds)
                comx.Parameters.AddWithValue("rcvd_number", Trim(Exchange_r.Text))
                comx.Parameters.AddWithValue("mode", sMODECUSB)
                comx.Parameters.AddWithValue("country", OMcountry)
                Dim rowCoun1 As Integer = Convert.ToInt32(comx.ExecuteScalar())
                If rowCoun1 = 0 Then
                    Multi22.Visible = True
                    Multi22.Text = Exchange_r.Text
                    Multi22.BackColor = Color.Yellow
                Else
                    ' A known province blanks and hides Multi22, blanks Label24 and returns.
                    Multi22.BackColor = Color.Empty
                    Multi22.Text = String.Empty
                    Multi22.Visible = False
                    Label24.Text = String.Empty
                    Exit Sub

                End If
            End If
        End If
        'russian WW PSK Contest
        If contestnx = "Russian WW PSK Contest" Then
            ' Russian WW PSK. On 160M, 80M and 40M the values come from 6 and 10; on 20M, 15M and
            ' 10M from 3 and 5. The PFXX match comes last in each band and gives 2 on 80M and 40M
            ' and 1 on the higher bands. 160M has no prefix line, so the continent value stands
            ' there. Other bands leave Points unchanged.
            Label24.Text = "Province abbreviation"
            ' Example: an EU operator on 80M working a station in EU whose prefix equals PFXX gets
            ' 6, then 2. On 160M the same station gets 6, because no prefix line follows there. A
            ' station in NA on 15M gets 5.
            If Continentx1 = "AS" Then
                ' 160M uses the low-band values, 6 for the home continent and 10 for others, with
                ' no prefix override.
                If OMbands = "160M" Then
                    If OMContinent = "EU" Then Points.Text = "10"
                    If OMContinent = "AS" Then Points.Text = "6"
                    If OMContinent = "NA" Then Points.Text = "10"
                    If OMContinent = "SA" Then Points.Text = "10"
                    If OMContinent = "OC" Then Points.Text = "10"
                    If OMContinent = "AF" Then Points.Text = "10"
                End If
                If OMbands = "80M" Then
                    If OMContinent = "EU" Then Points.Text = "10"
                    If OMContinent = "AS" Then Points.Text = "6"
                    If OMContinent = "SA" Then Points.Text = "10"
                    If OMContinent = "NA" Then Points.Text = "10"
                    If OMContinent = "OC" Then Points.Text = "10"
                    If OMContinent = "AF" Then Points.Text = "10"
                    ' Must stay last in its band, so the prefix match overrides the continent
                    ' value.
                    If PFXX = OMPFX Then Points.Text = "2"
                End If
                ' 40M follows 80M, including the prefix value of 2.
                If OMbands = "40M" Then
                    If OMContinent = "AS" Then Points.Text = "6"
                    If OMContinent = "NA" Then Points.Text = "10"
                    If OMContinent = "SA" Then Points.Text = "10"
                    If OMContinent = "EU" Then Points.Text = "10"
                    If OMContinent = "OC" Then Points.Text = "10"
                    If OMContinent = "AF" Then Points.Text = "10"
                    If PFXX = OMPFX Then Points.Text = "2"
                End If
                ' On 20M, 15M and 10M the home continent gives 3 and others 5. A prefix match then
                ' gives 1.
                If OMbands = "20M" Then
                    If OMContinent = "SA" Then Points.Text = "5"
                    If OMContinent = "AS" Then Points.Text = "3"
                    If OMContinent = "NA" Then Points.Text = "5"
                    If OMContinent = "EU" Then Points.Text = "5"
                    If OMContinent = "OC" Then Points.Text = "5"
                    If OMContinent = "AF" Then Points.Text = "5"
                    If PFXX = OMPFX Then Points.Text = "1"
                End If
                If OMbands = "15M" Then
                    If OMContinent = "NA" Then Points.Text = "5"
                    If OMContinent = "SA" Then Points.Text = "5"
                    If OMContinent = "EU" Then Points.Text = "5"
                    If OMContinent = "OC" Then Points.Text = "5"
                    If OMContinent = "AS" Then Points.Text = "3"
                    If OMContinent = "AF" Then Points.Text = "5"
                    If PFXX = OMPFX Then Points.Text = "1"
                End If
                ' 10M follows 20M and 15M.
                If OMbands = "10M" Then
                    If OMContinent = "AS" Then Points.Text = "3"
                    If OMContinent = "SA" Then Points.Text = "5"
                    If OMContinent = "NA" Then Points.Text = "5"
                    If OMContinent = "EU" Then Points.Text = "5"
                    If OMContinent = "OC" Then Points.Text = "5"
                    If OMContinent = "AF" Then Points.Text = "5"
                    If PFXX = OMPFX Then Points.Text = "1"
                End If
            End If

            ' For an NA operator, NA takes the low value on each band: 6 on 160M, 80M and 40M, and
            ' 3 on 20M, 15M and 10M.
            If Continentx1 = "NA" Then
                If OMbands = "160M" Then
                    If OMContinent = "EU" Then Points.Text = "10"
                    If OMContinent = "AS" Then Points.Text = "10"
                    If OMContinent = "NA" Then Points.Text = "6"
                    If OMContinent = "SA" Then Points.Text = "10"
                    If OMContinent = "OC" Then Points.Text = "10"
                    If OMContinent = "AF" Then Points.Text = "10"
                End If
                If OMbands = "80M" Then
                    If OMContinent = "EU" Then Points.Text = "10"
                    If OMContinent = "AS" Then Points.Text = "10"
                    If OMContinent = "SA" Then Points.Text = "10"
                    If OMContinent = "NA" Then Points.Text = "6"
                    If OMContinent = "OC" Then Points.Text = "10"
                    If OMContinent = "AF" Then Points.Text = "10"
                    If PFXX = OMPFX Then Points.Text = "2"
                End If
                If OMbands = "40M" Then
                    If OMContinent = "AS" Then Points.Text = "10"
                    If OMContinent = "NA" Then Points.Text = "6"
                    If OMContinent = "SA" Then Points.Text = "10"
                    If OMContinent = "EU" Then Points.Text = "10"
                    If OMContinent = "OC" Then Points.Text = "10"
                    If OMContinent = "AF" Then Points.Text = "10"
                    If PFXX = OMPFX Then Points.Text = "2"
                End If
                If OMbands = "20M" Then
                    If OMContinent = "SA" Then Points.Text = "5"
                    If OMContinent = "AS" Then Points.Text = "5"
                    If OMContinent = "NA" Then Points.Text = "3"
                    If OMContinent = "EU" Then Points.Text = "5"
                    If OMContinent = "OC" Then Points.Text = "5"
                    If OMContinent = "AF" Then Points.Text = "5"
                    If PFXX = OMPFX Then Points.Text = "1"
                End If
                If OMbands = "15M" Then
                    If OMContinent = "NA" Then Points.Text = "3"
                    If OMContinent = "SA" Then Points.Text = "5"
                    If OMContinent = "EU" Then Points.Text = "5"
                    If OMContinent = "OC" Then Points.Text = "5"
                    If OMContinent = "AS" Then Points.Text = "5"
                    If OMContinent = "AF" Then Points.Text = "5"
                    If PFXX = OMPFX Then Points.Text = "1"
                End If
                If OMbands = "10M" Then
                    If OMContinent = "AS" Then Points.Text = "5"
                    If OMContinent = "SA" Then Points.Text = "5"
                    If OMContinent = "NA" Then Points.Text = "3"
                    If OMContinent = "EU" Then Points.Text = "5"
                    If OMContinent = "OC" Then Points.Text = "5"
                    If OMContinent = "AF" Then Points.Text = "5"
                    If PFXX = OMPFX Then Points.Text = "1"
                End If
            End If
            ' For an SA operator, SA takes 6 on the low bands and 3 on the high ones.
            If Continentx1 = "SA" Then
                If OMbands = "160M" Then
                    If OMContinent = "EU" Then Points.Text = "10"
                    If OMContinent = "AS" Then Points.Text = "10"
                    If OMContinent = "NA" Then Points.Text = "10"
                    If OMContinent = "SA" Then Points.Text = "6"
                    If OMContinent = "OC" Then Points.Text = "10"
                    If OMContinent = "AF" Then Points.Text = "10"
                End If
                If OMbands = "80M" Then
                    If OMContinent = "EU" Then Points.Text = "10"
                    If OMContinent = "AS" Then Points.Text = "10"
                    If OMContinent = "SA" Then Points.Text = "6"
                    If OMContinent = "NA" Then Points.Text = "10"
                    If OMContinent = "OC" Then Points.Text = "10"
                    If OMContinent = "AF" Then Points.Text = "10"
                    If PFXX = OMPFX Then Points.Text = "2"
                End If
                If OMbands = "40M" Then
                    If OMContinent = "AS" Then Points.Text = "10"
                    If OMContinent = "NA" Then Points.Text = "10"
                    If OMContinent = "SA" Then Points.Text = "6"
                    If OMContinent = "EU" Then Points.Text = "10"
                    If OMContinent = "OC" Then Points.Text = "10"
                    If OMContinent = "AF" Then Points.Text = "10"
                    If PFXX = OMPFX Then Points.Text = "2"
                End If
                If OMbands = "20M" Then
                    If OMContinent = "SA" Then Points.Text = "3"
                    If OMContinent = "AS" Then Points.Text = "5"
                    If OMContinent = "NA" Then Points.Text = "5"
                    If OMContinent = "EU" Then Points.Text = "5"
                    If OMContinent = "OC" Then Points.Text = "5"
                    If OMContinent = "AF" Then Points.Text = "5"
                    If PFXX = OMPFX Then Points.Text = "1"
                End If
                If OMbands = "15M" Then
                    If OMContinent = "NA" Then Points.Text = "5"
                    If OMContinent = "SA" Then Points.Text = "3"
                    If OMContinent = "EU" Then Points.Text = "5"
                    If OMContinent = "OC" Then Points.Text = "5"
                    If OMContinent = "AS" Then Points.Text = "5"
                    If OMContinent = "AF" Then Points.Text = "5"
                    If PFXX = OMPFX Then Points.Text = "1"
                End If
                If OMbands = "10M" Then
                    If OMContinent = "AS" Then Points.Text = "5"
                    If OMContinent = "SA" Then Points.Text = "3"
                    If OMContinent = "NA" Then Points.Text = "5"
                    If OMContinent = "EU" Then Points.Text = "5"
                    If OMContinent = "OC" Then Points.Text = "5"
                    If OMContinent = "AF" Then Points.Text = "5"
                    If PFXX = OMPFX Then Points.Text = "1"
                End If
            End If
            ' For an EU operator, EU takes 6 or 3. Example: on 40M a station in AF gives 10, or 2
            ' if its prefix equals PFXX.
            If Continentx1 = "EU" Then
                If OMbands = "160M" Then
                    If OMContinent = "EU" Then Points.Text = "6"
                    If OMContinent = "AS" Then Points.Text = "10"
                    If OMContinent = "NA" Then Points.Text = "10"
                    If OMContinent = "SA" Then Points.Text = "10"
                    If OMContinent = "OC" Then Points.Text = "10"
                    If OMContinent = "AF" Then Points.Text = "10"
                End If
                If OMbands = "80M" Then
                    If OMContinent = "EU" Then Points.Text = "6"
                    If OMContinent = "AS" Then Points.Text = "10"
                    If OMContinent = "SA" Then Points.Text = "10"
                    If OMContinent = "NA" Then Points.Text = "10"
                    If OMContinent = "OC" Then Points.Text = "10"
                    If OMContinent = "AF" Then Points.Text = "10"
                    If PFXX = OMPFX Then Points.Text = "2"
                End If
                If OMbands = "40M" Then
                    If OMContinent = "AS" Then Points.Text = "10"
                    If OMContinent = "NA" Then Points.Text = "10"
                    If OMContinent = "SA" Then Points.Text = "10"
                    If OMContinent = "EU" Then Points.Text = "6"
                    If OMContinent = "OC" Then Points.Text = "10"
                    If OMContinent = "AF" Then Points.Text = "10"
                    If PFXX = OMPFX Then Points.Text = "2"
                End If
                If OMbands = "20M" Then
                    If OMContinent = "SA" Then Points.Text = "5"
                    If OMContinent = "AS" Then Points.Text = "5"
                    If OMContinent = "NA" Then Points.Text = "5"
                    If OMContinent = "EU" Then Points.Text = "3"
                    If OMContinent = "OC" Then Points.Text = "5"
                    If OMContinent = "AF" Then Points.Text = "5"
                    If PFXX = OMPFX Then Points.Text = "1"
                End If
                If OMbands = "15M" Then
                    If OMContinent = "NA" Then Points.Text = "5"
                    If OMContinent = "SA" Then Points.Text = "5"
                    If OMContinent = "EU" Then Points.Text = "3"
                    If OMContinent = "OC" Then Points.Text = "5"
                    If OMContinent = "AS" Then Points.Text = "5"
                    If OMContinent = "AF" Then Points.Text = "5"
                    If PFXX = OMPFX Then Points.Text = "1"
                End If
                If OMbands = "10M" Then
                    If OMContinent = "AS" Then Points.Text = "5"
                    If OMContinent = "SA" Then Points.Text = "5"
                    If OMContinent = "NA" Then Points.Text = "5"
                    If OMContinent = "EU" Then Points.Text = "3"
                    If OMContinent = "OC" Then Points.Text = "5"
                    If OMContinent = "AF" Then Points.Text = "5"
                    If PFXX = OMPFX Then Points.Text = "1"
                End If
            End If

            ' The OC operator block uses the same layout, with OC as the home continent.
            If Continentx1 = "OC" Then
                If OMbands = "160M" Then
                    If OMContinent = "EU" Then Points.Text = "10"
                    If OMContinent = "AS" Then Points.Text = "10"
                    If OMContinent = "NA" Then Points.Text = "10"
                    If OMContinent = "SA" Then Points.Text = "10"
                    If OMContinent = "OC" Then Points.Text = "6"
                    If OMContinent = "AF" Then Points.Text = "10"
                End If
                If OMbands = "80M" Then
                    If OMContinent = "EU" Then Points.Text = "10"
                    If OMContinent = "AS" Then Points.Text = "10"
                    If OMContinent = "SA" Then Points.Text = "10"
                    If OMContinent = "NA" Then Points.Text = "10"
                    If OMContinent = "OC" Then Points.Text = "6"
                    If OMContinent = "AF" Then Points.Text = "10"
                    If PFXX = OMPFX Then Points.Text = "2"
                End If
                If OMbands = "40M" Then
                    If OMContinent = "AS" Then Points.Text = "10"
                    If OMContinent = "NA" Then Points.Text = "10"
                    If OMContinent = "SA" Then Points.Text = "10"
                    If OMContinent = "EU" Then Points.Text = "10"
                    If OMContinent = "OC" Then Points.Text = "6"
                    If OMContinent = "AF" Then Points.Text = "10"
                    If PFXX = OMPFX Then Points.Text = "2"
                End If
                If OMbands = "20M" Then
                    If OMContinent = "SA" Then Points.Text = "5"
                    If OMContinent = "AS" Then Points.Text = "5"
                    If OMContinent = "NA" Then Points.Text = "5"
                    If OMContinent = "EU" Then Points.Text = "5"
                    If OMContinent = "OC" Then Points.Text = "3"
                    If OMContinent = "AF" Then Points.Text = "5"
                    If PFXX = OMPFX Then Points.Text = "1"
                End If
                If OMbands = "15M" Then
                    If OMContinent = "NA" Then Points.Text = "5"
                    If OMContinent = "SA" Then Points.Text = "5"
                    If OMContinent = "EU" Then Points.Text = "5"
                    If OMContinent = "OC" Then Points.Text = "3"
                    If OMContinent = "AS" Then Points.Text = "5"
                    If OMContinent = "AF" Then Points.Text = "5"
                    If PFXX = OMPFX Then Points.Text = "1"
                End If
                If OMbands = "10M" Then
                    If OMContinent = "AS" Then Points.Text = "5"
                    If OMContinent = "SA" Then Points.Text = "5"
                    If OMContinent = "NA" Then Points.Text = "5"
                    If OMContinent = "EU" Then Points.Text = "5"
                    If OMContinent = "OC" Then Points.Text = "3"
                    If OMContinent = "AF" Then Points.Text = "5"
                    If PFXX = OMPFX Then Points.Text = "1"
                End If
            End If

            ' The AF operator block uses the same layout, with AF as the home continent. Any band
            ' outside the six listed, such as 30M, leaves Points unchanged for every operator.
            If Continentx1 = "AF" Then
                If OMbands = "160M" Then
                    If OMContinent = "EU" Then Points.Text = "10"
                    If OMContinent = "AS" Then Points.Text = "10"
                    If OMContinent = "NA" Then Points.Text = "10"
                    If OMContinent = "SA" Then Points.Text = "10"
                    If OMContinent = "OC" Then Points.Text = "10"
                    If OMContinent = "AF" Then Points.Text = "6"
                End If
                If OMbands = "80M" Then
                    If OMContinent = "EU" Then Points.Text = "10"
                    If OMContinent = "AS" Then Points.Text = "10"
                    If OMContinent = "SA" Then Points.Text = "10"
                    If OMContinent = "NA" Then Points.Text = "10"
                    If OMContinent = "OC" Then Points.Text = "10"
                    If OMContinent = "AF" Then Points.Text = "6"
                    If PFXX = OMPFX Then Points.Text = "2"
                End If
                If OMbands = "40M" Then
                    If OMContinent = "AS" Then Points.Text = "10"
                    If OMContinent = "NA" Then Points.Text = "10"
                    If OMContinent = "SA" Then Points.Text = "10"
                    If OMContinent = "EU" Then Points.Text = "10"
                    If OMContinent = "OC" Then Points.Text = "10"
                    If OMContinent = "AF" Then Points.Text = "6"
                    If PFXX = OMPFX Then Points.Text = "2"
                End If
                If OMbands = "20M" Then
                    If OMContinent = "SA" Then Points.Text = "5"
                    If OMContinent = "AS" Then Points.Text = "5"
                    If OMContinent = "NA" Then Points.Text = "5"
                    If OMContinent = "EU" Then Points.Text = "5"
                    If OMContinent = "OC" Then Points.Text = "5"
                    If OMContinent = "AF" Then Points.Text = "3"
                    If PFXX = OMPFX Then Points.Text = "1"
                End If
                If OMbands = "15M" Then
                    If OMContinent = "NA" Then Points.Text = "5"
                    If OMContinent = "SA" Then Points.Text = "5"
                    If OMContinent = "EU" Then Points.Text = "5"
                    If OMContinent = "OC" Then Points.Text = "5"
                    If OMContinent = "AS" Then Points.Text = "5"
                    If OMContinent = "AF" Then Points.Text = "3"
                    If PFXX = OMPFX Then Points.Text = "1"
                End If
                If OMbands = "10M" Then
                    If OMContinent = "AS" Then Points.Text = "5"
                    If OMContinent = "SA" Then Points.Text = "5"
                    If OMContinent = "NA" Then Points.Text = "5"
                    If OMContinent = "EU" Then Points.Text = "5"
                    If OMContinent = "OC" Then Points.Text = "5"
                    If OMContinent = "AF" Then Points.Text = "3"
                    If PFXX = OMPFX Then Points.Text = "1"
                End If

            End If
            ' Empty and numeric exchanges get no lookup and no colour change in this contest.
            If Exchange_r.Text = String.Empty Then
            ElseIf IsNumeric(Exchange_r.Text) Then
            ElseIf Not IsNumeric(Exchange_r.Text) Then
                ' Counted per country, mode, exchange and band. A known exchange leaves Label24 as
                ' set above, unlike most other blocks.
                Dim comx As New SQLiteCommand("SELECT COUNT(*) FROM DBqsos WHERE country=@country AND MODE=@MODE AND rcvd_number=@rcvd_number and  Band=@Band", csonexds)
                ' The count combines country, mode, exchange and band, so a province code is new
                ' again on another band or in another mode. Example: "MA" first received from a
                ' country on 20M gives 0, and the same "MA" on 40M gives 0 again.
                comx.Parameters.AddWithValue("country", OMcountry)
                comx.Parameters.AddWithValue("mode", sMODECUSB)
                comx.Parameters.AddWithValue("rcvd_number", Trim(Exchange_r.Text))
                comx.Parameters.AddWithValue("Band", bands.Text)
                Dim rowCoun1 As Integer = Convert.ToInt32(comx.ExecuteScalar())
                If rowCoun1 = 0 Then

                    Multi22.Visible = True
                    Multi22.Text = Exchange_r.Text
                    Multi22.BackColor = Color.Yellow
                Else
                    ' When hidden here, Multi22 keeps its previous text.
                    Multi22.BackColor = Color.Empty
                    Multi22.Visible = False
                    Exit Sub
                End If
            End If
        End If
        ' Batavia Sprint: only 80M and 40M score. On 80M the operator's own continent gives 10 and
        ' others 20; on 40M these are 5 and 10. Other bands leave Points unchanged.
        If contestnx = "BATAVIA SPRINT CONTEST" Then
            ' This is the same caption as in the Dutch PACC and Russian WW PSK blocks.
            Label24.Text = "Province abbreviation"

            ' Example: an AS operator on 80M gets 10 for a station in AS and 20 for one in EU. On
            ' 40M these become 5 and 10. On 20M no line matches.
            If Continentx1 = "AS" Then
                If OMContinent = "AS" And OMbands = "80M" Then Points.Text = "10"
                If OMContinent = "NA" And OMbands = "80M" Then Points.Text = "20"
                If OMContinent = "SA" And OMbands = "80M" Then Points.Text = "20"
                If OMContinent = "EU" And OMbands = "80M" Then Points.Text = "20"
                If OMContinent = "OC" And OMbands = "80M" Then Points.Text = "20"
                If OMContinent = "AF" And OMbands = "80M" Then Points.Text = "20"

                If OMContinent = "NA" And OMbands = "40M" Then Points.Text = "10"
                If OMContinent = "SA" And OMbands = "40M" Then Points.Text = "10"
                If OMContinent = "EU" And OMbands = "40M" Then Points.Text = "10"
                If OMContinent = "AS" And OMbands = "40M" Then Points.Text = "5"
                If OMContinent = "OC" And OMbands = "40M" Then Points.Text = "10"
                If OMContinent = "AF" And OMbands = "40M" Then Points.Text = "10"

            End If
            ' For an NA operator, NA takes 10 on 80M and 5 on 40M, and other continents take 20
            ' and 10.
            If Continentx1 = "NA" Then
                If OMContinent = "NA" And OMbands = "80M" Then Points.Text = "10"
                If OMContinent = "AS" And OMbands = "80M" Then Points.Text = "20"
                If OMContinent = "SA" And OMbands = "80M" Then Points.Text = "20"
                If OMContinent = "EU" And OMbands = "80M" Then Points.Text = "20"
                If OMContinent = "OC" And OMbands = "80M" Then Points.Text = "20"
                If OMContinent = "AF" And OMbands = "80M" Then Points.Text = "20"

                If OMContinent = "AS" And OMbands = "40M" Then Points.Text = "10"
                If OMContinent = "SA" And OMbands = "40M" Then Points.Text = "10"
                If OMContinent = "EU" And OMbands = "40M" Then Points.Text = "10"
                If OMContinent = "NA" And OMbands = "40M" Then Points.Text = "5"
                If OMContinent = "OC" And OMbands = "40M" Then Points.Text = "10"
                If OMContinent = "AF" And OMbands = "40M" Then Points.Text = "10"

            End If
            ' The SA operator block uses the same values, with SA as the home continent.
            If Continentx1 = "SA" Then
                If OMContinent = "SA" And OMbands = "80M" Then Points.Text = "10"
                If OMContinent = "AS" And OMbands = "80M" Then Points.Text = "20"
                If OMContinent = "NA" And OMbands = "80M" Then Points.Text = "20"
                If OMContinent = "EU" And OMbands = "80M" Then Points.Text = "20"
                If OMContinent = "OC" And OMbands = "80M" Then Points.Text = "20"
                If OMContinent = "AF" And OMbands = "80M" Then Points.Text = "20"

                If OMContinent = "AS" And OMbands = "40M" Then Points.Text = "10"
                If OMContinent = "NA" And OMbands = "40M" Then Points.Text = "10"
                If OMContinent = "EU" And OMbands = "40M" Then Points.Text = "10"
                If OMContinent = "SA" And OMbands = "40M" Then Points.Text = "5"
                If OMContinent = "OC" And OMbands = "40M" Then Points.Text = "10"
                If OMContinent = "AF" And OMbands = "40M" Then Points.Text = "10"


            End If

            ' The EU operator block uses the same values. Example: a station in OC on 80M gives
            ' 20.
            If Continentx1 = "EU" Then

                If OMContinent = "EU" And OMbands = "80M" Then Points.Text = "10"
                If OMContinent = "AS" And OMbands = "80M" Then Points.Text = "20"
                If OMContinent = "SA" And OMbands = "80M" Then Points.Text = "20"
                If OMContinent = "NA" And OMbands = "80M" Then Points.Text = "20"
                If OMContinent = "OC" And OMbands = "80M" Then Points.Text = "20"
                If OMContinent = "AF" And OMbands = "80M" Then Points.Text = "20"

                If OMContinent = "AS" And OMbands = "40M" Then Points.Text = "10"
                If OMContinent = "NA" And OMbands = "40M" Then Points.Text = "10"
                If OMContinent = "SA" And OMbands = "40M" Then Points.Text = "10"
                If OMContinent = "EU" And OMbands = "40M" Then Points.Text = "5"
                If OMContinent = "OC" And OMbands = "40M" Then Points.Text = "10"
                If OMContinent = "AF" And OMbands = "40M" Then Points.Text = "10"

            End If

            ' The OC operator block uses the same values, with OC as the home continent.
            If Continentx1 = "OC" Then
                If OMContinent = "OC" And OMbands = "80M" Then Points.Text = "10"
                If OMContinent = "AS" And OMbands = "80M" Then Points.Text = "20"
                If OMContinent = "SA" And OMbands = "80M" Then Points.Text = "20"
                If OMContinent = "NA" And OMbands = "80M" Then Points.Text = "20"
                If OMContinent = "EU" And OMbands = "80M" Then Points.Text = "20"
                If OMContinent = "AF" And OMbands = "80M" Then Points.Text = "20"

                If OMContinent = "AS" And OMbands = "40M" Then Points.Text = "10"
                If OMContinent = "NA" And OMbands = "40M" Then Points.Text = "10"
                If OMContinent = "SA" And OMbands = "40M" Then Points.Text = "10"
                If OMContinent = "OC" And OMbands = "40M" Then Points.Text = "5"
                If OMContinent = "EU" And OMbands = "40M" Then Points.Text = "10"
                If OMContinent = "AF" And OMbands = "40M" Then Points.Text = "10"
            End If

            ' The AF operator block uses the same values, with AF as the home continent.
            If Continentx1 = "AF" Then
                If OMContinent = "AF" And OMbands = "80M" Then Points.Text = "10"
                If OMContinent = "AS" And OMbands = "80M" Then Points.Text = "20"
                If OMContinent = "SA" And OMbands = "80M" Then Points.Text = "20"
                If OMContinent = "NA" And OMbands = "80M" Then Points.Text = "20"
                If OMContinent = "EU" And OMbands = "80M" Then Points.Text = "20"
                If OMContinent = "OC" And OMbands = "80M" Then Points.Text = "20"

                If OMContinent = "AS" And OMbands = "40M" Then Points.Text = "10"
                If OMContinent = "NA" And OMbands = "40M" Then Points.Text = "10"
                If OMContinent = "SA" And OMbands = "40M" Then Points.Text = "10"
                If OMContinent = "AF" And OMbands = "40M" Then Points.Text = "5"
                If OMContinent = "EU" And OMbands = "40M" Then Points.Text = "10"
                If OMContinent = "OC" And OMbands = "40M" Then Points.Text = "10"
            End If
            ' Only Indonesia stations get a lookup. For any other country, and for an empty
            ' exchange, Multi22 keeps its previous state, since this contest never resets its
            ' colour.
            If Exchange_r.Text = String.Empty Then
            ElseIf OMcountry = "Indonesia" Then
                ' Counted per country, mode and exchange, with no band filter. The Using block
                ' disposes the command even on the early exit.
                Using comx As New SQLiteCommand("SELECT COUNT(*) FROM DBqsos WHERE country=@country AND MODE=@MODE AND rcvd_number=@rcvd_number", csonexds)
                    ' Example: a code from an Indonesia station first received in this mode gives
                    ' 0 and is shown in yellow. The same code later on another band still counts
                    ' as known.
                    comx.Parameters.AddWithValue("country", OMcountry)
                    comx.Parameters.AddWithValue("mode", sMODECUSB)
                    comx.Parameters.AddWithValue("rcvd_number", Trim(Exchange_r.Text))
                    Dim rowCoun1 As Integer = Convert.ToInt32(comx.ExecuteScalar())
                    If rowCoun1 = 0 Then

                        Multi22.Visible = True
                        Multi22.Text = Exchange_r.Text
                        Multi22.BackColor = Color.Yellow
                    Else
                        ' A known code hides Multi22 without blanking its text or Label24, then
                        ' returns. The early exit also leaves the outer Using block, which closes
                        ' the connection.
                        Multi22.BackColor = Color.Empty
                        Multi22.Visible = False
                        Exit Sub
                    End If
                End Using
            End If

        End If


        End Using
    End Sub
End Class
