' Chooses the text for the sent-exchange box Exchange_s, and for zone exchanges also the received
' box Exchange_r, from the form's current contest settings. Contestinfosr reads the exchange kind
' snX, the contest name contestnx, the operator's country mycountryX and the previous sent value
' sent_numberx. It writes only to those two boxes and to the shared scratch strings FirstString
' and SecondString. An empty sent_numberx leads to seeding a default, or a placeholder of X
' characters with a modal prompt. A non-empty one leads to either repeating the value or
' incrementing it as a three-digit serial. All of these fields must be assigned before the call,
' because every branch compares them with fixed names by string equality.
Option Explicit On
Imports System.IO.Ports
Imports System
Imports System.Math
Imports System.Security.Cryptography
Imports MySql.Data.MySqlClient
Imports PelneNor.ClubLog
Imports System.Data.SQLite


Partial Public Class FormworkDXcontest
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Sets the sent exchange for the next contact and returns nothing. Each inner If picks one
    ''' contest and country rule. A contest name that is not listed falls through to the final Else
    ''' of its branch, or, under OTR, to no assignment at all.
    ''' </summary>
    Private Sub Contestinfosr()

        ' An empty sent_numberx means no sent value exists yet, so this half seeds a starting
        ' value instead of counting up. Home-country stations of a listed contest get X characters
        ' for the user to overwrite, plus a message box that blocks until it is dismissed.
        If sent_numberx = String.Empty Then


            ' Serial-number contests. Stations outside the contest's home country get the stored
            ' default Exchangex_S, while home stations get the placeholder and the prompt.
            If snX = "S\N" Then

                If contestnx = "YU DX HF CONTEST" Then

                    If mycountryX = "Serbia" Then
                        Exchange_s.Text = "XX"
                        MsgBox("Modify sent Nr")
                    Else
                        Exchange_s.Text = Exchangex_S
                    End If

                ElseIf contestnx = "Canada Day Contest" OrElse contestnx = "Canada Winter Contest" Then

                    If mycountryX = "Canada" Then
                        Exchange_s.Text = "XX"
                        MsgBox("Modify sent Nr")
                    Else
                        Exchange_s.Text = Exchangex_S
                    End If

                ElseIf contestnx = "Dutch PACC Contest" Then

                    If mycountryX = "Netherlands" Then
                        Exchange_s.Text = "XX"
                        MsgBox("Modify sent Nr")
                    Else
                        Exchange_s.Text = Exchangex_S
                    End If

                ElseIf contestnx = "Portugal Day Contest" Then

                    If mycountryX = "Portugal" OrElse mycountryX = "Madeira I." OrElse mycountryX = "Azores" Then
                        Exchange_s.Text = "XXX"
                        MsgBox("Modify sent Nr")
                    Else
                        Exchange_s.Text = Exchangex_S
                    End If

                ElseIf contestnx = "EPC Ukraine DX Contest" OrElse contestnx = "Ukrainian DX DIGI Contest" Then

                    If mycountryX = "Ukraine" Then
                        Exchange_s.Text = "XXXX"
                        MsgBox("Modify sent Nr")
                    Else
                        Exchange_s.Text = Exchangex_S
                    End If

                ElseIf contestnx = "UN DX CONTEST" Then

                    If mycountryX = "Kazakhstan" Then
                        Exchange_s.Text = "XXX"
                        MsgBox("Modify sent Nr")
                    Else
                        Exchange_s.Text = Exchangex_S
                    End If

                ElseIf contestnx = "UK EI DX Contests SSB" OrElse contestnx = "UK EI DX Contests CW" Then

                    If mycountryX = "Ireland" OrElse mycountryX = "England" OrElse mycountryX = "Isle of Man" OrElse _
                       mycountryX = "Northern Ireland" OrElse mycountryX = "Jersey" OrElse mycountryX = "Scotland" OrElse _
                       mycountryX = "Guernsey" OrElse mycountryX = "Wales" Then

                        ' Val of the empty sent_numberx is 0, so this yields "001XX": serial 1
                        ' padded to three digits, then two X characters that the user replaces.
                        Exchange_s.Text = (Val(sent_numberx) + 1).ToString("000") & "XX"
                        MsgBox("Modify sent Nr")
                    Else
                        Exchange_s.Text = Exchangex_S
                    End If

                ElseIf contestnx = "UBA DX Contest SSB" OrElse contestnx = "UBA DX Contest CW" Then

                    If mycountryX = "Belgium" Then
                        ' Belgian stations get the same seed as the UK EI home stations above,
                        ' "001XX".
                        Exchange_s.Text = (Val(sent_numberx) + 1).ToString("000") & "XX"
                        MsgBox("Modify sent Nr")
                    Else
                        Exchange_s.Text = Exchangex_S
                    End If

                ElseIf contestnx = "A.R.I. International DX Contest" Then

                    If mycountryX = "Italy" Then
                        Exchange_s.Text = "XX"
                        MsgBox("Modify sent Nr")
                    Else
                        Exchange_s.Text = Exchangex_S
                    End If

                ElseIf contestnx = "UBA PSK63 Prefix Contest" Then

                    If mycountryX = "Belgium" Then
                        Exchange_s.Text = "XXX"
                        MsgBox("Modify sent Nr")
                    Else
                        Exchange_s.Text = Exchangex_S
                    End If

                ElseIf contestnx = "ARRL 10-Meter Contest" OrElse contestnx = "Ten-Meter RTTY Contest" OrElse contestnx = "ARRL RTTY Roundup" Then

                    If mycountryX = "Canada" OrElse mycountryX = "United States of America" Then
                        Exchange_s.Text = "XXX"
                        MsgBox("Modify sent Nr")
                    Else
                        Exchange_s.Text = Exchangex_S
                    End If

                ElseIf contestnx = "SP DX Contest" Then

                    If mycountryX = "Poland" Then
                        Exchange_s.Text = "X"
                        MsgBox("Modify sent Nr")
                    Else
                        Exchange_s.Text = Exchangex_S
                    End If

                ElseIf contestnx = "Mexico RTTY International Contest" Then

                    If mycountryX = "Mexico" Then
                        Exchange_s.Text = "XXX"
                        MsgBox("Modify sent Nr")
                    Else
                        Exchange_s.Text = Exchangex_S
                    End If

                ElseIf contestnx = "Ukrainian DX Contest" Then

                    If mycountryX = "Ukraine" Then
                        Exchange_s.Text = "XX"
                        MsgBox("Modify sent Nr")
                    Else
                        Exchange_s.Text = Exchangex_S
                    End If

                ElseIf contestnx = "Russian DX Contest" OrElse contestnx = "Russian WW PSK Contest" Then

                    ' Antarctica is grouped with the Russian entities here and at the matching
                    ' check in the non-empty half, but not for the Russian 160-Meter Contest.
                    If mycountryX = "Russia" OrElse mycountryX = "Russia (As)" OrElse mycountryX = "Russia (Eu)" OrElse _
                    mycountryX = "Kaliningradskaya Obl." OrElse mycountryX = "Antarctica" Then
                        Exchange_s.Text = "XX"
                        MsgBox("Modify sent Nr")
                    Else
                        Exchange_s.Text = Exchangex_S
                    End If

                ElseIf contestnx = "King of Spain Contest SSB" OrElse contestnx = "King of Spain Contest CW" OrElse contestnx = "EA PSK63 Contest" OrElse contestnx = "EA RTTY Contest" Then

                    If mycountryX = "Spain" OrElse mycountryX = "Ceuta & Melilla" OrElse mycountryX = "Canary Is." OrElse mycountryX = "Ceuta & Melilla" Then
                        Exchange_s.Text = "XX"
                        MsgBox("Modify sent Nr")
                    Else
                        Exchange_s.Text = Exchangex_S
                    End If

                ElseIf contestnx = "YO DX HF Contest" Then

                    If mycountryX = "Romania" Then
                        Exchange_s.Text = "XX"
                        MsgBox("Modify sent Nr")
                    Else
                        Exchange_s.Text = Exchangex_S
                    End If

                ElseIf contestnx = "Hungarian DX Contest" Then

                    If mycountryX = "Hungary" Then
                        Exchange_s.Text = "XX"
                        MsgBox("Modify sent Nr")
                    Else
                        Exchange_s.Text = Exchangex_S
                    End If

                ElseIf contestnx = "OK OM DX Contest CW" OrElse contestnx = "OK OM DX Contest SSB" Then

                    If mycountryX = "Czech Rep." OrElse mycountryX = "Slovak Rep." Then
                        Exchange_s.Text = "XX"
                        MsgBox("Modify sent Nr")
                    Else
                        Exchange_s.Text = Exchangex_S
                    End If
                Else
                    ' Any other serial contest starts from Exchangex_S. This includes the TRC
                    ' contests and the Russian 160-Meter Contest, which get their own handling
                    ' only once a value exists.
                    Exchange_s.Text = Exchangex_S
                End If

            ElseIf snX = "CQ Z" Then
                ' The station's CQ zone cqzX is sent, and the received box is prefilled from
                ' LcqzoneMEBox. Both are assigned before the contest test, so the CQ 160-Meter
                ' home case below overwrites only the sent side and keeps the received zone.
                Exchange_s.Text = cqzX
                Exchange_r.Text = LcqzoneMEBox.Text

                If contestnx = "CQ World Wide 160-Meter SSB" OrElse contestnx = "CQ World Wide 160-Meter CW" Then

                    If mycountryX = "Canada" OrElse mycountryX = "United States of America" Then
                        Exchange_s.Text = "XX"
                        MsgBox("Modify sent Nr")
                    Else
                        Exchange_s.Text = cqzX
                    End If
                Else
                    Exchange_s.Text = cqzX
                    Exchange_r.Text = LcqzoneMEBox.Text
                End If

            ElseIf snX = "ITU Z" Then

                If contestnx = "LZ DX Contest" Then

                    ' For a Bulgarian station the placeholder replaces the ITU zone and Exchange_r
                    ' is not assigned, so it keeps whatever text it already had.
                    If mycountryX = "Bulgaria" Then
                        Exchange_s.Text = "XX"
                        MsgBox("Modify sent Nr")
                    Else
                        Exchange_s.Text = itzX
                        Exchange_r.Text = LituzoneMEBox.Text
                    End If

                ElseIf contestnx = "IARU HF World Championship" Then

                    ' For IARU, a non-empty Exchangex_S is sent instead of the ITU zone itzX. The
                    ' received box gets the LituzoneMEBox text either way.
                    If Exchangex_S = String.Empty Then
                        Exchange_s.Text = itzX
                        Exchange_r.Text = LituzoneMEBox.Text
                    Else
                        Exchange_s.Text = Exchangex_S
                        Exchange_r.Text = LituzoneMEBox.Text
                    End If

                Else
                    Exchange_s.Text = itzX
                    Exchange_r.Text = LituzoneMEBox.Text
                End If

            ElseIf snX = "OTR" Then

                ' In other exchanges each contest sets its own kind of value. A contest not named
                ' in this chain leaves Exchange_s exactly as it was.
                If contestnx = "ARRL 160-Meter Contest" Then

                    ' Alaska and Navassa I. count as home here, in addition to Canada and the USA.
                    If mycountryX = "Canada" OrElse mycountryX = "United States of America" OrElse mycountryX = "Alaska" _
                     Or mycountryX = "Navassa I." Then
                        Exchange_s.Text = "XXX"
                        MsgBox("Modify sent Nr")
                    Else
                        ' sent_numberx is empty in this half, so stations outside the home list
                        ' get an empty sent box.
                        Exchange_s.Text = sent_numberx

                    End If

                ElseIf contestnx = "BATAVIA SPRINT CONTEST" Then

                    If mycountryX = "Indonesia" Then
                        Exchange_s.Text = "XXX"
                        MsgBox("Modify sent Nr")
                    Else
                        ' Stations outside Indonesia send the literal text "DX", both here and
                        ' once a value exists.
                        Exchange_s.Text = "DX"
                    End If


                ElseIf contestnx = "All Asian DX Contest SSB" OrElse contestnx = "All Asian DX Contest CW" OrElse contestnx = "COVID-19 Radio Communication Event" Then

                    ' There is no country test here: every station gets the placeholder and a
                    ' prompt, this time asking for the operator's age.
                    Exchange_s.Text = "XX"

                    MsgBox("Modify operators age")

                ElseIf contestnx = "CQ World Wide VHF Contest" Then

                    ' The four X characters match the four-character grid locator that the prompt
                    ' asks for.
                    Exchange_s.Text = "XXXX"

                    MsgBox("Modify grid locator (4 characters, e.g., LL75)")

                ElseIf contestnx = "ARRL International DX Contest SSB" OrElse contestnx = "ARRL International DX Contest CW" Then

                    If mycountryX = "Canada" OrElse mycountryX = "United States of America" Then
                        Exchange_s.Text = "XX"
                        MsgBox("Modify sent Nr")
                    Else
                        ' As in the ARRL 160-Meter case, this assigns the still-empty
                        ' sent_numberx.
                        Exchange_s.Text = sent_numberx
                    End If

                End If

            Else
                ' Any other exchange kind copies sent_numberx, which is empty here, so the sent
                ' box is cleared.
                Exchange_s.Text = sent_numberx

            End If

        Else

            ' A previous value exists. Home stations of a listed contest mostly resend it
            ' unchanged, and other stations count it up. FirstString takes the old value, Int
            ' converts it, and Format pads the successor to at least three digits: "041" becomes
            ' "042", and "999" becomes "1000". Int needs the whole string to convert to a number,
            ' unlike Val, which reads only the leading digits.
            If snX = "S\N" Then
                If contestnx = "UK EI DX Contests SSB" OrElse contestnx = "UK EI DX Contests CW" Then

                    If mycountryX = "Ireland" OrElse mycountryX = "England" OrElse mycountryX = "Isle of Man" OrElse _
                       mycountryX = "Northern Ireland" OrElse mycountryX = "Jersey" OrElse mycountryX = "Scotland" OrElse _
                       mycountryX = "Guernsey" OrElse mycountryX = "Wales" Then

                        ' Val reads only the leading digits, and the last two characters are
                        ' carried over. So "012AB" becomes "013AB". sent_numberx must be at least
                        ' two characters long, or Substring throws ArgumentOutOfRangeException.
                        Exchange_s.Text = (Val(sent_numberx) + 1).ToString("000") & sent_numberx.Substring(sent_numberx.Length - 2, 2)
                    Else
                        ' FirstString and SecondString are class-level fields, so after this call
                        ' they still hold the old and the new serial.
                        FirstString = sent_numberx
                        SecondString = Format(Int(FirstString) + 1, "000")
                        Exchange_s.Text = SecondString
                    End If

                ElseIf contestnx = "YU DX HF CONTEST" Then

                    If mycountryX = "Serbia" Then
                        ' A Serbian station resends the value it typed over the placeholder, while
                        ' everyone else counts up.
                        Exchange_s.Text = sent_numberx
                    Else
                        FirstString = sent_numberx
                        SecondString = Format(Int(FirstString) + 1, "000")
                        Exchange_s.Text = SecondString
                    End If

                ElseIf contestnx = "Canada Day Contest" OrElse contestnx = "Canada Winter Contest" Then


                    If mycountryX = "Canada" Then
                        Exchange_s.Text = sent_numberx
                    Else

                        FirstString = sent_numberx
                        SecondString = Format(Int(FirstString) + 1, "000")
                        Exchange_s.Text = SecondString

                    End If

                ElseIf contestnx = "Dutch PACC Contest" Then

                    If mycountryX = "Netherlands" Then
                        Exchange_s.Text = sent_numberx
                    Else
                        FirstString = sent_numberx
                        SecondString = Format(Int(FirstString) + 1, "000")
                        Exchange_s.Text = SecondString
                    End If

                ElseIf contestnx = "Portugal Day Contest" Then

                    If mycountryX = "Portugal" OrElse mycountryX = "Madeira I." OrElse mycountryX = "Azores" Then
                        Exchange_s.Text = sent_numberx
                    Else
                        FirstString = sent_numberx
                        SecondString = Format(Int(FirstString) + 1, "000")
                        Exchange_s.Text = SecondString
                    End If

                ElseIf contestnx = "EPC Ukraine DX Contest" OrElse contestnx = "Ukrainian DX DIGI Contest" Then

                    If mycountryX = "Ukraine" Then
                        Exchange_s.Text = sent_numberx
                    Else
                        FirstString = sent_numberx
                        SecondString = Format(Int(FirstString) + 1, "000")
                        Exchange_s.Text = SecondString
                    End If

                ElseIf contestnx = "UN DX CONTEST" Then

                    If mycountryX = "Kazakhstan" Then
                        Exchange_s.Text = sent_numberx
                    Else

                        FirstString = sent_numberx
                        SecondString = Format(Int(FirstString) + 1, "000")
                        Exchange_s.Text = SecondString

                    End If

                ElseIf contestnx = "Russian DX Contest" OrElse contestnx = "Russian WW PSK Contest" Then

                    If mycountryX = "Russia" OrElse mycountryX = "Russia (As)" OrElse mycountryX = "Russia (Eu)" OrElse _
                   mycountryX = "Kaliningradskaya Obl." OrElse mycountryX = "Antarctica" Then
                        Exchange_s.Text = sent_numberx
                    Else
                        FirstString = sent_numberx
                        SecondString = Format(Int(FirstString) + 1, "000")
                        Exchange_s.Text = SecondString
                    End If

                ElseIf contestnx = "YO DX HF Contest" Then

                    If mycountryX = "Romania" Then
                        Exchange_s.Text = sent_numberx
                    Else
                        FirstString = sent_numberx
                        SecondString = Format(Int(FirstString) + 1, "000")
                        Exchange_s.Text = SecondString
                    End If


                ElseIf contestnx = "A.R.I. International DX Contest" Then

                    If mycountryX = "Italy" Then
                        Exchange_s.Text = sent_numberx
                    Else
                        FirstString = sent_numberx
                        SecondString = Format(Int(FirstString) + 1, "000")
                        Exchange_s.Text = SecondString
                    End If

                ElseIf contestnx = "UBA PSK63 Prefix Contest" Then

                    If mycountryX = "Belgium" Then
                        Exchange_s.Text = sent_numberx
                    Else
                        FirstString = sent_numberx
                        SecondString = Format(Int(FirstString) + 1, "000")
                        Exchange_s.Text = SecondString
                    End If

                ElseIf contestnx = "ARRL 10-Meter Contest" OrElse contestnx = "Ten-Meter RTTY Contest" OrElse contestnx = "ARRL RTTY Roundup" Then

                    If mycountryX = "Canada" OrElse mycountryX = "United States of America" Then
                        Exchange_s.Text = sent_numberx
                    Else
                        FirstString = sent_numberx
                        SecondString = Format(Int(FirstString) + 1, "000")
                        Exchange_s.Text = SecondString
                    End If

                ElseIf contestnx = "King of Spain Contest SSB" OrElse contestnx = "King of Spain Contest CW" OrElse contestnx = "EA PSK63 Contest" OrElse contestnx = "EA RTTY Contest" Then


                    If mycountryX = "Spain" OrElse mycountryX = "Ceuta & Melilla" OrElse mycountryX = "Canary Is." OrElse mycountryX = "Ceuta & Melilla" Then
                        Exchange_s.Text = sent_numberx
                    Else
                        FirstString = sent_numberx
                        SecondString = Format(Int(FirstString) + 1, "000")
                        Exchange_s.Text = SecondString
                    End If

                ElseIf contestnx = "OK OM DX Contest CW" OrElse contestnx = "OK OM DX Contest SSB" Then


                    If mycountryX = "Czech Rep." OrElse mycountryX = "Slovak Rep." Then
                        Exchange_s.Text = sent_numberx
                    Else
                        FirstString = sent_numberx
                        SecondString = Format(Int(FirstString) + 1, "000")
                        Exchange_s.Text = SecondString
                    End If

                ElseIf contestnx = "UBA DX Contest SSB" OrElse contestnx = "UBA DX Contest CW" Then


                    If mycountryX = "Belgium" Then
                        ' Belgian stations keep the two-character suffix as in the UK EI case, so
                        ' "007XY" becomes "008XY". Other stations get the stored default
                        ' Exchangex_S, not an incremented serial.
                        Exchange_s.Text = (Val(sent_numberx) + 1).ToString("000") & sent_numberx.Substring(sent_numberx.Length - 2, 2)
                    Else

                        Exchange_s.Text = Exchangex_S

                    End If


                ElseIf contestnx = "TRC DX Contest (Thracian Rose Club)" OrElse contestnx = "TRC DIGI CONTEST" Then


                    ' TRC depends on the contestMBMERX flag, not on the country. With "YES", the
                    ' last three characters follow the incremented number, so "004ABC" becomes
                    ' "005ABC", which needs at least three characters. Any other flag value counts
                    ' up the plain serial.
                    If contestMBMERX = "YES" Then
                        Exchange_s.Text = (Val(sent_numberx) + 1).ToString("000") & sent_numberx.Substring(sent_numberx.Length - 3, 3)
                    Else
                        FirstString = sent_numberx
                        SecondString = Format(Int(FirstString) + 1, "000")
                        Exchange_s.Text = SecondString
                    End If

                ElseIf contestnx = "SP DX Contest" Then

                    If mycountryX = "Poland" Then
                        Exchange_s.Text = sent_numberx
                    Else
                        FirstString = sent_numberx
                        SecondString = Format(Int(FirstString) + 1, "000")
                        Exchange_s.Text = SecondString
                    End If

                ElseIf contestnx = "Mexico RTTY International Contest" Then

                    If mycountryX = "Mexico" Then
                        Exchange_s.Text = sent_numberx
                    Else
                        FirstString = sent_numberx
                        SecondString = Format(Int(FirstString) + 1, "000")
                        Exchange_s.Text = SecondString
                    End If

                ElseIf contestnx = "Ukrainian DX Contest" Then

                    If mycountryX = "Ukraine" Then
                        Exchange_s.Text = sent_numberx
                    Else
                        FirstString = sent_numberx
                        SecondString = Format(Int(FirstString) + 1, "000")
                        Exchange_s.Text = SecondString
                    End If


                ElseIf contestnx = "Hungarian DX Contest" Then

                    If mycountryX = "Hungary" Then
                        Exchange_s.Text = sent_numberx
                    Else
                        FirstString = sent_numberx
                        SecondString = Format(Int(FirstString) + 1, "000")
                        Exchange_s.Text = SecondString
                    End If
                ElseIf contestnx = "Russian 160-Meter Contest" Then

                    ' This list matches the Russian DX one but leaves out Antarctica. This contest
                    ' name appears only in this half of the method.
                    If mycountryX = "Russia" OrElse mycountryX = "Russia (As)" OrElse mycountryX = "Russia (Eu)" OrElse _
                   mycountryX = "Kaliningradskaya Obl." Then
                        Exchange_s.Text = sent_numberx
                    Else
                        FirstString = sent_numberx
                        SecondString = Format(Int(FirstString) + 1, "000")
                        Exchange_s.Text = SecondString
                    End If
                Else
                    ' Unlisted serial contests always count up from the previous value.
                    FirstString = sent_numberx
                    SecondString = Format(Int(FirstString) + 1, "000")
                    Exchange_s.Text = SecondString
                End If


            ElseIf snX = "CQ Z" Then

                If contestnx = "CQ World Wide 160-Meter SSB" OrElse contestnx = "CQ World Wide 160-Meter CW" Then

                    ' A Canadian or US station resends what it typed over the "XX" placeholder,
                    ' and other stations send their CQ zone. Exchange_r is refilled from
                    ' LcqzoneMEBox in both cases.
                    If mycountryX = "Canada" OrElse mycountryX = "United States of America" Then
                        Exchange_s.Text = sent_numberx
                        Exchange_r.Text = LcqzoneMEBox.Text

                    Else
                        Exchange_s.Text = cqzX
                        Exchange_r.Text = LcqzoneMEBox.Text
                    End If
                Else
                    Exchange_s.Text = cqzX
                    Exchange_r.Text = LcqzoneMEBox.Text
                End If

            ElseIf snX = "ITU Z" Then

                If contestnx = "LZ DX Contest" Then

                    ' Unlike the empty-value case, Exchange_r is also assigned for a Bulgarian
                    ' station here.
                    If mycountryX = "Bulgaria" Then
                        Exchange_s.Text = sent_numberx
                        Exchange_r.Text = LituzoneMEBox.Text
                    Else
                        Exchange_s.Text = itzX
                        Exchange_r.Text = LituzoneMEBox.Text
                    End If

                ElseIf contestnx = "IARU HF World Championship" Then

                    If Exchangex_S = String.Empty Then
                        Exchange_s.Text = itzX
                        Exchange_r.Text = LituzoneMEBox.Text
                    Else
                        Exchange_s.Text = Exchangex_S
                        Exchange_r.Text = LituzoneMEBox.Text
                    End If
                Else
                    Exchange_s.Text = itzX
                    Exchange_r.Text = LituzoneMEBox.Text

                End If


            ElseIf snX = "OTR" Then

                ' Only the contests named in this chain assign anything once a value exists. ARRL
                ' 160-Meter, ARRL International DX and any other OTR contest leave Exchange_s
                ' unchanged.
                If contestnx = "BATAVIA SPRINT CONTEST" Then

                    If mycountryX = "Indonesia" Then
                        Exchange_s.Text = sent_numberx
                    Else
                        Exchange_s.Text = "DX"
                    End If

                ElseIf contestnx = "All Asian DX Contest SSB" OrElse contestnx = "All Asian DX Contest CW" OrElse contestnx = "COVID-19 Radio Communication Event" OrElse contestnx = "CQ World Wide VHF Contest" Then

                    ' The value the user typed over the placeholder, such as the age or the grid
                    ' locator, is sent again without incrementing.
                    Exchange_s.Text = sent_numberx

                End If


            Else
                ' Other exchange kinds resend the previous value unchanged.
                Exchange_s.Text = sent_numberx

            End If

        End If

    End Sub

End Class
