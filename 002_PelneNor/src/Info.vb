' Shows, edits and deletes one logged contact row in the SQLite table named DB followed by
' strcallbk. Load reads three columns by Qso_id into text boxes. It then turns each of the six Y/N
' status boxes into one checked box of a pair, and the paired CheckedChanged handlers clear the
' partner when a box is checked. Edit turns the pairs back into Y, N or an empty string, strips
' separators from the date and time, and rewrites every listed column of that row from the boxes.
' Remove deletes the row after the user confirms. After either write, Formwork.Bg10 is started if
' it is not busy, and the window closes.
Imports System.Data.SQLite
Imports System.Text.RegularExpressions
''' <summary>
''' Edit window for one logged contact. The caller fills the text boxes, including the hidden ones,
''' before the form is shown, and Load reads the columns the caller's list lacks from the row; Edit
''' and Remove act on the row whose Qso_id is in the hidden Qso_id box.
''' </summary>
Public Class Info
    Private ReadOnly R As New ResizeControls

    Private Sub FormMain_HandleCreated(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.HandleCreated
        R.Container = Me
    End Sub

    Private Sub FormMain_Resize(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Resize
        R.ad()
    End Sub

    Private Sub Info_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        ' A table name cannot be a SQL parameter, so strcallbk is formatted into the statement
        ' while the id is bound as @Qso_id. Only station_callsign, bk_qsl_sent and Continent are
        ' read here; every other box keeps what the caller put in it.
        Using c As SQLiteConnection = Getdbcall(), cmd As New SQLiteCommand(String.Format("SELECT station_callsign, bk_qsl_sent, Continent FROM DB{0} WHERE Qso_id=@Qso_id", strcallbk), c)
            cmd.Parameters.AddWithValue("@Qso_id", Qso_id.Text)
            c.Open()
            Using r As SQLiteDataReader = cmd.ExecuteReader()
                ' With no matching row the three boxes keep the caller's values; a NULL column
                ' comes back as DBNull, whose ToString is an empty string.
                If r.Read() Then
                    station_callsign.Text = r(0).ToString() : bk_qsl_sent.Text = r(1).ToString() : Continent.Text = r(2).ToString()
                End If
            End Using
        End Using
        ' Y checks the first box of the pair and N the second; any other text, such as "" or "R",
        ' leaves both unchecked. Edit then saves "" for that column, so a stored "R" becomes ""
        ' after an unchanged save. Setting Checked raises the pair's handler, which clears the
        ' partner.
        If qsl_sent.Text = "Y" Then
            CheckBox1.Checked = True
        ElseIf qsl_sent.Text = "N" Then
            CheckBox2.Checked = True
        End If
        If qsl_rcvd.Text = "Y" Then
            CheckBox4.Checked = True
        ElseIf qsl_rcvd.Text = "N" Then
            CheckBox3.Checked = True
        End If
        ' The LoTW pairs are CheckBox8/7 for sent and CheckBox6/5 for received, and the eQSL pairs
        ' below are 12/11 and 10/9, each with the Y box first. Edit reads the boxes back with the
        ' same mapping.
        If lotw_qsl_sent.Text = "Y" Then
            CheckBox8.Checked = True
        ElseIf lotw_qsl_sent.Text = "N" Then
            CheckBox7.Checked = True
        End If
        If lotw_qsl_rcvd.Text = "Y" Then
            CheckBox6.Checked = True
        ElseIf lotw_qsl_rcvd.Text = "N" Then
            CheckBox5.Checked = True
        End If
        If eqsl_qsl_sent.Text = "Y" Then
            CheckBox12.Checked = True
        ElseIf eqsl_qsl_sent.Text = "N" Then
            CheckBox11.Checked = True
        End If
        If eqsl_qsl_rcvd.Text = "Y" Then
            CheckBox10.Checked = True
        ElseIf eqsl_qsl_rcvd.Text = "N" Then
            CheckBox9.Checked = True
        End If
    End Sub


    Private Sub CmdClose_Click(sender As Object, e As EventArgs) Handles cmdClose.Click
        Close()
    End Sub

    Private Sub CmdRemove_Click(sender As Object, e As EventArgs) Handles cmdRemove.Click
        ' Only a No answer stops here; Yes goes on to the delete.
        Dim confirmValue As String = MsgBox("Are you sure to delete this data? ", MsgBoxStyle.YesNo + MsgBoxStyle.Information, "Warning")
        If confirmValue = vbNo Then
            Exit Sub
        End If
        Using connSelectUZ As New SQLiteConnection()
            ' Remove and Edit build their connection string here from strcallbk, while Load opens
            ' its connection through Getdbcall.
            connSelectUZ.ConnectionString = String.Format("Data Source= C:\BKHAMLOG\DB{0}.s3db", strcallbk)
            If connSelectUZ.State <> ConnectionState.Open Then
                connSelectUZ.Open()
            End If
            Dim cmdSelectUZ As SQLiteCommand = connSelectUZ.CreateCommand
            cmdSelectUZ.CommandText = String.Format("DELETE FROM DB{0} where Qso_id=@Qso_id", strcallbk)
            cmdSelectUZ.Parameters.Add("@Qso_id", DbType.AnsiStringFixedLength).Value = Qso_id.Text
            ' Every row with this Qso_id is deleted; if none matches, nothing changes and no error
            ' is raised.
            cmdSelectUZ.ExecuteNonQuery()
            connSelectUZ.Close()
        End Using
        ' The start is requested only when the worker is idle. A run already in progress is left
        ' to finish, and no second run is queued for this change.
        If Formwork.Bg10.IsBusy <> True Then
            Formwork.Bg10.RunWorkerAsync()
        End If
        Me.Close()
    End Sub

    Private Sub CmdEdit_Click(sender As Object, e As EventArgs) Handles cmdEdit.Click
        ' Strips separators for the numeric columns. For example, time "12:34" becomes "1234", and
        ' the date "2023/05/07" or "2023-05-07" becomes "20230507".
        Dim DateNumber As String = Regex.Replace(qso_date.Text, "[/-]", String.Empty)
        Dim time As String = Regex.Replace(time_on.Text, ":", String.Empty)
        ' Each status starts empty and stays empty when neither box of its pair is checked. The
        ' column is then overwritten with "" rather than left as it was.
        Dim sent, rcvd, lotwsent, lotwrcvd, eqsent, eqrcvd As String : sent = String.Empty : rcvd = String.Empty : lotwsent = String.Empty : lotwrcvd = String.Empty : eqsent = String.Empty : eqrcvd = String.Empty
        ' The Y box is tested first, so it would decide the value if both boxes of a pair were
        ' checked.
        If CheckBox1.Checked = True Then
            sent = "Y"
        ElseIf CheckBox2.Checked = True Then
            sent = "N"
        End If
        If CheckBox4.Checked = True Then
            rcvd = "Y"
        ElseIf CheckBox3.Checked = True Then
            rcvd = "N"
        End If
        If CheckBox6.Checked = True Then
            lotwrcvd = "Y"
        ElseIf CheckBox5.Checked = True Then
            lotwrcvd = "N"
        End If
        If CheckBox8.Checked = True Then
            lotwsent = "Y"
        ElseIf CheckBox7.Checked = True Then
            lotwsent = "N"
        End If
        If CheckBox12.Checked = True Then
            eqsent = "Y"
        ElseIf CheckBox11.Checked = True Then
            eqsent = "N"
        End If
        If CheckBox10.Checked = True Then
            eqrcvd = "Y"
        ElseIf CheckBox9.Checked = True Then
            eqrcvd = "N"
        End If
        ' The row is rewritten in one UPDATE on a fresh connection; the Using block disposes it
        ' even if ExecuteNonQuery throws.
        Using connSelectUZ As New SQLiteConnection()
            connSelectUZ.ConnectionString = String.Format("Data Source= C:\BKHAMLOG\DB{0}.s3db", strcallbk)
            If connSelectUZ.State <> ConnectionState.Open Then
                connSelectUZ.Open()
            End If
            Dim cmdSelectUZ As SQLiteCommand = connSelectUZ.CreateCommand
            ' timek receives the raw text and time_on the stripped time. operato and nameop repeat
            ' station_callsign and Lfullname, so those column pairs are always written equal here.
            cmdSelectUZ.CommandText = String.Format("update DB{0} set CALLop=@CALLop,qso_date=@qso_date  ,timek=@timek  ,bands=@bands ,modes=@modes  ,Lfullname=@Lfullname  ,station_callsign=@station_callsign  ,dxcc=@dxcc  ,cqz=@cqz  ,ituz=@ituz  ,rst_sent=@rst_sent  ,rst_rcvd=@rst_rcvd  ,lotw_qsl_sent=@lotw_qsl_sent  ,lotw_qsl_rcvd=@lotw_qsl_rcvd  ,eqsl_qsl_sent=@eqsl_qsl_sent  ,eqsl_qsl_rcvd=@eqsl_qsl_rcvd  ,qsl_sent=@qsl_sent ,qsl_rcvd=@qsl_rcvd  ,qsl_sent_date=@qsl_sent_date  ,qsl_print=@qsl_print  ,country=@country  ,qth=@qth  ,LAT=@LAT  ,LON=@LON  ,GRIDSQUARE=@GRIDSQUARE  ,Lqslmgr=@Lqslmgr ,PFX=@PFX  ,freq=@freq  ,DateNumber=@DateNumber  ,iota=@iota  ,bk_qsl_sent=@bk_qsl_sent,time_on=@time_on  ,state=@state  ,operato=@operato ,nameop=@nameop  ,Continent=@Continent,submode=@submode where Qso_id=@Qso_id", strcallbk)
            ' System.Data.SQLite binds these parameters by name, so their order does not matter.
            ' Every value is a box's text except the six Y/N strings, DateNumber and time.
            cmdSelectUZ.Parameters.Add("@CALLop", DbType.AnsiStringFixedLength).Value = calls.Text
            cmdSelectUZ.Parameters.Add("@qso_date", DbType.AnsiStringFixedLength).Value = qso_date.Text
            cmdSelectUZ.Parameters.Add("@timek", DbType.AnsiStringFixedLength).Value = time_on.Text
            cmdSelectUZ.Parameters.Add("@bands", DbType.AnsiStringFixedLength).Value = bands.Text
            cmdSelectUZ.Parameters.Add("@modes", DbType.AnsiStringFixedLength).Value = modes.Text
            cmdSelectUZ.Parameters.Add("@Lfullname", DbType.AnsiStringFixedLength).Value = Lfullname.Text
            cmdSelectUZ.Parameters.Add("@station_callsign", DbType.AnsiStringFixedLength).Value = station_callsign.Text
            cmdSelectUZ.Parameters.Add("@dxcc", DbType.AnsiStringFixedLength).Value = dxcc.Text
            ' cqz and ituz take the Lcqzone and Lituzone boxes, just as @CALLop above takes the
            ' calls box; the column and box names differ here.
            cmdSelectUZ.Parameters.Add("@cqz", DbType.AnsiStringFixedLength).Value = Lcqzone.Text
            cmdSelectUZ.Parameters.Add("@ituz", DbType.AnsiStringFixedLength).Value = Lituzone.Text
            cmdSelectUZ.Parameters.Add("@rst_sent", DbType.AnsiStringFixedLength).Value = rst_sent.Text
            cmdSelectUZ.Parameters.Add("@rst_rcvd", DbType.AnsiStringFixedLength).Value = rst_rcvd.Text
            cmdSelectUZ.Parameters.Add("@lotw_qsl_sent", DbType.AnsiStringFixedLength).Value = lotwsent
            cmdSelectUZ.Parameters.Add("@lotw_qsl_rcvd", DbType.AnsiStringFixedLength).Value = lotwrcvd
            cmdSelectUZ.Parameters.Add("@eqsl_qsl_sent", DbType.AnsiStringFixedLength).Value = eqsent
            cmdSelectUZ.Parameters.Add("@eqsl_qsl_rcvd", DbType.AnsiStringFixedLength).Value = eqrcvd
            cmdSelectUZ.Parameters.Add("@qsl_sent", DbType.AnsiStringFixedLength).Value = sent
            cmdSelectUZ.Parameters.Add("@qsl_rcvd", DbType.AnsiStringFixedLength).Value = rcvd
            cmdSelectUZ.Parameters.Add("@qsl_sent_date", DbType.AnsiStringFixedLength).Value = qsl_sent_date.Text
            cmdSelectUZ.Parameters.Add("@qsl_print", DbType.AnsiStringFixedLength).Value = qsl_print.Text
            cmdSelectUZ.Parameters.Add("@country", DbType.AnsiStringFixedLength).Value = country.Text
            cmdSelectUZ.Parameters.Add("@qth", DbType.AnsiStringFixedLength).Value = qth.Text
            cmdSelectUZ.Parameters.Add("@LAT", DbType.AnsiStringFixedLength).Value = LAT.Text
            cmdSelectUZ.Parameters.Add("@LON", DbType.AnsiStringFixedLength).Value = LON.Text
            cmdSelectUZ.Parameters.Add("@GRIDSQUARE", DbType.AnsiStringFixedLength).Value = GRIDSQUARE.Text
            cmdSelectUZ.Parameters.Add("@Lqslmgr", DbType.AnsiStringFixedLength).Value = Lqslmgr.Text
            cmdSelectUZ.Parameters.Add("@PFX", DbType.AnsiStringFixedLength).Value = PFX.Text
            cmdSelectUZ.Parameters.Add("@freq", DbType.AnsiStringFixedLength).Value = freq.Text
            ' qso_date keeps the date as typed, separators included, while DateNumber gets only
            ' the digits left after stripping.
            cmdSelectUZ.Parameters.Add("@DateNumber", DbType.AnsiStringFixedLength).Value = DateNumber
            cmdSelectUZ.Parameters.Add("@iota", DbType.AnsiStringFixedLength).Value = iota.Text
            ' bk_qsl_sent, station_callsign and Continent write back whatever Load read into those
            ' boxes unless the user changed them.
            cmdSelectUZ.Parameters.Add("@bk_qsl_sent", DbType.AnsiStringFixedLength).Value = bk_qsl_sent.Text
            cmdSelectUZ.Parameters.Add("@time_on", DbType.AnsiStringFixedLength).Value = time
            cmdSelectUZ.Parameters.Add("@state", DbType.AnsiStringFixedLength).Value = state.Text
            cmdSelectUZ.Parameters.Add("@operato", DbType.AnsiStringFixedLength).Value = station_callsign.Text
            cmdSelectUZ.Parameters.Add("@nameop", DbType.AnsiStringFixedLength).Value = Lfullname.Text
            cmdSelectUZ.Parameters.Add("@Continent", DbType.AnsiStringFixedLength).Value = Continent.Text
            cmdSelectUZ.Parameters.Add("@submode", DbType.AnsiStringFixedLength).Value = submode.Text
            ' Qso_id picks the row. With no match the UPDATE changes nothing, and the success
            ' message below still appears.
            cmdSelectUZ.Parameters.Add("@Qso_id", DbType.AnsiStringFixedLength).Value = Qso_id.Text
            cmdSelectUZ.ExecuteNonQuery()
            connSelectUZ.Close()
        End Using
        ' As in Remove, the worker is started only when idle. The start request comes before the
        ' modal message, so it does not wait for the user to close the box.
        If Formwork.Bg10.IsBusy <> True Then
            Formwork.Bg10.RunWorkerAsync()
        End If
        MsgBox("Record Updated Successfully")
        Me.Close()
    End Sub

    ''' <summary>
    ''' Each pair below acts like two radio buttons that may both be empty. Checking one box clears
    ''' its partner, while unchecking does nothing, so a user can clear both.
    ''' </summary>
    Private Sub CheckBox1_CheckedChanged(sender As Object, e As EventArgs) Handles CheckBox1.CheckedChanged
        If CheckBox1.Checked Then
            CheckBox2.Checked = False
        End If
    End Sub

    Private Sub CheckBox2_CheckedChanged(sender As Object, e As EventArgs) Handles CheckBox2.CheckedChanged
        ' Clearing CheckBox1 raises its handler with Checked False, which does nothing, so the two
        ' handlers never call each other in a loop.
        If CheckBox2.Checked Then
            CheckBox1.Checked = False
        End If
    End Sub

    Private Sub CheckBox4_CheckedChanged(sender As Object, e As EventArgs) Handles CheckBox4.CheckedChanged
        If CheckBox4.Checked Then
            CheckBox3.Checked = False
        End If
    End Sub

    Private Sub CheckBox3_CheckedChanged(sender As Object, e As EventArgs) Handles CheckBox3.CheckedChanged
        If CheckBox3.Checked Then
            CheckBox4.Checked = False
        End If
    End Sub

    ''' <summary>
    ''' This pair is LoTW received: CheckBox6 means Y and CheckBox5 means N.
    ''' </summary>
    Private Sub CheckBox6_CheckedChanged(sender As Object, e As EventArgs) Handles CheckBox6.CheckedChanged
        If CheckBox6.Checked Then
            CheckBox5.Checked = False
        End If
    End Sub

    Private Sub CheckBox5_CheckedChanged(sender As Object, e As EventArgs) Handles CheckBox5.CheckedChanged
        If CheckBox5.Checked Then
            CheckBox6.Checked = False
        End If
    End Sub

    ''' <summary>
    ''' This pair is LoTW sent: CheckBox8 means Y and CheckBox7 means N.
    ''' </summary>
    Private Sub CheckBox7_CheckedChanged(sender As Object, e As EventArgs) Handles CheckBox7.CheckedChanged
        If CheckBox7.Checked Then
            CheckBox8.Checked = False
        End If
    End Sub

    Private Sub CheckBox8_CheckedChanged(sender As Object, e As EventArgs) Handles CheckBox8.CheckedChanged
        If CheckBox8.Checked Then
            CheckBox7.Checked = False
        End If
    End Sub

    ''' <summary>
    ''' This pair is eQSL received: CheckBox10 means Y and CheckBox9 means N.
    ''' </summary>
    Private Sub CheckBox9_CheckedChanged(sender As Object, e As EventArgs) Handles CheckBox9.CheckedChanged
        If CheckBox9.Checked Then
            CheckBox10.Checked = False
        End If
    End Sub

    Private Sub CheckBox10_CheckedChanged(sender As Object, e As EventArgs) Handles CheckBox10.CheckedChanged
        If CheckBox10.Checked Then
            CheckBox9.Checked = False
        End If
    End Sub

    ''' <summary>
    ''' This pair is eQSL sent: CheckBox12 means Y and CheckBox11 means N.
    ''' </summary>
    Private Sub CheckBox11_CheckedChanged(sender As Object, e As EventArgs) Handles CheckBox11.CheckedChanged
        If CheckBox11.Checked Then
            CheckBox12.Checked = False
        End If
    End Sub

    Private Sub CheckBox12_CheckedChanged(sender As Object, e As EventArgs) Handles CheckBox12.CheckedChanged
        If CheckBox12.Checked Then
            CheckBox11.Checked = False
        End If
    End Sub
End Class
