' Drives a digital-mode soundcard terminal through the MMVARI control. Decoded characters arrive
' as events and are appended to RxWindow, while text typed in TxWindow is handed to the control
' one character at a time whenever it asks for the next one. Eleven programmable function keys,
' reachable by buttons, by F1 to F11 and, for the first key, by an auto-repeat timer, expand macro
' characters in stored texts and then key the transmitter. On load the form reads operator
' settings from a SQLite info table and the key texts from an ini file. The "yes"/"no" contest
' flag read there decides which logging form and which key set every later action uses, and
' g_dwXmitSelPos is the cursor shared by typing, backspacing and transmission.
Imports System.IO
Imports System
Imports System.Windows.Forms
Imports System.Net.Sockets
Imports System.IO.File
Imports System.Security.Cryptography
Imports System.Drawing
Imports System.Drawing.Printing
Imports System.Drawing.Drawing2D
Imports System.Drawing.Imaging
Imports System.Data.SQLite
Imports System.Data
''' <summary>
''' Only channel 0 of the control is displayed here; every handler that receives an nIndex ignores
''' events for any other channel.
''' </summary>
Public Class BKPSKRTTY
    ''' <summary>
    ''' Number of automatic sends made by Timer1_Tick, shown in Label2.
    ''' </summary>
    Dim Counter As Integer = 0
    ''' <summary>
    ''' Connection and insert command for the per-callsign log database, built in Load only when the
    ''' settings file exists and Nothing otherwise.
    ''' </summary>
    Dim conx As SQLiteConnection
    Dim cmdx As SQLiteCommand 'to insert command
    ''' <summary>
    ''' Holds "yes" or "no" as read from the dxcontest column in Load. Every branch on it tests both
    ''' values explicitly, so any other value, including Nothing when no settings were read, makes
    ''' those branches do nothing.
    ''' </summary>
    Dim dxcontestx As String
    ''' <summary>
    ''' PTT port name read from settings and handed to MMVARI.strPTTPort in Load.
    ''' </summary>
    Dim portChoice As String
    ''' <summary>
    ''' Operator QTH and name from the settings table, substituted for the '#' and '@' macros in
    ''' non-contest mode.
    ''' </summary>
    Dim OPQTH As String
    Dim OPName As String

    ''' <summary>
    ''' Handle taken from MMVARI.dwHandle in Load and passed to every draw call on the view, level
    ''' and AFC displays.
    ''' </summary>
    Private g_dwHandle As Integer
    ''' <summary>
    ''' Index in TxWindow of the next character to transmit; everything before it has already been
    ''' handed to the control.
    ''' </summary>
    Private g_dwXmitSelPos As Integer
    ''' <summary>
    ''' Frequency under the pointer at the last right-click on the view, used later by the popup
    ''' menu items.
    ''' </summary>
    Private g_wPopupFreq As Short

    ''' <summary>
    ''' Flipped by each F12 press in BKPSKRTTY_KeyDown.
    ''' </summary>
    Public blF12on As Boolean

    ''' <summary>
    ''' Mirrors the AFC button state onto channel 0 of the control.
    ''' </summary>
    Private Sub BtnAFC_OnLButtonClick(ByVal sender As Object, ByVal e As EventArgs) Handles BtnAFC.OnLButtonClick
        MMVARI.bAFC(0) = BtnAFC.CtlState
    End Sub

    ''' <summary>
    ''' Queues the CW ID and sets bReqRX so receive resumes once it has been sent. Transmission is
    ''' started with SetTX(3) only when the control is not already transmitting.
    ''' </summary>
    Private Sub BtnCW_OnLButtonClick(ByVal sender As Object, ByVal e As EventArgs) Handles BtnCW.OnLButtonClick
        MMVARI.SendCWID("73:")
        MMVARI.bReqRX = True
        If (MMVARI.bTX = False) Then MMVARI.SetTX(3)
    End Sub

    Private Sub BtnNET_OnLButtonClick(ByVal sender As Object, ByVal e As EventArgs) Handles BtnNET.OnLButtonClick
        ' Keeps the control's NET flag in step with the button; MMVARI_OnNET pushes changes the
        ' other way.
        MMVARI.bNET = BtnNET.CtlState
    End Sub

    Private Sub BtnTX_OnLButtonClick(ByVal sender As Object, ByVal e As EventArgs) Handles BtnTX.OnLButtonClick
        ' Pressing TX resets the transmit cursor to the start of TxWindow, so the whole buffer is
        ' sent. Releasing it sets bReqRX instead of clearing bTX, asking for a return to receive
        ' rather than an immediate stop as BtnTXOFF does.
        If BtnTX.CtlState Then
            g_dwXmitSelPos = 0
            MMVARI.bTX = True
        Else
            MMVARI.bReqRX = True
        End If
    End Sub

    Private Sub BtnTX_OnRButtonClick(ByVal sender As Object, ByVal e As EventArgs) Handles BtnTX.OnRButtonClick
        ' Right-click starts transmission with SetTX(4) instead of setting bTX.
        MMVARI.SetTX(4)
    End Sub

    Private Sub BtnTXOFF_OnLButtonClick(ByVal sender As Object, ByVal e As EventArgs) Handles BtnTXOFF.OnLButtonClick
        MMVARI.bTX = False
    End Sub

    Private Sub CBRX_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CBRX.SelectedIndexChanged
        ' Writes channel 0 only; MMVARI_OnRxCarrier writes the control's value back into CBRX.
        MMVARI.wRxCarrier(0) = CBRX.Text
    End Sub

    Private Sub CBSpeed_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CBSpeed.SelectedIndexChanged
        ' Channel 0 speed from the combo text; MMVARI_OnSpeed updates the box from the control.
        MMVARI.dblSpeed(0) = CBSpeed.Text
    End Sub

    Private Sub CBTX_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CBTX.SelectedIndexChanged
        ' The TX carrier is set without a channel index. OnTxCarrier refreshes this box, and
        ' MnuTxCarrier sets the same property from the popup frequency.
        MMVARI.wTxCarrier = CBTX.Text
    End Sub

    Private Sub HSW_ValueChanged(ByVal sender As Object, ByVal e As EventArgs) Handles HSW.ValueChanged
        ' Created is read late-bound from sender, so events raised before the scrollbar exists are
        ' ignored. Load copies HSW.Value to the view itself.
        If Not sender.Created Then Exit Sub
        XMMVView.wWidthFreq = HSW.Value
    End Sub

    ''' <summary>
    ''' Raised when the control wants another character to send. The character at g_dwXmitSelPos is
    ''' selected, sent and the cursor advanced; if nothing has been typed past it, SelectedText is
    ''' empty and nothing is sent this time. Example: with TxWindow holding "CQ" and the cursor at
    ''' 1, "Q" is sent and the cursor moves to 2, and the next call sends nothing.
    ''' </summary>
    Private Sub MMVARI_OnGetTxChar(ByVal sender As Object, ByVal e As AxMMVARILib._DMMVARIEvents_OnGetTxCharEvent) Handles MMVARI.OnGetTxChar
        With TxWindow
            Dim dwSelStart As Integer
            ' The user's caret is saved here and restored below, so selecting the character to
            ' send does not disturb typing.
            dwSelStart = .SelectionStart
            .SelectionStart = g_dwXmitSelPos
            .SelectionLength = 1

            If (Len(.SelectedText) <> 0) Then
                MMVARI.SendText(.SelectedText)
                g_dwXmitSelPos += 1
            End If

            .SelectionStart = dwSelStart
            .SelectionLength = 0
        End With
    End Sub

    Private Sub MMVARI_OnMode(ByVal sender As Object, ByVal e As AxMMVARILib._DMMVARIEvents_OnModeEvent) Handles MMVARI.OnMode
        If (e.nIndex <> 0) Then Exit Sub
        ' Setting SelectedIndex also raises CBMode_SelectedIndexChanged, which writes the same
        ' mode back to the control. The index matches because Load fills CBMode in the control's
        ' own order.
        CBMode.SelectedIndex = e.mIndex
        LLang.Text = MMVARI.GetVariType(e.nIndex)
    End Sub

    Private Sub MMVARI_OnNET(ByVal sender As Object, ByVal e As AxMMVARILib._DMMVARIEvents_OnNETEvent) Handles MMVARI.OnNET
        BtnNET.CtlState = e.bNET
    End Sub

    Private Sub MMVARI_OnRxChar(ByVal sender As Object, ByVal e As AxMMVARILib._DMMVARIEvents_OnRxCharEvent) Handles MMVARI.OnRxChar
        If (e.nIndex <> 0) Then Exit Sub
        ' Line feeds are dropped because AddChar already turns each CR into CR+LF. Chr(8) removes
        ' the last character, and everything else is appended.
        Select Case e.strChar
            Case "" + vbLf + ""
            Case Chr(8)
                BackSpace()
            Case Else
                AddChar(e.strChar)
        End Select
    End Sub

    Private Sub MMVARI_OnSpeed(ByVal sender As Object, ByVal e As AxMMVARILib._DMMVARIEvents_OnSpeedEvent) Handles MMVARI.OnSpeed
        If (e.nIndex <> 0) Then Exit Sub
        CBSpeed.Text = CStr(e.dblSpeed)
    End Sub

    Private Sub MMVARI_OnTxCarrier(ByVal sender As Object, ByVal e As AxMMVARILib._DMMVARIEvents_OnTxCarrierEvent) Handles MMVARI.OnTxCarrier
        CBTX.Text = e.wFreq
    End Sub

    Public Function GetViewIndex() As Short
        ' Returns wType itself when it is below 2 and, from 2 up, wCollectType plus one. For
        ' example, wType 3 with wCollectType 1 gives 2.
        If XMMVView.wType < 2 Then
            GetViewIndex = XMMVView.wType
        Else
            GetViewIndex = MMVARI.wCollectType + 1
        End If
    End Function

    Private Sub CBMode_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CBMode.SelectedIndexChanged
        ' Channel 0 mode is taken from the combo text, not from its index.
        MMVARI.strMode(0) = CBMode.Text
    End Sub

    Private Sub MMVARI_OnDrawFFT(ByVal sender As Object, ByVal e As AxMMVARILib._DMMVARIEvents_OnDrawFFTEvent) Handles MMVARI.OnDrawFFT
        ' Redraws spectrum, level meter and frequency-error display, all with the handle captured
        ' in Load. Then it shows the channel 0 signal-to-noise value, e.g. wSN 12 gives
        ' "S/N=12dB".
        XMMVView.Draw(g_dwHandle)
        XMMVLvl.Draw(g_dwHandle, 0)
        AFCLvl.DrawFreqErr(g_dwHandle, 0)
        Label.Text = String.Format("S/N={0}dB", MMVARI.wSN(0))
    End Sub

    Private Sub MMVARI_OnDrawWave(ByVal sender As Object, ByVal e As AxMMVARILib._DMMVARIEvents_OnDrawWaveEvent) Handles MMVARI.OnDrawWave
        XMMVView.DrawWave(g_dwHandle)
    End Sub

    Private Sub MMVARI_OnRxCarrier(ByVal sender As Object, ByVal e As AxMMVARILib._DMMVARIEvents_OnRxCarrierEvent) Handles MMVARI.OnRxCarrier
        If (e.nIndex = 0) Then
            CBRX.Text = e.wFreq
        End If
    End Sub

    Private Sub BackSpace()
        ' Erases one character from the RX window
        On Error Resume Next
        ' AddChar stores each CR as CR+LF, so a trailing LF means the pair is removed together and
        ' one backspace undoes one received CR. On an empty window the error raised by setting
        ' SelectionStart to -1 is skipped by On Error Resume Next, and the remaining steps run
        ' against an empty selection.
        RxWindow.SelectionStart = Len(RxWindow.Text) - 1
        RxWindow.SelectionLength = 1
        If RxWindow.SelectedText = vbLf Then
            RxWindow.SelectionStart = RxWindow.SelectionStart - 1
            RxWindow.SelectionLength = 2
        End If
        RxWindow.SelectedText = String.Empty
        RxWindow.SelectionLength = 0
    End Sub

    Private Sub AddChar(ByRef strChar As String)
        ' Appends at the end wherever the user's caret was, then parks the caret at the end so the
        ' view follows new text. strChar is ByRef, so the CR to CR+LF change is also seen in the
        ' caller's variable.
        If (strChar = vbCr) Then strChar = strChar & vbLf
        RxWindow.SelectionStart = Len(RxWindow.Text)
        RxWindow.SelectionLength = 0
        RxWindow.SelectedText = strChar
        RxWindow.SelectionStart = Len(RxWindow.Text)
        RxWindow.SelectionLength = 0
    End Sub

    Private Sub MMVARI_OnTiming(ByVal sender As Object, ByVal e As AxMMVARILib._DMMVARIEvents_OnTimingEvent) Handles MMVARI.OnTiming
        If (e.nIndex <> 0) Then Exit Sub
        ' A non-zero wUnit means dwTiming is in hundredths of a millisecond: 150 gives Str(1.5) &
        ' "ms", i.e. " 1.5ms", with the leading space Str adds for non-negative numbers. Otherwise
        ' the raw value is shown as ppm.
        If (e.wUnit <> 0) Then
            LTiming.Text = Str(e.dwTiming * 0.01) & "ms"
        Else
            LTiming.Text = Str(e.dwTiming) & "ppm"
        End If
    End Sub

    Private Sub MMVARI_OnTxState(ByVal sender As Object, ByVal e As AxMMVARILib._DMMVARIEvents_OnTxStateEvent) Handles MMVARI.OnTxState
        ' State 0 means back in receive. The sent text is cleared and the transmit cursor reset,
        ' so the next transmission starts from an empty buffer.
        If e.wState = 0 Then
            g_dwXmitSelPos = 0
            TxWindow.Text = String.Empty
            BtnTX.Caption = "TX"
        ElseIf e.wState = 1 Then
            BtnTX.Caption = "RX"
        ElseIf e.wState = 2 Then
            BtnTX.Caption = "ReqRX"
        ElseIf e.wState = 3 Then
            BtnTX.Caption = "Wait"
        Else
            BtnTX.Caption = "Tone"
        End If
        ' States 1 to 3 have their own captions and any other non-zero value shows "Tone"; the
        ' button is shown pressed for every non-zero state.
        BtnTX.CtlState = e.wState <> 0
    End Sub

    Private Sub MnuDelAllNotches_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MnuDelAllNotches.Click
        ' Passes -1 in place of a notch index.
        MMVARI.DeleteNotch(-1)
    End Sub

    Private Sub MnuPopup_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MnuPopup.Click
        ' Enables the delete-all item only while at least one notch exists.
        MnuDelAllNotches.Enabled = MMVARI.wNumNotches <> 0
    End Sub

    Private Sub MnuSetNotch_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MnuSetNotch.Click
        ' Uses the frequency saved by XMMVView_OnRMouseDown before the menu opened.
        MMVARI.AddNotchFreq(g_wPopupFreq)
    End Sub

    Private Sub MnuTxCarrier_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MnuTxCarrier.Click
        MMVARI.wTxCarrier = g_wPopupFreq
    End Sub

    Private Sub TxWindow_KeyPress(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles TxWindow.KeyPress
        Dim Key As Keys
        Key = Asc(e.KeyChar)


        ' While transmitting, a caret placed before the transmit cursor is moved to the end, so
        ' new typing goes after the text not yet sent.
        If MMVARI.bTX = True Then
            If TxWindow.SelectionStart < g_dwXmitSelPos Then
                TxWindow.SelectionStart = Len(TxWindow.Text)
            End If
        End If

        ' A backspace at or before the cursor removes a character already handed over, so vbBack
        ' is sent on air and the cursor steps back one, clamped at zero. A backspace further right
        ' only edits unsent text and sends nothing.
        If (Key) = Keys.Back Then
            If TxWindow.SelectionStart <= g_dwXmitSelPos Then
                MMVARI.SendText(vbBack)
                g_dwXmitSelPos = TxWindow.SelectionStart - 1
                If g_dwXmitSelPos < 0 Then
                    g_dwXmitSelPos = 0
                End If
            End If
        End If
        ' Key round-trips through Asc and Chr, leaving the typed character unchanged.
        e.KeyChar = Chr(Key)
    End Sub

    Private Sub XMMVView_OnRMouseDown(ByVal sender As System.Object, ByVal e As AxMMVARILib._DXMMVViewEvents_OnRMouseDownEvent) Handles XMMVView.OnRMouseDown
        ' wMouseNotch is one-based, with 0 meaning the pointer is not on a notch, so a right-click
        ' on notch 2 deletes index 1. Otherwise the clicked frequency is saved for the popup items
        ' and shown as the view cursor until ShowPopupMenu returns, then cleared.
        If (XMMVView.wMouseNotch <> 0) Then
            MMVARI.DeleteNotch(XMMVView.wMouseNotch - 1)
        Else
            g_wPopupFreq = e.wFreq
            XMMVView.wCursorFreq = e.wFreq
            AllMod.ShowPopupMenu(MnuPopup, Me, Me.Location)
            XMMVView.wCursorFreq = 0
        End If
    End Sub
    '-----------------------------------------------------------------------------------------------
    'Used to Send Button Messages out

    Sub SendButtonMsg(ByRef MsgStr As String)
        ' Expands macro characters one at a time and passes each piece to SendText. '!' sends the
        ' own callsign, '@' the contest exchange or operator name, '#' the QTH, '$' the other
        ' station's callsign from the active form, '*' the full name and '^' CR+LF. Every other
        ' character goes out as it is; when dxcontestx is neither "yes" nor "no", '@' and '$' also
        ' stay literal.
        Dim tmpStr As String
        Dim Msglen As Integer
        Dim index As Short

        index = 1
        ' Trim strips only spaces, so the CRs the function key handlers wrap around the text
        ' survive. MsgStr is ByRef, so the caller's string is trimmed too. Example: in non-contest
        ' mode "! ^" sends the trimmed callsign, then a space, then CR+LF.
        MsgStr = Trim(MsgStr)
        Msglen = Len(MsgStr)
        Do Until (index > Msglen)

            tmpStr = Mid(MsgStr, index, 1)
            Select Case tmpStr

                Case "!"
                    tmpStr = Trim(strcallbk)
                Case "@"
                    If dxcontestx = "yes" Then
                        tmpStr = Trim(My.Forms.FormworkDXcontest.Exchange_s.Text)
                    ElseIf dxcontestx = "no" Then
                        tmpStr = Trim(OPName)
                    End If
                Case "#"
                    tmpStr = Trim(OPQTH)
                Case "$"
                    If dxcontestx = "yes" Then
                        tmpStr = Trim(My.Forms.FormworkDXcontest.callss.Text)
                    ElseIf dxcontestx = "no" Then
                        tmpStr = Trim(My.Forms.Formwork.calls.Text)
                    End If
                Case "*"
                    tmpStr = Trim(My.Forms.Formwork.Lfullname.Text)
                Case "^"
                    tmpStr = vbCrLf
                ' '+' clicks Button2 on the active logging form and contributes an empty string to
                ' the send.
                Case "+"
                    If dxcontestx = "yes" Then
                        My.Forms.FormworkDXcontest.Button2.PerformClick()
                    ElseIf dxcontestx = "no" Then
                        My.Forms.Formwork.Button2.PerformClick()
                    End If
                    tmpStr = String.Empty
            End Select
            MMVARI.SendText(tmpStr)
            index = index + 1
        Loop
        ' Cleared only after the whole message has been queued.
        MMVARI.bPTTLock = False
    End Sub

    '-----------------------------------------------------------------------------------------------
    'copy text to the main form
    Private Sub RxWindow_DoubleClick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RxWindow.DoubleClick
        ' Double-clicking selected received text puts it, trimmed, into the callsign field of
        ' whichever logging form the contest flag selects.
        If dxcontestx = "yes" Then
            My.Forms.FormworkDXcontest.callss.Text = Trim(RxWindow.SelectedText)
        ElseIf dxcontestx = "no" Then
            My.Forms.Formwork.calls.Text = Trim(RxWindow.SelectedText)
        End If
    End Sub

    '-----------------------------------------------------------------------------------------------
    Private Sub CallSignToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CallSignToolStripMenuItem.Click
        ' Same copy as the double-click, reached from the context menu.
        If dxcontestx = "yes" Then
            My.Forms.FormworkDXcontest.callss.Text = Trim(RxWindow.SelectedText)
        ElseIf dxcontestx = "no" Then
            My.Forms.Formwork.calls.Text = Trim(RxWindow.SelectedText)
        End If
    End Sub

    Private Sub ExchangeToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ExchangeToolStripMenuItem.Click
        ' The exchange goes untrimmed to the contest form; outside contest mode the item hides
        ' itself instead.
        If dxcontestx = "yes" Then
            My.Forms.FormworkDXcontest.Exchange_r.Text = RxWindow.SelectedText
        ElseIf dxcontestx = "no" Then
            ExchangeToolStripMenuItem.Visible = False
        End If
    End Sub
    '-----------------------------------------------------------------------------------------------
    Private Sub AxXMMVBtn1F_OnLButtonClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles AxXMMVBtn1F.OnLButtonClick
        ' Each function key follows one pattern. It clears the control's buffer count, wraps the
        ' stored text in CRs, then expands and queues it with SendButtonMsg. It sets bReqRX so
        ' receive resumes after the text is sent, starts with SetTX(1) if idle or clears bTX if
        ' already transmitting, and pops the button back up. Contest mode uses the key set loaded
        ' from the contest ini, normal mode the other.
        If dxcontestx = "yes" Then
            Dim StrTmp As String = MMVARI.GetSendText()
            MMVARI.wBufferCount = 0
            Dim Str As String = vbCr & strFunctionKeyMsg112 & vbCr
            SendButtonMsg(Str)
            MMVARI.bReqRX = True
            If MMVARI.bTX = False Then
                MMVARI.SetTX(1)
            Else
                MMVARI.bTX = False
            End If
            AxXMMVBtn1F.CtlState = False
        ElseIf dxcontestx = "no" Then
            Dim StrTmp As String = MMVARI.GetSendText()
            MMVARI.wBufferCount = 0
            Dim Str As String = vbCr & strFunctionKeyMsg1 & vbCr
            SendButtonMsg(Str)
            MMVARI.bReqRX = True
            If MMVARI.bTX = False Then
                MMVARI.SetTX(1)
            Else
                MMVARI.bTX = False
            End If
            AxXMMVBtn1F.CtlState = False
        End If
    End Sub

    ''' <summary>
    ''' Same pattern as the first key, with the second key's contest or normal text.
    ''' </summary>
    Private Sub AxXMMVBtn2_OnLButtonClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles AxXMMVBtn2.OnLButtonClick
        If dxcontestx = "yes" Then
            Dim StrTmp As String = MMVARI.GetSendText()
            MMVARI.wBufferCount = 0
            Dim Str As String = vbCr & strFunctionKeyMsg21 & vbCr
            SendButtonMsg(Str)
            MMVARI.bReqRX = True
            If MMVARI.bTX = False Then
                MMVARI.SetTX(1)
            Else
                MMVARI.bTX = False
            End If
            AxXMMVBtn2.CtlState = False
        ElseIf dxcontestx = "no" Then
            Dim StrTmp As String = MMVARI.GetSendText()
            MMVARI.wBufferCount = 0
            Dim Str As String = vbCr & strFunctionKeyMsg2 & vbCr
            SendButtonMsg(Str)
            MMVARI.bReqRX = True
            If MMVARI.bTX = False Then
                MMVARI.SetTX(1)
            Else
                MMVARI.bTX = False
            End If
            AxXMMVBtn2.CtlState = False
        End If

    End Sub

    ''' <summary>
    ''' Same pattern, third key's text.
    ''' </summary>
    Private Sub AxXMMVBtn3_OnLButtonClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles AxXMMVBtn3.OnLButtonClick
        If dxcontestx = "yes" Then
            Dim StrTmp As String = MMVARI.GetSendText()
            MMVARI.wBufferCount = 0
            Dim Str As String = vbCr & strFunctionKeyMsg31 & vbCr
            SendButtonMsg(Str)
            MMVARI.bReqRX = True
            If MMVARI.bTX = False Then
                MMVARI.SetTX(1)
            Else
                MMVARI.bTX = False
            End If
            AxXMMVBtn3.CtlState = False
        ElseIf dxcontestx = "no" Then
            Dim StrTmp As String = MMVARI.GetSendText()
            MMVARI.wBufferCount = 0
            Dim Str As String = vbCr & strFunctionKeyMsg3 & vbCr
            SendButtonMsg(Str)
            MMVARI.bReqRX = True
            If MMVARI.bTX = False Then
                MMVARI.SetTX(1)
            Else
                MMVARI.bTX = False
            End If
            AxXMMVBtn3.CtlState = False
        End If
    End Sub

    ''' <summary>
    ''' Same pattern, fourth key's text.
    ''' </summary>
    Private Sub AxXMMVBtn4_OnLButtonClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles AxXMMVBtn4.OnLButtonClick
        If dxcontestx = "yes" Then
            Dim StrTmp As String = MMVARI.GetSendText()
            MMVARI.wBufferCount = 0
            Dim Str As String = vbCr & strFunctionKeyMsg41 & vbCr
            SendButtonMsg(Str)
            MMVARI.bReqRX = True
            If MMVARI.bTX = False Then
                MMVARI.SetTX(1)
            Else
                MMVARI.bTX = False
            End If
            AxXMMVBtn4.CtlState = False
        ElseIf dxcontestx = "no" Then
            Dim StrTmp As String = MMVARI.GetSendText()
            MMVARI.wBufferCount = 0
            Dim Str As String = vbCr & strFunctionKeyMsg4 & vbCr
            SendButtonMsg(Str)
            MMVARI.bReqRX = True
            If MMVARI.bTX = False Then
                MMVARI.SetTX(1)
            Else
                MMVARI.bTX = False
            End If
            AxXMMVBtn4.CtlState = False
        End If
    End Sub

    ''' <summary>
    ''' Same pattern, fifth key's text.
    ''' </summary>
    Private Sub AxXMMVBtn5_OnLButtonClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles AxXMMVBtn5.OnLButtonClick
        If dxcontestx = "yes" Then
            Dim StrTmp As String = MMVARI.GetSendText()
            MMVARI.wBufferCount = 0
            Dim Str As String = vbCr & strFunctionKeyMsg51 & vbCr
            SendButtonMsg(Str)
            MMVARI.bReqRX = True
            If MMVARI.bTX = False Then
                MMVARI.SetTX(1)
            Else
                MMVARI.bTX = False
            End If
            AxXMMVBtn5.CtlState = False
        ElseIf dxcontestx = "no" Then
            Dim StrTmp As String = MMVARI.GetSendText()
            MMVARI.wBufferCount = 0
            Dim Str As String = vbCr & strFunctionKeyMsg5 & vbCr
            SendButtonMsg(Str)
            MMVARI.bReqRX = True
            If MMVARI.bTX = False Then
                MMVARI.SetTX(1)
            Else
                MMVARI.bTX = False
            End If
            AxXMMVBtn5.CtlState = False
        End If
    End Sub

    ''' <summary>
    ''' Same pattern, sixth key's text.
    ''' </summary>
    Private Sub AxXMMVBtn6_OnLButtonClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles AxXMMVBtn6.OnLButtonClick
        If dxcontestx = "yes" Then
            Dim StrTmp As String = MMVARI.GetSendText()
            MMVARI.wBufferCount = 0
            Dim Str As String = vbCr & strFunctionKeyMsg61 & vbCr
            SendButtonMsg(Str)
            MMVARI.bReqRX = True
            If MMVARI.bTX = False Then
                MMVARI.SetTX(1)
            Else
                MMVARI.bTX = False
            End If
            AxXMMVBtn6.CtlState = False
        ElseIf dxcontestx = "no" Then
            Dim StrTmp As String = MMVARI.GetSendText()
            MMVARI.wBufferCount = 0
            Dim Str As String = vbCr & strFunctionKeyMsg6 & vbCr
            SendButtonMsg(Str)
            MMVARI.bReqRX = True
            If MMVARI.bTX = False Then
                MMVARI.SetTX(1)
            Else
                MMVARI.bTX = False
            End If
            AxXMMVBtn6.CtlState = False
        End If
    End Sub

    ''' <summary>
    ''' Same pattern, seventh key's text.
    ''' </summary>
    Private Sub AxXMMVBtn7_OnLButtonClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles AxXMMVBtn7.OnLButtonClick
        If dxcontestx = "yes" Then
            Dim StrTmp As String = MMVARI.GetSendText()
            MMVARI.wBufferCount = 0
            Dim Str As String = vbCr & strFunctionKeyMsg71 & vbCr
            SendButtonMsg(Str)
            MMVARI.bReqRX = True
            If MMVARI.bTX = False Then
                MMVARI.SetTX(1)
            Else
                MMVARI.bTX = False
            End If
            AxXMMVBtn7.CtlState = False
        ElseIf dxcontestx = "no" Then
            Dim StrTmp As String = MMVARI.GetSendText()
            MMVARI.wBufferCount = 0
            Dim Str As String = vbCr & strFunctionKeyMsg7 & vbCr
            SendButtonMsg(Str)
            MMVARI.bReqRX = True
            If MMVARI.bTX = False Then
                MMVARI.SetTX(1)
            Else
                MMVARI.bTX = False
            End If
            AxXMMVBtn7.CtlState = False
        End If
    End Sub

    ''' <summary>
    ''' Same pattern, eighth key's text.
    ''' </summary>
    Private Sub AxXMMVBtn8_OnLButtonClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles AxXMMVBtn8.OnLButtonClick
        If dxcontestx = "yes" Then
            Dim StrTmp As String = MMVARI.GetSendText()
            MMVARI.wBufferCount = 0
            Dim Str As String = vbCr & strFunctionKeyMsg81 & vbCr
            SendButtonMsg(Str)
            MMVARI.bReqRX = True
            If MMVARI.bTX = False Then
                MMVARI.SetTX(1)
            Else
                MMVARI.bTX = False
            End If
            AxXMMVBtn8.CtlState = False
        ElseIf dxcontestx = "no" Then
            Dim StrTmp As String = MMVARI.GetSendText()
            MMVARI.wBufferCount = 0
            Dim Str As String = vbCr & strFunctionKeyMsg8 & vbCr
            SendButtonMsg(Str)
            MMVARI.bReqRX = True
            If MMVARI.bTX = False Then
                MMVARI.SetTX(1)
            Else
                MMVARI.bTX = False
            End If
            AxXMMVBtn8.CtlState = False
        End If
    End Sub

    ''' <summary>
    ''' Same pattern, ninth key's text.
    ''' </summary>
    Private Sub AxXMMVBtn9_OnLButtonClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles AxXMMVBtn9.OnLButtonClick
        If dxcontestx = "yes" Then
            Dim StrTmp As String = MMVARI.GetSendText()
            MMVARI.wBufferCount = 0
            Dim Str As String = vbCr & strFunctionKeyMsg91 & vbCr
            SendButtonMsg(Str)
            MMVARI.bReqRX = True
            If MMVARI.bTX = False Then
                MMVARI.SetTX(1)
            Else
                MMVARI.bTX = False
            End If
            AxXMMVBtn9.CtlState = False
        ElseIf dxcontestx = "no" Then
            Dim StrTmp As String = MMVARI.GetSendText()
            MMVARI.wBufferCount = 0
            Dim Str As String = vbCr & strFunctionKeyMsg9 & vbCr
            SendButtonMsg(Str)
            MMVARI.bReqRX = True
            If MMVARI.bTX = False Then
                MMVARI.SetTX(1)
            Else
                MMVARI.bTX = False
            End If
            AxXMMVBtn9.CtlState = False
        End If
    End Sub

    ''' <summary>
    ''' Same pattern, tenth key's text.
    ''' </summary>
    Private Sub AxXMMVBtn10_OnLButtonClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles AxXMMVBtn10.OnLButtonClick
        If dxcontestx = "yes" Then
            Dim StrTmp As String = MMVARI.GetSendText()
            MMVARI.wBufferCount = 0
            Dim Str As String = vbCr & strFunctionKeyMsg101 & vbCr
            SendButtonMsg(Str)
            MMVARI.bReqRX = True
            If MMVARI.bTX = False Then
                MMVARI.SetTX(1)
            Else
                MMVARI.bTX = False
            End If
            AxXMMVBtn10.CtlState = False
        ElseIf dxcontestx = "no" Then
            Dim StrTmp As String = MMVARI.GetSendText()
            MMVARI.wBufferCount = 0
            Dim Str As String = vbCr & strFunctionKeyMsg10 & vbCr
            SendButtonMsg(Str)
            MMVARI.bReqRX = True
            If MMVARI.bTX = False Then
                MMVARI.SetTX(1)
            Else
                MMVARI.bTX = False
            End If
            AxXMMVBtn10.CtlState = False
        End If
    End Sub

    ''' <summary>
    ''' Same pattern; in contest mode the eleventh key's text is held in strFunctionKeyMsg1122.
    ''' </summary>
    Private Sub AxXMMVBtn11_OnLButtonClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles AxXMMVBtn11.OnLButtonClick
        If dxcontestx = "yes" Then
            Dim StrTmp As String = MMVARI.GetSendText()
            MMVARI.wBufferCount = 0
            Dim Str As String = vbCr & strFunctionKeyMsg1122 & vbCr
            SendButtonMsg(Str)
            MMVARI.bReqRX = True
            If MMVARI.bTX = False Then
                MMVARI.SetTX(1)
            Else
                MMVARI.bTX = False
            End If
            AxXMMVBtn11.CtlState = False
        ElseIf dxcontestx = "no" Then
            Dim StrTmp As String = MMVARI.GetSendText()
            MMVARI.wBufferCount = 0
            Dim Str As String = vbCr & strFunctionKeyMsg11 & vbCr
            SendButtonMsg(Str)
            MMVARI.bReqRX = True
            If MMVARI.bTX = False Then
                MMVARI.SetTX(1)
            Else
                MMVARI.bTX = False
            End If
            AxXMMVBtn11.CtlState = False
        End If
    End Sub

    Private Sub AxXMMVBtn12_OnLButtonClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles AxXMMVBtn12.OnLButtonClick
        ' The twelfth key sends no stored text. It only clears the buffer count, sets bReqRX and
        ' toggles transmission the same way.
        Dim StrTmp As String = MMVARI.GetSendText()
        MMVARI.wBufferCount = 0
        MMVARI.bReqRX = True
        If MMVARI.bTX = False Then
            MMVARI.SetTX(1)
        Else
            MMVARI.bTX = False
        End If
        AxXMMVBtn12.CtlState = False
    End Sub
    ''' <summary>
    ''' Right-clicking any of the first eleven keys opens the key configuration form.
    ''' </summary>
    Private Sub AxXMMVBtn1F_OnRButtonClick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles AxXMMVBtn1F.OnRButtonClick
        My.Forms.frmFunctionKeyConfigure.Show()
    End Sub

    Private Sub AxXMMVBtn2_OnRButtonClick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles AxXMMVBtn2.OnRButtonClick
        My.Forms.frmFunctionKeyConfigure.Show()
    End Sub

    Private Sub AxXMMVBtn3_OnRButtonClick1(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles AxXMMVBtn3.OnRButtonClick
        My.Forms.frmFunctionKeyConfigure.Show()
    End Sub

    Private Sub AxXMMVBtn4_OnRButtonClick1(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles AxXMMVBtn4.OnRButtonClick
        My.Forms.frmFunctionKeyConfigure.Show()
    End Sub

    Private Sub AxXMMVBtn5_OnRButtonClick1(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles AxXMMVBtn5.OnRButtonClick
        My.Forms.frmFunctionKeyConfigure.Show()
    End Sub

    Private Sub AxXMMVBtn6_OnRButtonClick1(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles AxXMMVBtn6.OnRButtonClick
        My.Forms.frmFunctionKeyConfigure.Show()
    End Sub

    Private Sub AxXMMVBtn7_OnRButtonClick1(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles AxXMMVBtn7.OnRButtonClick
        My.Forms.frmFunctionKeyConfigure.Show()
    End Sub

    Private Sub AxXMMVBtn8_OnRButtonClick1(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles AxXMMVBtn8.OnRButtonClick
        My.Forms.frmFunctionKeyConfigure.Show()
    End Sub

    Private Sub AxXMMVBtn9_OnRButtonClick1(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles AxXMMVBtn9.OnRButtonClick
        My.Forms.frmFunctionKeyConfigure.Show()
    End Sub

    Private Sub AxXMMVBtn10_OnRButtonClick1(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles AxXMMVBtn10.OnRButtonClick
        My.Forms.frmFunctionKeyConfigure.Show()
    End Sub

    Private Sub AxXMMVBtn11_OnRButtonClick1(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles AxXMMVBtn11.OnRButtonClick
        My.Forms.frmFunctionKeyConfigure.Show()
    End Sub

    Private Sub BKPSKRTTY_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown
        ' Load sets KeyPreview, so this sees keys before the focused text box. Escape clears bTX
        ' and marks a pressed TX button "Req". F1 to F11 call the button handlers directly with a
        ' dummy sender, so keys and buttons behave the same.
        Select Case e.KeyData
            Case Keys.Escape
                If BtnTX.CtlState Then
                    BtnTX.Caption = "Req"
                End If
                MMVARI.bTX = False
            Case Keys.F1
                AxXMMVBtn1F_OnLButtonClick(New Object, New System.EventArgs)
            Case Keys.F2
                AxXMMVBtn2_OnLButtonClick(New Object, New System.EventArgs)
            Case Keys.F3
                AxXMMVBtn3_OnLButtonClick(New Object, New System.EventArgs)
            Case Keys.F4
                AxXMMVBtn4_OnLButtonClick(New Object, New System.EventArgs)
            Case Keys.F5
                AxXMMVBtn5_OnLButtonClick(New Object, New System.EventArgs)
            Case Keys.F6
                AxXMMVBtn6_OnLButtonClick(New Object, New System.EventArgs)
            Case Keys.F7
                AxXMMVBtn7_OnLButtonClick(New Object, New System.EventArgs)
            Case Keys.F8
                AxXMMVBtn8_OnLButtonClick(New Object, New System.EventArgs)
            Case Keys.F9
                AxXMMVBtn9_OnLButtonClick(New Object, New System.EventArgs)
            Case Keys.F10
                AxXMMVBtn10_OnLButtonClick(New Object, New System.EventArgs)
            Case Keys.F11
                AxXMMVBtn11_OnLButtonClick(New Object, New System.EventArgs)
            Case Keys.F12
                ' Parsed as blF12on = (blF12on = False), so each press flips the flag.
                blF12on = blF12on = False
                If blF12on Then
                End If
        End Select
    End Sub

    Private Sub BKPSKRTTY_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles Me.KeyPress
        Dim Key As Keys
        ' Key round-trips through Asc and Chr, so the character passes through unchanged.
        Key = Asc(e.KeyChar)
        If blF12on Then
        End If
        e.KeyChar = Chr(Key)
    End Sub

    Private Sub BKPSKRTTY_LocationChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.LocationChanged
        ' Keeps BKChoose in the bottom-right corner of the primary working area whenever this form
        ' moves. With a 1920x1040 working area and a 300x200 BKChoose it goes to (1620, 840).
        My.Forms.BKChoose.Location = New Point(System.Windows.Forms.Screen.PrimaryScreen.WorkingArea.Width - My.Forms.BKChoose.Width, System.Windows.Forms.Screen.PrimaryScreen.WorkingArea.Height - My.Forms.BKChoose.Height)
    End Sub

    Private Sub BKPSKRTTY_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        My.Forms.BKChoose.Location = New Point(System.Windows.Forms.Screen.PrimaryScreen.WorkingArea.Width - My.Forms.BKChoose.Width, System.Windows.Forms.Screen.PrimaryScreen.WorkingArea.Height - My.Forms.BKChoose.Height)
        RxWindow.ContextMenuStrip = ContextMenuStrip1
        ' KeyPreview routes key events to BKPSKRTTY_KeyDown before the focused control, and
        ' TopMost keeps the terminal above other windows.
        KeyPreview = True
        TopMost = True
        Label2.Text = Counter.ToString
        ' Five seconds between automatic first-key sends while Checkauto is ticked.
        Timer1.Interval = TimeSpan.FromSeconds(5).TotalMilliseconds
        Timer1.Start()

        Dim info As String = AllMod.GetSavePatinfoh()
        ' Settings are read only if the file named by GetSavePatinfoh exists. Otherwise OPQTH,
        ' OPName, dxcontestx and portChoice stay Nothing, and none of the contest-flag branches
        ' below run.
        If System.IO.File.Exists(info) Then
            ' Doubles every double quote in the callsign so it can sit inside a quoted table name:
            ' a"b becomes a""b, naming table "DBa""b".
            Dim tableKey As String = Strings.Replace(strcallbk, """", """""")
            conx = New SQLiteConnection(String.Format("Data Source= C:\BKHAMLOG\DB{0}.s3db; version=3;Pooling=True;Synchronous=Off;journal mode=Memory", strcallbk))
            ' Values are supplied through the @ parameters; the callsign enters the SQL only as
            ' the quoted table name.
            cmdx = New SQLiteCommand(String.Format("INSERT INTO ""DB{0}""(CALLop,qso_date,timek,bands,modes,Lfullname,station_callsign,dxcc,cqz,ituz,rst_sent,rst_rcvd,lotw_qsl_sent,lotw_qsl_rcvd,eqsl_qsl_sent,eqsl_qsl_rcvd,qsl_sent,qsl_rcvd,qsl_sent_date,country,qth,LAT,LON,GRIDSQUARE,Lqslmgr,PFX,freq,DateNumber,iota,bk_qsl_sent,time_on,state,operato,nameop,Continent,clublog_qsl_sent,hamqth_qsl_sent) Values (@CALLop,@qso_date,@timek,@bands,@modes,@Lfullname,@station_callsign,@dxcc,@cqz,@ituz,@rst_sent,@rst_rcvd,@lotw_qsl_sent,@lotw_qsl_rcvd,@eqsl_qsl_sent,@eqsl_qsl_rcvd,@qsl_sent,@qsl_rcvd,@qsl_sent_date,@country,@qth,@LAT,@LON,@GRIDSQUARE,@Lqslmgr,@PFX,@freq,@DateNumber,@iota,@bk_qsl_sent,@time_on,@state,@operato,@nameop,@Continent,@clublog_qsl_sent,@hamqth_qsl_sent)", tableKey))
            cmdx.Connection = conx
            Dim coninfo As SQLiteConnection = AllMod.GetConinfo()
            Dim cmdinfo As New SQLiteCommand(String.Format("SELECT * FROM ""info{0}"" ORDER BY id", tableKey), coninfo)
            ' Opens the shared info connection only if it is not already open, and closes it after
            ' reading.
            If coninfo.State <> ConnectionState.Open Then coninfo.Open()
            Dim readeri As SQLiteDataReader = cmdinfo.ExecuteReader()
            ' Every row is read in id order, so when several exist the last row's values are kept.
            While (readeri.Read())
                OPQTH = readeri("OPQTH").ToString()
                OPName = readeri("OPName").ToString()
                dxcontestx = readeri("dxcontest").ToString()
                portChoice = readeri("pttport").ToString()
            End While
            readeri.Close()
            cmdinfo.Dispose()
            coninfo.Close()
        End If
        ' View type 1 is below 2, so GetViewIndex returns it as-is.
        XMMVView.wType = 1
        g_dwHandle = MMVARI.dwHandle
        Me.Text = "PELNENOR"
        ' Both text boxes keep their font family and take the form's size and style with the
        ' control's default character set. wCharset(0) is then set from the receive font.
        RxWindow.Font = New Font(RxWindow.Font.FontFamily, Me.Font.Size, Me.Font.Style, Me.Font.Unit, MMVARI.wDefaultCharset)
        TxWindow.Font = New Font(TxWindow.Font.FontFamily, Me.Font.Size, Me.Font.Style, Me.Font.Unit, MMVARI.wDefaultCharset)
        XMMVView.wWidthFreq = HSW.Value
        Dim i As Short
        CBMode.Items.Clear()

        ' Fills the mode combo with the control's list from index 0 to wModeMax - 1, the order
        ' MMVARI_OnMode relies on when it sets SelectedIndex.
        For i = 0 To MMVARI.wModeMax - 1
            CBMode.Items.Add(MMVARI.strModeList(i))
        Next i

        MMVARI.wCharset(0) = RxWindow.Font.GdiCharSet
        ' Pushes the initial NET and AFC button states and the PTT port from settings into the
        ' control before activating it.
        MMVARI.bNET = BtnNET.CtlState
        MMVARI.bAFC(0) = BtnAFC.CtlState
        MMVARI.bActive = True
        MMVARI.strPTTPort = portChoice
        ' The Exchange menu item is visible only in contest mode; with any other flag value its
        ' designer state is kept.
        If dxcontestx = "yes" Then
            ExchangeToolStripMenuItem.Visible = True
        ElseIf dxcontestx = "no" Then
            ExchangeToolStripMenuItem.Visible = False
        End If
        If dxcontestx = "yes" Then
            ' Contest mode loads the eleven texts and eleven labels from the callsign's contest
            ' ini into the variables the contest branches of the key handlers read. A missing
            ' entry yields the empty default, so that key sends only its two CRs.
            AllMod.strFunctionKeyMsg112 = AllMod.GetFromINI("FunctionKeyText", "FunctionKeyText1", "", String.Format("C:\BKHAMLOG\contest\" & strcallbk & "\{0}.ini", strcallbk))
            AllMod.strFunctionKeyMsg21 = AllMod.GetFromINI("FunctionKeyText", "FunctionKeyText2", "", String.Format("C:\BKHAMLOG\contest\" & strcallbk & "\{0}.ini", strcallbk))
            AllMod.strFunctionKeyMsg31 = AllMod.GetFromINI("FunctionKeyText", "FunctionKeyText3", "", String.Format("C:\BKHAMLOG\contest\" & strcallbk & "\{0}.ini", strcallbk))
            AllMod.strFunctionKeyMsg41 = AllMod.GetFromINI("FunctionKeyText", "FunctionKeyText4", "", String.Format("C:\BKHAMLOG\contest\" & strcallbk & "\{0}.ini", strcallbk))
            AllMod.strFunctionKeyMsg51 = AllMod.GetFromINI("FunctionKeyText", "FunctionKeyText5", "", String.Format("C:\BKHAMLOG\contest\" & strcallbk & "\{0}.ini", strcallbk))
            AllMod.strFunctionKeyMsg61 = AllMod.GetFromINI("FunctionKeyText", "FunctionKeyText6", "", String.Format("C:\BKHAMLOG\contest\" & strcallbk & "\{0}.ini", strcallbk))
            AllMod.strFunctionKeyMsg71 = AllMod.GetFromINI("FunctionKeyText", "FunctionKeyText7", "", String.Format("C:\BKHAMLOG\contest\" & strcallbk & "\{0}.ini", strcallbk))
            AllMod.strFunctionKeyMsg81 = AllMod.GetFromINI("FunctionKeyText", "FunctionKeyText8", "", String.Format("C:\BKHAMLOG\contest\" & strcallbk & "\{0}.ini", strcallbk))
            AllMod.strFunctionKeyMsg91 = AllMod.GetFromINI("FunctionKeyText", "FunctionKeyText9", "", String.Format("C:\BKHAMLOG\contest\" & strcallbk & "\{0}.ini", strcallbk))
            AllMod.strFunctionKeyMsg101 = AllMod.GetFromINI("FunctionKeyText", "FunctionKeyText10", "", String.Format("C:\BKHAMLOG\contest\" & strcallbk & "\{0}.ini", strcallbk))
            AllMod.strFunctionKeyMsg1122 = AllMod.GetFromINI("FunctionKeyText", "FunctionKeyText11", "", String.Format("C:\BKHAMLOG\contest\" & strcallbk & "\{0}.ini", strcallbk))
            AllMod.strFunctionKeyName112 = AllMod.GetFromINI("FunctionKeyLabel", "FunctionKeyName1", "", String.Format("C:\BKHAMLOG\contest\" & strcallbk & "\{0}.ini", strcallbk))
            AllMod.strFunctionKeyName21 = AllMod.GetFromINI("FunctionKeyLabel", "FunctionKeyName2", "", String.Format("C:\BKHAMLOG\contest\" & strcallbk & "\{0}.ini", strcallbk))
            AllMod.strFunctionKeyName31 = AllMod.GetFromINI("FunctionKeyLabel", "FunctionKeyName3", "", String.Format("C:\BKHAMLOG\contest\" & strcallbk & "\{0}.ini", strcallbk))
            AllMod.strFunctionKeyName41 = AllMod.GetFromINI("FunctionKeyLabel", "FunctionKeyName4", "", String.Format("C:\BKHAMLOG\contest\" & strcallbk & "\{0}.ini", strcallbk))
            AllMod.strFunctionKeyName51 = AllMod.GetFromINI("FunctionKeyLabel", "FunctionKeyName5", "", String.Format("C:\BKHAMLOG\contest\" & strcallbk & "\{0}.ini", strcallbk))
            AllMod.strFunctionKeyName61 = AllMod.GetFromINI("FunctionKeyLabel", "FunctionKeyName6", "", String.Format("C:\BKHAMLOG\contest\" & strcallbk & "\{0}.ini", strcallbk))
            AllMod.strFunctionKeyName71 = AllMod.GetFromINI("FunctionKeyLabel", "FunctionKeyName7", "", String.Format("C:\BKHAMLOG\contest\" & strcallbk & "\{0}.ini", strcallbk))
            AllMod.strFunctionKeyName81 = AllMod.GetFromINI("FunctionKeyLabel", "FunctionKeyName8", "", String.Format("C:\BKHAMLOG\contest\" & strcallbk & "\{0}.ini", strcallbk))
            AllMod.strFunctionKeyName91 = AllMod.GetFromINI("FunctionKeyLabel", "FunctionKeyName9", "", String.Format("C:\BKHAMLOG\contest\" & strcallbk & "\{0}.ini", strcallbk))
            AllMod.strFunctionKeyName101 = AllMod.GetFromINI("FunctionKeyLabel", "FunctionKeyName10", "", String.Format("C:\BKHAMLOG\contest\" & strcallbk & "\{0}.ini", strcallbk))
            AllMod.strFunctionKeyName1122 = AllMod.GetFromINI("FunctionKeyLabel", "FunctionKeyName11", "", String.Format("C:\BKHAMLOG\contest\" & strcallbk & "\{0}.ini", strcallbk))
        ElseIf dxcontestx = "no" Then
            ' Normal mode reads the same entries from the callsign's main ini into the non-contest
            ' variables.
            AllMod.strFunctionKeyMsg1 = AllMod.GetFromINI("FunctionKeyText", "FunctionKeyText1", "", String.Format("C:\BKHAMLOG\{0}.ini", strcallbk))
            AllMod.strFunctionKeyMsg2 = AllMod.GetFromINI("FunctionKeyText", "FunctionKeyText2", "", String.Format("C:\BKHAMLOG\{0}.ini", strcallbk))
            AllMod.strFunctionKeyMsg3 = AllMod.GetFromINI("FunctionKeyText", "FunctionKeyText3", "", String.Format("C:\BKHAMLOG\{0}.ini", strcallbk))
            AllMod.strFunctionKeyMsg4 = AllMod.GetFromINI("FunctionKeyText", "FunctionKeyText4", "", String.Format("C:\BKHAMLOG\{0}.ini", strcallbk))
            AllMod.strFunctionKeyMsg5 = AllMod.GetFromINI("FunctionKeyText", "FunctionKeyText5", "", String.Format("C:\BKHAMLOG\{0}.ini", strcallbk))
            AllMod.strFunctionKeyMsg6 = AllMod.GetFromINI("FunctionKeyText", "FunctionKeyText6", "", String.Format("C:\BKHAMLOG\{0}.ini", strcallbk))
            AllMod.strFunctionKeyMsg7 = AllMod.GetFromINI("FunctionKeyText", "FunctionKeyText7", "", String.Format("C:\BKHAMLOG\{0}.ini", strcallbk))
            AllMod.strFunctionKeyMsg8 = AllMod.GetFromINI("FunctionKeyText", "FunctionKeyText8", "", String.Format("C:\BKHAMLOG\{0}.ini", strcallbk))
            AllMod.strFunctionKeyMsg9 = AllMod.GetFromINI("FunctionKeyText", "FunctionKeyText9", "", String.Format("C:\BKHAMLOG\{0}.ini", strcallbk))
            AllMod.strFunctionKeyMsg10 = AllMod.GetFromINI("FunctionKeyText", "FunctionKeyText10", "", String.Format("C:\BKHAMLOG\{0}.ini", strcallbk))
            AllMod.strFunctionKeyMsg11 = AllMod.GetFromINI("FunctionKeyText", "FunctionKeyText11", "", String.Format("C:\BKHAMLOG\{0}.ini", strcallbk))
            AllMod.strFunctionKeyName1 = AllMod.GetFromINI("FunctionKeyLabel", "FunctionKeyName1", "", String.Format("C:\BKHAMLOG\{0}.ini", strcallbk))
            AllMod.strFunctionKeyName2 = AllMod.GetFromINI("FunctionKeyLabel", "FunctionKeyName2", "", String.Format("C:\BKHAMLOG\{0}.ini", strcallbk))
            AllMod.strFunctionKeyName3 = AllMod.GetFromINI("FunctionKeyLabel", "FunctionKeyName3", "", String.Format("C:\BKHAMLOG\{0}.ini", strcallbk))
            AllMod.strFunctionKeyName4 = AllMod.GetFromINI("FunctionKeyLabel", "FunctionKeyName4", "", String.Format("C:\BKHAMLOG\{0}.ini", strcallbk))
            AllMod.strFunctionKeyName5 = AllMod.GetFromINI("FunctionKeyLabel", "FunctionKeyName5", "", String.Format("C:\BKHAMLOG\{0}.ini", strcallbk))
            AllMod.strFunctionKeyName6 = AllMod.GetFromINI("FunctionKeyLabel", "FunctionKeyName6", "", String.Format("C:\BKHAMLOG\{0}.ini", strcallbk))
            AllMod.strFunctionKeyName7 = AllMod.GetFromINI("FunctionKeyLabel", "FunctionKeyName7", "", String.Format("C:\BKHAMLOG\{0}.ini", strcallbk))
            AllMod.strFunctionKeyName8 = AllMod.GetFromINI("FunctionKeyLabel", "FunctionKeyName8", "", String.Format("C:\BKHAMLOG\{0}.ini", strcallbk))
            AllMod.strFunctionKeyName9 = AllMod.GetFromINI("FunctionKeyLabel", "FunctionKeyName9", "", String.Format("C:\BKHAMLOG\{0}.ini", strcallbk))
            AllMod.strFunctionKeyName10 = AllMod.GetFromINI("FunctionKeyLabel", "FunctionKeyName10", "", String.Format("C:\BKHAMLOG\{0}.ini", strcallbk))
            AllMod.strFunctionKeyName11 = AllMod.GetFromINI("FunctionKeyLabel", "FunctionKeyName11", "", String.Format("C:\BKHAMLOG\{0}.ini", strcallbk))
        End If
    End Sub

    Private Sub Checkauto_CheckedChanged(sender As Object, e As EventArgs) Handles Checkauto.CheckedChanged

    End Sub

    Private Sub Timer1_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer1.Tick
        ' Each tick while Checkauto is ticked increments the counter, shows it and presses the
        ' first function key. The first tick that finds it unticked disables the timer.
        If Checkauto.Checked = True Then
            Counter += 1
            Label2.Text = Counter.ToString
            AxXMMVBtn1F_OnLButtonClick(New Object, New System.EventArgs)
        Else
            Timer1.Enabled = False
        End If

    End Sub
End Class
