''' <summary>
''' Edits one CW function-key macro: on load it fills two boxes from a per-callsign INI file, and on
''' save it writes both back, rereads them into the message variables, then closes.
''' </summary>
Public Class BKCWMacro1
    Private Sub Macrob1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Macrob1.Click
        AddToINI("FunctionKeyText", "FunctionKeyText1", Macrof1.Text, String.Format("C:\BKHAMLOG\{0}-CW.ini", AllMod.strcallbk))
        AddToINI("FunctionKeyText", "FunctionKeyTextc1", TextBox1.Text, String.Format("C:\BKHAMLOG\{0}-CW.ini", AllMod.strcallbk))

        ' Values are read back after writing, so these variables hold what the INI file now
        ' stores.
        strFunctionKeyMsgc1 = GetFromINI("FunctionKeyText", "FunctionKeyText1", "", String.Format("C:\BKHAMLOG\{0}-CW.ini", AllMod.strcallbk))
        strFunctionKeyMsgcf1 = GetFromINI("FunctionKeyText", "FunctionKeyTextc1", "", String.Format("C:\BKHAMLOG\{0}-CW.ini", AllMod.strcallbk))

        Me.Close()
    End Sub
    Private Sub Macro1b2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Macro1b2.Click
        ' Closes without writing, so any edits are discarded.
        Me.Close()
    End Sub

    Private Sub BKCWMacro1_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Me.TopMost = True
        ' A missing key falls back to an empty box.
        Macrof1.Text = GetFromINI("FunctionKeyText", "FunctionKeyText1", "", String.Format("C:\BKHAMLOG\{0}-CW.ini", AllMod.strcallbk))
        TextBox1.Text = GetFromINI("FunctionKeyText", "FunctionKeyTextc1", "", String.Format("C:\BKHAMLOG\{0}-CW.ini", AllMod.strcallbk))
    End Sub

End Class
