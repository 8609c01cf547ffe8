' Registers a new station log for a typed call sign. As the operator types, the first three
' characters go to a prefix parser, and its last hit fills the location, zone and country boxes.
' The Next button then builds two SQLite files named after the call sign. The settings file gets
' one wide table holding a single row made from those boxes plus column defaults. The log file
' gets the QSO table, two print tables and a DX cluster table. The field Stadd, set at the start
' of the Next handler, carries the file-name form of the call sign into IsExistTable3 and
' CreateTable3, so those two must only run after it has been set; when the build finishes, the
' process starts a fresh copy of the program if it finds one, then kills itself.
Imports System.Text.RegularExpressions
Imports System.IO
Imports System.Data.SQLite
Imports CallPars

''' <summary>
''' The Load handler must run before the other handlers. It creates the parser that TextChanged
''' reads and the C:\BKHAMLOG\settings folder that NextButton_Click writes into.
''' </summary>
Public Class FormNregisterN


    ''' <summary>
    ''' Filled late-bound from the COM ProgID CallPars.CallsignParser in the Load handler. It stays
    ''' Nothing when that creation fails, which the TextChanged handler checks before each use.
    ''' </summary>
    Private CallParser As CallsignParser

    ''' <summary>
    ''' Holds only the prompt text shown when the call sign is empty.
    ''' </summary>
    Private message As String
    ''' <summary>
    ''' Both Declare overloads bind to the same ANSI export. Calls made with String arguments, as in
    ''' AddToINI, resolve to the String overload below.
    ''' </summary>
    Private Declare Function WritePrivateProfileString Lib "kernel32" _
    Alias "WritePrivateProfileStringA" ( _
    ByVal lpApplicationName As String, _
    ByVal lpKeyName As System.Delegate, _
    ByVal lpString As System.Delegate, _
    ByVal lpFileName As String) As Integer
    Private Declare Function WritePrivateProfileString Lib "kernel32" _
    Alias "WritePrivateProfileStringA" ( _
    ByVal lpApplicationName As String, _
    ByVal lpKeyName As String, _
    ByVal lpString As String, _
    ByVal lpFileName As String) As Integer

    ''' <summary>
    ''' Writes sValue under sKey in section sSection of sIniFile through the Win32 call. The integer
    ''' result becomes a Boolean: any non-zero return gives True, and zero, the API's failure value,
    ''' gives False.
    ''' </summary>
    Public Function AddToINI(ByVal sSection As String, _
        ByVal sKey As String, _
        ByVal sValue As String, _
        ByVal sIniFile As String) As Boolean

        Dim lReturn As Integer

        'Call the function
        lReturn = WritePrivateProfileString(sSection, sKey, sValue, sIniFile)

        'Evaluate the return value
        Return (lReturn <> 0)
    End Function
    ''' <summary>
    ''' The first three characters of the trimmed call sign, which is the only part of it handed to
    ''' the prefix parser.
    ''' </summary>
    Dim clastercal As String
    ''' <summary>
    ''' The call sign with every "/" turned into "_". It is the suffix of both file names and of the
    ''' table names inside them. Only NextButton_Click sets it, and IsExistTable3 and CreateTable3
    ''' read it.
    ''' </summary>
    Dim Stadd As String
    ''' <summary>
    ''' Steps run in a fixed order: validate, build the settings file, fill its one row, build the
    ''' log file with its tables, add BKDXclust, then restart. Any exception along the way ends in
    ''' the message box of the Catch, and files created before the failure stay on disk.
    ''' </summary>
    Private Sub NextButton_Click(sender As Object, e As EventArgs) Handles nextButton.Click
        Try
            ' Example: "SU1ABC/P" becomes "SU1ABC_P", giving
            ' C:\BKHAMLOG\settings\infoSU1ABC_P.s3db and C:\BKHAMLOG\DBSU1ABC_P.s3db. The text is
            ' not trimmed here, so leading or trailing spaces stay part of both names.
            Stadd = Regex.Replace(OPCallSignbk.Text, "/", "_")

            ' The settings file sits in the settings subfolder and the log file directly in
            ' C:\BKHAMLOG. IsExistTable3 and CreateTable3 rebuild the log path on their own from
            ' Stadd, so a change to that path must be made there too.
            Dim dbnewphoto As String = String.Format("C:\BKHAMLOG\settings\info{0}.s3db", Stadd)
            Dim dbnewphot As String = String.Format("C:\BKHAMLOG\DB{0}.s3db", Stadd)

            ' The log counts as existing when either the settings file or the log file is
            ' present.
            If File.Exists(dbnewphot) OrElse File.Exists(dbnewphoto) Then
                MsgBox(" Error  " + vbCrLf + vbCrLf + " This log Available ", MsgBoxStyle.Critical)
                nextButton.Enabled = True
                Exit Sub

            End If

            ' This test runs after the existence test, so an empty call sign is first checked
            ' against info.s3db and DB.s3db, and this prompt appears only when neither exists. A
            ' call sign made only of spaces is not empty and passes.
            If String.Equals(Stadd, String.Empty) Then
                message = "Must enter call sign."
                MsgBox(message, , "Call Sign")

                Exit Sub
            End If


            ' The button is disabled before any file is written. The success path ends the
            ' process, and only the already-exists branch above turns the button back on.
            nextButton.Enabled = False
            ' CreateFile makes an empty file at the path tested above. The CREATE TABLE that
            ' follows is what gives it its first table.
            SQLiteConnection.CreateFile(String.Format("C:\BKHAMLOG\settings\info{0}.s3db", Stadd))

            ' Each of the three Using blocks opens its own connection to one file and disposes it
            ' at End Using. That closes the settings file after its table is made and before the
            ' insert reopens it.
            Using sqlCon As New SQLiteConnection()
                Dim sqlCmd As New SQLiteCommand(String.Empty, sqlCon)
                sqlCon.ConnectionString = String.Format("Data Source= C:\BKHAMLOG\settings\info{0}.s3db", Stadd)
                If sqlCon.State <> ConnectionState.Open Then
                    sqlCon.Open()
                End If
                ' The table is named info plus the call sign, inside double quotes. Doubling any
                ' quote in Stadd keeps the name a single quoted identifier. Only id is required;
                ' every other column may be NULL, and the DEFAULT values are what the single row
                ' will hold in each column the insert below leaves out.
                sqlCmd.CommandText = String.Format("CREATE TABLE ""info{0}"" (" +
                                                   "id INTEGER  PRIMARY KEY AUTOINCREMENT NOT NULL," +
                                                   "OPCallSignbk VARCHAR(100)  NULL," +
                                                   "status INTEGER  NULL," +
                                                   "OPLatitude VARCHAR(50)  NULL," +
                                                   "OPLongitude VARCHAR(50)  NULL," +
                                                   "OPContinent VARCHAR(50)  NULL," +
                                                   "OPPRF VARCHAR(50)  NULL," +
                                                   "OPCountry VARCHAR(50)  NULL," +
                                                   "OPQTH VARCHAR(50)  NULL," +
                                                   "OPName VARCHAR(50)  NULL," +
                                                   "OPLocator VARCHAR(50)  NULL," +
                                                   "opemail VARCHAR(50)  NULL," +
                                                   "CQZone VARCHAR(50)  NULL," +
                                                   "ITUZone VARCHAR(50)  NULL," +
                                                   "winkport VARCHAR(10) DEFAULT  NULL," +
                                                   "pttport VARCHAR(10) DEFAULT  NULL," +
                                                   "Sounddrx NVARCHAR(10) DEFAULT  NULL," +
                                                   "txtSMTP VARCHAR(50) DEFAULT  NULL," +
                                                   "smtpName VARCHAR(50) DEFAULT  NULL," +
                                                   "smtpPassword VARCHAR(50) DEFAULT  NULL," +
                                                   "usernameBox VARCHAR(50) DEFAULT  NULL," +
                                                   "passwordBox VARCHAR(50) DEFAULT  NULL," +
                                                   "lotwname VARCHAR(50) DEFAULT  NULL," +
                                                   "lotwpas VARCHAR(50) DEFAULT  NULL," +
                                                   "eqslname VARCHAR(50) DEFAULT  NULL," +
                                                   "eqslpas VARCHAR(50) DEFAULT  NULL," +
                                                   "eqslqth VARCHAR(50) DEFAULT  NULL," +
                                                   "rhost VARCHAR(50) DEFAULT  NULL," +
                                                   "phost VARCHAR(50) DEFAULT  NULL," +
                                                   "chost VARCHAR(50) DEFAULT  NULL," +
                                                   "bkqslu VARCHAR(50) DEFAULT  NULL," +
                                                   "bkqslp VARCHAR(50) DEFAULT  NULL," +
                                                   "Acti VARCHAR(200) DEFAULT  NULL," +
                                                   "hamqthu VARCHAR(30)  NULL," +
                                                   "hamqthp VARCHAR(20)  NULL," +
                                                   "clublogE VARCHAR(30)  NULL," +
                                                   "clublogP VARCHAR(30)  NULL," +
                                                   "qrzAPIkey VARCHAR(30) DEFAULT  NULL," +
                                                   "hrdcode VARCHAR(30) DEFAULT  NULL," +
                                                   "eqslQSLMSG VARCHAR(50)  NULL," +
                                                   "HRDLog VARCHAR(10) DEFAULT  NULL," +
                                                   "ClubLog VARCHAR(10) DEFAULT  NULL," +
                                                   "eQSL VARCHAR(10) DEFAULT  NULL," +
                                                   "QRZCOM VARCHAR(10) DEFAULT  NULL," +
                                                   "HamQTH VARCHAR(10) DEFAULT  NULL," +
                                                   "txtNotepad VARCHAR(50) DEFAULT  NULL," +
                                                   "qrzcomd VARCHAR(10) DEFAULT 'N' NULL," +
                                                   "qrzcqcomd VARCHAR(10) DEFAULT 'N' NULL," +
                                                   "hamqthd VARCHAR(10) DEFAULT 'N' NULL," +
                                                   "QRZCQU VARCHAR(30) DEFAULT  NULL," +
                                                   "QRZCQP VARCHAR(30) DEFAULT  NULL," +
                                                   "WORKQSOY VARCHAR(30) DEFAULT '213' NULL," +
                                                   "WORKQSOX VARCHAR(30) DEFAULT '589' NULL," +
                                                   "WORKinfoX VARCHAR(30) DEFAULT '0' NULL," +
                                                   "WORKinfoY VARCHAR(30) DEFAULT '0' NULL," +
                                                   "FormworkX VARCHAR(30) DEFAULT '591' NULL," +
                                                   "FormworkY VARCHAR(30) DEFAULT '0' NULL," +
                                                   "FormNotepadX VARCHAR(30) DEFAULT '424' NULL," +
                                                   "FormNotepadY VARCHAR(30) DEFAULT '273' NULL," +
                                                   "FormmapX VARCHAR(30) DEFAULT '0' NULL," +
                                                   "FormmapY VARCHAR(30) DEFAULT '227' NULL," +
                                                   "FormleqslinfoX VARCHAR(30) DEFAULT '382' NULL," +
                                                   "FormleqslinfoY VARCHAR(30) DEFAULT '231' NULL," +
                                                   "FormDXclusterX VARCHAR(30) DEFAULT '0' NULL," +
                                                   "FormDXclusterY VARCHAR(30) DEFAULT '444' NULL," +
                                                   "FormDXclustX VARCHAR(30) DEFAULT '412' NULL," +
                                                   "FormDXclustY VARCHAR(30) DEFAULT '444' NULL," +
                                                   "DXCCWCTool VARCHAR(6)  DEFAULT 'True' NULL," +
                                                   "MyQSOTool VARCHAR(6)  DEFAULT 'True' NULL," +
                                                   "WorkInfoTool VARCHAR(6)  DEFAULT 'True' NULL," +
                                                   "LogTool VARCHAR(6)  DEFAULT 'True' NULL," +
                                                   "TelentTool VARCHAR(6)  DEFAULT 'True' NULL," +
                                                   "WorldMapTool VARCHAR(6)  DEFAULT 'True' NULL," +
                                                   "NotebookTool VARCHAR(6)  DEFAULT 'True' NULL," +
                                                   "DXClusterTool VARCHAR(6)  DEFAULT 'True' NULL," +
                                                   "Acti_datess VARCHAR(50)  NULL," +
                                                   "Acti_date_esc VARCHAR(50)  NULL," +
                                                   "TQSL VARCHAR(500) DEFAULT 'C:\Program Files\TrustedQSL' NULL," +
                                                   "today TEXT  NULL," +
                                                   "lotwde VARCHAR(50)  NULL," +
                                                   "eqsld VARCHAR(50)  NULL," +
                                                   "workqsoSizeHeight VARCHAR(50) DEFAULT '231' NULL," +
                                                   "workqsoSizeWidth VARCHAR(50) DEFAULT '773' NULL," +
                                                   "WORKinfoSizeWidth VARCHAR(50) DEFAULT '590' NULL," +
                                                   "WORKinfoSizeHeight VARCHAR(50) DEFAULT '232' NULL," +
                                                   "FormworkSizeWidth VARCHAR(50) DEFAULT '771' NULL," +
                                                   "FormworkSizeHeight VARCHAR(50) DEFAULT '215' NULL," +
                                                   "FormmapSizeWidth VARCHAR(50) DEFAULT '381' NULL, " +
                                                   "FormmapSizeHeight VARCHAR(50) DEFAULT '218' NULL," +
                                                   "FormleqslinfoSizeWidth VARCHAR(50) DEFAULT '207' NULL," +
                                                   "FormleqslinfoSizeHeight VARCHAR(50) DEFAULT '212' NULL," +
                                                   "FormDXclusterSizeWidth VARCHAR(50) DEFAULT '414' NULL, " +
                                                   "FormDXclusterSizeHeight VARCHAR(50) DEFAULT '230' NULL," +
                                                   "FormDXclustSizeWidth VARCHAR(50) DEFAULT '950' NULL, " +
                                                   "FormDXclustSizeHeight VARCHAR(50) DEFAULT '230' NULL, " +
                                                   "FormNotepadSizeWidth VARCHAR(50) DEFAULT '180' NULL," +
                                                   "FormNotepadSizeHeight VARCHAR(50) DEFAULT '182' NULL," +
                                                   "InputInvokertty VARCHAR(100) DEFAULT 'C:\rtty' NULL," +
                                                   "Checkmmtty VARCHAR(10) DEFAULT 'Y' NULL," +
                                                   "Checkmmvari VARCHAR(10) DEFAULT 'N' NULL," +
                                                   "Combomix VARCHAR(50) DEFAULT '500' NULL," +
                                                   "bkd VARCHAR(100) DEFAULT '' NULL," +
                                                   "JT65Path VARCHAR(200)  NULL," +
                                                   "tf VARCHAR(500) DEFAULT 'D:\' NULL," +
                                                   "dt VARCHAR(100) DEFAULT 'Never' NULL," +
                                                   "df VARCHAR(100) DEFAULT '' NULL," +
                                                   "dxcontest VARCHAR(50) DEFAULT 'no' NULL," +
                                                   "pelnenorPath VARCHAR(200) DEFAULT 'C:\BKHAMLOG' NULL," +
                                                   "winkey VARCHAR(50)  NULL," +
                                                   "pttkey VARCHAR(50)  NULL," +
                                                   "PTTRTSDTR VARCHAR(50) DEFAULT 'PTT=RST - Key=DRT' NULL ," +
                                                   "mByte VARCHAR(50) NULL," +
                                                   "dDate VARCHAR(50) NULL," +
                                                   "OmniRig VARCHAR(50) NULL," +
                                                   "PelneNorRig VARCHAR(50) NULL," +
                                                   "RadioType VARCHAR(50) NULL," +
                                                   "CIVA VARCHAR(50) NULL," +
                                                   "cmbSerialPort VARCHAR(50) NULL," +
                                                   "cmbBaud VARCHAR(50) NULL," +
                                                   "cmbDataBits VARCHAR(50) NULL," +
                                                   "cmbParity VARCHAR(50) NULL," +
                                                   "cmbStopBits VARCHAR(50) NULL," +
                                                   "comboFlowControl VARCHAR(50) NULL," +
                                                   "NUD_NumberOfRowsPerSticker VARCHAR(50) DEFAULT '3' NULL," +
                                                   "NUD_TheSpaceBetweenStickers VARCHAR(50) DEFAULT '3' NULL," +
                                                   "NUD_BorderSize VARCHAR(50) DEFAULT '1' NULL," +
                                                   "NUD_BorderRadius VARCHAR(50) DEFAULT '5' NULL, " +
                                                   "NUD_StickerWidth VARCHAR(50) DEFAULT '403' NULL, " +
                                                   "NUD_StickerHeight VARCHAR(50) DEFAULT '150' NULL, " +
                                                   "NUD_NumberOfStickersColumns VARCHAR(50) DEFAULT '2' NULL," +
                                                   "topx VARCHAR(50) DEFAULT '10' NULL," +
                                                   "leftx VARCHAR(50) DEFAULT '9' NULL," +
                                                   "Bottom VARCHAR(50) DEFAULT '0' NULL," +
                                                   "Right VARCHAR(50) DEFAULT '0' NULL," +
                                                   "WSJTupdc VARCHAR(50) DEFAULT 'N' NULL," +
                                                   "WSJTupdadf VARCHAR(50) DEFAULT 'N' NULL," +
                                                   "WSJTipaddrcall VARCHAR(50) DEFAULT '127.0.0.1' NULL," +
                                                   "WSJTipaddradf VARCHAR(50) DEFAULT '127.0.0.1' NULL," +
                                                   "WSJTportcall VARCHAR(50) DEFAULT '2237' NULL," +
                                                   "WSJTportadf VARCHAR(50) DEFAULT '2333' NULL," +
                                                   "WSJTPath VARCHAR(50) DEFAULT 'C:\WSJT\wsjtx\bin' NULL," +
                                                   "TextBoxzip VARCHAR(50) NULL," +
                                                   "TextBoxstate VARCHAR(50) NULL," +
                                                   "TextBoxcity VARCHAR(50) NULL," +
                                                   "add2 VARCHAR(50) NULL," +
                                                   "add1 VARCHAR(50) NULL," +
                                                   "fname VARCHAR(50)  NULL," +
                                                   "JTDXupd VARCHAR(50) DEFAULT 'N' NULL," +
                                                   "JTDXport VARCHAR(50) DEFAULT '52001' NULL," +
                                                   "JTDXipaddr VARCHAR(50) DEFAULT '127.0.0.1' NULL," +
                                                   "JTDXPath VARCHAR(50) DEFAULT 'C:\JTDX\JTDX\bin' NULL," +
                                                   "socialhamsU VARCHAR(50) NULL," +
                                                   "socialhamsP VARCHAR(50) NULL" +
                                                   ");", Stadd.Replace("""", """"""))

                ' Runs the single CREATE TABLE. If it fails, control jumps to the Catch with the
                ' empty file already on disk.
                sqlCmd.ExecuteNonQuery()

            End Using


            'Insert records to the database table
            Using sqlCon As New SQLiteConnection()
                sqlCon.ConnectionString = String.Format("Data Source= C:\BKHAMLOG\settings\info{0}.s3db", Stadd)
                If sqlCon.State <> ConnectionState.Open Then
                    sqlCon.Open()
                End If
                Dim sqlCmd As SQLiteCommand = sqlCon.CreateCommand()
                ' Only 13 columns are named, so the rest come from the schema. After this insert
                ' the row has id 1, WORKQSOY '213', qrzcomd 'N' and TQSL 'C:\Program
                ' Files\TrustedQSL' from the defaults, while a column with no default, such as
                ' hamqthu, stays NULL.
                sqlCmd.CommandText = String.Format("INSERT INTO ""info{0}"" " +
                                                   "(OPCallSignbk,status,OPLatitude,OPLongitude,OPContinent,OPPRF,OPCountry,OPQTH,OPName,OPLocator,opemail,CQZone,ITUZone) " +
                                                   "Values " +
                                                   "(@OPCallSignbk,@status,@OPLatitude,@OPLongitude,@OPContinent,@OPPRF,@OPCountry,@OPQTH,@OPName,@OPLocator,@opemail,@CQZone,@ITUZone)", Stadd.Replace("""", """"""))
                ' Stadd is stored here, not the text as typed, so "SU1ABC/P" is saved as
                ' "SU1ABC_P".
                sqlCmd.Parameters.AddWithValue("@OPCallSignbk", Stadd)
                ' status starts at 0 for every new log.
                sqlCmd.Parameters.AddWithValue("@status", 0)
                ' The latitude, longitude, continent, prefix, country and zone boxes hold whatever
                ' the last parser hit wrote. They stay empty when the parser found nothing or was
                ' never created, and the insert stores them as text either way.
                sqlCmd.Parameters.AddWithValue("@OPLatitude", OPLatitude.Text)
                sqlCmd.Parameters.AddWithValue("@OPLongitude", OPLongitude.Text)
                sqlCmd.Parameters.AddWithValue("@OPContinent", OPContinent.Text)
                sqlCmd.Parameters.AddWithValue("@OPPRF", OPPRF.Text)
                sqlCmd.Parameters.AddWithValue("@OPCountry", OPCountry.Text)
                sqlCmd.Parameters.AddWithValue("@OPQTH", OPQTH.Text)
                sqlCmd.Parameters.AddWithValue("@OPName", OPName.Text)
                sqlCmd.Parameters.AddWithValue("@OPLocator", OPLocator.Text)
                sqlCmd.Parameters.AddWithValue("@opemail", opemail.Text)
                sqlCmd.Parameters.AddWithValue("@CQZone", CQZone.Text)
                sqlCmd.Parameters.AddWithValue("@ITUZone", ITUZone.Text)

                sqlCmd.ExecuteNonQuery()
                sqlCon.Close()
            End Using

            ' The second file, the log itself, is named DB plus the call sign and sits directly
            ' under C:\BKHAMLOG, which is the path IsExistTable3 and CreateTable3 rebuild.
            SQLiteConnection.CreateFile(String.Format("C:\BKHAMLOG\DB{0}.s3db", Stadd))
            Using sqlCon As New SQLiteConnection()
                Dim sqlCmd As New SQLiteCommand(String.Empty, sqlCon)
                sqlCon.ConnectionString = String.Format("Data Source= C:\BKHAMLOG\DB{0}.s3db", Stadd)
                If sqlCon.State <> ConnectionState.Open Then
                    sqlCon.Open()
                End If
                ' The name is quoted the same way as the settings table. Qso_id is the only
                ' required column. Only clublog_qsl_sent and hamqth_qsl_sent have a default, which
                ' is 'N'.
                sqlCmd.CommandText = String.Format("CREATE TABLE ""DB{0}"" (" +
                                                           "Qso_id INTEGER  PRIMARY KEY AUTOINCREMENT NOT NULL," +
                                                           "CALLop VARCHAR(30)  NULL," +
                                                           "qso_date VARCHAR(50)  NULL," +
                                                           "timek VARCHAR(30)  NULL," +
                                                           "bands VARCHAR(30)  NULL," +
                                                           "modes VARCHAR(50)  NULL," +
                                                           "Lfullname VARCHAR(200)  NULL," +
                                                           "station_callsign VARCHAR(50)  NULL," +
                                                           "dxcc VARCHAR(50)  NULL," +
                                                           "cqz VARCHAR(50)  NULL," +
                                                           "ituz VARCHAR(50)  NULL," +
                                                           "rst_sent VARCHAR(50)  NULL," +
                                                           "rst_rcvd VARCHAR(50)  NULL," +
                                                           "lotw_qsl_sent VARCHAR(50)  NULL," +
                                                           "lotw_qsl_rcvd VARCHAR(50)  NULL," +
                                                           "eqsl_qsl_sent VARCHAR(50)  NULL," +
                                                           "eqsl_qsl_rcvd VARCHAR(50)  NULL," +
                                                           "qsl_sent VARCHAR(50)  NULL," +
                                                           "qsl_rcvd VARCHAR(50)  NULL," +
                                                           "qsl_sent_date VARCHAR(50)  NULL," +
                                                           "qsl_print VARCHAR(50)  NULL," +
                                                           "country VARCHAR(50)  NULL," +
                                                           "qth VARCHAR(50)  NULL," +
                                                           "LAT VARCHAR(50)  NULL," +
                                                           "LON VARCHAR(50)  NULL," +
                                                           "GRIDSQUARE VARCHAR(50)  NULL," +
                                                           "Lqslmgr VARCHAR(50)  NULL," +
                                                           "PFX VARCHAR(50)  NULL," +
                                                           "freq VARCHAR(50)  NULL," +
                                                           "DateNumber VARCHAR(50)  NULL," +
                                                           "iota VARCHAR(50)  NULL," +
                                                           "bk_qsl_sent VARCHAR(50)  NULL," +
                                                           "time_on VARCHAR(50)  NULL," +
                                                           "state VARCHAR(50)  NULL," +
                                                           "operato VARCHAR(50)  NULL," +
                                                           "  nameop VARCHAR(50)  NULL, " +
                                                           "Continent VARCHAR(50)  NULL," +
                                                           "lotwde VARCHAR(30)  NULL," +
                                                           "eqsld VARCHAR(30)  NULL," +
                                                           "clublog_qsl_sent VARCHAR(10) DEFAULT 'N' NULL," +
                                                           "hamqth_qsl_sent VARCHAR(10) DEFAULT 'N' NULL," +
                                                           "submode VARCHAR(50)  NULL" +
                                                           ");", Stadd.Replace("""", """"""))
                sqlCmd.ExecuteNonQuery()

                Dim tconb As New System.Data.SQLite.SQLiteConnection
                Dim tcombkp As New SQLiteCommand(String.Empty, tconb)
                ' BKprint and BKprintok have fixed names and identical columns, so every log file
                ' gets the same pair whatever the call sign. Both reuse sqlCmd on the connection
                ' that is still open. Their Qso_id is text, unlike the integer key of the QSO
                ' table.
                sqlCmd.CommandText = "CREATE TABLE BKprint (" +
                                   "id INTEGER  PRIMARY KEY AUTOINCREMENT NOT NULL," +
                                   "omcall VARCHAR(100)  NULL," +
                                   "qso_date VARCHAR(50)  NULL," +
                                   "timeutc VARCHAR(30)  NULL," +
                                   "bands VARCHAR(30)  NULL," +
                                   "modes VARCHAR(50)  NULL," +
                                   "rst_sent VARCHAR(50)  NULL," +
                                   "PSETNX VARCHAR(50)  NULL," +
                                   "swl VARCHAR(50)  NULL," +
                                   "Qso_id VARCHAR(200)  NULL " +
                                   ");"
                sqlCmd.ExecuteNonQuery()

                Dim tconbp As New System.Data.SQLite.SQLiteConnection
                Dim tcombkpp As New SQLiteCommand(String.Empty, tconbp)
                sqlCmd.CommandText = "CREATE TABLE BKprintok (" +
                            "id INTEGER  PRIMARY KEY AUTOINCREMENT NOT NULL," +
                            "omcall VARCHAR(100)  NULL," +
                            "qso_date VARCHAR(50)  NULL," +
                            "timeutc VARCHAR(30)  NULL," +
                            "bands VARCHAR(30)  NULL," +
                            "modes VARCHAR(50)  NULL," +
                            "rst_sent VARCHAR(50)  NULL," +
                            "PSETNX VARCHAR(50)  NULL," +
                            "swl VARCHAR(50)  NULL," +
                            "Qso_id VARCHAR(200)  NULL " +
                            ");"
                sqlCmd.ExecuteNonQuery()

                sqlCon.Close()
            End Using

            ' At this point the new log file holds only the three tables made above, so the check
            ' finds no BKDXclust and CreateTable3 runs. The Boolean it returns is not read, so a
            ' failure there still leads on to the Done message and the restart.
            If IsExistTable3("BKDXclust") = True Then
            Else
                CreateTable3("BKDXclust")
            End If
            MsgBox(" Done .. " + vbCrLf + vbCrLf + "  PELNENOR will close NOW and open it again ")

            ' Both branches end the current process. Only when PelneNor.exe is found under Program
            ' Files\PELNENOR\PELNENOR is a new instance started first. Kill ends the process at once,
            ' whatever other forms are still open.
            If My.Computer.FileSystem.FileExists(System.Environment.GetFolderPath(System.Environment.SpecialFolder.ProgramFiles) + "\PELNENOR\PELNENOR\PelneNor.exe") Then
                System.Diagnostics.Process.Start(System.Environment.GetFolderPath(System.Environment.SpecialFolder.ProgramFiles) + "\PELNENOR\PELNENOR\PelneNor.exe")
                Me.Close()
                Dim proccass As Process = Process.GetCurrentProcess

                proccass.Kill()
            Else
                Me.Close()

                Dim proccass As Process = Process.GetCurrentProcess
                proccass.Kill()
            End If

        Catch ex As Exception
            ' Any failure in the steps above, such as a folder that cannot be written, only shows
            ' its message. Files already written are not removed, and the button stays disabled.
            MsgBox(ex.Message)

        End Try

    End Sub
    ''' <summary>
    ''' Runs on every change to the text, so the parser is queried and the boxes are rebuilt for
    ''' each keystroke, even while the call sign is half typed.
    ''' </summary>
    Private Sub OPCallSignbk_TextChanged(sender As Object, e As EventArgs) Handles OPCallSignbk.TextChanged
        ' Strings.Left returns the whole string when it is shorter than three characters, so
        ' "SU1ABC" gives "SU1" and "K1" gives "K1". Nothing after the third character reaches the
        ' parser, so "SU1ABC" and "SU1XYZ" produce the same lookup.
        clastercal = Strings.Left(Trim(OPCallSignbk.Text), 3)
        ' CallParser is assigned in the Load handler and stays Nothing if the parser could not be
        ' created.
        If CallParser Is Nothing Then Exit Sub
        ' The loop below reads HitCount and Info only after this assignment, so the order of these
        ' two steps must be kept.
        CallParser.Callsign = clastercal

        ' Cleared first because the format below appends to the current text. Each hit then adds
        ' one line ending in vbCrLf.
        WORKinfo.Text1.Text = String.Empty
        Dim loopix As Integer
        ' Every hit adds one line to WORKinfo.Text1, but each hit also overwrites the hidden
        ' boxes, so the last hit decides what is saved. The boxes are cleared first, so with zero
        ' hits they stay empty.
        OPLatitude.Text = String.Empty
        OPLongitude.Text = String.Empty
        OPPRF.Text = String.Empty
        OPCountry.Text = String.Empty
        CQZone.Text = String.Empty
        ITUZone.Text = String.Empty
        OPContinent.Text = String.Empty
        ' With a HitCount of 0 the range runs 0 To -1, which is empty, so the body never runs and
        ' the cleared boxes stay empty.
        For loopix = 0 To CallParser.HitCount - 1
            Dim PData As PrefixInfo
            PData = CallParser.Info(loopix)
            ' {0} is the text built so far. With two hits, Text1 ends up holding two lines in hit
            ' order, each starting "Lat=" and ending with the city.
            WORKinfo.Text1.Text = String.Format("{0}Lat={1}  Lon={2}    Prefix={3}    Territory={4} / Province={5} / City={6}{7}", WORKinfo.Text1.Text, PData.Latitude, PData.Longitude, PData.Prefix, PData.Territory, PData.Province, PData.City, vbCrLf)
            OPLatitude.Text = PData.Latitude
            OPLongitude.Text = PData.Longitude
            OPPRF.Text = PData.Prefix
            OPCountry.Text = PData.Territory
            CQZone.Text = PData.CQ
            ITUZone.Text = PData.ITU
            OPContinent.Text = PData.Continent
        Next
    End Sub
    ''' <summary>
    ''' Closes this form without creating any file.
    ''' </summary>
    Private Sub Button1_Click(sender As Object, e As EventArgs) Handles Button1.Click
        Me.Close()
    End Sub

    ''' <summary>
    ''' On Error Resume Next makes every failure in this handler silent. If CreateObject fails,
    ''' CallParser stays Nothing and the PrefixFile line fails as well, but execution still goes on
    ''' to create the three folders.
    ''' </summary>
    Private Sub FormNregisterN_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        On Error Resume Next
        OPCallSignbk.Select()
        ' PrefixFile is set before C:\bklogdata is created, so on a first run the parser is
        ' pointed at a file in a folder that does not exist yet.
        CallParser = CreateObject("CallPars.CallsignParser")
        CallParser.PrefixFile = "C:\bklogdata\prefix.lst"
        If Not Directory.Exists("C:\bklogdata") Then
            Directory.CreateDirectory("C:\bklogdata")
        End If
        ' NextButton_Click writes one file into C:\BKHAMLOG and one into its settings subfolder,
        ' and it relies on both having been created here.
        If Not Directory.Exists("C:\BKHAMLOG") Then
            Directory.CreateDirectory("C:\BKHAMLOG")
        End If
        If Not Directory.Exists("C:\BKHAMLOG\settings") Then
            Directory.CreateDirectory("C:\BKHAMLOG\settings")
        End If



    End Sub
    ''' <summary>
    ''' Counts the rows of sqlite_master whose type is table and whose name equals the argument,
    ''' which is passed as a parameter, and any count above zero means the table exists. The file
    ''' path comes from Stadd, not from an argument, so the right file is reached only after
    ''' NextButton_Click has set Stadd. ExecuteScalar returns the count as a 64-bit value, which is
    ''' narrowed into the Integer here.
    ''' </summary>
    Public Function IsExistTable3(ByVal BKDXclust As String) As Boolean

        Dim strSQL = "Select COUNT(*) " +
"           FROM   [sqlite_master] " +
"    WHERE  [type]='table' " +
"            AND [name]=@tName  " +
" "

        Using sqlCon As New SQLiteConnection(String.Format("Data Source= C:\BKHAMLOG\DB{0}.s3db", Stadd))
            Dim sqlCmd As New SQLiteCommand(strSQL, sqlCon)

            sqlCmd.Parameters.AddWithValue("@tName", BKDXclust)

            If sqlCon.State <> ConnectionState.Open Then
                sqlCon.Open()
            End If

            Dim iTableCnt As Integer = sqlCmd.ExecuteScalar()

            sqlCon.Close()

            Return iTableCnt > 0
        End Using

    End Function
    ''' <summary>
    ''' Adds the DX cluster table to the log file named by Stadd, taking the table name from the
    ''' argument inside square brackets. No return type is declared, so the True or False comes back
    ''' as Object. Any error, such as a table that already exists, is caught and turned into False.
    ''' </summary>
    Public Function CreateTable3(ByVal BKDXclust As String)

        Try

            Using sqlCon As New SQLiteConnection(String.Format("Data Source= C:\BKHAMLOG\DB{0}.s3db", Stadd))
                Dim strSQL As String = String.Format("CREATE TABLE [{0}] " +
                                                    "(id INTEGER  PRIMARY KEY AUTOINCREMENT NOT NULL," +
                                                    "dxde VARCHAR(100)  NULL," +
                                                    "freq VARCHAR(50)  NULL," +
                                                    "dxstation VARCHAR(50)  NULL," +
                                                    "comm VARCHAR(100)  NULL," +
                                                    "utctime VARCHAR(50)  NULL," +
                                                    "country VARCHAR(100)  NULL," +
                                                    "mode VARCHAR(50)  NULL," +
                                                    "satus VARCHAR(50)  NULL," +
                                                    "contestsatus VARCHAR(50)  NULL," +
                                                    "actband VARCHAR(50)  NULL " +
                                                    ")", BKDXclust)
                Dim sqlCmd As New SQLiteCommand(strSQL, sqlCon)

                If sqlCon.State <> ConnectionState.Open Then
                    sqlCon.Open()
                End If
                sqlCmd.ExecuteNonQuery()

                sqlCon.Close()
            End Using
            Return True
        Catch ex As Exception
            Return False
        End Try

    End Function

End Class
