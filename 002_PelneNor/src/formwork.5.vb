' Handles the main window's mode, font-size, band and frequency controls, keeping the cluster
' window, the logging fields and an OmniRig-driven radio in step with them. Choosing a mode sets
' the cluster window's mode text and the default RST pair. It opens or closes the keyed-mode
' helper windows, may store a helper choice in the settings and, if OmniRig is enabled and
' running, sets the rig's mode. Choosing a band loads a preset frequency into the frequency
' control. The frequency text box sends its value to the rig at once when set by code, but only
' when the field is left after the user has typed in it.
Imports MBProgressBar
Imports System.Threading
Imports System.Data.SQLite

Imports OmniRig
Imports System.Math
Imports Winsock.Net
Imports System.IO.Ports
Partial Public Class Formwork
    Inherits System.Windows.Forms.Form

#Region "omni"
  
    ''' <summary>
    ''' Each constant is a single bit, one position above the previous one, so the four values can
    ''' be combined or tested with And without overlapping.
    ''' </summary>
    Private Const PM_CW_U As Integer = &H800000
    Private Const PM_CW_L As Integer = &H1000000
    Private Const PM_SSB_U As Integer = &H2000000
    Private Const PM_SSB_L As Integer = &H4000000
#End Region

#Region "omni"

    ''' <summary>
    ''' The branches are tested in order and only the first matching text runs. Voice modes get RST
    ''' "59", CW and keyboard modes "599", FT8/FT4 "-9" and JT modes "-10". Branches that close the
    ''' PSK/RTTY, RTTY and CW-send windows are voice or WSJT-style modes, while branches that show
    ''' BKChoose are keyed modes. The BKChoose setting and qsoMode are written only in some
    ''' branches; any other branch keeps their previous values. For example, picking FT8 after CW
    ''' leaves qsoMode as "CW".
    ''' </summary>
    Private Sub ComboBox1_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ComboBox1.SelectedIndexChanged

        Try

            If ComboBox1.Text = "SSB_U" Or ComboBox1.Text = "SSB_L" Then
                ' An empty BKChoose setting is saved immediately, so the cleared helper choice
                ' survives a restart even if the rig step below fails.
                My.Settings.BKChoose = String.Empty
                My.Settings.Save()
                FormDXclustbk.modes.Text = "SSB"
                rst_sent.Text = "59"
                rst_rcvd.Text = "59"
                BKPSKRTTY.Close()
                ' Only an open Formrtty is closed: Mono cannot make its MMTTY (AxHost) controls.
                My.Forms.m_Formrtty?.Close()
                BKCWSEND.Close()
                qsoMode = "SSB"

            ElseIf ComboBox1.Text = "LSB" Then
                FormDXclustbk.modes.Text = "LSB"
                BKPSKRTTY.Close()
                My.Forms.m_Formrtty?.Close()
                BKCWSEND.Close()
                rst_sent.Text = "59"
                rst_rcvd.Text = "59"

                My.Settings.BKChoose = String.Empty
                My.Settings.Save()
                qsoMode = "SSB"
            ElseIf ComboBox1.Text = "USB" Then
                FormDXclustbk.modes.Text = "USB"
                BKPSKRTTY.Close()
                My.Forms.m_Formrtty?.Close()
                BKCWSEND.Close()
                rst_sent.Text = "59"
                rst_rcvd.Text = "59"
                My.Settings.BKChoose = String.Empty
                My.Settings.Save()
                qsoMode = "SSB"

            ElseIf ComboBox1.Text = "FT8" Then
                FormDXclustbk.modes.Text = "FT8"
                BKPSKRTTY.Close()
                My.Forms.m_Formrtty?.Close()
                BKCWSEND.Close()
                rst_sent.Text = "-9"
                rst_rcvd.Text = "-9"

                My.Settings.BKChoose = String.Empty
                My.Settings.Save()
            ElseIf ComboBox1.Text = "FT4" Then
                FormDXclustbk.modes.Text = "FT4"
                BKPSKRTTY.Close()
                My.Forms.m_Formrtty?.Close()
                BKCWSEND.Close()
                rst_sent.Text = "-9"
                rst_rcvd.Text = "-9"

                My.Settings.BKChoose = String.Empty
                My.Settings.Save()
            ElseIf ComboBox1.Text = "CW" OrElse ComboBox1.Text = "CW-R" OrElse ComboBox1.Text = "CW_U" OrElse ComboBox1.Text = "CW_L" Then
                FormDXclustbk.modes.Text = "CW"
                BKChoose.Show()
                rst_sent.Text = "599"
                rst_rcvd.Text = "599"
                My.Settings.BKChoose = "CW"
                My.Settings.Save()
                qsoMode = "CW"
            ElseIf ComboBox1.Text = "PSK31" OrElse ComboBox1.Text = "PSK63" OrElse ComboBox1.Text = "PSK125" OrElse ComboBox1.Text = "QPSK31" OrElse ComboBox1.Text = "QPSK125" OrElse ComboBox1.Text = "QPSK63" Then
                FormDXclustbk.modes.Text = "PSK31"
                BKChoose.Show()
                rst_sent.Text = "599"
                rst_rcvd.Text = "599"
                My.Settings.BKChoose = "PSK"
                My.Settings.Save()
                qsoMode = "PSK31"
            ElseIf ComboBox1.Text = "JT9" Or ComboBox1.Text = "JT65" Then
                FormDXclustbk.modes.Text = "JT65"
                BKPSKRTTY.Close()
                My.Forms.m_Formrtty?.Close()
                BKCWSEND.Close()
                rst_sent.Text = "-10"
                rst_rcvd.Text = "-10"
            ElseIf ComboBox1.Text = "RTTY" Then
                FormDXclustbk.modes.Text = "RTTY"
                BKChoose.Show()
                rst_sent.Text = "599"
                rst_rcvd.Text = "599"
                My.Settings.BKChoose = "RTTY"
                qsoMode = "RTTY"
                My.Settings.Save()

            ElseIf ComboBox1.Text = "RTTY-R" Then
                FormDXclustbk.modes.Text = "RTTY-R"
                BKChoose.Show()
                rst_sent.Text = "599"
                rst_rcvd.Text = "599"
                My.Settings.BKChoose = "RTTY"
                My.Settings.Save()
                qsoMode = "RTTY"
            ElseIf ComboBox1.Text = "LSB-D" OrElse ComboBox1.Text = "USB-D" Then
                FormDXclustbk.modes.Text = "PSK31"
                BKChoose.Show()
                rst_sent.Text = "599"
                rst_rcvd.Text = "599"
            ElseIf ComboBox1.Text = "PKT-L" Then
                FormDXclustbk.modes.Text = "PKT-L"
                BKChoose.Show()
                rst_sent.Text = "599"
                rst_rcvd.Text = "599"
            ElseIf ComboBox1.Text = "PKT-FM" Then
                FormDXclustbk.modes.Text = "PKT-FM"
                BKPSKRTTY.Close()
                My.Forms.m_Formrtty?.Close()
                BKCWSEND.Close()
                rst_sent.Text = "599"
                rst_rcvd.Text = "599"
            ElseIf ComboBox1.Text = "FM-N" Then
                FormDXclustbk.modes.Text = "FM-N"
                BKPSKRTTY.Close()
                My.Forms.m_Formrtty?.Close()
                BKCWSEND.Close()
                rst_sent.Text = "599"
                rst_rcvd.Text = "599"
                My.Settings.BKChoose = String.Empty
                My.Settings.Save()
            ElseIf ComboBox1.Text = "AM-N" Then
                FormDXclustbk.modes.Text = "AM-N"
                BKPSKRTTY.Close()
                My.Forms.m_Formrtty?.Close()
                BKCWSEND.Close()
                rst_sent.Text = "599"
                rst_rcvd.Text = "599"
                My.Settings.BKChoose = String.Empty
                My.Settings.Save()
            ElseIf ComboBox1.Text = "PKT-U" Then
                FormDXclustbk.modes.Text = "PKT-U"
                BKChoose.Show()
                rst_sent.Text = "599"
                rst_rcvd.Text = "599"
            ElseIf ComboBox1.Text = "AM-D" Then
                FormDXclustbk.modes.Text = "AM-D"
                My.Settings.BKChoose = String.Empty
                My.Settings.Save()
                BKPSKRTTY.Close()
                My.Forms.m_Formrtty?.Close()
                BKCWSEND.Close()
                rst_sent.Text = "59"
                rst_rcvd.Text = "59"
            ElseIf ComboBox1.Text = "FM-D" Then
                FormDXclustbk.modes.Text = "FM-D"
                BKCWSEND.Close()
                BKPSKRTTY.Close()
                My.Forms.m_Formrtty?.Close()
                rst_sent.Text = "59"
                rst_rcvd.Text = "59"
                My.Settings.BKChoose = String.Empty
                My.Settings.Save()
            ElseIf ComboBox1.Text = "FSK" Then
                FormDXclustbk.modes.Text = "FSK"
                BKChoose.Show()
                rst_sent.Text = "599"
                rst_rcvd.Text = "599"
            ElseIf ComboBox1.Text = "FSK-R" Then
                FormDXclustbk.modes.Text = "FSK-R"
                BKChoose.Show()
                rst_sent.Text = "599"
                rst_rcvd.Text = "599"
            ElseIf ComboBox1.Text = "PSK" Then
                FormDXclustbk.modes.Text = "PSK"
                BKChoose.Show()
                rst_sent.Text = "599"
                rst_rcvd.Text = "599"
            ElseIf ComboBox1.Text = "PSK-R" Then
                FormDXclustbk.modes.Text = "PSK-R"
                BKChoose.Show()
                rst_sent.Text = "599"
                rst_rcvd.Text = "599"

            ElseIf ComboBox1.Text = "LSB-D1" Then
                FormDXclustbk.modes.Text = "LSB"
                BKChoose.Show()
                rst_sent.Text = "59"
                rst_rcvd.Text = "59"

            ElseIf ComboBox1.Text = "USB-D1" Then
                FormDXclustbk.modes.Text = "USB"
                BKChoose.Show()
                rst_sent.Text = "59"
                rst_rcvd.Text = "59"

            ElseIf ComboBox1.Text = "FM-D1" Then
                My.Settings.BKChoose = String.Empty
                My.Settings.Save()
                FormDXclustbk.modes.Text = "FM"
                BKPSKRTTY.Close()
                My.Forms.m_Formrtty?.Close()
                BKCWSEND.Close()
                rst_sent.Text = "59"
                rst_rcvd.Text = "59"

            ElseIf ComboBox1.Text = "AM-D1" Then
                FormDXclustbk.modes.Text = "AM"
                BKPSKRTTY.Close()
                My.Forms.m_Formrtty?.Close()
                BKCWSEND.Close()
                rst_sent.Text = "59"
                rst_rcvd.Text = "59"
                My.Settings.BKChoose = String.Empty
                My.Settings.Save()
            ElseIf ComboBox1.Text = "LSB-D2" Then
                FormDXclustbk.modes.Text = "LSB"
                BKChoose.Show()
                rst_sent.Text = "59"
                rst_rcvd.Text = "59"

            ElseIf ComboBox1.Text = "USB-D2" Then
                FormDXclustbk.modes.Text = "USB"
                BKChoose.Show()
                rst_sent.Text = "59"
                rst_rcvd.Text = "59"
            ElseIf ComboBox1.Text = "FM-D2" Then
                FormDXclustbk.modes.Text = "FM"
                BKPSKRTTY.Close()
                My.Forms.m_Formrtty?.Close()
                BKCWSEND.Close()
                rst_sent.Text = "59"
                rst_rcvd.Text = "59"
                My.Settings.BKChoose = String.Empty
                My.Settings.Save()

            ElseIf ComboBox1.Text = "AM-D2" Then
                My.Settings.BKChoose = String.Empty
                My.Settings.Save()
                FormDXclustbk.modes.Text = "AM"
                BKPSKRTTY.Close()
                My.Forms.m_Formrtty?.Close()
                BKCWSEND.Close()
                rst_sent.Text = "59"
                rst_rcvd.Text = "59"
            ElseIf ComboBox1.Text = "LSB-D3" Then
                FormDXclustbk.modes.Text = "LSB"
                BKChoose.Show()
                rst_sent.Text = "59"
                rst_rcvd.Text = "59"
            ElseIf ComboBox1.Text = "USB-D3" Then
                FormDXclustbk.modes.Text = "USB"
                BKChoose.Show()
                rst_sent.Text = "59"
                rst_rcvd.Text = "59"

            ElseIf ComboBox1.Text = "FM-D3" Then
                My.Settings.BKChoose = String.Empty
                My.Settings.Save()
                FormDXclustbk.modes.Text = "FM"
                BKPSKRTTY.Close()
                My.Forms.m_Formrtty?.Close()
                BKCWSEND.Close()
                rst_sent.Text = "59"
                rst_rcvd.Text = "59"
            ElseIf ComboBox1.Text = "AM-D3" Then
                My.Settings.BKChoose = String.Empty
                My.Settings.Save()
                FormDXclustbk.modes.Text = "AM"
                BKPSKRTTY.Close()
                My.Forms.m_Formrtty?.Close()
                BKCWSEND.Close()
                rst_sent.Text = "59"
                rst_rcvd.Text = "59"
            ElseIf ComboBox1.Text = "C4FM" Then
                FormDXclustbk.modes.Text = "C4FM"
                BKPSKRTTY.Close()
                My.Forms.m_Formrtty?.Close()
                BKCWSEND.Close()
                rst_sent.Text = "599"
                rst_rcvd.Text = "599"
            Else
                FormDXclustbk.modes.Text = ComboBox1.Text
            End If

            ' The rig is updated only after all the window and field changes, so those changes
            ' stay in place even when the OmniRig engine is missing and Return exits early.
            If OmniRigC = "Y" Then
                If OmniRigEngine Is Nothing Then
                    Return
                End If
                ' Only these eight item names reach the rig. For example, "SSB_U" gives cluster
                ' text "SSB", RST 59/59 and rig mode PM_SSB_U, while "USB" or "CW" matches no Case
                ' and leaves the rig's mode as it was.
                Select Case ComboBox1.SelectedItem
                    Case "CW_L"
                        Rig.Mode = OmniRig.RigParamX.PM_CW_L
                    Case "CW_U"
                        Rig.Mode = OmniRig.RigParamX.PM_CW_U
                    Case "SSB_L"
                        Rig.Mode = OmniRig.RigParamX.PM_SSB_L
                    Case "SSB_U"
                        Rig.Mode = OmniRig.RigParamX.PM_SSB_U
                    Case "DIG_L"
                        Rig.Mode = OmniRig.RigParamX.PM_DIG_L
                    Case "DIG_U"
                        Rig.Mode = OmniRig.RigParamX.PM_DIG_U
                    Case "AM"
                        Rig.Mode = OmniRig.RigParamX.PM_AM
                    Case "FM"
                        Rig.Mode = OmniRig.RigParamX.PM_FM
                    Case Else

                End Select
            End If
        Catch ex As Exception
            ' The message box replaces any error, and whatever steps ran before the exception are
            ' not undone.
            MsgBox(ex.Message)
        End Try

    End Sub


#End Region

    ''' <summary>
    ''' Stopping inside the tick makes each Start produce a single tick. Because the interval is set
    ''' to 10 ms first, every later Start fires after about 10 ms.
    ''' </summary>
    Private Sub Timer3_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer3.Tick
        Try
            Timer3.Interval = 10
            Timer3.Stop()
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try


    End Sub

    Private Sub Fontsizecb_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles fontsizecb.SelectedIndexChanged
        Try
            Dim rez As Integer
            ' If the text is not a whole number, TryParse leaves rez at 0. The Font constructor
            ' then rejects the zero size, the message box shows the error and FontZ is not saved.
            Integer.TryParse(fontsizecb.Text, rez)
            calls.Font = New Drawing.Font(calls.Font.Name, rez, calls.Font.Style, calls.Font.Unit)
            ' The name label takes the call field's font name, style and unit, not its own, so
            ' both controls end up with matching fonts.
            Lfullname.Font = New Drawing.Font(calls.Font.Name, rez, calls.Font.Style, calls.Font.Unit)
            My.Settings.FontZ = rez
            My.Settings.Save()
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try

    End Sub

    ''' <summary>
    ''' A new DXCC window is created on every click, but only once a prefix has been filled in. With
    ''' an empty PFX, nothing happens.
    ''' </summary>
    Private Sub LinkLabel1_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles LinkLabel1.LinkClicked
        Try
            If WORKinfo.PFX.Text = String.Empty Then
            Else
                Dim wnw = New Formwcfmdxcc
                wnw.Show()
            End If
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try

    End Sub


    Private Sub Bands_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles bands.SelectedIndexChanged
        Try
            ' The cluster window's band text is synced for every band, including names with no
            ' preset below.
            FormDXclustbk.bands.Text = bands.Text
            ' Each band is checked independently, and a band with no preset leaves the frequency
            ' unchanged. The string is converted implicitly to the control's Decimal Value, which
            ' must lie within the control's Minimum and Maximum. Otherwise the setter throws and
            ' the message box shows it.
            If bands.Text = "20M" Then
                NumericUpDown1.Value = "14200000"
            End If
            If bands.Text = "6M" Then
                NumericUpDown1.Value = "54000000"
            End If
            If bands.Text = "10M" Then
                NumericUpDown1.Value = "28450000"
            End If
            If bands.Text = "12M" Then
                NumericUpDown1.Value = "24990000"
            End If

            If bands.Text = "15M" Then
                NumericUpDown1.Value = "21450000"
            End If
            If bands.Text = "17M" Then
                NumericUpDown1.Value = "18135000"
            End If
            If bands.Text = "30M" Then
                NumericUpDown1.Value = "10140000"
            End If

            If bands.Text = "40M" Then
                NumericUpDown1.Value = "7100000"
            End If
            If bands.Text = "80M" Then
                NumericUpDown1.Value = "3510000"
            End If
            If bands.Text = "60M" Then
                NumericUpDown1.Value = "5400000"
            End If
            If bands.Text = "160M" Then
                NumericUpDown1.Value = "1817000"
            End If

            If bands.Text = "2M" Then
                NumericUpDown1.Value = "148000000"
            End If
            If bands.Text = "70CM" Then
                NumericUpDown1.Value = "450000000"
            End If
            If bands.Text = "13CM" Then
                ' 2300000000 is too large for an Integer but fits the Decimal that NumericUpDown
                ' uses.
                NumericUpDown1.Value = "2300000000"
            End If

        Catch ex As Exception
            MsgBox(ex.Message)
        End Try


    End Sub
    Private Sub Frequp_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles frequp.TextChanged
        Try
            If OmniRigC = "Y" AndAlso Not frequp.Modified Then
                ' The text is converted implicitly to a number and rounded down to a whole kHz.
                ' For example, "14074567" becomes 14074.567, then 14074, then 14074000 Hz. Text
                ' that is not numeric throws, and the message box reports it.
                freq = Int(frequp.Text / 1000) * 1000
                ' While the user is typing in the field (Modified) nothing is sent. Frequp_Leave
                ' sends the typed value when the field is left; a text set from elsewhere goes at once.
                Rig.SetSimplexMode(freq)
            End If

        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub
    ''' <summary>
    ''' Clearing Modified before the call is what lets the TextChanged guard pass; with the flag
    ''' still set, the typed frequency would never be sent. Leaving the field without editing it
    ''' sends nothing.
    ''' </summary>
    Private Sub Frequp_Leave(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles frequp.Leave
        If frequp.Modified Then
            frequp.Modified = False
            Frequp_TextChanged(sender, e)
        End If
    End Sub
End Class
