''' <summary>
''' Edits the two texts for function key 4, kept in section FunctionKeyText of a per-callsign CW ini
''' file under C:\BKHAMLOG. Loading fills both boxes from that file; saving writes them back, copies
''' the stored values into shared AllMod fields and closes, while the other button closes without
''' saving.
''' </summary>
Public Class BKCWMacro4

    Private Sub Macrob1_Click(sender As Object, e As EventArgs) Handles Macrob1.Click

        ' The path is rebuilt from AllMod.strcallbk on every call, so callsign X gives
        ' C:\BKHAMLOG\X-CW.ini.
        AllMod.AddToINI("FunctionKeyText", "FunctionKeyText4", Macrof1.Text, String.Format("C:\BKHAMLOG\{0}-CW.ini", AllMod.strcallbk))
        AllMod.AddToINI("FunctionKeyText", "FunctionKeyTextc4", TextBox1.Text, String.Format("C:\BKHAMLOG\{0}-CW.ini", AllMod.strcallbk))

        ' Reading back after writing makes the shared fields match the file: Macrof1's text ends
        ' up in strFunctionKeyMsgc4, TextBox1's in strFunctionKeyMsgcf4.
        AllMod.strFunctionKeyMsgc4 = AllMod.GetFromINI("FunctionKeyText", "FunctionKeyText4", String.Empty, String.Format("C:\BKHAMLOG\{0}-CW.ini", AllMod.strcallbk))
        AllMod.strFunctionKeyMsgcf4 = AllMod.GetFromINI("FunctionKeyText", "FunctionKeyTextc4", String.Empty, String.Format("C:\BKHAMLOG\{0}-CW.ini", AllMod.strcallbk))
        Me.Close()
    End Sub

    Private Sub Macro1b2_Click(sender As Object, e As EventArgs) Handles Macro1b2.Click

        ' Nothing is written, so edits are discarded.
        Me.Close()

    End Sub

    Private Sub BKCWMacro4_Load(sender As Object, e As EventArgs) Handles MyBase.Load

        Me.TopMost = True
        ' A missing key loads as empty text.
        Macrof1.Text = AllMod.GetFromINI("FunctionKeyText", "FunctionKeyText4", String.Empty, String.Format("C:\BKHAMLOG\{0}-CW.ini", AllMod.strcallbk))
        TextBox1.Text = AllMod.GetFromINI("FunctionKeyText", "FunctionKeyTextc4", String.Empty, String.Format("C:\BKHAMLOG\{0}-CW.ini", AllMod.strcallbk))


    End Sub
End Class
