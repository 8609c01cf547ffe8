''' <summary>
''' Edits the two texts stored for CW function key 5 in a per-callsign INI file under C:\BKHAMLOG.
''' Load fills both boxes from that file; the save button writes them back and refreshes the shared
''' strFunctionKeyMsgc5 and strFunctionKeyMsgcf5 before closing, while the other button closes
''' without saving.
''' </summary>
Public Class BKCWMacro5

    Private Sub Macrob1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Macrob1.Click

        AddToINI("FunctionKeyText", "FunctionKeyText5", Macrof1.Text, "C:\BKHAMLOG\" & strcallbk & "-CW.ini")
        AddToINI("FunctionKeyText", "FunctionKeyTextc5", TextBox1.Text, "C:\BKHAMLOG\" & strcallbk & "-CW.ini")

        ' Reading back from the file after writing makes the shared variables hold exactly what
        ' the file now stores.
        strFunctionKeyMsgc5 = GetFromINI("FunctionKeyText", "FunctionKeyText5", "", "C:\BKHAMLOG\" & strcallbk & "-CW.ini")
        strFunctionKeyMsgcf5 = GetFromINI("FunctionKeyText", "FunctionKeyTextc5", "", "C:\BKHAMLOG\" & strcallbk & "-CW.ini")

        Me.Close()

    End Sub

    Private Sub Macro1b2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Macro1b2.Click

        Me.Close()

    End Sub

    Private Sub BKCWMacro5_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' Keeps this editor above the other windows while it is open.
        Me.TopMost = True
        Macrof1.Text = GetFromINI("FunctionKeyText", "FunctionKeyText5", "", "C:\BKHAMLOG\" & strcallbk & "-CW.ini")
        TextBox1.Text = GetFromINI("FunctionKeyText", "FunctionKeyTextc5", "", "C:\BKHAMLOG\" & strcallbk & "-CW.ini")
    End Sub
End Class
