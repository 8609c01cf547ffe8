''' <summary>
''' Shows and edits the two INI entries for function key 8, FunctionKeyText8 (in Macrof1) and
''' FunctionKeyTextc8 (in TextBox1), kept in C:\BKHAMLOG\&lt;strcallbk&gt;-CW.ini. Load fills the
''' boxes from the file; Macrob1 writes them back, reloads them into shared variables, then closes.
''' </summary>
Public Class BKCWMacro8

    Private Sub Macrob1_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles Macrob1.Click
        AllMod.AddToINI("FunctionKeyText", "FunctionKeyText8", Macrof1.Text, String.Format("C:\BKHAMLOG\{0}-CW.ini", strcallbk))
        AllMod.AddToINI("FunctionKeyText", "FunctionKeyTextc8", TextBox1.Text, String.Format("C:\BKHAMLOG\{0}-CW.ini", strcallbk))
        ' The names cross over: strFunctionKeyMsgc8 gets FunctionKeyText8, while
        ' strFunctionKeyMsgcf8 gets FunctionKeyTextc8.
        strFunctionKeyMsgc8 = AllMod.GetFromINI("FunctionKeyText", "FunctionKeyText8", String.Empty, String.Format("C:\BKHAMLOG\{0}-CW.ini", strcallbk))
        strFunctionKeyMsgcf8 = AllMod.GetFromINI("FunctionKeyText", "FunctionKeyTextc8", String.Empty, String.Format("C:\BKHAMLOG\{0}-CW.ini", strcallbk))

        Me.Close()
    End Sub

    Private Sub Macro1b2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Macro1b2.Click
        ' Closes without writing, so edits are discarded.
        Me.Close()
    End Sub

    Private Sub BKCWMacro8_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Me.TopMost = True
        Macrof1.Text = AllMod.GetFromINI("FunctionKeyText", "FunctionKeyText8", String.Empty, String.Format("C:\BKHAMLOG\{0}-CW.ini", strcallbk))
        TextBox1.Text = AllMod.GetFromINI("FunctionKeyText", "FunctionKeyTextc8", String.Empty, String.Format("C:\BKHAMLOG\{0}-CW.ini", strcallbk))
    End Sub

End Class
