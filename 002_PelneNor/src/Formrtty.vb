' Hosts an MMTTY RTTY control (XMMR): received characters are appended to a text box, and stored
' macros are sent when function-key buttons or keys are pressed. On load it reads per-callsign
' settings from a SQLite file: port, MMTTY folder, operator QTH and name, and the contest flag. It
' then builds MMTTY's command line and loads eleven macro texts and labels from one of two INI
' files. Buttons F1 to F11 and the matching keys wrap the chosen macro in carriage returns and
' pass it to SendButtonMsg. SendButtonMsg expands placeholder characters from this form or from
' the active log form (Formwork or FormworkDXcontest) before sending. dxcontestx is the switch
' shared by most branches; F12 and button 12 toggle blF12on, which forwards typed keys to MMTTY.
Imports System.Data.SQLite
Imports System.IO

Public Class Formrtty
    ''' <summary>
    ''' Filled from the "dxcontest" column in Formrtty_Load. "yes" selects the contest log form and
    ''' contest macros, and "no" selects the normal ones. Any other value, including Nothing when
    ''' the settings file is absent, makes every mode-dependent branch do nothing.
    ''' </summary>
    Dim dxcontestx As String
    ''' <summary>
    ''' Upper bound of the UpdateMenus loop, so indices 0 to 7 give eight passes.
    ''' </summary>
    Const PROFILEEND As Short = 7
    ''' <summary>
    ''' These four fields and dxcontestx are set only in Formrtty_Load, one value per table row. If
    ''' the settings file is missing they stay Nothing.
    ''' </summary>
    Private portChoice As String
    Private InputInvokertty As String
    Private OPQTH As String
    Private OPName As String
    ' MMTTY control global variables
    Public blF12on As Boolean     ' Send mode State

    ''' <summary>
    ''' Expands a macro one character at a time using 1-based Mid, so control characters can be
    ''' replaced or acted on. Characters with no case are sent unchanged. "&amp;" matches an empty
    ''' case and is also sent as itself. MsgStr is ByRef, so the caller's string is trimmed too.
    ''' </summary>
    Sub SendButtonMsg(ByRef MsgStr As String)
        ' We'll send to MMTTY char by char instead of all the
        ' string to be able to detect control chars
        Dim sPos As Short
        ' VB Trim strips only spaces. A button message such as vbCr & " CQ " & vbCr is left as it
        ' is, because its ends are carriage returns.
        MsgStr = Trim(MsgStr)
        For sPos = 1 To Len(MsgStr)
            Dim c As String
            c = Mid(MsgStr, sPos, 1)
            Select Case (c)
                Case "!"
                    ' "!" becomes strcallbk, the same value used to pick the settings and INI
                    ' files.
                    c = Trim$(strcallbk)
                Case "@"
                    ' If dxcontestx is neither "yes" nor "no", c keeps the placeholder and "@"
                    ' itself is transmitted. The same holds for "$" below.
                    If dxcontestx = "yes" Then
                        c = Trim$(FormworkDXcontest.Exchange_s.Text)
                    ElseIf dxcontestx = "no" Then
                        c = Trim$(OPName)
                    End If
                Case "#"
                    c = Trim$(OPQTH)
                Case "$"
                    If dxcontestx = "yes" Then
                        c = Trim$(FormworkDXcontest.callss.Text)
                    ElseIf dxcontestx = "no" Then
                        c = Trim$(Formwork.calls.Text)
                    End If
                Case "*"
                    ' "*" always reads Formwork, even in contest mode.
                    c = Trim$(Formwork.Lfullname.Text)
                Case "^"
                    ' NewLine: Currently is mapped as CrLf
                    c = vbCrLf
                ' "&" has no action, so it falls through to SendString as the literal character.
                Case "&"
                Case "+"
                    ' "+" clicks Button2 on the active log form while sending is in progress.
                    ' Characters before it have already gone to MMTTY and those after it follow
                    ' once the click returns. It contributes no text of its own.
                    If dxcontestx = "yes" Then
                        FormworkDXcontest.Button2.PerformClick()
                    ElseIf dxcontestx = "no" Then
                        Formwork.Button2.PerformClick()
                    End If
                    c = String.Empty
            End Select

            ' Each input character is sent separately. An expansion such as "#" sends the whole
            ' QTH string in one call.
            XMMR.SendString(c)
        Next
        ' Force MMTTY to PTT ON. Don't use XMMR.PTT since
        ' that triggers a character recall
        XMMR.SetMmttyPTT(1)  ' ON
    End Sub

    ' Sets MMTTY Switch on or off
    Sub PostMmttySwitch(ByVal cs As Long)
        XMMR.SetMmttySwitch(CInt(cs))  ' TRUE = MMTTY Switch ON (Mark)
    End Sub

    ''' <summary>
    ''' Active is tested before invoking, so a connected control always shows its version even if
    ''' the invoke flag is still set.
    ''' </summary>
    Private Sub ShowStatus()

        If XMMR.bActive() Then  ' XMMTTY process is active ?
            ' Show MMTTY Version when connected
            LStatus.Text = "Connected to MMTTY " & XMMR.verMMTTY
        Else
            If XMMR.bInvoking() Then
                LStatus.Text = "Invoking..."

            Else
                LStatus.Text = "Disconnected"
            End If
        End If
    End Sub

    Private Shared Sub UpdateMenus()

        Dim I As Short

        For I = 0 To PROFILEEND

        Next I

    End Sub

    ''' <summary>
    ''' Raised by the control once the link to MMTTY is up. It refreshes the status label.
    ''' </summary>
    Private Sub XMMR_OnConnected(ByVal sender As Object, ByVal e As System.EventArgs) _
                Handles XMMR.OnConnected

        ' Shows link state with MMTTY
        ShowStatus()
        UpdateMenus()

    End Sub

    ' ========================================================================

    Private Sub AddChar(ByRef strChar As String)
        ' A received CR is widened to CRLF so the text box breaks the line. OnCharRcvd drops LF
        ' bytes, so an incoming CR LF pair produces one break, not two.
        If strChar = vbCr Then
            strChar = strChar & Chr(10)
        End If

        ' Text box handling: Only append chars
        Textrtty.SelectionStart = Len(Textrtty.Text)
        Textrtty.SelectionLength = 0

        ' The caret is forced to the end before inserting, so received text is always appended
        ' even if the user clicked elsewhere. It is moved to the end again afterwards so the next
        ' character continues there.
        Textrtty.SelectedText = strChar
        Textrtty.SelectionStart = Len(Textrtty.Text)
        Textrtty.SelectionLength = 0
    End Sub

    Private Sub XMMR_OnCharRcvd(ByVal sender As System.Object, _
                ByVal e As AxXMMTLib._DXMMREvents_OnCharRcvdEvent) _
                Handles XMMR.OnCharRcvd

        ' Get the received character
        If e.bChar <> 10 Then
            ' Byte 10 (LF) is skipped here because AddChar already turns CR into CRLF. Every other
            ' byte becomes a one-character string via Chr.
            Dim strChar As String
            strChar = Convert.ToString(Chr(e.bChar))
            AddChar(strChar)
        End If

    End Sub

    ''' <summary>
    ''' Copies the selected text, trimmed, into the call field of whichever log form dxcontestx
    ''' selects.
    ''' </summary>
    Private Sub Textrtty_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles Textrtty.DoubleClick
        If dxcontestx = "yes" Then
            FormworkDXcontest.callss.Text = Trim$(Textrtty.SelectedText)
        ElseIf dxcontestx = "no" Then
            Formwork.calls.Text = Trim$(Textrtty.SelectedText)
        End If
    End Sub

    ''' <summary>
    ''' Context-menu version of the double-click copy, with the same target fields.
    ''' </summary>
    Private Sub CallSignToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CallSignToolStripMenuItem.Click
        If dxcontestx = "yes" Then
            FormworkDXcontest.callss.Text = Trim$(Textrtty.SelectedText)
        ElseIf dxcontestx = "no" Then
            Formwork.calls.Text = Trim$(Textrtty.SelectedText)
        End If
    End Sub

    ''' <summary>
    ''' In contest mode the selection goes to the received-exchange field. In normal mode the item
    ''' hides itself, so it stays gone for the rest of the session.
    ''' </summary>
    Private Sub ExchangeToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ExchangeToolStripMenuItem.Click
        If dxcontestx = "yes" Then
            FormworkDXcontest.Exchange_r.Text = Trim$(Textrtty.SelectedText)
        ElseIf dxcontestx = "no" Then
            ExchangeToolStripMenuItem.Visible = False
        End If
    End Sub
    '------------Prevents mouse click insert points in the string ------
    Private Sub Textrtty_Enter(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Textrtty.Enter
        ' Whenever the box gains focus, the caret returns to the end so received text is not
        ' inserted mid-stream.
        Textrtty.SelectionStart = Len(Textrtty.Text)
        Textrtty.SelectionLength = 0
    End Sub
    '=======================================================================================+
    Private Sub Formrtty_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles MyBase.KeyDown
        ' KeyData includes modifier flags, so Shift+F1 or Ctrl+F1 does not match Keys.F1 and is
        ' ignored here.
        Dim kc As Keys = e.KeyData
        Select Case kc
            ' Escape drops PTT through the property.
            Case Keys.Escape
                XMMR.PTT = False
            Case Keys.F1
                ' F1 to F11 reuse the button handlers with dummy arguments. Those handlers ignore
                ' sender and e, so the result is the same as clicking.
                Call AxXMMBtn1_OnLButtonClick(New Object(), New System.EventArgs())
            Case Keys.F2
                Call AxXMMBtn2_OnLButtonClick(New Object(), New System.EventArgs())
            Case Keys.F3
                Call AxXMMBtn3_OnLButtonClick(New Object(), New System.EventArgs())
            Case Keys.F4
                Call AxXMMBtn4_OnLButtonClick(New Object(), New System.EventArgs())
            Case Keys.F5
                Call AxXMMBtn5_OnLButtonClick(New Object(), New System.EventArgs())
            Case Keys.F6
                Call AxXMMBtn6_OnLButtonClick(New Object(), New System.EventArgs())
            Case Keys.F7
                Call AxXMMBtn7_OnLButtonClick(New Object(), New System.EventArgs())
            Case Keys.F8
                Call AxXMMBtn8_OnLButtonClick(New Object(), New System.EventArgs())
            Case Keys.F9
                Call AxXMMBtn9_OnLButtonClick(New Object(), New System.EventArgs())
            Case Keys.F10
                Call AxXMMBtn10_OnLButtonClick(New Object(), New System.EventArgs())
            Case Keys.F11
                Call AxXMMBtn11_OnLButtonClick(New Object(), New System.EventArgs())
                'Unique to MMTTY control
            Case Keys.F12
                ' F12 toggles blF12on. Turning it on sets PTT and posts the F12 key code (Keys.F12
                ' is 123) with message code 4. Turning it off calls SetMmttyPTT(1), as the macro
                ' handlers do.
                blF12on = Not (blF12on)
                If blF12on Then
                    XMMR.PTT = True
                    XMMR.PostMmttyMessage(4, CInt(kc))
                Else
                    XMMR.SetMmttyPTT(1)  ' PTT ON
                End If
        End Select
    End Sub

    Private Sub Formrtty_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles MyBase.KeyPress
        ' Keypress handling when PTT pressed: Pass additional keys to MMTTY
        Dim kc As Keys = CType(Asc(e.KeyChar), Keys)
        ' Keys are forwarded only while blF12on is set. Typing "a" posts 97 with message code 4.
        If blF12on Then
            XMMR.PostMmttyMessage(4, CInt(kc))
        End If
        ' The same character is written back, so the keystroke continues to the form unchanged.
        e.KeyChar = Chr(CInt(kc))
    End Sub

    Private Sub Formrtty_LocationChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.LocationChanged
        ' BKChoose is pinned to the bottom-right of the primary screen's working area, whatever
        ' this form's position. For example, a 1920x1040 area and a 300x200 form give a location
        ' of (1620, 840).
        BKChoose.Location = New Point(Screen.PrimaryScreen.WorkingArea.Width - BKChoose.Width, Screen.PrimaryScreen.WorkingArea.Height - BKChoose.Height)
    End Sub

    Private Sub Formrtty_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' Gives the receive box the menu holding the CallSign and Exchange items.
        Me.Textrtty.ContextMenuStrip = Me.ContextMenuStrip1

        'MMTTY control
        Me.KeyPreview = True ' Needed to handle keys in case F12 triggers PTT on
        ' Keeps this form from staying above other windows.
        Me.TopMost = False   ' Covers up MMTTY

        ' Set main form position to lower right corner
        BKChoose.Location = New Point(Screen.PrimaryScreen.WorkingArea.Width - BKChoose.Width, Screen.PrimaryScreen.WorkingArea.Height - BKChoose.Height)
        ' The settings database is named after strcallbk. If it does not exist, every field read
        ' below stays Nothing and no macros are loaded, because dxcontestx matches neither branch.
        Dim strdbfile As String = String.Format("C:\BKHAMLOG\settings\info{0}.s3db", strcallbk)
        If File.Exists(strdbfile) Then
            Dim myconnect As SQLiteConnection = New SQLiteConnection(String.Format("Data Source= C:\BKHAMLOG\settings\info{0}.s3db", strcallbk))
            ' The table is also named after strcallbk. Any double quote in it is doubled so the
            ' quoted identifier stays intact.
            Dim melihquery As SQLiteCommand = New SQLiteCommand(String.Format("SELECT * FROM ""info{0}"" ORDER BY id", Replace(strcallbk, """", """""")), myconnect)
            ' A freshly constructed connection is closed, so Open runs here.
            If myconnect.State <> ConnectionState.Open Then
                myconnect.Open()
            End If
            Dim recsetW As SQLiteDataReader = melihquery.ExecuteReader()
            ' Rows come back in id order and each row overwrites the same fields, so the last
            ' row's values are the ones used.
            Do While recsetW.Read()

                portChoice = recsetW("pttport").ToString()
                InputInvokertty = recsetW("InputInvokertty").ToString()
                OPQTH = recsetW("OPQTH").ToString()
                OPName = recsetW("OPName").ToString()
                dxcontestx = recsetW("dxcontest").ToString()
            Loop
        End If

        UpdateMenus()

        ' bActive is set before ShowStatus, so the label reflects the control after activation.
        XMMR.bActive = True
        ShowStatus()

        ' XMMTTY Settings
        ' It should't invoke MMTTY if an instance of MMTTY is already running
        ' so if MMTTY is already running the "-r" option should be used when
        ' invoking the file.
        XMMR.ComName = portChoice

        ' Builds the invoke line from the stored folder. For example, "D:\MMTTY" gives
        ' "D:\MMTTY\MMTTY.EXE -r".
        XMMR.InvokeCommand = InputInvokertty & "\" & "MMTTY.EXE" & " " & "-r"
        If dxcontestx = "yes" Then
            ' Contest macros come from C:\BKHAMLOG\contest\<call>\<call>.ini, with the callsign
            ' used both as folder and file name.
            strFunctionKeyMsg112 = GetFromINI("FunctionKeyText", "FunctionKeyText1", Space$(0), String.Format("C:\BKHAMLOG\contest\" & strcallbk & "\{0}.ini", strcallbk))
            ' In contest mode the variable for key n is strFunctionKeyMsgn1, except key 1
            ' (strFunctionKeyMsg112) and key 11 (strFunctionKeyMsg1122). Each button handler reads
            ' the matching variable, so keep these names paired when editing.
            strFunctionKeyMsg21 = GetFromINI("FunctionKeyText", "FunctionKeyText2", Space$(0), String.Format("C:\BKHAMLOG\contest\" & strcallbk & "\{0}.ini", strcallbk))
            strFunctionKeyMsg31 = GetFromINI("FunctionKeyText", "FunctionKeyText3", Space$(0), String.Format("C:\BKHAMLOG\contest\" & strcallbk & "\{0}.ini", strcallbk))
            strFunctionKeyMsg41 = GetFromINI("FunctionKeyText", "FunctionKeyText4", Space$(0), String.Format("C:\BKHAMLOG\contest\" & strcallbk & "\{0}.ini", strcallbk))
            strFunctionKeyMsg51 = GetFromINI("FunctionKeyText", "FunctionKeyText5", Space$(0), String.Format("C:\BKHAMLOG\contest\" & strcallbk & "\{0}.ini", strcallbk))
            strFunctionKeyMsg61 = GetFromINI("FunctionKeyText", "FunctionKeyText6", Space$(0), String.Format("C:\BKHAMLOG\contest\" & strcallbk & "\{0}.ini", strcallbk))
            strFunctionKeyMsg71 = GetFromINI("FunctionKeyText", "FunctionKeyText7", Space$(0), String.Format("C:\BKHAMLOG\contest\" & strcallbk & "\{0}.ini", strcallbk))
            strFunctionKeyMsg81 = GetFromINI("FunctionKeyText", "FunctionKeyText8", Space$(0), String.Format("C:\BKHAMLOG\contest\" & strcallbk & "\{0}.ini", strcallbk))
            strFunctionKeyMsg91 = GetFromINI("FunctionKeyText", "FunctionKeyText9", Space$(0), String.Format("C:\BKHAMLOG\contest\" & strcallbk & "\{0}.ini", strcallbk))
            strFunctionKeyMsg101 = GetFromINI("FunctionKeyText", "FunctionKeyText10", Space$(0), String.Format("C:\BKHAMLOG\contest\" & strcallbk & "\{0}.ini", strcallbk))
            strFunctionKeyMsg1122 = GetFromINI("FunctionKeyText", "FunctionKeyText11", Space$(0), String.Format("C:\BKHAMLOG\contest\" & strcallbk & "\{0}.ini", strcallbk))

            ' ______________________________________________________________________________________
            strFunctionKeyName112 = GetFromINI("FunctionKeyLabel", "FunctionKeyName1", Space$(0), String.Format("C:\BKHAMLOG\contest\" & strcallbk & "\{0}.ini", strcallbk))
            ' Labels follow the same naming pattern as the contest texts, with key 1 in
            ' strFunctionKeyName112 and key 11 in strFunctionKeyName1122.
            strFunctionKeyName21 = GetFromINI("FunctionKeyLabel", "FunctionKeyName2", Space$(0), String.Format("C:\BKHAMLOG\contest\" & strcallbk & "\{0}.ini", strcallbk))
            strFunctionKeyName31 = GetFromINI("FunctionKeyLabel", "FunctionKeyName3", Space$(0), String.Format("C:\BKHAMLOG\contest\" & strcallbk & "\{0}.ini", strcallbk))
            strFunctionKeyName41 = GetFromINI("FunctionKeyLabel", "FunctionKeyName4", Space$(0), String.Format("C:\BKHAMLOG\contest\" & strcallbk & "\{0}.ini", strcallbk))
            strFunctionKeyName51 = GetFromINI("FunctionKeyLabel", "FunctionKeyName5", Space$(0), String.Format("C:\BKHAMLOG\contest\" & strcallbk & "\{0}.ini", strcallbk))
            strFunctionKeyName61 = GetFromINI("FunctionKeyLabel", "FunctionKeyName6", Space$(0), String.Format("C:\BKHAMLOG\contest\" & strcallbk & "\{0}.ini", strcallbk))
            strFunctionKeyName71 = GetFromINI("FunctionKeyLabel", "FunctionKeyName7", Space$(0), String.Format("C:\BKHAMLOG\contest\" & strcallbk & "\{0}.ini", strcallbk))
            strFunctionKeyName81 = GetFromINI("FunctionKeyLabel", "FunctionKeyName8", Space$(0), String.Format("C:\BKHAMLOG\contest\" & strcallbk & "\{0}.ini", strcallbk))
            strFunctionKeyName91 = GetFromINI("FunctionKeyLabel", "FunctionKeyName9", Space$(0), String.Format("C:\BKHAMLOG\contest\" & strcallbk & "\{0}.ini", strcallbk))
            strFunctionKeyName101 = GetFromINI("FunctionKeyLabel", "FunctionKeyName10", Space$(0), String.Format("C:\BKHAMLOG\contest\" & strcallbk & "\{0}.ini", strcallbk))
            strFunctionKeyName1122 = GetFromINI("FunctionKeyLabel", "FunctionKeyName11", Space$(0), String.Format("C:\BKHAMLOG\contest\" & strcallbk & "\{0}.ini", strcallbk))

        ElseIf dxcontestx = "no" Then

            ' Normal-mode macros come from C:\BKHAMLOG\<call>.ini, with the same section and key
            ' names as the contest file.
            strFunctionKeyMsg1 = GetFromINI("FunctionKeyText", "FunctionKeyText1", Space$(0), String.Format("C:\BKHAMLOG\{0}.ini", strcallbk))
            ' Normal-mode text variables are simply strFunctionKeyMsg1 to strFunctionKeyMsg11, one
            ' per key.
            strFunctionKeyMsg2 = GetFromINI("FunctionKeyText", "FunctionKeyText2", Space$(0), String.Format("C:\BKHAMLOG\{0}.ini", strcallbk))
            strFunctionKeyMsg3 = GetFromINI("FunctionKeyText", "FunctionKeyText3", Space$(0), String.Format("C:\BKHAMLOG\{0}.ini", strcallbk))
            strFunctionKeyMsg4 = GetFromINI("FunctionKeyText", "FunctionKeyText4", Space$(0), String.Format("C:\BKHAMLOG\{0}.ini", strcallbk))
            strFunctionKeyMsg5 = GetFromINI("FunctionKeyText", "FunctionKeyText5", Space$(0), String.Format("C:\BKHAMLOG\{0}.ini", strcallbk))
            strFunctionKeyMsg6 = GetFromINI("FunctionKeyText", "FunctionKeyText6", Space$(0), String.Format("C:\BKHAMLOG\{0}.ini", strcallbk))
            strFunctionKeyMsg7 = GetFromINI("FunctionKeyText", "FunctionKeyText7", Space$(0), String.Format("C:\BKHAMLOG\{0}.ini", strcallbk))
            strFunctionKeyMsg8 = GetFromINI("FunctionKeyText", "FunctionKeyText8", Space$(0), String.Format("C:\BKHAMLOG\{0}.ini", strcallbk))
            strFunctionKeyMsg9 = GetFromINI("FunctionKeyText", "FunctionKeyText9", Space$(0), String.Format("C:\BKHAMLOG\{0}.ini", strcallbk))
            strFunctionKeyMsg10 = GetFromINI("FunctionKeyText", "FunctionKeyText10", Space$(0), String.Format("C:\BKHAMLOG\{0}.ini", strcallbk))
            strFunctionKeyMsg11 = GetFromINI("FunctionKeyText", "FunctionKeyText11", Space$(0), String.Format("C:\BKHAMLOG\{0}.ini", strcallbk))
            ' ______________________________________________________________________________________
            strFunctionKeyName1 = GetFromINI("FunctionKeyLabel", "FunctionKeyName1", Space$(0), String.Format("C:\BKHAMLOG\{0}.ini", strcallbk))
            ' Label variables are strFunctionKeyName1 to strFunctionKeyName11, read from the
            ' FunctionKeyLabel section.
            strFunctionKeyName2 = GetFromINI("FunctionKeyLabel", "FunctionKeyName2", Space$(0), String.Format("C:\BKHAMLOG\{0}.ini", strcallbk))
            strFunctionKeyName3 = GetFromINI("FunctionKeyLabel", "FunctionKeyName3", Space$(0), String.Format("C:\BKHAMLOG\{0}.ini", strcallbk))
            strFunctionKeyName4 = GetFromINI("FunctionKeyLabel", "FunctionKeyName4", Space$(0), String.Format("C:\BKHAMLOG\{0}.ini", strcallbk))
            strFunctionKeyName5 = GetFromINI("FunctionKeyLabel", "FunctionKeyName5", Space$(0), String.Format("C:\BKHAMLOG\{0}.ini", strcallbk))
            strFunctionKeyName6 = GetFromINI("FunctionKeyLabel", "FunctionKeyName6", Space$(0), String.Format("C:\BKHAMLOG\{0}.ini", strcallbk))
            strFunctionKeyName7 = GetFromINI("FunctionKeyLabel", "FunctionKeyName7", Space$(0), String.Format("C:\BKHAMLOG\{0}.ini", strcallbk))
            strFunctionKeyName8 = GetFromINI("FunctionKeyLabel", "FunctionKeyName8", Space$(0), String.Format("C:\BKHAMLOG\{0}.ini", strcallbk))
            strFunctionKeyName9 = GetFromINI("FunctionKeyLabel", "FunctionKeyName9", Space$(0), String.Format("C:\BKHAMLOG\{0}.ini", strcallbk))
            strFunctionKeyName10 = GetFromINI("FunctionKeyLabel", "FunctionKeyName10", Space$(0), String.Format("C:\BKHAMLOG\{0}.ini", strcallbk))
            strFunctionKeyName11 = GetFromINI("FunctionKeyLabel", "FunctionKeyName11", Space$(0), String.Format("C:\BKHAMLOG\{0}.ini", strcallbk))
        End If
    End Sub
    
    ''' <summary>
    ''' Each macro is wrapped in carriage returns, so it starts and ends on a fresh line after Trim
    ''' in SendButtonMsg. For example, "CQ DE !" sends CR, "CQ DE ", strcallbk trimmed, then CR.
    ''' SetMmttyPTT(1) repeats what SendButtonMsg already does at its end.
    ''' </summary>
    Private Sub AxXMMBtn2_OnLButtonClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles AxXMMBtn2.OnLButtonClick
        Dim strMsg As String
        If dxcontestx = "yes" Then
            strMsg = vbCr & strFunctionKeyMsg21 & vbCr
            SendButtonMsg(strMsg)
            XMMR.SetMmttyPTT(1)  ' ON

        ElseIf dxcontestx = "no" Then
            strMsg = vbCr & strFunctionKeyMsg2 & vbCr
            SendButtonMsg(strMsg)
            XMMR.SetMmttyPTT(1)  ' ON

        End If
    End Sub

    ''' <summary>
    ''' Same pattern as button 2, using key 1's text (strFunctionKeyMsg112 in contest mode).
    ''' </summary>
    Private Sub AxXMMBtn1_OnLButtonClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles AxXMMBtn1.OnLButtonClick
        Dim strMsg As String
        If dxcontestx = "yes" Then
            strMsg = vbCr & strFunctionKeyMsg112 & vbCr
            SendButtonMsg(strMsg)
            XMMR.SetMmttyPTT(1)  ' ON

        ElseIf dxcontestx = "no" Then
            strMsg = vbCr & strFunctionKeyMsg1 & vbCr
            SendButtonMsg(strMsg)
            XMMR.SetMmttyPTT(1)  ' ON

        End If
    End Sub

    ''' <summary>
    ''' Same pattern, using key 4's text.
    ''' </summary>
    Private Sub AxXMMBtn4_OnLButtonClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles AxXMMBtn4.OnLButtonClick
        Dim strMsg As String
        If dxcontestx = "yes" Then
            strMsg = vbCr & strFunctionKeyMsg41 & vbCr
            SendButtonMsg(strMsg)
            XMMR.SetMmttyPTT(1)  ' ON

        ElseIf dxcontestx = "no" Then
            strMsg = vbCr & strFunctionKeyMsg4 & vbCr
            SendButtonMsg(strMsg)
            XMMR.SetMmttyPTT(1)  ' ON

        End If
    End Sub

    ''' <summary>
    ''' Same pattern, using key 3's text.
    ''' </summary>
    Private Sub AxXMMBtn3_OnLButtonClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles AxXMMBtn3.OnLButtonClick
        Dim strMsg As String
        If dxcontestx = "yes" Then
            strMsg = vbCr & strFunctionKeyMsg31 & vbCr
            SendButtonMsg(strMsg)
            XMMR.SetMmttyPTT(1)  ' ON

        ElseIf dxcontestx = "no" Then
            strMsg = vbCr & strFunctionKeyMsg3 & vbCr
            SendButtonMsg(strMsg)
            XMMR.SetMmttyPTT(1)  ' ON

        End If
    End Sub

    ''' <summary>
    ''' Same pattern, using key 6's text.
    ''' </summary>
    Private Sub AxXMMBtn6_OnLButtonClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles AxXMMBtn6.OnLButtonClick
        Dim strMsg As String
        If dxcontestx = "yes" Then
            strMsg = vbCr & strFunctionKeyMsg61 & vbCr
            SendButtonMsg(strMsg)
            XMMR.SetMmttyPTT(1)  ' ON

        ElseIf dxcontestx = "no" Then
            strMsg = vbCr & strFunctionKeyMsg6 & vbCr
            SendButtonMsg(strMsg)
            XMMR.SetMmttyPTT(1)  ' ON

        End If
    End Sub

    ''' <summary>
    ''' Same pattern, using key 5's text.
    ''' </summary>
    Private Sub AxXMMBtn5_OnLButtonClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles AxXMMBtn5.OnLButtonClick
        Dim strMsg As String
        If dxcontestx = "yes" Then
            strMsg = vbCr & strFunctionKeyMsg51 & vbCr
            SendButtonMsg(strMsg)
            XMMR.SetMmttyPTT(1)  ' ON

        ElseIf dxcontestx = "no" Then
            strMsg = vbCr & strFunctionKeyMsg5 & vbCr
            SendButtonMsg(strMsg)
            XMMR.SetMmttyPTT(1)  ' ON

        End If
    End Sub

    ''' <summary>
    ''' Same pattern, using key 8's text.
    ''' </summary>
    Private Sub AxXMMBtn8_OnLButtonClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles AxXMMBtn8.OnLButtonClick
        Dim strMsg As String
        If dxcontestx = "yes" Then
            strMsg = vbCr & strFunctionKeyMsg81 & vbCr
            SendButtonMsg(strMsg)
            XMMR.SetMmttyPTT(1)  ' ON

        ElseIf dxcontestx = "no" Then
            strMsg = vbCr & strFunctionKeyMsg8 & vbCr
            SendButtonMsg(strMsg)
            XMMR.SetMmttyPTT(1)  ' ON

        End If
    End Sub

    ''' <summary>
    ''' Same pattern, using key 7's text.
    ''' </summary>
    Private Sub AxXMMBtn7_OnLButtonClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles AxXMMBtn7.OnLButtonClick
        Dim strMsg As String
        If dxcontestx = "yes" Then
            strMsg = vbCr & strFunctionKeyMsg71 & vbCr
            SendButtonMsg(strMsg)
            XMMR.SetMmttyPTT(1)  ' ON

        ElseIf dxcontestx = "no" Then
            strMsg = vbCr & strFunctionKeyMsg7 & vbCr
            SendButtonMsg(strMsg)
            XMMR.SetMmttyPTT(1)  ' ON

        End If
    End Sub

    ''' <summary>
    ''' Same pattern, using key 9's text.
    ''' </summary>
    Private Sub AxXMMBtn9_OnLButtonClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles AxXMMBtn9.OnLButtonClick
        Dim strMsg As String
        If dxcontestx = "yes" Then
            strMsg = vbCr & strFunctionKeyMsg91 & vbCr
            SendButtonMsg(strMsg)
            XMMR.SetMmttyPTT(1)  ' ON

        ElseIf dxcontestx = "no" Then
            strMsg = vbCr & strFunctionKeyMsg9 & vbCr
            SendButtonMsg(strMsg)
            XMMR.SetMmttyPTT(1)  ' ON

        End If
    End Sub

    ''' <summary>
    ''' Same pattern, using key 10's text.
    ''' </summary>
    Private Sub AxXMMBtn10_OnLButtonClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles AxXMMBtn10.OnLButtonClick
        Dim strMsg As String
        If dxcontestx = "yes" Then
            strMsg = vbCr & strFunctionKeyMsg101 & vbCr
            SendButtonMsg(strMsg)
            XMMR.SetMmttyPTT(1)  ' ON

        ElseIf dxcontestx = "no" Then
            strMsg = vbCr & strFunctionKeyMsg10 & vbCr
            SendButtonMsg(strMsg)
            XMMR.SetMmttyPTT(1)  ' ON

        End If
    End Sub


    ''' <summary>
    ''' Toggles the same blF12on flag as the F12 key. Unlike the key, it posts no key message, so
    ''' the two can be mixed and still stay in step.
    ''' </summary>
    Private Sub AxXMMBtn12_OnLButtonClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles AxXMMBtn12.OnLButtonClick
        ' Unique to MMTTY control: Lock down PTT ON during transmission
        blF12on = Not (blF12on)
        If blF12on Then
            XMMR.PTT = True
        Else
            XMMR.SetMmttyPTT(1)  ' PTT ON
        End If
    End Sub

    ''' <summary>
    ''' Same pattern as the other macro buttons, using key 11's text (strFunctionKeyMsg1122 in
    ''' contest mode).
    ''' </summary>
    Private Sub AxXMMBtn11_OnLButtonClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles AxXMMBtn11.OnLButtonClick
        Dim strMsg As String
        If dxcontestx = "yes" Then
            strMsg = vbCr & strFunctionKeyMsg1122 & vbCr
            SendButtonMsg(strMsg)
            XMMR.SetMmttyPTT(1)  ' ON

        ElseIf dxcontestx = "no" Then
            strMsg = vbCr & strFunctionKeyMsg11 & vbCr
            SendButtonMsg(strMsg)
            XMMR.SetMmttyPTT(1)  ' ON

        End If
    End Sub

    ''' <summary>
    ''' A right-click on any of the twelve buttons opens the shared configuration form. Each
    ''' right-click handler below does only this.
    ''' </summary>
    Private Sub AxXMMBtn1_OnRButtonClick1(ByVal sender As Object, ByVal e As System.EventArgs) Handles AxXMMBtn1.OnRButtonClick
        frmFunctionKeyConfigure.Show()
    End Sub

    Private Sub AxXMMBtn2_OnRButtonClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles AxXMMBtn2.OnRButtonClick
        frmFunctionKeyConfigure.Show()
    End Sub

    Private Sub AxXMMBtn3_OnRButtonClick1(ByVal sender As Object, ByVal e As System.EventArgs) Handles AxXMMBtn3.OnRButtonClick
        frmFunctionKeyConfigure.Show()
    End Sub

    Private Sub AxXMMBtn4_OnRButtonClick1(ByVal sender As Object, ByVal e As System.EventArgs) Handles AxXMMBtn4.OnRButtonClick
        frmFunctionKeyConfigure.Show()
    End Sub

    Private Sub AxXMMBtn5_OnRButtonClick1(ByVal sender As Object, ByVal e As System.EventArgs) Handles AxXMMBtn5.OnRButtonClick
        frmFunctionKeyConfigure.Show()
    End Sub

    Private Sub AxXMMBtn6_OnRButtonClick1(ByVal sender As Object, ByVal e As System.EventArgs) Handles AxXMMBtn6.OnRButtonClick
        frmFunctionKeyConfigure.Show()
    End Sub

    Private Sub AxXMMBtn7_OnRButtonClick1(ByVal sender As Object, ByVal e As System.EventArgs) Handles AxXMMBtn7.OnRButtonClick
        frmFunctionKeyConfigure.Show()
    End Sub

    Private Sub AxXMMBtn8_OnRButtonClick1(ByVal sender As Object, ByVal e As System.EventArgs) Handles AxXMMBtn8.OnRButtonClick
        frmFunctionKeyConfigure.Show()
    End Sub

    Private Sub AxXMMBtn9_OnRButtonClick1(ByVal sender As Object, ByVal e As System.EventArgs) Handles AxXMMBtn9.OnRButtonClick
        frmFunctionKeyConfigure.Show()
    End Sub

    Private Sub AxXMMBtn10_OnRButtonClick1(ByVal sender As Object, ByVal e As System.EventArgs) Handles AxXMMBtn10.OnRButtonClick
        frmFunctionKeyConfigure.Show()
    End Sub


    Private Sub AxXMMBtn11_OnRButtonClick1(ByVal sender As Object, ByVal e As System.EventArgs) Handles AxXMMBtn11.OnRButtonClick
        frmFunctionKeyConfigure.Show()
    End Sub


    ''' <summary>
    ''' Button 12 has no stored macro, yet its right-click still opens the configuration form.
    ''' </summary>
    Private Sub AxXMMBtn12_OnRButtonClick1(ByVal sender As Object, ByVal e As System.EventArgs) Handles AxXMMBtn12.OnRButtonClick
        frmFunctionKeyConfigure.Show()
    End Sub

End Class
