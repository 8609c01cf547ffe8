''' <summary>
''' Edits one pair of CW function-key texts kept in a per-callsign INI file, e.g. callsign AB1CD
''' uses C:\BKHAMLOG\AB1CD-CW.ini. Loading fills both boxes from that file. Saving writes both boxes
''' back, rereads them into the shared message variables and closes.
''' </summary>
Public Class BKCWMacro3

    Private Sub Macrob1_Click(sender As System.Object, e As System.EventArgs) _
    Handles Macrob1.Click

        AddToINI("FunctionKeyText", "FunctionKeyText3", Macrof1.Text, String.Format("C:\BKHAMLOG\{0}-CW.ini", strcallbk))
        AddToINI("FunctionKeyText", "FunctionKeyTextc3", TextBox1.Text, String.Format("C:\BKHAMLOG\{0}-CW.ini", strcallbk))
        ' Reread from the file, not the boxes, so the shared variables match what the file now
        ' holds.
        strFunctionKeyMsgc3 = GetFromINI("FunctionKeyText", "FunctionKeyText3", String.Empty, String.Format("C:\BKHAMLOG\{0}-CW.ini", strcallbk))
        strFunctionKeyMsgcf3 = GetFromINI("FunctionKeyText", "FunctionKeyTextc3", String.Empty, String.Format("C:\BKHAMLOG\{0}-CW.ini", strcallbk))

        Me.Close()


    End Sub

    Private Sub Macro1b2_Click(sender As System.Object, e As System.EventArgs) _
    Handles Macro1b2.Click

        ' Closes without writing, so the file and the shared variables stay unchanged.
        Me.Close()

    End Sub

    Private Sub BKCWMacro3_Load(sender As System.Object, e As System.EventArgs) _
    Handles MyBase.Load

        Me.TopMost = True

        Macrof1.Text = GetFromINI("FunctionKeyText", "FunctionKeyText3", String.Empty, String.Format("C:\BKHAMLOG\{0}-CW.ini", strcallbk))
        TextBox1.Text = GetFromINI("FunctionKeyText", "FunctionKeyTextc3", String.Empty, String.Format("C:\BKHAMLOG\{0}-CW.ini", strcallbk))

    End Sub


End Class
