''' <summary>
''' The contest's DX cluster window: its own connection (Winsock2) to the cluster FormDXclustbk names,
''' logged in as FormDXclustbk does; "DX de" spots are listed newest first, only those of the band in
''' TextBox4 (FormworkDXcontest copies its band there). frmDXspot sends through Winsock2 during a contest.
''' </summary>
Public Class FormDXcontestinfodxclaster
    Private ReadOnly spots As New DataTable

    Private Sub FormDXcontestinfodxclaster_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        For Each c In {"dxde", "freq", "dxstation", "comm", "utctime", "band"}
            spots.Columns.Add(c)
        Next
        DataGridView1.DataSource = spots.DefaultView
        TextBox4_TextChanged(sender, e)
        If CheckInternetConnection() Then
            Winsock2.RemoteServer = FormDXclustbk.THTH.Text
            Winsock2.RemotePort = FormDXclustbk.txtPort.Text
            Winsock2.Connect()
        End If
    End Sub

    Private Sub Winsock2_Connected(sender As Object, e As EventArgs) Handles Winsock2.Connected
        Winsock2.Send(If(Before(strcallbk, "_") = String.Empty, strcallbk, Before(strcallbk, "_")) + vbCrLf)
    End Sub

    ' The fixed columns of a spot line, as FormDXclustbk reads them: spotter 6-15, DX call 26-34, time 70-73.
    Private Sub Winsock2_DataArrival(sender As Object, e As Winsock2005DLL.WinsockDataArrivalEventArgs) Handles Winsock2.DataArrival
        Dim data As Object = Nothing
        Winsock2.Get(data)
        For Each l As String In CStr(data).Split({vbCr, vbLf}, StringSplitOptions.RemoveEmptyEntries)
            If l.StartsWith("DX de") AndAlso l.Length >= 74 Then
                Dim de As String = l.Substring(6, 10).Trim().Replace(":", String.Empty)
                Dim dx As String = l.Substring(26, 9).Trim()
                Dim f As Double = Val(Between(l, de, dx).Replace(":", String.Empty))
                Dim band As String = BandOf(f)
                Dim r As DataRow = spots.NewRow()
                r.ItemArray = {de, f.ToString(), dx, Between(l, dx, l.Substring(70, 4)).Trim(), l.Substring(70, 4), band}
                spots.Rows.InsertAt(r, 0)
            End If
        Next
    End Sub

    ' FormworkDXcontest may set the band before Load has made the columns.
    Private Sub TextBox4_TextChanged(sender As Object, e As EventArgs) Handles TextBox4.TextChanged
        If spots.Columns.Count > 0 Then spots.DefaultView.RowFilter = If(TextBox4.Text = String.Empty, String.Empty, "band = '" & TextBox4.Text.Replace("'", "''") & "'")
    End Sub

    Private Sub FormDXcontestinfodxclaster_FormClosing(sender As Object, e As FormClosingEventArgs) Handles MyBase.FormClosing
        Winsock2.Close()
    End Sub
End Class
