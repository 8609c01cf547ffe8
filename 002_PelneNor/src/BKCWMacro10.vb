''' <summary>
''' Edits the tenth CW function-key macro: loading fills Macrof1 and TextBox1 from a per-callsign
''' INI file, and Macrob1 saves both keys, reloads them into shared strings and closes.
''' </summary>
Public Class BKCWMacro10

    Private Sub Macrob1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Macrob1.Click

        AddToINI("FunctionKeyText", "FunctionKeyText10", Macrof1.Text, "C:\BKHAMLOG\" & strcallbk & "-CW.ini")
        AddToINI("FunctionKeyText", "FunctionKeyTextc10", TextBox1.Text, "C:\BKHAMLOG\" & strcallbk & "-CW.ini")

        ' Reading the values back right after writing leaves the shared strings holding exactly
        ' what the INI file now stores.
        strFunctionKeyMsgc10 = GetFromINI("FunctionKeyText", "FunctionKeyText10", String.Empty, "C:\BKHAMLOG\" & strcallbk & "-CW.ini")
        strFunctionKeyMsgcf10 = GetFromINI("FunctionKeyText", "FunctionKeyTextc10", String.Empty, "C:\BKHAMLOG\" & strcallbk & "-CW.ini")

        Me.Close()

    End Sub

    Private Sub Macro1b2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Macro1b2.Click

        ' Closes without writing anything, so edits are discarded.
        Me.Close()

    End Sub
    Private Sub BKCWMacro10_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' Keeps this editor above other windows while open.
        Me.TopMost = True
        ' The path includes strcallbk, so each callsign keeps its own CW macro file.
        Macrof1.Text = GetFromINI("FunctionKeyText", "FunctionKeyText10", String.Empty, "C:\BKHAMLOG\" & strcallbk & "-CW.ini")
        TextBox1.Text = GetFromINI("FunctionKeyText", "FunctionKeyTextc10", String.Empty, "C:\BKHAMLOG\" & strcallbk & "-CW.ini")

    End Sub
End Class
