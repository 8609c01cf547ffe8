' Collects a contest's summary and operator details, stores them in the contest's SQLite database,
' and writes a Cabrillo-style log file with the tags START-OF-LOG 3.0 to END-OF-LOG. On load, the
' form fills its category lists, reads the contest's DBSetting row from DBDXContest.s3db into the
' private fields, and restores the operator details from My.Settings. Clicking cmdConnect inserts
' a DBsend row built from those fields and the controls, then saves the operator details back to
' My.Settings. It then reloads the header fields from DBsend and fills the grids from the QSO
' table (plus a QTC table for Worked All Europe). Finally it writes the grid rows under the header
' to a .CBR file the user chooses. Load has to run before the click, because both the insert and
' the branch choice use the fields Load sets.
Imports System.Data.SQLite
Public Class FormDXcontestsSendLoginfo
    ''' <summary>
    ''' These private fields are shared state between the two handlers. Load fills scorex through
    ''' itzX from DBSetting, the click handler writes them into DBsend, and then it overwrites them,
    ''' plus the category, address and soapbox fields, from the DBsend rows it reads back.
    ''' </summary>
    Private scorex As String
    ''' <summary>
    ''' Opencontest must be set before the form loads. It picks the database file name
    ''' DB&lt;Opencontest&gt;.s3db and is the contestnyear key used to look up rows in both
    ''' DBSetting and DBsend.
    ''' </summary>
    Public Property Opencontest As String
    Private contestnx As String
    Private NameX As String
    Private modex As String
    Private bandx As String
    Private Continentx As String
    Private contestnyearx As String
    Private PFXX As String
    Private cqzX As String
    Private contestMBMERX As String
    Private itzX As String
    ''' <summary>
    ''' Only the DBsend read-back in the click handler sets this field. Its value becomes the
    ''' CATEGORY-OVERLAY line of the header.
    ''' </summary>
    Private contestMBMERYESX As String
    Private Category1X As String
    Private Category2X As String
    Private Category3X As String
    Private StationX As String
    Private AssistedX As String
    Private TransmitterX As String
    Private LocationX As String
    Private OperatorsX As String
    Private ClubX As String
    Private Address1X As String
    Private Address2X As String
    Private Address3X As String
    Private EmailX As String
    Private SoaptextX As String

    ''' <summary>
    ''' The version is read once when the form is created and printed after "CREATED-BY: PELNENOR".
    ''' </summary>
    Private ReadOnly ver As String = My.Settings.VERSION
    ''' <summary>
    ''' Load sets this from DBSetting to prefill TextBox1. The click handler resets it from DBsend,
    ''' and it then becomes the CONTEST: header value.
    ''' </summary>
    Private contestSNX As String
    ''' <summary>
    ''' Both branches run the same insert, settings save, DBsend reload and header build; they
    ''' differ only in the export. When contestnx (set in Load) names the Worked All Europe SSB or
    ''' CW contest, QTC lines follow the QSO lines; any other name writes QSO lines only. A
    ''' contestnx left Nothing by an empty DBSetting lookup compares as an empty string in VB, so it
    ''' takes the second branch.
    ''' </summary>
    Private Sub CmdConnect_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdConnect.Click
        If contestnx = "Worked All Europe DX Contest SSB" OrElse contestnx = "Worked All Europe DX Contest CW" Then

            Dim m_dbConnection As New SQLiteConnection
            ' All connections in this handler target the per-contest file. For example, strcallbk
            ' "ABC" and Opencontest "WAE1" give C:\BKHAMLOG\contest\ABC\DBWAE1.s3db.
            m_dbConnection.ConnectionString = String.Format("Data Source= C:\BKHAMLOG\contest\{0}\DB{1}.s3db", strcallbk, Opencontest)
            If m_dbConnection.State <> ConnectionState.Open Then m_dbConnection.Open()
            Dim command As SQLiteCommand
            command = m_dbConnection.CreateCommand
            ' The first eleven values come from the fields Load read from DBSetting, plus
            ' strcallbk as station_callsign. The values from contestSN onward come from the form's
            ' controls at click time. The column list does not include contestMBMERYES.
            command.CommandText = ("INSERT INTO DBsend (score,contestn,station_callsign,mode,band,Continent,contestnyear,PFX,cqz,contestMBMER,itz,contestSN,Operators,Club,Category1,Category2,Category3,Assisted,Station,Transmitter,Location,Name,Address1,Address2,Address3,Email,Soaptext) " & "VALUES(@score,@contestn,@station_callsign,@mode,@band,@Continent,@contestnyear,@PFX,@cqz,@contestMBMER,@itz,@contestSN,@Operators,@Club,@Category1,@Category2,@Category3,@Assisted,@Station,@Transmitter,@Location,@Name,@Address1,@Address2,@Address3,@Email,@Soaptext)")

            command.Parameters.Add(New SQLiteParameter("@score", scorex))
            command.Parameters.Add(New SQLiteParameter("@contestn", contestnx))
            command.Parameters.Add(New SQLiteParameter("@station_callsign", strcallbk))
            command.Parameters.Add(New SQLiteParameter("@mode", modex))
            command.Parameters.Add(New SQLiteParameter("@band", bandx))
            command.Parameters.Add(New SQLiteParameter("@Continent", Continentx))
            command.Parameters.Add(New SQLiteParameter("@contestnyear", contestnyearx))
            command.Parameters.Add(New SQLiteParameter("@PFX", PFXX))
            command.Parameters.Add(New SQLiteParameter("@cqz", cqzX))
            command.Parameters.Add(New SQLiteParameter("@contestMBMER", contestMBMERX))
            command.Parameters.Add(New SQLiteParameter("@itz", itzX))
            command.Parameters.Add(New SQLiteParameter("@contestSN", TextBox1.Text))
            command.Parameters.Add(New SQLiteParameter("@Operators", TextBox3.Text))
            command.Parameters.Add(New SQLiteParameter("@Club", TextBox5.Text))
            command.Parameters.Add(New SQLiteParameter("@Category1", ComboBox6.Text))
            command.Parameters.Add(New SQLiteParameter("@Category2", bands.Text))
            command.Parameters.Add(New SQLiteParameter("@Category3", ComboBox1.Text))
            command.Parameters.Add(New SQLiteParameter("@Assisted", ComboBox2.Text))
            command.Parameters.Add(New SQLiteParameter("@Station", ComboBox3.Text))
            command.Parameters.Add(New SQLiteParameter("@Transmitter", ComboBox4.Text))
            command.Parameters.Add(New SQLiteParameter("@Location", ComboBox5.Text))
            command.Parameters.Add(New SQLiteParameter("@Name", NameOP.Text))
            command.Parameters.Add(New SQLiteParameter("@Address1", Address1.Text))
            command.Parameters.Add(New SQLiteParameter("@Address2", Address2.Text))
            command.Parameters.Add(New SQLiteParameter("@Address3", Address3.Text))
            command.Parameters.Add(New SQLiteParameter("@Email", EmailOP.Text))
            command.Parameters.Add(New SQLiteParameter("@Soaptext", Soaptext.Text))


            ' No exception handling surrounds this call, so a failing insert ends the handler
            ' before the settings are saved or any file is written.
            command.ExecuteNonQuery()
            command.Dispose()
            m_dbConnection.Close()

            ' These settings are what Load copies back into the text boxes, so the operator
            ' details carry over to the next time the form opens.
            My.Settings.EmailOPS = EmailOP.Text
            My.Settings.Address1S = Address1.Text
            My.Settings.Address2S = Address2.Text
            My.Settings.Address3S = Address3.Text
            My.Settings.NameOPS = NameOP.Text
            My.Settings.ClubS = TextBox5.Text
            My.Settings.OperatorsS = TextBox3.Text
            My.Settings.Save()

            ' Continentx comes from DBSetting. "EU" reads QTCs from DBQTC and any other value
            ' reads from DBQTCOK. Both queries select UTC twice, so each QTC row has ten cells and
            ' ten values on its output line.
            If Continentx = "EU" Then
                Dim strConnectionString As String
                strConnectionString = String.Format("Data Source= C:\BKHAMLOG\contest\{0}\DB{1}.s3db", strcallbk, Opencontest)
                Dim m_dbConnections As New SQLiteConnection(strConnectionString)
                Dim daproCs As New SQLiteDataAdapter("SELECT MHZ,mode,qso_date,UTCSR,CALLUTC,Category1,station_callsign,UTC ,CALLop , UTC FROM DBQTC ORDER BY id", m_dbConnections)
                Dim dasets As New DataSet()
                ' The data adapter opens and closes the connection itself, so this connection is
                ' never opened explicitly.
                daproCs.Fill(dasets, "DBQTC")
                ' The grids act as buffers here: the export loops below read the cell values back
                ' out of DataGridView1 and DataGridView2 instead of querying the database again.
                DataGridView2.DataSource = dasets.Tables(0)
            Else
                Dim strConnectionString As String
                strConnectionString = String.Format("Data Source= C:\BKHAMLOG\contest\{0}\DB{1}.s3db", strcallbk, Opencontest)
                Dim m_dbConnections As New SQLiteConnection(strConnectionString)
                Dim daproCs As New SQLiteDataAdapter("SELECT MHZ,mode,qso_date,UTCSR,CALLUTC,Category1,station_callsign,UTC ,CALLop , UTC FROM DBQTCOK ORDER BY id", m_dbConnections)
                Dim dasets As New DataSet()
                daproCs.Fill(dasets, "DBQTCOK")
                DataGridView2.DataSource = dasets.Tables(0)
            End If

            Dim strConnectionLogCW As String
            strConnectionLogCW = String.Format("Data Source= C:\BKHAMLOG\contest\{0}\DB{1}.s3db", strcallbk, Opencontest)

            Dim m_dbConnectionLogCW As New SQLiteConnection(strConnectionLogCW)

            ' The column order of this SELECT is the field order of every QSO line in the file.
            Dim daproLogCW As New SQLiteDataAdapter("SELECT MHZ,MODEC,qso_date_test,UTC,op_callsign,sent_rst,sent_number,CALLop,rcvd_rst,rcvd_number FROM DBqsos ORDER BY id", m_dbConnectionLogCW)
            Dim daset As New DataSet()
            daproLogCW.Fill(daset, "DBqsos")
            DataGridView1.DataSource = daset.Tables(0)

            Dim sqLiteConnection As New SQLiteConnection(String.Format("Data Source= C:\BKHAMLOG\contest\{0}\DB{1}.s3db", strcallbk, Opencontest))
            ' This reads back DBsend rows whose contestnyear equals Opencontest, which includes
            ' the row just inserted when the DBSetting row had that same key. If several rows
            ' match, the values from the last row read remain. If none match, the fields keep
            ' their Load values and the category fields stay Nothing, which String.Format prints
            ' as empty.
            Dim sqLiteCommand As New SQLiteCommand("SELECT * FROM DBsend WHERE contestnyear = @contestnyear", sqLiteConnection)
            sqLiteCommand.Parameters.AddWithValue("@contestnyear", Opencontest)
            If sqLiteConnection.State <> ConnectionState.Open Then
                sqLiteConnection.Open()
            End If
            Dim sqLiteDataReader As SQLiteDataReader = sqLiteCommand.ExecuteReader
            While sqLiteDataReader.Read()
                scorex = sqLiteDataReader("score").ToString()
                contestnx = sqLiteDataReader("contestn").ToString()
                modex = sqLiteDataReader("mode").ToString()
                bandx = sqLiteDataReader("band").ToString()

                Continentx = sqLiteDataReader("Continent").ToString()
                contestnyearx = sqLiteDataReader("contestnyear").ToString()
                PFXX = sqLiteDataReader("PFX").ToString()
                contestMBMERYESX = sqLiteDataReader("contestMBMERYES").ToString()
                cqzX = sqLiteDataReader("cqz").ToString()
                contestMBMERX = sqLiteDataReader("contestMBMER").ToString()
                contestSNX = sqLiteDataReader("contestSN").ToString()
                itzX = sqLiteDataReader("itz").ToString()
                Category1X = sqLiteDataReader("Category1").ToString()
                Category2X = sqLiteDataReader("Category2").ToString()
                Category3X = sqLiteDataReader("Category3").ToString()
                StationX = sqLiteDataReader("Station").ToString()
                AssistedX = sqLiteDataReader("Assisted").ToString()
                TransmitterX = sqLiteDataReader("Transmitter").ToString()
                LocationX = sqLiteDataReader("Location").ToString()
                OperatorsX = sqLiteDataReader("Operators").ToString()
                ClubX = sqLiteDataReader("Club").ToString()
                Address1X = sqLiteDataReader("Address1").ToString()
                Address2X = sqLiteDataReader("Address2").ToString()
                Address3X = sqLiteDataReader("Address3").ToString()
                EmailX = sqLiteDataReader("Email").ToString()
                SoaptextX = sqLiteDataReader("Soaptext").ToString()
                NameX = sqLiteDataReader("Name").ToString()

            End While

            ' {1} is vbCrLf, so each tag ends with a space and a line break. The mapping is:
            ' Category1 (ComboBox6) to CATEGORY-OPERATOR, Category2 (bands) to CATEGORY-BAND,
            ' Category3 (ComboBox1) to CATEGORY-POWER, and the database mode to CATEGORY-MODE.
            ' Because strok ends in vbCrLf and PrintLine adds its own line break, a blank line
            ' separates the header from the first QSO line.
            Dim strok As String = String.Format("CONTEST: {0} {1}CALLSIGN: {2} {1}CATEGORY-OPERATOR: {3} {1}CATEGORY-BAND: {4} {1}CATEGORY-POWER: {5} {1}CATEGORY-MODE: {6} {1}CATEGORY-OVERLAY: {7} {1}CATEGORY-STATION: {8} {1}CATEGORY-ASSISTED: {9} {1}CATEGORY-TRANSMITTER: {10} {1}LOCATION: {11} {1}CLAIMED-SCORE: {12} {1}CREATED-BY: PELNENOR {13} {1}OPERATORS: {14} {1}NAME: {15} {1}CLUB: {16} {1}ADDRESS: {17} {1}ADDRESS: {18} {1}ADDRESS: {19} {1}EMAIL: {20} {1}SOAPBOX: {21} {1}", contestSNX, vbCrLf, strcallbk, Category1X, Category2X, Category3X, modex, contestMBMERYESX, StationX, AssistedX, TransmitterX, LocationX, scorex, ver, OperatorsX, NameX, ClubX, Address1X, Address2X, Address3X, EmailX, SoaptextX)


            Dim savef As New SaveFileDialog()

            ' The dialog suggests the callsign as the file name, with the .CBR extension, inside
            ' the callsign's contest folder.
            savef.FileName = strcallbk
            savef.DefaultExt = ".CBR"
            savef.Filter = "CBR Files|*.CBR"

            savef.InitialDirectory = String.Format("C:\BKHAMLOG\contest\{0}", strcallbk)

            Dim result As DialogResult = savef.ShowDialog()
            If result = DialogResult.OK Then
                Console.WriteLine(savef.FileName)
            End If
            ' Cancelling or an empty name skips writing the file and its message; Close below
            ' still runs.
            If result <> DialogResult.OK OrElse savef.FileName = String.Empty Then
            Else
                ' The code always uses file number 1. OpenMode.Output creates the file or replaces
                ' an existing file's contents.
                FileOpen(1, savef.FileName, OpenMode.Output)
                PrintLine(1, "START-OF-LOG: 3.0")
                PrintLine(1, strok)
                Dim strLine As String = String.Empty
                ' Item takes (column, row), so y walks the cells of row i from left to right and
                ' each row becomes one output line.
                For i As Integer = 0 To DataGridView1.RowCount - 1
                    For y As Integer = 0 To DataGridView1.ColumnCount - 1
                        Dim get_db = DataGridView1.Item(y, i).Value
                        ' Each cell is followed by three spaces. With cells "14000" and "CW", the
                        ' first row prints as "QSO:  14000   CW      ". Later rows begin with two
                        ' extra spaces because strLine is reset to "  " instead of to empty.
                        strLine = strLine & Convert.ToString(get_db.ToString) & "   "
                    Next
                    PrintLine(1, String.Format("QSO:  {0}   ", strLine))
                    strLine = "  "
                Next
                Dim strLine1 As String = String.Empty
                ' QTC rows use two spaces between cells. After the first row, each line starts
                ' with one extra space because strLine1 is reset to " ".
                For i As Integer = 0 To DataGridView2.RowCount - 1
                    For y As Integer = 0 To DataGridView2.ColumnCount - 1
                        Dim get_db = DataGridView2.Item(y, i).Value
                        strLine1 = strLine1 & Convert.ToString(get_db.ToString) & "  "
                    Next
                    PrintLine(1, String.Format("QTC:  {0}   ", strLine1))
                    strLine1 = " "
                Next
                ' FileClose releases file number 1 before the message box appears, so the file is
                ' complete while the message is on screen.
                PrintLine(1, "END-OF-LOG:")
                FileClose(1)
                MsgBox("ADIF Export Done ")
            End If

            ' The form closes whether or not a file was written; the DBsend row and the settings
            ' are already saved by this point.
            Me.Close()

        Else
            ' This performs the same insert and settings save as the Worked All Europe branch,
            ' with the same split between field values and control values.
            Dim m_dbConnection As New SQLiteConnection
            m_dbConnection.ConnectionString = String.Format("Data Source= C:\BKHAMLOG\contest\{0}\DB{1}.s3db", strcallbk, Opencontest)
            If m_dbConnection.State <> ConnectionState.Open Then m_dbConnection.Open()
            Dim command As SQLiteCommand
            command = m_dbConnection.CreateCommand
            command.CommandText = ("INSERT INTO DBsend (score,contestn,station_callsign,mode,band,Continent,contestnyear,PFX,cqz,contestMBMER,itz,contestSN,Operators,Club,Category1,Category2,Category3,Assisted,Station,Transmitter,Location,Name,Address1,Address2,Address3,Email,Soaptext) " & "VALUES(@score,@contestn,@station_callsign,@mode,@band,@Continent,@contestnyear,@PFX,@cqz,@contestMBMER,@itz,@contestSN,@Operators,@Club,@Category1,@Category2,@Category3,@Assisted,@Station,@Transmitter,@Location,@Name,@Address1,@Address2,@Address3,@Email,@Soaptext)")

            command.Parameters.Add(New SQLiteParameter("@score", scorex))
            command.Parameters.Add(New SQLiteParameter("@contestn", contestnx))
            command.Parameters.Add(New SQLiteParameter("@station_callsign", strcallbk))
            command.Parameters.Add(New SQLiteParameter("@mode", modex))
            command.Parameters.Add(New SQLiteParameter("@band", bandx))
            command.Parameters.Add(New SQLiteParameter("@Continent", Continentx))
            command.Parameters.Add(New SQLiteParameter("@contestnyear", contestnyearx))
            command.Parameters.Add(New SQLiteParameter("@PFX", PFXX))
            command.Parameters.Add(New SQLiteParameter("@cqz", cqzX))
            command.Parameters.Add(New SQLiteParameter("@contestMBMER", contestMBMERX))
            command.Parameters.Add(New SQLiteParameter("@itz", itzX))
            command.Parameters.Add(New SQLiteParameter("@contestSN", TextBox1.Text))
            command.Parameters.Add(New SQLiteParameter("@Operators", TextBox3.Text))
            command.Parameters.Add(New SQLiteParameter("@Club", TextBox5.Text))
            command.Parameters.Add(New SQLiteParameter("@Category1", ComboBox6.Text))
            command.Parameters.Add(New SQLiteParameter("@Category2", bands.Text))
            command.Parameters.Add(New SQLiteParameter("@Category3", ComboBox1.Text))
            command.Parameters.Add(New SQLiteParameter("@Assisted", ComboBox2.Text))
            command.Parameters.Add(New SQLiteParameter("@Station", ComboBox3.Text))
            command.Parameters.Add(New SQLiteParameter("@Transmitter", ComboBox4.Text))
            command.Parameters.Add(New SQLiteParameter("@Location", ComboBox5.Text))
            command.Parameters.Add(New SQLiteParameter("@Name", NameOP.Text))
            command.Parameters.Add(New SQLiteParameter("@Address1", Address1.Text))
            command.Parameters.Add(New SQLiteParameter("@Address2", Address2.Text))
            command.Parameters.Add(New SQLiteParameter("@Address3", Address3.Text))
            command.Parameters.Add(New SQLiteParameter("@Email", EmailOP.Text))
            command.Parameters.Add(New SQLiteParameter("@Soaptext", Soaptext.Text))


            command.ExecuteNonQuery()
            command.Dispose()
            m_dbConnection.Close()

            My.Settings.EmailOPS = EmailOP.Text
            My.Settings.Address1S = Address1.Text
            My.Settings.Address2S = Address2.Text
            My.Settings.Address3S = Address3.Text
            My.Settings.NameOPS = NameOP.Text
            My.Settings.ClubS = TextBox5.Text
            My.Settings.OperatorsS = TextBox3.Text
            My.Settings.Save()


            Dim strConnectionString As String
            strConnectionString = String.Format("Data Source= C:\BKHAMLOG\contest\{0}\DB{1}.s3db", strcallbk, Opencontest)

            ' Only DataGridView1 is filled here, because this branch exports no QTC lines.
            Dim m_dbConnection1 As New SQLiteConnection(strConnectionString)
            Dim dapro As New SQLiteDataAdapter("SELECT MHZ,MODEC,qso_date_test,UTC,op_callsign,sent_rst,sent_number,CALLop,rcvd_rst,rcvd_number FROM DBqsos ORDER BY id", m_dbConnection1)
            Dim daset As New DataSet()
            dapro.Fill(daset, "DBqsos")
            DataGridView1.DataSource = daset.Tables(0)


            ' This is the same DBsend read-back as in the other branch; it decides which header
            ' values are printed.
            Dim sqLiteConnection As New SQLiteConnection(String.Format("Data Source= C:\BKHAMLOG\contest\{0}\DB{1}.s3db", strcallbk, Opencontest))
            Dim sqLiteCommand As New SQLiteCommand("SELECT * FROM DBsend WHERE contestnyear = @contestnyear", sqLiteConnection)
            sqLiteCommand.Parameters.AddWithValue("@contestnyear", Opencontest)
            If sqLiteConnection.State <> ConnectionState.Open Then
                sqLiteConnection.Open()
            End If
            Dim sqLiteDataReader As SQLiteDataReader = sqLiteCommand.ExecuteReader
            While sqLiteDataReader.Read()
                scorex = sqLiteDataReader("score").ToString()
                contestnx = sqLiteDataReader("contestn").ToString()
                modex = sqLiteDataReader("mode").ToString()
                bandx = sqLiteDataReader("band").ToString()
                Continentx = sqLiteDataReader("Continent").ToString()
                contestnyearx = sqLiteDataReader("contestnyear").ToString()
                PFXX = sqLiteDataReader("PFX").ToString()
                contestMBMERYESX = sqLiteDataReader("contestMBMERYES").ToString()
                cqzX = sqLiteDataReader("cqz").ToString()
                contestMBMERX = sqLiteDataReader("contestMBMER").ToString()
                contestSNX = sqLiteDataReader("contestSN").ToString()

                itzX = sqLiteDataReader("itz").ToString()
                Category1X = sqLiteDataReader("Category1").ToString()
                Category2X = sqLiteDataReader("Category2").ToString()
                Category3X = sqLiteDataReader("Category3").ToString()
                StationX = sqLiteDataReader("Station").ToString()
                AssistedX = sqLiteDataReader("Assisted").ToString()
                TransmitterX = sqLiteDataReader("Transmitter").ToString()
                LocationX = sqLiteDataReader("Location").ToString()
                OperatorsX = sqLiteDataReader("Operators").ToString()
                ClubX = sqLiteDataReader("Club").ToString()
                Address1X = sqLiteDataReader("Address1").ToString()
                Address2X = sqLiteDataReader("Address2").ToString()
                Address3X = sqLiteDataReader("Address3").ToString()
                EmailX = sqLiteDataReader("Email").ToString()
                SoaptextX = sqLiteDataReader("Soaptext").ToString()
                NameX = sqLiteDataReader("Name").ToString()

            End While

            ' The header is identical to the Worked All Europe branch, including the trailing line
            ' break that leaves a blank line before the QSO lines.
            Dim strok As String = String.Format("CONTEST: {0} {1}CALLSIGN: {2} {1}CATEGORY-OPERATOR: {3} {1}CATEGORY-BAND: {4} {1}CATEGORY-POWER: {5} {1}CATEGORY-MODE: {6} {1}CATEGORY-OVERLAY: {7} {1}CATEGORY-STATION: {8} {1}CATEGORY-ASSISTED: {9} {1}CATEGORY-TRANSMITTER: {10} {1}LOCATION: {11} {1}CLAIMED-SCORE: {12} {1}CREATED-BY: PELNENOR {13} {1}OPERATORS: {14} {1}NAME: {15} {1}CLUB: {16} {1}ADDRESS: {17} {1}ADDRESS: {18} {1}ADDRESS: {19} {1}EMAIL: {20} {1}SOAPBOX: {21} {1}", contestSNX, vbCrLf, strcallbk, Category1X, Category2X, Category3X, modex, contestMBMERYESX, StationX, AssistedX, TransmitterX, LocationX, scorex, ver, OperatorsX, NameX, ClubX, Address1X, Address2X, Address3X, EmailX, SoaptextX)


            Dim savef As New SaveFileDialog()

            savef.FileName = strcallbk
            savef.DefaultExt = ".CBR"
            savef.Filter = "CBR Files|*.CBR"

            savef.InitialDirectory = String.Format("C:\BKHAMLOG\contest\{0}", strcallbk)

            Dim result As DialogResult = savef.ShowDialog()
            If result = DialogResult.OK Then
                Console.WriteLine(savef.FileName)
            End If
            If result <> DialogResult.OK OrElse savef.FileName = String.Empty Then
            Else
                ' Output mode replaces any existing contents of the chosen file.
                FileOpen(1, savef.FileName, OpenMode.Output)
                PrintLine(1, "START-OF-LOG: 3.0")
                PrintLine(1, strok)
                Dim strLine As String = String.Empty

                For i As Integer = 0 To DataGridView1.RowCount - 1
                    For y As Integer = 0 To DataGridView1.ColumnCount - 1
                        Dim get_db = DataGridView1.Item(y, i).Value
                        ' This branch uses single-space separators and resets strLine to empty, so
                        ' every line has the same shape. For example, cells "14000" and "CW" print
                        ' as "QSO:   14000 CW   ".
                        strLine = strLine & Convert.ToString(get_db.ToString) & " "
                    Next
                    PrintLine(1, String.Format("QSO:   {0}  ", strLine))
                    strLine = String.Empty
                Next
                PrintLine(1, "END-OF-LOG:")
                FileClose(1)
                MsgBox("ADIF Export Done ")
            End If

            Me.Close()
        End If

    End Sub

    ''' <summary>
    ''' Load fills the fixed choice lists, loads the contest's DBSetting values into the shared
    ''' fields, and restores the operator details saved by the previous click. It also appends a
    ''' band entry that matches the stored band value.
    ''' </summary>
    Private Sub FormDXcontestsSendLoginfo_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        ' These entries become Category2, which feeds the CATEGORY-BAND header line.
        bands.Items.Add("ALL")
        bands.Items.Add("160M")
        bands.Items.Add("80M")
        bands.Items.Add("40M")
        bands.Items.Add("20M")
        bands.Items.Add("15M")
        bands.Items.Add("10M")

        ' These entries become Category1, which feeds the CATEGORY-OPERATOR header line.
        ComboBox6.Items.Add("SINGLE-OP")
        ComboBox6.Items.Add("MULTI-OP")
        ComboBox6.Items.Add("CHECKLOG")

        ' These entries become Station, which feeds the CATEGORY-STATION header line.
        ComboBox3.Items.Add("Fixed")
        ComboBox3.Items.Add("Mobile")
        ComboBox3.Items.Add("Portable")
        ComboBox3.Items.Add("HQ")

        ' This is the only Location choice offered; the user can still type other text, since the
        ' stored value is ComboBox5.Text.
        ComboBox5.Items.Add("DX")

        ' These entries become Transmitter, which feeds the CATEGORY-TRANSMITTER header line.
        ComboBox4.Items.Add("One")
        ComboBox4.Items.Add("Two")
        ComboBox4.Items.Add("Limited")
        ComboBox4.Items.Add("Unlimited")
        ComboBox4.Items.Add("SWL")
        ' This item is added to ComboBox3, so the Station list ends Fixed, Mobile, Portable, HQ,
        ' School.
        ComboBox3.Items.Add("School")

        ' These entries become Assisted, which feeds the CATEGORY-ASSISTED header line.
        ComboBox2.Items.Add("ASSISTED")
        ComboBox2.Items.Add("NON-ASSISTED")

        ' These entries become Category3, which feeds the CATEGORY-POWER header line.
        ComboBox1.Items.Add("HIGH")
        ComboBox1.Items.Add("LOW")
        ComboBox1.Items.Add("QRP")

        ' Settings come from the shared DBDXContest.s3db in the callsign's folder, not from the
        ' per-contest DB<Opencontest>.s3db that the click handler writes to.
        Dim sqLiteConnection As New SQLiteConnection(String.Format("Data Source= C:\BKHAMLOG\contest\{0}\DBDXContest.s3db", strcallbk))
        Dim sqLiteCommand As New SQLiteCommand("SELECT * FROM DBSetting WHERE contestnyear = @contestnyear", sqLiteConnection)
        sqLiteCommand.Parameters.AddWithValue("@contestnyear", Opencontest)
        If sqLiteConnection.State <> ConnectionState.Open Then
            sqLiteConnection.Open()
        End If
        Dim sqLiteDataReader As SQLiteDataReader = sqLiteCommand.ExecuteReader
        ' If several DBSetting rows share the key, the last one read wins. If none match, every
        ' field stays Nothing, the labels show "Contest : " and "Score : ", and the click handler
        ' takes the non-Worked All Europe branch.
        While sqLiteDataReader.Read()
            scorex = sqLiteDataReader("score").ToString()
            contestnx = sqLiteDataReader("contestn").ToString()

            modex = sqLiteDataReader("mode").ToString()
            bandx = sqLiteDataReader("band").ToString()

            Continentx = sqLiteDataReader("Continent").ToString()
            contestnyearx = sqLiteDataReader("contestnyear").ToString()
            PFXX = sqLiteDataReader("PFX").ToString()
            cqzX = sqLiteDataReader("cqz").ToString()
            contestMBMERX = sqLiteDataReader("contestMBMER").ToString()
            contestSNX = sqLiteDataReader("contestSN").ToString()
            itzX = sqLiteDataReader("itz").ToString()

        End While


        Label7.Text = String.Format("Contest : {0}", contestnx)
        Label8.Text = String.Format("Score : {0}", scorex)

        ' TextBox1 starts with the stored contestSN, and its text at click time is what gets
        ' inserted as contestSN.
        TextBox1.Text = contestSNX
        TextBox4.Text = strcallbk

        ' These values come from the last click on cmdConnect and refill the operator, address,
        ' club and operators boxes.
        EmailOP.Text = My.Settings.EmailOPS
        Address1.Text = My.Settings.Address1S
        Address2.Text = My.Settings.Address2S
        Address3.Text = My.Settings.Address3S
        NameOP.Text = My.Settings.NameOPS
        TextBox5.Text = My.Settings.ClubS
        TextBox3.Text = My.Settings.OperatorsS


        ' The stored band value is translated into a band label and appended to the list rather
        ' than selected. For example, "14" adds "20M" a second time. A value that matches none of
        ' these cases adds nothing.
        If bandx = "All" Then
            bands.Items.Add("ALL")

        ElseIf bandx = "1.8" Then
            bands.Items.Add("160M")

        ElseIf bandx = "3.5" Then
            bands.Items.Add("80M")

        ElseIf bandx = "7" Then
            bands.Items.Add("40M")

        ElseIf bandx = "14" Then
            bands.Items.Add("20M")

        ElseIf bandx = "21" Then
            bands.Items.Add("15M")

        ElseIf bandx = "28" Then
            bands.Items.Add("10M")

        End If

    End Sub

    ''' <summary>
    ''' Changes to NameOP are read only when cmdConnect is clicked, which copies the text into
    ''' DBsend and My.Settings.
    ''' </summary>
    Private Sub NameOP_TextChanged(sender As Object, e As EventArgs) Handles NameOP.TextChanged

    End Sub
End Class
