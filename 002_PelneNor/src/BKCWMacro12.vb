''' <summary>
''' Edits two text values for function key 12 in a CW INI file named from AllMod.strcallbk under
''' C:\BKHAMLOG. Loading fills Macrof1 and TextBox1 from that file. The first button writes both
''' values back, reloads them into shared AllMod strings and closes. The second button closes
''' without saving.
''' </summary>
Public Class BKCWMacro12

    Private Sub Macrob1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Macrob1.Click
        AllMod.AddToINI("FunctionKeyText", "FunctionKeyText12", Macrof1.Text, String.Format("C:\BKHAMLOG\{0}-CW.ini", AllMod.strcallbk))
        AllMod.AddToINI("FunctionKeyText", "FunctionKeyTextc12", TextBox1.Text, String.Format("C:\BKHAMLOG\{0}-CW.ini", AllMod.strcallbk))
        ' The shared strings are read back from the file just written, so they match the file's
        ' contents rather than the box text directly.
        AllMod.strFunctionKeyMsgc12 = AllMod.GetFromINI("FunctionKeyText", "FunctionKeyText12", String.Empty, String.Format("C:\BKHAMLOG\{0}-CW.ini", AllMod.strcallbk))
        AllMod.strFunctionKeyMsgcf12 = AllMod.GetFromINI("FunctionKeyText", "FunctionKeyTextc12", String.Empty, String.Format("C:\BKHAMLOG\{0}-CW.ini", AllMod.strcallbk))
        Me.Close()
    End Sub

    Private Sub Macro1b2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Macro1b2.Click
        ' Closing here writes nothing, so any edits in the boxes are discarded.
        Me.Close()
    End Sub

    Private Sub BKCWMacro12_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Me.TopMost = True
        Macrof1.Text = AllMod.GetFromINI("FunctionKeyText", "FunctionKeyText12", String.Empty, String.Format("C:\BKHAMLOG\{0}-CW.ini", AllMod.strcallbk))
        TextBox1.Text = AllMod.GetFromINI("FunctionKeyText", "FunctionKeyTextc12", String.Empty, String.Format("C:\BKHAMLOG\{0}-CW.ini", AllMod.strcallbk))
    End Sub
End Class
