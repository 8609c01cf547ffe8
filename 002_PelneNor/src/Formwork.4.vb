' Handles the main log form's entry controls. It turns the frequency box into Hz, names its
' amateur band and keeps it in My.Settings.SFRQS, and it looks up the typed callsign's prefix to
' fill the WORKinfo form. It also prefills frmDXspot and copies the callsign into WORKQSO and
' Formwcfmdxcc. The background workers Bg10 and Bg1contest do no work of their own: each DoWork
' Invokes a method back onto the UI thread. Bg10 reloads WORKQSO's grid from the station's SQLite
' log, and Bg1contest shows WORKQSO's ListBox3 for 8 seconds through Timer8. The station name
' strcallbk picks the database files and tables, and Combomix sets how many QSOs are loaded.
Imports System.Data.SQLite
Imports MySql.Data.MySqlClient
Imports System.Threading
Imports System.ComponentModel
Imports System.ComponentModel.BackgroundWorker
Imports System.Windows.Forms.DataVisualization.Charting
Imports XMMTRCTLLib
Partial Public Class Formwork
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Prefills the DX spot form with the current frequency in kHz and the callsign, but only while
    ''' FormDXclustbk's socket is connected; when it is not, the click does nothing and shows no
    ''' message.
    ''' </summary>
    Private Sub Button3_Click(sender As System.Object, e As System.EventArgs) Handles Button3.Click
        Try
            If FormDXclustbk.Winsock1.State = Winsock2005DLL.WinsockStates.States_Connected Then
                If CheckInternetConnection() Then
                    frmDXspot.Show()
                    ' The frequency is held in Hz, so dropping the last three digits gives kHz:
                    ' the 8-character value 14025000 keeps Left 5, "14025", and 1840000 keeps
                    ' "1840". Lengths outside 7 to 10 leave DXfreq as it was.
                    If NumericUpDown1.Text.Length = "7" Then
                        frmDXspot.DXfreq.Text = Strings.Left(Trim(NumericUpDown1.Value), 4)
                    Else
                        If NumericUpDown1.Text.Length = "8" Then
                            frmDXspot.DXfreq.Text = Strings.Left(Trim(NumericUpDown1.Value), 5)
                        Else
                            If NumericUpDown1.Text.Length = "9" Then
                                frmDXspot.DXfreq.Text = Strings.Left(Trim(NumericUpDown1.Value), 6)
                            Else
                                If NumericUpDown1.Text.Length = "10" Then
                                    frmDXspot.DXfreq.Text = Strings.Left(Trim(NumericUpDown1.Value), 7)
                                End If
                            End If
                        End If
                    End If
                    frmDXspot.DXstation.Text = Calls.Text
                Else
                    MsgBox("Computer is not connected to the internet !!!")
                End If
            End If
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try

    End Sub


    ''' <summary>
    ''' Converts the entered frequency to Hz, names its band, mirrors it to the DX spot form and
    ''' saves it as the last frequency on every change.
    ''' </summary>
    Private Sub NumericUpDown1_ValueChanged(sender As System.Object, e As System.EventArgs) Handles NumericUpDown1.ValueChanged
        Try

            ' Entries of 4 to 6 characters are read as kHz and multiplied by 1000, so typing 7074
            ' gives 7074000 and 14025 gives 14025000. After one scaling the text is at least 7
            ' characters long, so the later checks don't scale it again.
            If NumericUpDown1.Text.Length = "5" Then
                NumericUpDown1.Text = Val(NumericUpDown1.Text * 1000)
            End If
            If NumericUpDown1.Text.Length = "4" Then
                NumericUpDown1.Text = Val(NumericUpDown1.Text * 1000)
            End If
            If NumericUpDown1.Text.Length = "6" Then
                NumericUpDown1.Text = Val(NumericUpDown1.Text * 1000)
            End If
            ' Zero falls back to the last saved frequency. It is read and set as the value: the text follows a value
            ' only after this event, and Mono leaves the value behind a text that code sets.
            If NumericUpDown1.Value = 0 Then
                NumericUpDown1.Value = My.Settings.SFRQS
            End If
            frmDXspot.DXfreq.Text = NumericUpDown1.Text
            ' The ranges don't overlap, so at most one band name is set. For example, 7074000 lies
            ' in 7000000 to 7300000 and gives 40M, while a value outside every range, such as
            ' 5000000, leaves bands showing the previous band.
            If NumericUpDown1.Value >= 50000000 And NumericUpDown1.Value < 54000000 Then
                bands.Text = "6M"
            End If
            If NumericUpDown1.Value >= 28000000 And NumericUpDown1.Value < 29700000 Then
                bands.Text = "10M"
            End If
            If NumericUpDown1.Value >= 24890000 And NumericUpDown1.Value < 24990000 Then
                bands.Text = "12M"
            End If
            If NumericUpDown1.Value >= 21000000 And NumericUpDown1.Value < 21450000 Then
                bands.Text = "15M"
            End If
            If NumericUpDown1.Value >= 18068000 And NumericUpDown1.Value < 18168000 Then
                bands.Text = "17M"
            End If
            If NumericUpDown1.Value >= 14000000 And NumericUpDown1.Value < 14350000 Then
                bands.Text = "20M"
            End If
            If NumericUpDown1.Value >= 10100000 And NumericUpDown1.Value < 10150000 Then
                bands.Text = "30M"
            End If
            If NumericUpDown1.Value >= 7000000 And NumericUpDown1.Value < 7300000 Then
                bands.Text = "40M"
            End If
            If NumericUpDown1.Value >= 3500000 And NumericUpDown1.Value < 3900000 Then
                bands.Text = "80M"
            End If
            If NumericUpDown1.Value >= 5351500 And NumericUpDown1.Value < 5400000 Then
                bands.Text = "60M"
            End If
            If NumericUpDown1.Value >= 1800000 And NumericUpDown1.Value < 2000000 Then
                bands.Text = "160M"
            End If
            If NumericUpDown1.Value >= 144000000 And NumericUpDown1.Value < 148000000 Then
                bands.Text = "2M"
            End If
            If NumericUpDown1.Value >= 430000000 And NumericUpDown1.Value < 450000000 Then
                bands.Text = "70CM"
            End If
            If NumericUpDown1.Value >= 2300000000D And NumericUpDown1.Value < 2450000000D Then
                bands.Text = "13CM"
            End If
            ' The value is saved on every change, so the zero fallback above brings back the most
            ' recent value set before it.
            My.Settings.SFRQS = NumericUpDown1.Value
            My.Settings.Save()
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Starts a new entry: it clears the text boxes, puts focus in the callsign box and reloads the
    ''' recent-QSO grid through Bg10. A click while Bg10 is still running skips the reload.
    ''' </summary>
    Private Sub Button4_Click(sender As System.Object, e As System.EventArgs) Handles Button4.Click
        Try
            Call ClearTextbox()
            Calls.Select()
            If Not Bg10.IsBusy Then
                Bg10.RunWorkerAsync()
            End If
            ' The refresh invoked by Bg10 waits for this handler to finish and sets the row count
            ' itself once the grid is reloaded.
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Looks up the typed callsign's prefix and fills the WORKinfo form, clears all of it when the
    ''' box is empty, copies the callsign to other forms and triggers Bg1contest.
    ''' </summary>
    Private Sub Calls_TextChanged(sender As System.Object, e As System.EventArgs) Handles calls.TextChanged
        Try
            ' The lookup key is a shortened callsign chosen by the untrimmed length: 3 or 5
            ' characters keep 2, 4 or 6 keep 3, and other lengths are used whole. For example,
            ' DL1ABC (6) gives DL1 and K1ABC (5) gives K1.
            If Calls.Text.Length = "4" Then
                a3call = Strings.Left(Trim(calls.Text), 3)
            Else
                If Calls.Text.Length = "5" Then
                    a3call = Strings.Left(Trim(calls.Text), 2)
                Else
                    If Calls.Text.Length = "3" Then
                        a3call = Strings.Left(Trim(calls.Text), 2)
                    Else
                        If Calls.Text.Length = "6" Then
                            a3call = Strings.Left(Trim(calls.Text), 3)
                        Else
                            a3call = Calls.Text
                        End If
                    End If
                End If
            End If
            ' Continent still holds the previous lookup's result here, because the loop below is
            ' what sets it. When it is empty, the key falls back to the first two characters, so
            ' W1AW searches W1 instead of W1A.
            If calls.Text.Trim.Length > 0 Then
                If String.IsNullOrEmpty(WORKinfo.Continent.Text) Then
                    a3call = Strings.Left(Trim(calls.Text), 2)
                End If
            End If
            CallParser.Callsign = a3call
            WORKinfo.Text1.Text = String.Empty
            ' Every hit is appended to Text1, but the single-value fields are overwritten on each
            ' hit, so they end up holding the last one; prfxinfo likewise keeps only the last
            ' attribute. With no hits, only the emptied Text1 changes.
            For i As Integer = 0 To CallParser.HitCount - 1
                Dim info As CallPars.PrefixInfo
                info = CallParser.Item(i)
                WORKinfo.Text1.Text = String.Format("{0}Lat={1}  Lon={2}    Prefix={3}    Territory={4} / Province={5} / City={6}{7}", WORKinfo.Text1.Text, info.Latitude, info.Longitude, info.Prefix, info.Territory, info.Province, info.City, vbNewLine)
                WORKinfo.LAT.Text = info.Latitude
                WORKinfo.LON.Text = info.Longitude
                WORKinfo.PFX.Text = info.Prefix
                WORKinfo.country.Text = info.Territory
                WORKinfo.Lcqzone.Text = info.CQ
                WORKinfo.Lituzone.Text = info.ITU
                WORKinfo.Continent.Text = info.Continent
                WORKinfo.dxcc.Text = info.ADIF
                For j As Integer = 0 To info.AttribCount - 1
                    WORKinfo.Text1.Text = String.Format("{0}     Attributes={1}{2}", WORKinfo.Text1.Text, info.Item(j), vbNewLine)
                    WORKinfo.prfxinfo.Text = info.Item(j)
                Next j
            Next i
            If calls.Text = String.Empty Then
                Call ClearTextbox()
                WORKinfo.Continent.Text = String.Empty
                WORKinfo.prfxinfo.Text = String.Empty
                WORKinfo.dxcc.Text = String.Empty
                WORKinfo.PFX.Text = String.Empty
                WORKinfo.Liota.Text = String.Empty
                WORKinfo.country.Text = String.Empty
                WORKinfo.LAT.Text = String.Empty
                WORKinfo.LON.Text = String.Empty
                WORKinfo.Lcqzone.Text = String.Empty
                WORKinfo.Lituzone.Text = String.Empty
                WORKinfo.Liota.Text = String.Empty
                WORKinfo.GRIDSQUARE.Text = String.Empty
                state.Text = String.Empty
                WORKinfo.BearingT.Text = String.Empty
                WORKinfo.DistanceT.Text = String.Empty
                lfullname.Text = String.Empty
                qth.Text = String.Empty
                WORKinfo.Lqslmgr.Text = String.Empty
                Label19.Text = String.Empty
                Label15.Text = String.Empty
                Label16.Text = String.Empty
                Formmap.LAT.Text = String.Empty
            End If
            ' Timer2 is started with a 2 second interval on each change of the callsign.
            Timer2.Interval = 2000
            Timer2.Start()


            frmDXspot.DXstation.Text = calls.Text
            WORKQSO.TextBox1.Text = calls.Text
            Formwcfmdxcc.TextBox3.Text = calls.Text
            ' A change that arrives while Bg1contest is still busy does not start another run.
            If Not Bg1contest.IsBusy Then
                Bg1contest.RunWorkerAsync()
            End If
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub
    ''' <summary>
    ''' Runs on the UI thread through Bg1contest's Invoke. When a callsign is present, it swaps
    ''' WORKQSO's grid for ListBox3 and arms Timer8, whose tick swaps them back after 8 seconds.
    ''' </summary>
    Private Sub Checkstatus1contest()
        Try
            If Calls.Text = String.Empty Then
                Exit Sub
            End If
            WORKQSO.ListBox3.Visible = True
            WORKQSO.DataGridView1.Visible = False
            Timer8.Interval = 8000
            Timer8.Start()


        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub
    ''' <summary>
    ''' Invoke blocks the worker until Checkstatus1contest has run on the UI thread, and that cannot
    ''' happen before the TextChanged handler that started the worker returns.
    ''' </summary>
    Private Sub Bg1contest_DoWork(sender As Object, e As System.ComponentModel.DoWorkEventArgs) Handles Bg1contest.DoWork
        Me.Invoke(New checkstatus1(AddressOf Checkstatus1contest))

    End Sub
    ''' <summary>
    ''' Restores the grid and stops the timer, so each Timer8 start gives a single swap back.
    ''' </summary>
    Private Sub Timer8_Tick(sender As System.Object, e As System.EventArgs) Handles Timer8.Tick
        Try

            WORKQSO.ListBox3.Visible = False
            WORKQSO.DataGridView1.Visible = True
            Timer8.Stop()
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub
    ''' <summary>
    ''' Reloads WORKQSO's grid with the newest QSOs from the log database of station strcallbk, then
    ''' shows that station's status from its settings database in lblDisplay.
    ''' </summary>
    Private Sub CheckstatusgetRefreshData()
        Try
            ' The database file and table names are both built from strcallbk. Only the row limit,
            ' Combomix, is passed as a parameter, because SQLite cannot bind identifiers.
            Using conn As New SQLiteConnection(String.Format("Data Source= C:\BKHAMLOG\DB{0}.s3db", strcallbk))
                ' Sorting by date and then time, both descending, puts the latest contact first,
                ' so LIMIT keeps the most recent Combomix rows.
                Dim query1 As String = String.Format("select Qso_id,CALLop ,qso_date ,timek ,bands ,modes ,Lfullname,qsl_rcvd,qsl_sent,eqsl_qsl_rcvd,lotw_qsl_rcvd,freq FROM DB{0} order by qso_date DESC , timek desc limit @limit", strcallbk)
                Dim adapter As New SQLiteDataAdapter(query1, conn)
                adapter.SelectCommand.Parameters.AddWithValue("@limit", Combomix)
                Dim ds As New DataSet()
                ' Fill opens and closes the connection itself, which is why no Open comes before
                ' it.
                adapter.Fill(ds, String.Format("DB{0}", strcallbk))
                adapter.Dispose()
                WORKQSO.DataGridView1.DataSource = ds.Tables(String.Format("DB{0}", strcallbk)).DefaultView
                With WORKQSO.DataGridView1
                    ' Columns follow the SELECT order: 0 is Qso_id and 11 is freq, both loaded but
                    ' hidden. The widths are given as strings and converted to integers by Visual
                    ' Basic.
                    .Columns(0).Visible = False

                    .Columns(1).HeaderCell.Value = "Call Sign"
                    WORKQSO.DataGridView1.Columns(1).Width = "100"
                    .Columns(2).HeaderCell.Value = "Date"
                    WORKQSO.DataGridView1.Columns(2).Width = "100"
                    .Columns(3).HeaderCell.Value = "UTC"
                    WORKQSO.DataGridView1.Columns(3).Width = "100"
                    .Columns(4).HeaderCell.Value = "Band"
                    WORKQSO.DataGridView1.Columns(4).Width = "100"
                    .Columns(5).HeaderCell.Value = "Mode"
                    WORKQSO.DataGridView1.Columns(5).Width = "100"
                    .Columns(6).HeaderCell.Value = "Name"
                    WORKQSO.DataGridView1.Columns(6).Width = "100"
                    .Columns(7).HeaderCell.Value = "QSL R"
                    WORKQSO.DataGridView1.Columns(7).Width = "100"
                    .Columns(8).HeaderCell.Value = "QSL S"
                    WORKQSO.DataGridView1.Columns(8).Width = "100"
                    .Columns(9).HeaderCell.Value = "EQSL R"
                    WORKQSO.DataGridView1.Columns(9).Width = "100"

                    .Columns(10).HeaderCell.Value = "LOTW R"
                    WORKQSO.DataGridView1.Columns(10).Width = "100"
                    .Columns(11).Visible = False

                End With
                ' The rebound grid has new columns: the ones hidden through WORKQSO's column menu
                ' are hidden again.
                WORKQSO.ApplyColumnMenu()
                ' AllowUserToAddRows is False in WORKQSO, so Rows.Count is the number of loaded QSOs.
                WORKQSO.Label18.Text = WORKQSO.DataGridView1.Rows.Count

            End Using

            Using conns As New SQLiteConnection(String.Format("Data Source= C:\BKHAMLOG\settings\info{0}.s3db", strcallbk))
                Using SQL As New SQLiteCommand(String.Format(" SELECT status FROM info{0}", strcallbk), conns)
                    If conns.State <> ConnectionState.Open Then conns.Open()
                    ' ExecuteScalar returns the status column of the first row of the info table.
                    lblDisplay.Text = SQL.ExecuteScalar()
                End Using

            End Using

        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub
    ''' <summary>
    ''' Invoke runs the whole refresh, queries included, on the UI thread. This Catch only sees
    ''' failures of the Invoke itself, because CheckstatusgetRefreshData catches its own.
    ''' </summary>
    Private Sub Bg10_DoWork(sender As Object, e As System.ComponentModel.DoWorkEventArgs) Handles Bg10.DoWork
        Try
            Me.Invoke(New checkstatusDelgetRefreshData(AddressOf CheckstatusgetRefreshData))
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try

    End Sub

End Class
