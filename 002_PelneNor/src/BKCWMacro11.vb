''' <summary>
''' Edits the two texts stored for function key 11 in a CW INI file under C:\BKHAMLOG, named after
''' AllMod.strcallbk. Loading fills the boxes from that file; saving writes both boxes back, reloads
''' the shared AllMod strings, then closes.
''' </summary>
Public Class BKCWMacro11

    Private Sub Macrob1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Macrob1.Click
        'REPLACE INI FILE CURRENT MACRO WITH MACRO
        AllMod.AddToINI("FunctionKeyText", "FunctionKeyText11", Me.Macrof1.Text, String.Format("C:\BKHAMLOG\{0}-CW.ini", AllMod.strcallbk))
        AllMod.AddToINI("FunctionKeyText", "FunctionKeyTextc11", Me.TextBox1.Text, String.Format("C:\BKHAMLOG\{0}-CW.ini", AllMod.strcallbk))
        'READ  CURRENT FK MACRO
        AllMod.strFunctionKeyMsgc11 = AllMod.GetFromINI("FunctionKeyText", "FunctionKeyText11", String.Empty, String.Format("C:\BKHAMLOG\{0}-CW.ini", AllMod.strcallbk))
        AllMod.strFunctionKeyMsgcf11 = AllMod.GetFromINI("FunctionKeyText", "FunctionKeyTextc11", String.Empty, String.Format("C:\BKHAMLOG\{0}-CW.ini", AllMod.strcallbk))

        Me.Close()

    End Sub

    Private Sub Macro1b2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Macro1b2.Click
        Me.Close()
    End Sub

    Private Sub BKCWMacro11_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' Keeps this dialog above other windows while the macro is edited.
        Me.TopMost = True

        'READ CURRENT FK MACRO

        Me.Macrof1.Text = AllMod.GetFromINI("FunctionKeyText", "FunctionKeyText11", String.Empty, String.Format("C:\BKHAMLOG\{0}-CW.ini", AllMod.strcallbk))
        ' Empty boxes appear when either key is missing.
        Me.TextBox1.Text = AllMod.GetFromINI("FunctionKeyText", "FunctionKeyTextc11", String.Empty, String.Format("C:\BKHAMLOG\{0}-CW.ini", AllMod.strcallbk))
    End Sub

End Class
