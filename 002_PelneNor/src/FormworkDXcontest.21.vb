Imports System.Data.SQLite

Partial Public Class FormworkDXcontest
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Points and the multiplier hint for the contests Timer2_Tick sends to bg7contest. The hint
    ''' shows the prefix (CQ WPX RTTY, Oceania) or the country when it is new on this band.
    ''' </summary>
    Private Sub Checkstatus3contest()
        OMContinent = ContinentMEBox.Text
        OMPFX = prfxBox.Text
        OMbands = bands.Text
        OMcountry = countryMEBox.Text
        Dim byPfx As Boolean = contestnx = "CQ WPX RTTY Contest" OrElse contestnx = "Oceania DX Contest SSB" OrElse contestnx = "Oceania DX Contest CW"
        Using DX As New SQLiteConnection(String.Format("Data Source= C:\BKHAMLOG\contest\{0}\DB{1}.s3db", strcallbk, bklogcontest))
            DX.Open()
            Using commandn As New SQLiteCommand(If(byPfx, "SELECT COUNT(*) FROM DBqsos WHERE PFX = @v AND Band = @Band", "SELECT COUNT(*) FROM DBqsos WHERE country = @v AND Band = @Band"), DX)
                commandn.Parameters.AddWithValue("v", If(byPfx, Trim(OMPFX), OMcountry))
                commandn.Parameters.AddWithValue("Band", OMbands)
                If Convert.ToInt32(commandn.ExecuteScalar) <> 0 Then
                    Multi.Text = String.Empty
                Else
                    Multi.Text = prfxBox.Text
                    Multi.BackColor = SystemColors.Info
                End If
            End Using
        End Using

        Dim lowBand As Boolean = OMbands = "80M" OrElse OMbands = "40M"
        Dim meWVE As Boolean = mycountryX = "United States of America" OrElse mycountryX = "Canada"
        Dim omWVE As Boolean = OMcountry = "United States of America" OrElse OMcountry = "Canada"
        Select Case contestnx
            Case "Oceania DX Contest SSB", "Oceania DX Contest CW"
                ' Only contacts with Oceania score, by band: 160M 20, 80M 10, 40M 5, 20M 1, 15M 2, 10M 3.
                Dim i As Integer = Array.IndexOf({"160M", "80M", "40M", "20M", "15M", "10M"}, OMbands)
                Points.Text = If(i < 0 OrElse (Continentx1 <> "OC" AndAlso OMContinent <> "OC"), String.Empty, {"20", "10", "5", "1", "2", "3"}(i))
            Case "CQ WW RTTY Contest"
                Points.Text = If(OMcountry = mycountryX, "1", If(OMContinent = Continentx1, "2", "3"))
            Case "CQ WPX RTTY Contest"
                Points.Text = If(OMcountry = mycountryX, "1", If(OMContinent = Continentx1, If(lowBand, "2", "1"), If(lowBand, "6", "3")))
            Case "Worked All Europe DX Contest SSB", "Worked All Europe DX Contest CW"
                ' Europe works the rest of the world only.
                Points.Text = If((Continentx1 = "EU") <> (OMContinent = "EU"), "1", String.Empty)
            Case "ARRL 160-Meter Contest"
                ' W/VE score 2 for W/VE and 5 for DX; DX stations work W/VE only.
                Points.Text = If(omWVE, "2", If(meWVE, "5", String.Empty))
            Case "ARRL RTTY Roundup", "Ten-Meter RTTY Contest"
                Points.Text = "1"
            Case "ARRL International DX Contest SSB", "ARRL International DX Contest CW"
                Points.Text = If(meWVE <> omWVE, "3", String.Empty)
        End Select
    End Sub

    ''' <summary>
    ''' Bg6 runs this after another window changed DBqsos: the QSOLAST list is read again.
    ''' </summary>
    Private Sub CheckstatusRefreshData()
        Checkstatussow()
    End Sub

    ''' <summary>
    ''' Fills row 0 of DataGridView2 with the number of QSOs per band, in the column layout of
    ''' Button5k. The total follows the last band: column 7, or 9 for the VHF contest.
    ''' </summary>
    Public Sub Button1k()
        Dim bandsk As String() = {"160M", "80M", "40M", "20M", "15M", "10M"}
        If contestnx = "CQ World Wide VHF Contest" Then bandsk = {"160M", "80M", "40M", "20M", "15M", "10M", "6M", "2M"}
        Using Connc4 As New SQLiteConnection(String.Format("Data Source= C:\BKHAMLOG\contest\{0}\DB{1}.s3db", strcallbk, bklogcontest))
            Connc4.Open()
            For i As Integer = 0 To bandsk.Length
                Dim Commandc4 As New SQLiteCommand("select COUNT(*) FROM DBqsos" & If(i < bandsk.Length, " where band=@band", ""), Connc4)
                If i < bandsk.Length Then Commandc4.Parameters.AddWithValue("@band", bandsk(i))
                DataGridView2.Rows(0).Cells(i + 1).Value = Commandc4.ExecuteScalar
            Next
        End Using
    End Sub

    ''' <summary>
    ''' QRZ.com lookup of callss with the session key in LKey; the first name goes to Label11.
    ''' </summary>
    Private Sub Countup()
        On Error GoTo 1
        If CheckInternetConnection() = True Then
            If callss.Text = String.Empty Then Exit Sub
            Dim url As String = String.Format(My.Settings.QrzXmlUrl & "?s={0};callsign={1}", LKey.Text, callss.Text)
            Dim verbindung As Xml.XmlReader = New Xml.XmlTextReader(url) With {.DtdProcessing = Xml.DtdProcessing.Ignore}
            While verbindung.Read()
                If verbindung.NodeType = Xml.XmlNodeType.Element AndAlso verbindung.Name = "fname" Then
                    Label11.Text = verbindung.ReadInnerXml()
                End If
            End While
        End If
        Exit Sub
1:
        Resume Next
    End Sub

    Private Sub GetCallsign()
        thread = New Threading.Thread(AddressOf Me.Countup)
        thread.IsBackground = True
        thread.Start()
    End Sub

    Private Sub GethCallsign()
        Dim thread2 As New Threading.Thread(AddressOf Countup2)
        thread2.IsBackground = True
        thread2.Start()
    End Sub

    Public Sub StopOmniRig()
        Try
            Rig = Nothing
            OmniRigEngine = Nothing
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub
End Class
