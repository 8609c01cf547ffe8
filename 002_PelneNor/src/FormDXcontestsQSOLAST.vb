' Lets the operator correct or delete contest contacts already stored in the per-contest SQLite
' log. Double-clicking a grid row copies its columns into the edit fields and shows Command7 and
' Command8. Command8 writes the fields back to DBqsos by id. Command7 goes through the Bg4 worker,
' which marshals CheckstatusDO back onto the UI thread to confirm and delete the row. After either
' change, FormworkDXcontest.Bg6 is started if it is idle, and the window's position and size are
' saved in My.Settings on close and restored on load.
Imports System.Data.SQLite
Public Class FormDXcontestsQSOLAST
    ''' <summary>
    ''' Value written to the MHZ column. A double-click sets it to the band text, Command8 replaces
    ''' it with kHz for the six listed bands, and the 160M selection handler sets it to "1.8".
    ''' </summary>
    Dim dedtmode As String
    ''' <summary>
    ''' Used with Me.Invoke so that CheckstatusDO, with its message box and control access, runs on
    ''' the UI thread instead of the Bg4 worker thread.
    ''' </summary>
    Private Delegate Sub checkstatusDelDO()
    ''' <summary>
    ''' Read once when the form is constructed. It serves both as the contestnyear key in Getscore
    ''' and as the middle of the log file name, as in "DB" &amp; bklogcontest &amp; ".s3db".
    ''' </summary>
    Dim ReadOnly bklogcontest As String = (AllMod.GetFromINI("FunctionKeyText", "FunctionKeyText1", String.Empty, "C:\BKHAMLOG\contest\" & strcallbk & "\Do_Not_Use_Or_Erase.ini"))
    Dim ReadOnly contestnx As String
    ''' <summary>
    ''' Holds the last non-null score as text. Getscore returns it through CInt, so it yields 0
    ''' until a score has been read.
    ''' </summary>
    Dim rrr6 As String
    Private Sub FormDXcontestsQSOLAST_FormClosing(sender As Object, e As FormClosingEventArgs) Handles Me.FormClosing
        '//SAVE
        My.Settings.QSOLASTX = CStr(Me.Location.X)
        My.Settings.QSOLASTY = CStr(Me.Location.Y)
        My.Settings.QSOLASTWidth = CStr(Me.Size.Width)
        My.Settings.QSOLASTHeight = CStr(Me.Size.Height)
        My.Settings.Save()
    End Sub

    Private Sub FormDXcontestsQSOLAST_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        '/LOAD
        Dim x As String = My.Settings.QSOLASTX
        Dim y As String = My.Settings.QSOLASTY
        ' CInt raises InvalidCastException if a saved setting is not numeric, which stops the rest
        ' of Load, including filling the band list.
        Me.Location = New Point(CInt(x), CInt(y))
        Me.Size = New Size(CInt(My.Settings.QSOLASTWidth), CInt(My.Settings.QSOLASTHeight))

        ' Same six bands that Command8 translates to kHz.
        Bands2.Items.Add("160M")
        Bands2.Items.Add("80M")
        Bands2.Items.Add("40M")
        Bands2.Items.Add("20M")
        Bands2.Items.Add("15M")
        Bands2.Items.Add("10M")
    End Sub

    Private Sub TextBox2_TextChanged(sender As Object, e As EventArgs) Handles TextBox2.TextChanged
        ' Searches start at the third character. For example, "SP1" runs a query matching Callsign
        ' like 'SP1%'.
        If TextBox2.TextLength > 2 Then
            Dim ConnLog = GetConLogData()
            Dim sqlcall As String = ("select Callsign from MASTER Where Callsign like @callsign")
            Dim da = New SQLiteDataAdapter(sqlcall, ConnLog)
            ' The trailing % makes this a prefix match, and the typed text travels as a parameter
            ' rather than inside the SQL.
            da.SelectCommand.Parameters.AddWithValue("@callsign", TextBox2.Text & "%")
            Dim ds As New DataSet()
            da.Fill(ds, "MASTER")
            With Me.ListBox3
                Me.ListBox3.DataSource = ds.Tables(0)
                Me.ListBox3.DisplayMember = "Callsign"
            End With
        End If
    End Sub
    Private Function Getscore() As Integer
        ' The score comes from the shared DBDXContest.s3db, not from the per-contest DB file used
        ' by the edit and delete paths.
        Using scoreconn = New SQLiteConnection("Data Source= C:\BKHAMLOG\contest\" & strcallbk & "\DBDXContest.s3db")
            Dim sqlcom As New SQLiteCommand("SELECT score FROM DBSetting WHERE contestnyear=@contestnyear", scoreconn)
            sqlcom.Parameters.AddWithValue("@contestnyear", bklogcontest)
            If scoreconn.State <> ConnectionState.Open Then
                scoreconn.Open()
            End If
            Dim result = sqlcom.ExecuteScalar
            ' A null score leaves rrr6 unchanged, so the previous value, or 0, is returned.
            If IsDBNull(result) Then
            Else
                rrr6 = Convert.ToInt32(sqlcom.ExecuteScalar)
            End If

            Return CInt(rrr6)
        End Using
    End Function
    Private Sub CheckstatusDO()
        ' With no row loaded there is nothing to delete, so the user is not prompted.
        If CallSign.Text = String.Empty Then Exit Sub
        Dim intResponse As String
        intResponse = MsgBox("Are you sure to delete this data? ", vbYesNo + vbInformation, "Warning")
        If intResponse = vbNo Then Exit Sub
        Using qqq As New SQLiteConnection
        qqq.ConnectionString = "Data Source= C:\BKHAMLOG\contest\" & strcallbk & "\DB" & bklogcontest & ".s3db"
        If qqq.State <> ConnectionState.Open Then qqq.Open()
        Dim createCommand As SQLiteCommand
        createCommand = qqq.CreateCommand
        createCommand.CommandText = "DELETE FROM DBqsos where id=@id"
        ' The id comes from the qsoid field, which only the grid double-click fills.
        createCommand.Parameters.AddWithValue("@id", qsoid.Text)
        createCommand.ExecuteNonQuery()
        ' A refresh is requested only when Bg6 is idle. If it is already running, no second run is
        ' queued.
        If Not FormworkDXcontest.Bg6.IsBusy Then
            FormworkDXcontest.Bg6.RunWorkerAsync()
        End If
        qqq.Close()
        End Using


        ' Clears the edit fields and hides both buttons, so another row must be double-clicked
        ' before the next edit or delete.
        CallSign.Text = String.Empty
        qsoDate.Text = String.Empty
        UTC.Text = String.Empty
        Bands2.Text = String.Empty
        Modes.Text = String.Empty
        Sent_Exchange.Text = String.Empty
        Rcvd_Exchange.Text = String.Empty
        Command7.Visible = False
        Command8.Visible = False

        Exit Sub

    End Sub

    ''' <summary>
    ''' Applies only to 160M. For every mode listed, RST is set in the main form to 599, or 59 for
    ''' USB, and dedtmode to "1.8". PSK is additionally renamed PSK63, and the form switches from
    ''' Formrtty to BKPSKRTTY.
    ''' </summary>
    Private Sub Bands2_SelectedIndexChanged(sender As Object, e As EventArgs)
        If Bands2.Text = "160M" And Modes.Text = "CW" Then
            FormworkDXcontest.rst_sent.Text = "599"
            FormworkDXcontest.rst_rcvd.Text = "599"
            dedtmode = "1.8"
        ElseIf Bands2.Text = "160M" And Modes.Text = "USB" Then
            FormworkDXcontest.rst_sent.Text = "59"
            FormworkDXcontest.rst_rcvd.Text = "59"
            dedtmode = "1.8"
        ElseIf Bands2.Text = "160M" And Modes.Text = "RTTY" Then
            FormworkDXcontest.rst_sent.Text = "599"
            FormworkDXcontest.rst_rcvd.Text = "599"
            dedtmode = "1.8"

        ElseIf Bands2.Text = "160M" And Modes.Text = "PSK" Then
            FormworkDXcontest.rst_sent.Text = "599"
            FormworkDXcontest.rst_rcvd.Text = "599"
            Modes.Text = "PSK63"
            dedtmode = "1.8"
            BKPSKRTTY.Show()
            Formrtty.Close()

        End If
    End Sub

    Private Sub LinkLabel1_LinkClicked(sender As Object, e As LinkLabelLinkClickedEventArgs)
        Command7.Visible = False
        Command8.Visible = False
    End Sub

    Private Sub LinkLabel2_LinkClicked(sender As Object, e As LinkLabelLinkClickedEventArgs) Handles LinkLabel2.LinkClicked
        CallSign.Text = String.Empty
        qsoDate.Text = String.Empty
        UTC.Text = String.Empty
        Bands2.Text = String.Empty
        Modes.Text = String.Empty
        Sent_Exchange.Text = String.Empty
        Rcvd_Exchange.Text = String.Empty
    End Sub

    ''' <summary>
    ''' The worker does no work of its own. Invoke blocks it until CheckstatusDO has finished on the
    ''' UI thread, so Bg4 stays busy during the confirmation and delete.
    ''' </summary>
    Private Sub Bg4_DoWork(sender As Object, e As System.ComponentModel.DoWorkEventArgs) Handles Bg4.DoWork
        Me.Invoke(New checkstatusDelDO(AddressOf CheckstatusDO))
    End Sub

    Private Sub DataGridView1_CellContentClick(sender As Object, e As DataGridViewCellEventArgs) Handles DataGridView1.CellContentClick

    End Sub

    Private Sub DataGridView1_CellContentDoubleClick(sender As Object, e As DataGridViewCellEventArgs) Handles DataGridView1.CellContentDoubleClick
        ' A header double-click gives RowIndex -1 and is ignored.
        If e.RowIndex < 0 Then Exit Sub
        Command7.Visible = True
        Command8.Visible = True

        ' Assumes the grid columns are ordered id, call, date, UTC, band, mode, sent, received.
        qsoid.Text = DataGridView1.Item(0, e.RowIndex).Value.ToString
        CallSign.Text = DataGridView1.Item(1, e.RowIndex).Value.ToString
        qsoDate.Text = DataGridView1.Item(2, e.RowIndex).Value.ToString
        UTC.Text = DataGridView1.Item(3, e.RowIndex).Value.ToString
        Bands2.Text = DataGridView1.Item(4, e.RowIndex).Value.ToString
        Modes.Text = DataGridView1.Item(5, e.RowIndex).Value.ToString
        Sent_Exchange.Text = DataGridView1.Item(6, e.RowIndex).Value.ToString
        Rcvd_Exchange.Text = DataGridView1.Item(7, e.RowIndex).Value.ToString
        ' Provisional MHZ value; Command8 overwrites it only when the band is one of the six
        ' listed.
        dedtmode = DataGridView1.Item(4, e.RowIndex).Value.ToString

    End Sub

    Private Sub Command8_Click(sender As Object, e As EventArgs) Handles Command8.Click

        ' Without a loaded callsign the update is skipped, because the id would refer to no
        ' selected row.
        If CallSign.Text = String.Empty Then Exit Sub
        ' Band text maps to the kHz value stored in MHZ, e.g. "40M" gives "7000". Any other text
        ' leaves dedtmode as the double-click set it, which is the band text itself.
        If Bands2.Text = "160M" Then
            dedtmode = "1800"
            Bands2.Text = "160M"
        ElseIf Bands2.Text = "80M" Then
            Bands2.Text = "80M"
            dedtmode = "3500"
        ElseIf Bands2.Text = "40M" Then
            Bands2.Text = "40M"
            dedtmode = "7000"
        ElseIf Bands2.Text = "20M" Then
            Bands2.Text = "20M"
            dedtmode = "14000"
        ElseIf Bands2.Text = "15M" Then
            Bands2.Text = "15M"
            dedtmode = "21000"
        ElseIf Bands2.Text = "10M" Then
            Bands2.Text = "10M"
            dedtmode = "28000"
        End If
        '-----------------------------------
        Using sqlcom = New SQLiteConnection
            ' Same database file as the delete path, chosen by bklogcontest.
            sqlcom.ConnectionString = "Data Source= C:\BKHAMLOG\contest\" & strcallbk & "\DB" & bklogcontest & ".s3db"
            If sqlcom.State <> ConnectionState.Open Then
                sqlcom.Open()
            End If
            Dim createCommand = sqlcom.CreateCommand
            ' Every column, including the id in the WHERE clause, is bound as a fixed-length ANSI
            ' string parameter, so nothing is built into the SQL text.
            createCommand.CommandText = ("update DBqsos set CALLop=@CALLop,qso_date=@qso_date  ,UTC=@UTC  ,MHZ=@MHZ ,Band=@Band ,MODE=@MODE  ,sent_number=@sent_number ,rcvd_number=@rcvd_number  where id=@id")
            createCommand.Parameters.Add("@CALLop", System.Data.DbType.AnsiStringFixedLength).Value = CallSign.Text
            createCommand.Parameters.Add("@qso_date", System.Data.DbType.AnsiStringFixedLength).Value = qsoDate.Text
            createCommand.Parameters.Add("@UTC", System.Data.DbType.AnsiStringFixedLength).Value = UTC.Text
            createCommand.Parameters.Add("@Band", System.Data.DbType.AnsiStringFixedLength).Value = Bands2.Text
            createCommand.Parameters.Add("@MHZ", System.Data.DbType.AnsiStringFixedLength).Value = dedtmode
            createCommand.Parameters.Add("@MODE", System.Data.DbType.AnsiStringFixedLength).Value = Modes.Text

            createCommand.Parameters.Add("@sent_number", System.Data.DbType.AnsiStringFixedLength).Value = Sent_Exchange.Text
            createCommand.Parameters.Add("@rcvd_number", System.Data.DbType.AnsiStringFixedLength).Value = Rcvd_Exchange.Text

            createCommand.Parameters.Add("@id", System.Data.DbType.AnsiStringFixedLength).Value = qsoid.Text
            createCommand.ExecuteNonQuery()
            sqlcom.Close()
        End Using
        ' The main-form refresh starts only when Bg6 is idle, as in the delete path.
        If Not FormworkDXcontest.Bg6.IsBusy Then
            FormworkDXcontest.Bg6.RunWorkerAsync()
        End If
        ' Called in this order on the main form after the row has been rewritten.
        FormworkDXcontest.Button1k()
        FormworkDXcontest.Button5k()
        FormworkDXcontest.Button6k()
        FormworkDXcontest.Button7k()
        FormworkDXcontest.Button8k()
        FormworkDXcontest.Button9k()
        FormworkDXcontest.Button10k()

        ' Resetting and hiding the buttons prevents a second Command8 click from re-sending empty
        ' fields against the same id.
        CallSign.Text = String.Empty
        qsoDate.Text = String.Empty
        UTC.Text = String.Empty
        Bands2.Text = String.Empty
        Modes.Text = String.Empty
        Sent_Exchange.Text = String.Empty
        Rcvd_Exchange.Text = String.Empty
        Command7.Visible = False
        Command8.Visible = False

    End Sub

    Private Sub Command7_Click(sender As Object, e As EventArgs) Handles Command7.Click
        ' A click while Bg4 is still running, for example while the confirmation box is open, is
        ' ignored.
        If Not Bg4.IsBusy Then
            Bg4.RunWorkerAsync()
        End If
    End Sub

    Private Sub CallSign_TextChanged(sender As Object, e As EventArgs) Handles CallSign.TextChanged

    End Sub

End Class
