Imports System.Data.SQLite
Imports System.IO.Ports
''' <summary>
''' CW sender: F1–F12 send the macros BKCWMacro1..12 edit (Ctrl+F1–F12 the second text of each), with the
''' placeholders expanded, as text to the keyer on the station's winkport. Right-click a key to edit its macro.
''' </summary>
Public Class BKCWSEND
    Dim dxcontestx As String
    Dim OPQTH As String
    Dim OPName As String
    Dim keyer As IO.Stream

    Private Sub BKCWSEND_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        KeyPreview = True
        Dim ini = String.Format("C:\BKHAMLOG\{0}-CW.ini", strcallbk)
        For n = 1 To 12
            GetType(AllMod).GetField("strFunctionKeyMsgc" & n).SetValue(Nothing, GetFromINI("FunctionKeyText", "FunctionKeyText" & n, "", ini))
            GetType(AllMod).GetField("strFunctionKeyMsgcf" & n).SetValue(Nothing, GetFromINI("FunctionKeyText", "FunctionKeyTextc" & n, "", ini))
            Dim b As New Button With {.Text = "F" & n, .Tag = n, .Width = 44}
            AddHandler b.MouseUp, AddressOf Key_MouseUp
            FlowLayoutPanel1.Controls.Add(b)
        Next
        Try
            Dim port As String = Nothing
            Using con = GetConinfo(), cmd As New SQLiteCommand(String.Format("SELECT * FROM ""info{0}"" ORDER BY id", strcallbk.Replace("""", """""")), con)
                con.Open()
                Dim r = cmd.ExecuteReader()
                While r.Read()
                    OPQTH = r("OPQTH").ToString()
                    OPName = r("OPName").ToString()
                    dxcontestx = r("dxcontest").ToString()
                    port = r("winkport").ToString()
                End While
            End Using
            ' A WinKeyer: 1200 baud 8N2, host mode opened with 00 02; then each text byte is keyed. Mono's Open
            ' sets the DTR line, which a pseudo-terminal lacks: such a port is written as a file.
            If port = "" Then Exit Sub
            Dim sp As New SerialPort(port, 1200, Parity.None, 8, StopBits.Two)
            Try
                sp.Open()
                keyer = sp.BaseStream
            Catch ex As IO.IOException
                keyer = New IO.FileStream(port, IO.FileMode.Open, IO.FileAccess.Write)
            End Try
            keyer.Write({0, 2}, 0, 2)
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub

    Private Sub Key_MouseUp(sender As Object, e As MouseEventArgs)
        If e.Button = MouseButtons.Right Then
            CType(CallByName(My.Forms, "BKCWMacro" & sender.Tag, CallType.Get), Form).Show()
        Else
            SendKey(sender.Tag, ModifierKeys = Keys.Control)
        End If
    End Sub

    Private Sub BKCWSEND_KeyDown(sender As Object, e As KeyEventArgs) Handles Me.KeyDown
        If e.KeyCode >= Keys.F1 AndAlso e.KeyCode <= Keys.F12 Then
            SendKey(e.KeyCode - Keys.F1 + 1, e.Control)
            e.Handled = True
        End If
    End Sub

    Private Sub SendKey(n As Integer, ctrl As Boolean)
        Dim msg = CStr(GetType(AllMod).GetField(If(ctrl, "strFunctionKeyMsgcf", "strFunctionKeyMsgc") & n).GetValue(Nothing))
        ' Placeholders as in the macro editors: ! my call, # my QTH, % my name, $ his call, * his name,
        ' @ the contest exchange sent.
        Dim sent As New System.Text.StringBuilder
        For Each c As Char In Trim(msg)
            Select Case c
                Case "!"c
                    sent.Append(Trim(strcallbk))
                Case "#"c
                    sent.Append(Trim(OPQTH))
                Case "%"c
                    sent.Append(Trim(OPName))
                Case "$"c
                    sent.Append(Trim(If(dxcontestx = "yes", My.Forms.FormworkDXcontest.callss.Text, My.Forms.Formwork.calls.Text)))
                Case "*"c
                    sent.Append(Trim(My.Forms.Formwork.Lfullname.Text))
                Case "@"c
                    sent.Append(Trim(My.Forms.FormworkDXcontest.Exchange_s.Text))
                Case Else
                    sent.Append(c)
            End Select
        Next
        Try
            Dim b = System.Text.Encoding.ASCII.GetBytes(sent.ToString().ToUpperInvariant())
            keyer?.Write(b, 0, b.Length)
            keyer?.Flush()
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub

    Private Sub BKCWSEND_FormClosed(sender As Object, e As FormClosedEventArgs) Handles Me.FormClosed
        If keyer IsNot Nothing Then keyer.Close()
    End Sub
End Class
