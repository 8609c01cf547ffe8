' Exports one contest log as an ADIF file. On load, the list box is filled with the contest names
' held in DBSetting of the callsign's DBDXContest.s3db. On the button click, the selected name
' picks the contest database DB<name>.s3db, whose DBqsos rows are loaded into the grid and then
' written out from the grid, one line per QSO. The form closes after the export, after a cancelled
' save, or when no contest is selected.
Imports System.Data.SQLite

Public Class FormDXcontestsADIF

    Private ReadOnly ver As String = My.Settings.VERSION
    ''' <summary>
    ''' Points at the settings database that lists the contests; only the Load handler uses it, and
    ''' the adapter opens and closes it during Fill.
    ''' </summary>
    Private ReadOnly connection As SQLiteConnection = New SQLiteConnection(String.Format("Data Source= C:\BKHAMLOG\contest\{0}\DBDXContest.s3db", strcallbk))

    Sub New()

        InitializeComponent()
    End Sub

    Private Sub CmdConnect_Click(sender As System.Object, e As System.EventArgs) Handles cmdConnect.Click


        ' An empty list, as left by Load when the settings database is missing, ends here with a
        ' message.
        If ListBox1.SelectedValue = String.Empty Then


            MsgBox(" Error  " + vbCrLf + vbCrLf + " There are no Contests Available ")

            Me.Close()

        Else

        Dim selectname As String = String.Format("Data Source= C:\BKHAMLOG\contest\{0}\DB{1}.s3db", strcallbk, ListBox1.SelectedValue)
        Dim connection1 As SQLiteConnection = New SQLiteConnection(selectname)

            ' The column order here must match the tags array below, because grid column x is
            ' written under tags(x).
            Dim adapter As SQLiteDataAdapter = New SQLiteDataAdapter("SELECT CALLop,qso_date,UTC,Band,MODE,MHZ,op_callsign,cqz,ituz,sent_rst,rcvd_rst,country,Continent,PFX FROM DBqsos ORDER BY id", connection1)

        Dim ds As New DataSet()
        adapter.Fill(ds, "DBqsos")
        DataGridView1.DataSource = ds.Tables(0)

            ' Each ADIF field is <name:length>value, so a 5-character version gives <PROGRAM
            ' VERSION:5> followed by the version.
            Dim header As String = String.Format("<PROGRAMID:8>PELNENOR <PROGRAM VERSION:{0}>{1}{2}<eoh>", Len(ver), ver, vbCrLf)

            SaveFileDialog1.FileName = String.Format("{0}-{1}", strcallbk, ListBox1.SelectedValue)
            SaveFileDialog1.Filter = "ADI files (*.ADI)|*.ADI"


        Dim result As DialogResult = SaveFileDialog1.ShowDialog()
        If result = DialogResult.OK AndAlso SaveFileDialog1.FileName <> vbNullString Then

            ' File number 1 carries every write until FileClose, so it must not already be open.
            FileOpen(1, SaveFileDialog1.FileName, OpenMode.Output)

            PrintLine(1, "ADIF Export from PELNENOR, conforming to ADIF standard specification V 2.00")
                PrintLine(1, header)

                Dim strReg As String = String.Empty

                Dim tags(13) As String

                tags(0) = "CALL"
                tags(1) = "qso_date"
                tags(2) = "time_on"
                tags(3) = "band"
                tags(4) = "mode"
                tags(5) = "freq"
                tags(6) = "station_callsign"
                tags(7) = "cqz"
                tags(8) = "ituz"
                tags(9) = "rst_sent"
                tags(10) = "rst_rcvd"
                tags(11) = "country"
                tags(12) = "Continent"
                tags(13) = "PFX"


                For y As Integer = 0 To DataGridView1.RowCount - 1

                    For x As Integer = 0 To DataGridView1.ColumnCount - 1

                        Dim value As Object = DataGridView1.Item(x, y).Value

                        ' An empty cell is skipped, so that field is left out of the record
                        ' instead of being written with length 0.
                        If Len(Convert.ToString(value)) = "0" Then

                            Continue For

                        End If

                        ' The log keeps the frequency in kHz (the Cabrillo unit); ADIF's freq is in MHz.
                        If x = 5 Then value = (Val(value) / 1000).ToString(Globalization.CultureInfo.InvariantCulture)
                        ' The length is taken after conversion, so a stored 14025 is written as
                        ' <freq:6>14.025.
                        strReg &= String.Format(" <{0}:{1}>{2}", tags(x), Len(Convert.ToString(value)), Convert.ToString(value.ToString))

                    Next
                    ' Each record is closed by <eor>, and strReg is then cleared so the next row
                    ' starts empty.
                    PrintLine(1, strReg & "<eor>")

                    strReg = String.Empty

                Next

            FileClose(1)

            MsgBox("ADIF Export Done")

        End If

        Me.Close()

        End If

    End Sub

    ''' <summary>
    ''' Binds the list to contestnyear, whose value later names both the export file and the contest
    ''' database; without the settings file the list stays empty.
    ''' </summary>
    Private Sub FormDXcontestsADIF_Load(sender As Object, e As EventArgs) Handles MyBase.Load

        Dim selectname As String = String.Format("C:\BKHAMLOG\contest\{0}\DBDXContest.s3db", strcallbk)
        If System.IO.File.Exists(selectname) = True Then

            Dim sb As New SQLiteCommand("select * from DBSetting")
            sb.Connection = connection

            Dim SDA As New SQLiteDataAdapter(sb)
            Dim DB As New DataTable
            SDA.Fill(DB)
            ListBox1.DataSource = DB
            ListBox1.DisplayMember = "contestnyear"
            ListBox1.ValueMember = "contestnyear"
        Else


        End If

    End Sub


End Class
