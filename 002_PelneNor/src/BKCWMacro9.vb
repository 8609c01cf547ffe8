''' <summary>
''' Dialog that edits the ninth function-key text pair in the CW ini file named from strcallbk under
''' C:\BKHAMLOG; loading fills both boxes from that file, saving writes them back, reloads shared
''' variables, then closes.
''' </summary>
Public Class BKCWMacro9

    Private Sub Macrob1_Click(sender As System.Object, e As System.EventArgs) Handles Macrob1.Click
        Call AddToINI("FunctionKeyText", "FunctionKeyText9", Macrof1.Text, String.Format("C:\BKHAMLOG\{0}-CW.ini", strcallbk))
        Call AddToINI("FunctionKeyText", "FunctionKeyTextc9", TextBox1.Text, String.Format("C:\BKHAMLOG\{0}-CW.ini", strcallbk))
        ' The shared variables are re-read from the file rather than copied from the boxes, so
        ' they hold what GetFromINI returns.
        strFunctionKeyMsgc9 = GetFromINI("FunctionKeyText", "FunctionKeyText9", String.Empty, String.Format("C:\BKHAMLOG\{0}-CW.ini", strcallbk))
        strFunctionKeyMsgcf9 = GetFromINI("FunctionKeyText", "FunctionKeyTextc9", String.Empty, String.Format("C:\BKHAMLOG\{0}-CW.ini", strcallbk))
        Me.Close()
    End Sub

    ''' <summary>
    ''' Closes without writing, discarding edits.
    ''' </summary>
    Private Sub Macro1b2_Click(sender As System.Object, e As System.EventArgs) Handles Macro1b2.Click
        Me.Close()
    End Sub

    Private Sub BKCWMacro9_Load(sender As System.Object, e As System.EventArgs) Handles MyBase.Load
        Me.TopMost = True
        Me.Macrof1.Text = GetFromINI("FunctionKeyText", "FunctionKeyText9", String.Empty, String.Format("C:\BKHAMLOG\{0}-CW.ini", strcallbk))
        Me.TextBox1.Text = GetFromINI("FunctionKeyText", "FunctionKeyTextc9", String.Empty, String.Format("C:\BKHAMLOG\{0}-CW.ini", strcallbk))
    End Sub
End Class
