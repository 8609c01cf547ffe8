''' <summary>
''' Edits the second CW function-key macro and its companion text, both kept in a per-callsign INI
''' file under C:\BKHAMLOG named from AllMod.strcallbk. Loading fills the two boxes from that file;
''' saving writes both back, rereads them into shared variables, then closes.
''' </summary>
Public Class BKCWMacro2
    Private Sub Macrob1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Macrob1.Click
        AddToINI("FunctionKeyText", "FunctionKeyText2", Me.Macrof1.Text, System.String.Format("C:\BKHAMLOG\{0}-CW.ini", AllMod.strcallbk))
        AddToINI("FunctionKeyText", "FunctionKeyTextc2", Me.TextBox1.Text, System.String.Format("C:\BKHAMLOG\{0}-CW.ini", AllMod.strcallbk))
        ' Reading back after writing leaves the shared variables matching the file; key
        ' FunctionKeyText2 feeds strFunctionKeyMsgc2, FunctionKeyTextc2 feeds
        ' strFunctionKeyMsgcf2.
        strFunctionKeyMsgc2 = GetFromINI("FunctionKeyText", "FunctionKeyText2", System.String.Empty, System.String.Format("C:\BKHAMLOG\{0}-CW.ini", AllMod.strcallbk))
        strFunctionKeyMsgcf2 = GetFromINI("FunctionKeyText", "FunctionKeyTextc2", System.String.Empty, System.String.Format("C:\BKHAMLOG\{0}-CW.ini", AllMod.strcallbk))
        Me.Close()
    End Sub

    Private Sub Macro1b2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Macro1b2.Click
        ' Closes without writing, discarding any edits.
        Me.Close()
    End Sub

    Private Sub BKCWMacro2_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Me.TopMost = True
        ' A missing key yields the empty-string default, so boxes start blank.
        Me.Macrof1.Text = GetFromINI("FunctionKeyText", "FunctionKeyText2", System.String.Empty, System.String.Format("C:\BKHAMLOG\{0}-CW.ini", AllMod.strcallbk))
        Me.TextBox1.Text = GetFromINI("FunctionKeyText", "FunctionKeyTextc2", System.String.Empty, System.String.Format("C:\BKHAMLOG\{0}-CW.ini", AllMod.strcallbk))
    End Sub
End Class
