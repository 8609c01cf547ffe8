''' <summary>
''' Edits the two values stored under keys FunctionKeyText7 and FunctionKeyTextc7 in a per-callsign
''' INI file under C:\BKHAMLOG. Load fills both text boxes from that file, and Macrob1 writes them
''' back, refreshes the shared variables and closes, while Macro1b2 closes without saving.
''' </summary>
Public Class BKCWMacro7

    Private Sub Macrob1_Click(ByVal sender As Object, ByVal e As EventArgs) Handles Macrob1.Click
        AddToINI("FunctionKeyText", "FunctionKeyText7", Macrof1.Text, String.Format("C:\BKHAMLOG\{0}-CW.ini", strcallbk))
        AddToINI("FunctionKeyText", "FunctionKeyTextc7", TextBox1.Text, String.Format("C:\BKHAMLOG\{0}-CW.ini", strcallbk))
        ' The shared variables are read back from the file after writing, not copied from the text
        ' boxes, so they hold whatever GetFromINI returns for the saved keys.
        strFunctionKeyMsgc7 = GetFromINI("FunctionKeyText", "FunctionKeyText7", String.Empty, String.Format("C:\BKHAMLOG\{0}-CW.ini", strcallbk))
        strFunctionKeyMsgcf7 = GetFromINI("FunctionKeyText", "FunctionKeyTextc7", String.Empty, String.Format("C:\BKHAMLOG\{0}-CW.ini", strcallbk))
        Me.Close()
    End Sub

    Private Sub Macro1b2_Click(ByVal sender As Object, ByVal e As EventArgs) Handles Macro1b2.Click
        Me.Close()
    End Sub

    Private Sub BKCWMacro7_Load(ByVal sender As Object, ByVal e As EventArgs) Handles MyBase.Load
        Me.TopMost = True
        Macrof1.Text = GetFromINI("FunctionKeyText", "FunctionKeyText7", String.Empty, String.Format("C:\BKHAMLOG\{0}-CW.ini", strcallbk))
        TextBox1.Text = GetFromINI("FunctionKeyText", "FunctionKeyTextc7", String.Empty, String.Format("C:\BKHAMLOG\{0}-CW.ini", strcallbk))
    End Sub
End Class
