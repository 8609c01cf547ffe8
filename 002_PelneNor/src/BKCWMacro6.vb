''' <summary>
''' Edits the two stored texts for CW function key 6 in a per-callsign INI file: loading fills both
''' boxes from the file, and the save button writes them back and refreshes two shared message
''' strings from the file.
''' </summary>
Public Class BKCWMacro6
    Private Sub Macrob1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Macrob1.Click
        Call AddToINI("FunctionKeyText", "FunctionKeyText6", Macrof1.Text, "C:\BKHAMLOG\" & strcallbk & "-CW.ini")
        Call AddToINI("FunctionKeyText", "FunctionKeyTextc6", TextBox1.Text, "C:\BKHAMLOG\" & strcallbk & "-CW.ini")

        ' Reading back after writing makes the shared strings match exactly what the file now
        ' holds.
        strFunctionKeyMsgc6 = GetFromINI("FunctionKeyText", "FunctionKeyText6", String.Empty, "C:\BKHAMLOG\" & strcallbk & "-CW.ini")
        strFunctionKeyMsgcf6 = GetFromINI("FunctionKeyText", "FunctionKeyTextc6", String.Empty, "C:\BKHAMLOG\" & strcallbk & "-CW.ini")

        Me.Close()
    End Sub

    Private Sub Macro1b2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Macro1b2.Click
        ' Closes without writing, so any edits are discarded.
        Me.Close()
    End Sub


    Private Sub BKCWMacro6_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' Keeps this editor above other windows while open.
        Me.TopMost = True

        Macrof1.Text = GetFromINI("FunctionKeyText", "FunctionKeyText6", String.Empty, "C:\BKHAMLOG\" & strcallbk & "-CW.ini")
        TextBox1.Text = GetFromINI("FunctionKeyText", "FunctionKeyTextc6", String.Empty, "C:\BKHAMLOG\" & strcallbk & "-CW.ini")
    End Sub
End Class
