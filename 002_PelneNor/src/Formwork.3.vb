' Runs the contact-logging window: loading prepares a per-callsign SQLite insert, the band and
' mode lists, a UTC clock and the station settings, then logs in to the enabled callsign look-up
' services. Timer2 later starts the look-ups. Countup runs on a background thread, sends the
' session key that DoLogin stored in LKey, and writes the returned name, location and grid values
' back through SetFromLookup on the window thread. Rig control goes through the OmniRig COM
' engine: StartOmniRig creates it, SelectRig sets Rig and OurRigNo, and the engine's change events
' are filtered by OurRigNo and passed to ShowRigParams, which maps the rig's mode onto ComboBox1.
' That mapping relies on Modelist having filled ComboBox1 in its fixed order first.
Imports System.IO
Imports System.Runtime.InteropServices
Imports System.Data.SQLite
Imports System.Threading
Imports System.Text.RegularExpressions
Imports System.Data.OleDb
Imports System.Media
Imports MySql.Data.MySqlClient
Imports SlimDX.DirectInput
Imports System.Linq
Imports System.Security.Permissions
Imports System.Xml
Imports System.Management
Imports System.Data
Imports System.Data.Odbc
Imports OmniRig
Imports CallPars
Imports System.Text.Encoding


Partial Public Class Formwork
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Holds the session key from the login reply. Countup sends it with each callsign query, so a
    ''' look-up made before a successful login sends whatever text the label already had.
    ''' </summary>
    Private WithEvents LKey As System.Windows.Forms.Label
    ''' <summary>
    ''' Copy of the WORKinfo form reference, taken on the window thread in Timer2_Tick. Countup
    ''' writes the grid, manager, position and IOTA fields through it.
    ''' </summary>
    Private wkinfo As WORKinfo

    ''' <summary>
    ''' Runs on the thread started by GetCallsign. It queries the look-up service for the callsign
    ''' in calls using the session key, walks the reply node by node, and copies the chosen elements
    ''' into this form and wkinfo. Because of the On Error handler, a failing statement is skipped
    ''' and the next one runs, so a network or parse failure can leave fields partly filled instead
    ''' of raising.
    ''' </summary>
    Private Sub Countup()
        On Error GoTo pooto
        If CheckInternetConnection() = True Then
            ' An empty callsign ends the look-up before any request is made.
            If calls.Text = String.Empty Then
                Exit Sub
            End If
            Dim url As String
            ' My.Settings.QrzXmlUrl supplies the address; the key and the callsign are appended as
            ' the s and callsign query values, separated by a semicolon.
            url = String.Format(My.Settings.QrzXmlUrl & "?s={0};callsign={1}", LKey.Text, Me.calls.Text)
            Dim reader As XmlReader
            ' XmlTextReader fetches the URL itself, and DTDs in the reply are ignored rather than
            ' processed.
            reader = New XmlTextReader(url) With {.DtdProcessing = DtdProcessing.Ignore}
            While (reader.Read())
                Select Case reader.NodeType
                    Case XmlNodeType.Element
                        ' Only the listed elements are copied. ReadString leaves the reader on the
                        ' element's end, so the next Read reaches the element after it. A field
                        ' missing from the reply keeps the value from the previous callsign.
                        If (reader.Name = "fname") Then
                            SetFromLookup(Me.Lfullname, reader.ReadString)
                        End If

                        If (reader.Name = "addr2") Then
                            SetFromLookup(Me.qth, reader.ReadString)
                        End If

                        If (reader.Name = "state") Then
                            SetFromLookup(Me.state, reader.ReadString)
                        End If

                        If (reader.Name = "grid") Then
                            SetFromLookup(wkinfo.GRIDSQUARE, reader.ReadString)
                        End If

                        If (reader.Name = "qslmgr") Then
                            SetFromLookup(wkinfo.Lqslmgr, reader.ReadString)
                        End If

                        If (reader.Name = "lat") Then
                            SetFromLookup(wkinfo.LAT, reader.ReadString)
                        End If

                        If (reader.Name = "lon") Then
                            SetFromLookup(wkinfo.LON, reader.ReadString)
                        End If

                        If (reader.Name = "iota") Then
                            SetFromLookup(wkinfo.Liota, reader.ReadString)
                        End If

                End Select
            End While
        End If
        Exit Sub
' Resume Next continues with the statement after the one that failed.
pooto:
        Resume Next
    End Sub
    ' The look-ups run on their own threads: the fields they fill are set on the window thread.
    Private Sub SetFromLookup(c As Control, text As String)
        ' Invoke blocks the look-up thread until the window thread has set the text, so fields are
        ' written in the order their elements arrive.
        Invoke(Sub() c.Text = text)
    End Sub
    Private Sub GetCallsign()
        ' Each call starts a new background thread and overwrites the shared thread field.
        ' Background threads do not keep the process alive at exit.
        thread = New Thread(AddressOf Me.Countup)
        thread.IsBackground = True
        thread.Start()
    End Sub

    ''' <summary>
    ''' Logs in to the look-up service and stores the returned session key in LKey. It runs on the
    ''' caller's thread and blocks it for the whole request; Formwork_Load calls it only when a user
    ''' name is set. Errors are skipped statement by statement, so a failed login leaves LKey as it
    ''' was.
    ''' </summary>
    Public Sub DoLogin()
        On Error GoTo pooto
        If CheckInternetConnection() = True Then
            Dim url As String
            ' Tls12 is added to the enabled protocols with Or, so protocols already enabled stay
            ' on. The setting applies to the whole process.
            System.Net.ServicePointManager.SecurityProtocol = System.Net.ServicePointManager.SecurityProtocol Or System.Net.SecurityProtocolType.Tls12
            url = String.Format(My.Settings.QrzXmlUrl & "?username={0};password={1};agent=PELNENOR", username, password)
            Dim reader As XmlReader
            reader = New XmlTextReader(url) With {.DtdProcessing = DtdProcessing.Ignore}
            While (reader.Read())
                Select Case reader.NodeType
                    Case XmlNodeType.Element
                        ' Only the Key element is used; any other element in the reply is ignored.
                        If (reader.Name = "Key") Then
                            ' ReadInnerXml returns the element's content as markup; for a
                            ' plain-text key, that is the key itself.
                            LKey.Text = reader.ReadInnerXml.ToString
                        End If
                End Select
            End While
        End If
        Exit Sub
pooto:
        Resume Next
    End Sub

    ''' <summary>
    ''' Starts the enabled look-ups once the internet check passes. Without a connection the timer
    ''' keeps running and the check is retried on the next tick. With a connection the timer stops,
    ''' so each start of Timer2 gives at most one round of look-ups.
    ''' </summary>
    Private Sub Timer2_Tick(sender As Object, e As EventArgs) Handles Timer2.Tick
        Try
            If CheckInternetConnection() = True Then

                Timer2.Stop()
                ' The look-ups run on their own threads, where WORKinfo names that thread's own
                ' (hidden) form, so they are given this thread's one.
                wkinfo = WORKinfo
                ' Each service runs only when its flag, read from the settings database, is
                ' exactly Y.
                If qrzcqcomc = "Y" Then
                    GetqrzcqCallsign()
                End If
                If qrzcomdc = "Y" Then
                    GetCallsign()
                End If
                If hamqthdc = "Y" Then
                    GethCallsign()
                End If
            End If
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub


    ''' <summary>
    ''' CheckedChanged fires both when the button is checked and when it is cleared, so this handler
    ''' selects rig 1 and saves RIG1=Y whatever the new state is. Setting Checked in Modelist also
    ''' lands here; before the engine exists, SelectRig returns at once and only the settings are
    ''' written.
    ''' </summary>
    Private Sub RadioButton1_CheckedChanged(sender As Object, e As EventArgs) Handles RadioButton1.CheckedChanged
        Try
            SelectRig(1)
            My.Settings.RIG1 = "Y"
            My.Settings.RIG2 = "N"
            My.Settings.Save()
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Mirrors the rig 1 handler; RIG1 and RIG2 are always saved together as a Y/N pair.
    ''' </summary>
    Private Sub RadioButton2_CheckedChanged(sender As Object, e As EventArgs) Handles RadioButton2.CheckedChanged
        Try
            SelectRig(2)
            My.Settings.RIG1 = "N"
            My.Settings.RIG2 = "Y"
            My.Settings.Save()
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' OmniRig raises its events off the window thread. Only changes for the rig chosen by
    ''' SelectRig are passed on, and Invoke runs the display update on the window thread. Errors,
    ''' such as an Invoke before the window handle exists, are skipped.
    ''' </summary>
    Private Sub OmniRigEngine_ParamsChange(ByVal RigNumber As String, ByVal Params As String) Handles OmniRigEngine.ParamsChange
        On Error Resume Next
        If RigNumber = OurRigNo Then
            Me.Invoke(New ShowRigParamsDelegate(AddressOf ShowRigParams))
        End If
    End Sub

    ''' <summary>
    ''' Uses the same filtering and marshalling as ParamsChange, for status changes.
    ''' </summary>
    Private Sub OmniRigEngine_StatusChange(ByVal RigNumber As String) Handles OmniRigEngine.StatusChange
        On Error Resume Next
        If RigNumber = OurRigNo Then
            Me.Invoke(New ShowRigStatusDelegate(AddressOf ShowRigStatus))
        End If
    End Sub

    ''' <summary>
    ''' Copies the selected rig's frequency and mode onto the form, and only when OmniRig is enabled
    ''' and a rig is selected. The ComboBox1 indexes below depend on the OmniRig list order in
    ''' Modelist: 0 is CW_U, 1 is CW_L, 2 is SSB_U and 3 is SSB_L.
    ''' </summary>
    Private Sub ShowRigParams()
        Try
            If OmniRigC = "Y" Then
                If Rig Is Nothing Then Exit Sub
                ' The receive frequency is shown first and is then replaced by Rig.Freq, so
                ' NumericUpDown1 ends up holding Rig.Freq.
                NumericUpDown1.Value = Rig.GetRxFrequency
                Label8.Text = Rig.GetTxFrequency
                NumericUpDown1.Value = Rig.Freq
                ' The transmit frequency text is saved to settings on every parameter change.
                My.Settings.SFRQS2 = Label8.Text
                My.Settings.Save()
                Select Case Rig.Mode
                    Case OmniRig.RigParamX.PM_CW_L
                        ComboBox1.Text = ComboBox1.GetItemText(ComboBox1.Items(1))
                        Label3.Text = "CW"
                    Case OmniRig.RigParamX.PM_CW_U
                        ComboBox1.Text = ComboBox1.GetItemText(ComboBox1.Items(0))
                        Label3.Text = "CW"
                    ' In lower sideband, a digital mode already chosen in ComboBox1 is kept,
                    ' because the rig reports it as SSB. Any other choice, FT8 included, becomes
                    ' SSB_L with the label LSB. Example: ComboBox1 on PSK63 stays PSK63, while
                    ' ComboBox1 on CW_U becomes SSB_L.
                    Case OmniRig.RigParamX.PM_SSB_L
                        If ComboBox1.Text = "RTTY" Then
                            ComboBox1.Text = "RTTY"
                            Label3.Text = "RTTY"
                        Else
                            If ComboBox1.Text = "PSK31" Then
                                ComboBox1.Text = "PSK31"
                                Label3.Text = "PSK31"
                            Else
                                If ComboBox1.Text = "PSK63" Then
                                    ComboBox1.Text = "PSK63"
                                    Label3.Text = "PSK63"
                                Else
                                    If ComboBox1.Text = "PSK125" Then
                                        ComboBox1.Text = "PSK125"
                                        Label3.Text = "PSK125"
                                    Else
                                        If ComboBox1.Text = "QPSK31" Then
                                            ComboBox1.Text = "QPSK31"
                                            Label3.Text = "QPSK31"
                                        Else
                                            If ComboBox1.Text = "QPSK63" Then
                                                ComboBox1.Text = "QPSK63"
                                                Label3.Text = "QPSK63"
                                            Else
                                                If ComboBox1.Text = "QPSK125" Then
                                                    ComboBox1.Text = "QPSK125"
                                                    Label3.Text = "QPSK125"
                                                Else
                                                    ComboBox1.Text = ComboBox1.GetItemText(ComboBox1.Items(3))
                                                    Label3.Text = "LSB"
                                                End If
                                            End If
                                        End If
                                    End If
                                End If
                            End If
                        End If

                    ' Applies the same rule for upper sideband, falling back to SSB_U with the
                    ' label USB.
                    Case OmniRig.RigParamX.PM_SSB_U
                        If ComboBox1.Text = "RTTY" Then
                            ComboBox1.Text = "RTTY"
                            Label3.Text = "RTTY"
                        Else
                            If ComboBox1.Text = "PSK31" Then
                                ComboBox1.Text = "PSK31"
                                Label3.Text = "PSK31"
                            Else
                                If ComboBox1.Text = "PSK63" Then
                                    ComboBox1.Text = "PSK63"
                                    Label3.Text = "PSK63"
                                Else
                                    If ComboBox1.Text = "PSK125" Then
                                        ComboBox1.Text = "PSK125"
                                        Label3.Text = "PSK125"
                                    Else
                                        If ComboBox1.Text = "QPSK31" Then
                                            ComboBox1.Text = "QPSK31"
                                            Label3.Text = "QPSK31"
                                        Else
                                            If ComboBox1.Text = "QPSK63" Then
                                                ComboBox1.Text = "QPSK63"
                                                Label3.Text = "QPSK63"
                                            Else
                                                If ComboBox1.Text = "QPSK125" Then
                                                    ComboBox1.Text = "QPSK125"
                                                    Label3.Text = "QPSK125"
                                                Else
                                                    ComboBox1.Text = ComboBox1.GetItemText(ComboBox1.Items(2))
                                                    Label3.Text = "USB"
                                                End If
                                            End If
                                        End If
                                    End If
                                End If
                            End If
                        End If
                    ' Any other rig mode leaves ComboBox1 unchanged and only sets the label to
                    ' Other.
                    Case Else
                        Label3.Text = "Other"
                End Select
            End If
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try

    End Sub

    ''' <summary>
    ''' Creates the OmniRig COM engine once and selects the saved rig. A second call while the
    ''' engine exists returns at once, which makes the repeated calls in Modelist harmless. Errors
    ''' are skipped statement by statement.
    ''' </summary>
    Public Sub StartOmniRig()
        On Error Resume Next
        If OmniRigEngine Is Nothing = False Then
            Exit Sub
        Else
            OmniRigEngine = DirectCast(CreateObject("OmniRig.OmniRigX", ""), OmniRig.OmniRigX)
            ' Only interface versions &H101 through &H299 inclusive are accepted. Any other
            ' version drops the engine, and OmniRig is then not used.
            If OmniRigEngine.InterfaceVersion < &H101 Then
                OmniRigEngine = Nothing
                Exit Sub
            End If
            If OmniRigEngine.InterfaceVersion > &H299 Then
                OmniRigEngine = Nothing
                Exit Sub
            End If
            ' RIG1 wins when both settings are Y. With neither set, the engine runs without a
            ' selected rig.
            If My.Settings.RIG1 = "Y" Then
                SelectRig(1)
            Else
                If My.Settings.RIG2 = "Y" Then
                    SelectRig(2)
                End If
            End If
        End If
    End Sub


    ''' <summary>
    ''' Drops both references, so the next StartOmniRig creates a new engine.
    ''' </summary>
    Public Sub StopOmniRig()
        Try
            Rig = Nothing
            OmniRigEngine = Nothing
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Records the rig number that the event handlers filter on, points Rig at the engine's
    ''' matching rig, and refreshes the display on the current thread. It returns without change
    ''' when no engine exists. A number other than 1 or 2 still updates OurRigNo but leaves Rig as
    ''' it was.
    ''' </summary>
    Private Sub SelectRig(ByVal NewRigNo As Integer)
        Try
            If OmniRigEngine Is Nothing Then
                Exit Sub

            Else

                OurRigNo = NewRigNo
                Select Case NewRigNo
                    Case 1
                        Rig = OmniRigEngine.Rig1
                    Case 2
                        Rig = OmniRigEngine.Rig2
                End Select
                ShowRigStatus()
                ShowRigParams()
            End If
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub


    Private Sub ShowRigStatus()
        Try
            If Rig Is Nothing Then Exit Sub
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Fills ComboBox1 with the mode list for the chosen control path and selects the first entry.
    ''' With OmniRig on, the engine is started only after the list exists, so the first
    ''' ShowRigParams finds the items it indexes.
    ''' </summary>
    Private Sub Modelist()
        Try
            If OmniRigC = "Y" Then
                ComboBox1.Items.Add("CW_U")
                ComboBox1.Items.Add("CW_L")
                ComboBox1.Items.Add("SSB_U")
                ComboBox1.Items.Add("SSB_L")
                ComboBox1.Items.Add("DIG_U")
                ComboBox1.Items.Add("DIG_L")
                ComboBox1.Items.Add("AM")
                ComboBox1.Items.Add("FM")
                ComboBox1.Items.Add("FT8")
                ComboBox1.Items.Add("FT4")
                ComboBox1.Items.Add("RTTY")
                ComboBox1.Items.Add("PSK31")
                ComboBox1.Items.Add("PSK63")
                ComboBox1.Items.Add("PSK125")
                ComboBox1.Items.Add("QPSK31")
                ComboBox1.Items.Add("QPSK63")
                ComboBox1.Items.Add("QPSK125")
                ComboBox1.Items.Add("JT65")
                ComboBox1.Items.Add("JT9")
                ComboBox1.Items.Add("JT6M")
                ComboBox1.Items.Add("CTSTIA")
                ComboBox1.Items.Add("DOMIEX")
                ComboBox1.Items.Add("HELL")
                ComboBox1.Items.Add("MFSK")
                ComboBox1.Items.Add("MT63")
                ComboBox1.Items.Add("OLIVIA")
                ComboBox1.Items.Add("SSTV")
                ComboBox1.Items.Add("SAT")
                ComboBox1.Items.Add("Satellite")
                ComboBox1.Items.Add("FAX")
                ComboBox1.Items.Add("FSK441")
                ComboBox1.Items.Add("C4FM")
                ' With DropDownList, setting Text selects the matching item instead of accepting
                ' free text.
                ComboBox1.DropDownStyle = ComboBoxStyle.DropDownList
                ComboBox1.Text = ComboBox1.GetItemText(ComboBox1.Items(0))
                If My.Settings.RIG1 = "Y" Then
                    RadioButton1.Checked = True
                    StartOmniRig()
                    RadioButton2.Checked = False
                Else
                    If My.Settings.RIG2 = "Y" Then
                        RadioButton1.Checked = False
                        RadioButton2.Checked = True
                        StartOmniRig()
                    End If

                End If

                NumericUpDown1.ThousandsSeparator = True
                ' Runs even when neither rig setting is Y. If an earlier call already created the
                ' engine, this returns at once.
                StartOmniRig()
            Else
                ComboBox1.Items.Add("USB")
                ComboBox1.Items.Add("LSB")
                ComboBox1.Items.Add("CW")
                ComboBox1.Items.Add("RTTY")
                ComboBox1.Items.Add("FSK")
                ComboBox1.Items.Add("FSK-R")
                ComboBox1.Items.Add("CW-R")
                ComboBox1.Items.Add("RTTY-R")
                ComboBox1.Items.Add("FT8")
                ComboBox1.Items.Add("FT4")
                ComboBox1.Items.Add("LSB-D")
                ComboBox1.Items.Add("USB-D")
                ComboBox1.Items.Add("AM-D")
                ComboBox1.Items.Add("FM-D")
                ComboBox1.Items.Add("FM")
                ComboBox1.Items.Add("AM")
                ComboBox1.Items.Add("PKT-FM")
                ComboBox1.Items.Add("FM-N")
                ComboBox1.Items.Add("PKT-U")
                ComboBox1.Items.Add("AM-N")
                ComboBox1.Items.Add("PSK31")
                ComboBox1.Items.Add("PSK63")
                ComboBox1.Items.Add("PSK125")
                ComboBox1.Items.Add("QPSK31")
                ComboBox1.Items.Add("QPSK63")
                ComboBox1.Items.Add("QPSK125")
                ComboBox1.Items.Add("JT65")
                ComboBox1.Items.Add("JT9")
                ComboBox1.Items.Add("JT6M")
                ComboBox1.Items.Add("CTSTIA")
                ComboBox1.Items.Add("DOMIEX")
                ComboBox1.Items.Add("HELL")
                ComboBox1.Items.Add("MFSK")
                ComboBox1.Items.Add("MT63")
                ComboBox1.Items.Add("OLIVIA")
                ComboBox1.Items.Add("SSTV")
                ComboBox1.Items.Add("SAT")
                ComboBox1.Items.Add("Satellite")
                ComboBox1.Items.Add("FAX")
                ComboBox1.Items.Add("FSK441")
                ComboBox1.Items.Add("C4FM")
                ComboBox1.DropDownStyle = ComboBoxStyle.DropDownList
                ComboBox1.Text = ComboBox1.GetItemText(ComboBox1.Items(0))
            End If
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try

    End Sub

    ''' <summary>
    ''' Shows the current UTC time as 24-hour hours and minutes. With the 1000 ms interval set in
    ''' Formwork_Load, the text changes within a second of each new minute.
    ''' </summary>
    Private Sub Timer1_Tick(sender As Object, e As EventArgs) Handles Timer1.Tick
        Try
            Dim Time As String

            Time = Format(DateTime.UtcNow, "HH:mm")
            time_on.Text = Time
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Sets up the window in this order: log database command, band list, clock, callsign parser,
    ''' default frequency and date, font, title, station settings and service logins, and finally
    ''' Modelist, which starts rig control. Any exception stops the rest of the load and is shown in
    ''' a message box.
    ''' </summary>
    Private Sub Formwork_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Try
            ' Lets the look-up thread read controls such as calls and LKey directly without the
            ' cross-thread check raising.
            CheckForIllegalCrossThreadCalls = False

            ' Each station callsign has its own log file and table, both named DB followed by
            ' strcallbk. Synchronous Off and an in-memory journal trade durability on a crash for
            ' write speed. The connection is not opened here.
            conx = New SQLiteConnection(String.Format("Data Source= C:\BKHAMLOG\DB{0}.s3db; version=3;Pooling=True;Synchronous=Off;journal mode=Memory", strcallbk))

            ' Inserts one contact row into 37 columns. Each column has a parameter of the same
            ' name, and every one of them needs a value before the command is executed.
            cmdx = New SQLiteCommand(String.Format("INSERT INTO DB{0}(CALLop,qso_date,timek,bands,modes,Lfullname,station_callsign,dxcc,cqz,ituz,rst_sent,rst_rcvd,lotw_qsl_sent,lotw_qsl_rcvd,eqsl_qsl_sent,eqsl_qsl_rcvd,qsl_sent,qsl_rcvd,qsl_sent_date,country,qth,LAT,LON,GRIDSQUARE,Lqslmgr,PFX,freq,DateNumber,iota,bk_qsl_sent,time_on,state,operato,nameop,Continent,clublog_qsl_sent,hamqth_qsl_sent) Values (@CALLop,@qso_date,@timek,@bands,@modes,@Lfullname,@station_callsign,@dxcc,@cqz,@ituz,@rst_sent,@rst_rcvd,@lotw_qsl_sent,@lotw_qsl_rcvd,@eqsl_qsl_sent,@eqsl_qsl_rcvd,@qsl_sent,@qsl_rcvd,@qsl_sent_date,@country,@qth,@LAT,@LON,@GRIDSQUARE,@Lqslmgr,@PFX,@freq,@DateNumber,@iota,@bk_qsl_sent,@time_on,@state,@operato,@nameop,@Continent,@clublog_qsl_sent,@hamqth_qsl_sent)", strcallbk))
            cmdx.Connection = conx

            bands.Items.Add("2M")
            bands.Items.Add("70CM")
            bands.Items.Add("13CM")
            bands.Items.Add("160M")
            bands.Items.Add("80M")
            bands.Items.Add("60M")
            bands.Items.Add("40M")
            bands.Items.Add("30M")
            bands.Items.Add("20M")
            bands.Items.Add("17M")
            bands.Items.Add("15M")
            bands.Items.Add("12M")
            bands.Items.Add("10M")
            bands.Items.Add("6M")

            OPControls.Button32.PerformClick()

            Timer1.Interval = 1000
            Timer1.Start()

            ' Creates the CallPars parser COM object, which reads its prefix table from the fixed
            ' path below.
            CallParser = DirectCast(CreateObject("CallPars.CallsignParser", ""), CallPars.CallsignParser)
            CallParser.PrefixFile = "C:\bklogdata\prefix.lst"

            ' A zero frequency is replaced by the last saved one, set as the value (Mono leaves the value behind
            ' a text that code sets), which gives the band too.
            If NumericUpDown1.Text = "0" Then
                NumericUpDown1.Value = My.Settings.SFRQS
            End If


            Dim nowoffset, utcnow As DateTimeOffset
            ' Local time is converted to UTC, so the date shown is the UTC date, which can differ
            ' from the local date near midnight. In the format string, the slashes stand for the
            ' current culture's date separator.
            nowoffset = New DateTimeOffset(Now)
            utcnow = nowoffset.ToUniversalTime
            qso_date.Text = utcnow.DateTime.ToString("yyyy/MM/dd")

            ' With no saved size, the callsign and name fields both use 16 points; otherwise the
            ' saved text is converted to the size.
            If My.Settings.FontZ = String.Empty Then
                fontsizecb.Text = "Font Size"
                calls.Font = New System.Drawing.Font(calls.Font.Name, 16.0!, calls.Font.Style, calls.Font.Unit)
                Lfullname.Font = New System.Drawing.Font(calls.Font.Name, 16.0!, calls.Font.Style, calls.Font.Unit)
            Else
                fontsizecb.Text = My.Settings.FontZ
                calls.Font = New System.Drawing.Font(calls.Font.Name, My.Settings.FontZ, calls.Font.Style, calls.Font.Unit)
                Lfullname.Font = New System.Drawing.Font(calls.Font.Name, My.Settings.FontZ, calls.Font.Style, calls.Font.Unit)
            End If

            ' Offers sizes from 0 to 40 in steps of 2, which gives 21 entries.
            For i As Integer = 0 To 40 Step 2
                fontsizecb.Items.Add(i)
            Next

            Dim afko As String

            ' Callsigns are stored with underscores in place of slashes, and the title restores
            ' them; for example, N0CALL_P is shown as N0CALL/P.
            afko = Regex.Replace(strcallbk, "_", "/")
            Me.Text = afko

            Dim stcsa As String = String.Format("C:\BKHAMLOG\settings\info{0}.s3db", strcallbk)

            ' The settings file is optional. Without it, every service flag and credential keeps
            ' its earlier value.
            If File.Exists(stcsa) Then
                ReadData()
                Using mycon As New SQLiteConnection(String.Format("Data Source= C:\BKHAMLOG\settings\info{0}.s3db", strcallbk))
                    Dim cmdmsa As New SQLiteCommand(String.Format("SELECT * FROM info{0} ORDER BY id", strcallbk), mycon)
                    If mycon.State <> ConnectionState.Open Then
                        mycon.Open()
                    End If
                    Dim rdsa As SQLiteDataReader = cmdmsa.ExecuteReader()

                    ' Each row overwrites the same variables, so when there are several rows the
                    ' one with the highest id wins.
                    While rdsa.Read()
                        Combomix = rdsa("Combomix").ToString()
                        lblDisplay.Text = rdsa("status").ToString()
                        qrzcqcomc = rdsa("qrzcqcomd").ToString()
                        hamqthdc = rdsa("hamqthd").ToString()
                        qrzcomdc = rdsa("qrzcomd").ToString()
                        OmniRigC = rdsa("OmniRig").ToString()
                        qrzAPIkeyC = rdsa("qrzAPIkey").ToString()
                        hrdcodeC = rdsa("hrdcode").ToString()
                        eqslQSLMSGC = rdsa("eqslQSLMSG").ToString()
                        RadioTypeC = rdsa("RadioType").ToString()
                        hamqthu = rdsa("hamqthu").ToString()
                        hamqthp = rdsa("hamqthp").ToString()
                        username = rdsa("usernameBox").ToString()
                        password = rdsa("passwordBox").ToString()
                        qrzcqu = rdsa("QRZCQU").ToString()
                        qrzcqp = rdsa("QRZCQP").ToString()
                        clublogEX = rdsa("clublogE").ToString()
                        clublogPX = rdsa("clublogP").ToString()
                        eqslux = rdsa("eqslname").ToString()
                        eqslpx = rdsa("eqslpas").ToString()
                        eqslqx = rdsa("eqslqth").ToString()
                        hamqthux = rdsa("hamqthu").ToString()
                        hamqthpx = rdsa("hamqthp").ToString()
                        socialhamsUC = rdsa("socialhamsU").ToString()
                        socialhamsPC = rdsa("socialhamsP").ToString()
                    End While
                End Using
            End If


            ' Each login runs only when its user name has non-blank text. DoLogin runs on this
            ' thread and holds up the load until its reply is read.
            If qrzcqu.Trim.Length > 0 Then
                DoqrzcqLogin()
            End If

            If hamqthu.Trim.Length > 0 Then
                DohamqthLogin()
            End If
            If username.Trim.Length > 0 Then
                DoLogin()
            End If
            ' Modelist comes after the settings read because OmniRigC, loaded above, decides which
            ' list it fills and whether rig control starts.
            Modelist()
            calls.Select()

            ' An empty BKChoose leaves qsoMode unchanged.
            If My.Settings.BKChoose = String.Empty Then
            Else
                qsoMode = My.Settings.BKChoose
            End If


        Catch ex As Exception
            MsgBox(ex.Message)
        End Try


    End Sub

End Class
