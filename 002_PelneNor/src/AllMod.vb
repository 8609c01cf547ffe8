Imports System.Data.SQLite
Imports System.IO

Module AllMod

    ''' <summary>
    ''' The logged-in station's callsign as stored at registration, with "/" as "_".
    ''' </summary>
    Public strcallbk As String

    Public strFunctionKeyMsg1, strFunctionKeyMsg2, strFunctionKeyMsg3, strFunctionKeyMsg4, strFunctionKeyMsg5,
        strFunctionKeyMsg6, strFunctionKeyMsg7, strFunctionKeyMsg8, strFunctionKeyMsg9, strFunctionKeyMsg10,
        strFunctionKeyMsg11 As String
    Public strFunctionKeyName1, strFunctionKeyName2, strFunctionKeyName3, strFunctionKeyName4, strFunctionKeyName5,
        strFunctionKeyName6, strFunctionKeyName7, strFunctionKeyName8, strFunctionKeyName9, strFunctionKeyName10,
        strFunctionKeyName11 As String
    ' Contest macros (F1 is 112, F11 is 1122).
    Public strFunctionKeyMsg112, strFunctionKeyMsg21, strFunctionKeyMsg31, strFunctionKeyMsg41, strFunctionKeyMsg51,
        strFunctionKeyMsg61, strFunctionKeyMsg71, strFunctionKeyMsg81, strFunctionKeyMsg91, strFunctionKeyMsg101,
        strFunctionKeyMsg1122 As String
    Public strFunctionKeyName112, strFunctionKeyName21, strFunctionKeyName31, strFunctionKeyName41, strFunctionKeyName51,
        strFunctionKeyName61, strFunctionKeyName71, strFunctionKeyName81, strFunctionKeyName91, strFunctionKeyName101,
        strFunctionKeyName1122 As String
    ' CW macros F1 to F12.
    Public strFunctionKeyMsgc1, strFunctionKeyMsgc2, strFunctionKeyMsgc3, strFunctionKeyMsgc4, strFunctionKeyMsgc5,
        strFunctionKeyMsgc6, strFunctionKeyMsgc7, strFunctionKeyMsgc8, strFunctionKeyMsgc9, strFunctionKeyMsgc10,
        strFunctionKeyMsgc11, strFunctionKeyMsgc12 As String
    Public strFunctionKeyMsgcf1, strFunctionKeyMsgcf2, strFunctionKeyMsgcf3, strFunctionKeyMsgcf4, strFunctionKeyMsgcf5,
        strFunctionKeyMsgcf6, strFunctionKeyMsgcf7, strFunctionKeyMsgcf8, strFunctionKeyMsgcf9, strFunctionKeyMsgcf10,
        strFunctionKeyMsgcf11, strFunctionKeyMsgcf12 As String

    ''' <summary>
    ''' True for a section header line "[name]"; SameName compares names ignoring case.
    ''' </summary>
    Private Function IsSection(ByVal line As String) As Boolean
        Return line.StartsWith("[") AndAlso line.EndsWith("]")
    End Function

    Private Function SameName(ByVal a As String, ByVal b As String) As Boolean
        Return String.Equals(a.Trim(), b, StringComparison.OrdinalIgnoreCase)
    End Function

    ''' <summary>
    ''' Reads key=value from [section] of an INI file, like GetPrivateProfileString: names ignore
    ''' case, the value is trimmed and loses one pair of enclosing quotes; a missing file, section
    ''' or key gives sDefault.
    ''' </summary>
    Public Function GetFromINI(ByVal sSection As String, ByVal sKey As String, ByVal sDefault As String,
                               ByVal sIniFile As String) As String
        If Not File.Exists(sIniFile) Then Return sDefault
        Dim inSection As Boolean
        For Each line As String In File.ReadAllLines(sIniFile)
            Dim t As String = line.Trim()
            Dim p As Integer = t.IndexOf("=")
            If IsSection(t) Then
                inSection = SameName(t.Substring(1, t.Length - 2), sSection)
            ElseIf inSection AndAlso p > 0 AndAlso SameName(t.Substring(0, p), sKey) Then
                Dim v As String = t.Substring(p + 1).Trim()
                If v.Length > 1 AndAlso (v(0) = """"c OrElse v(0) = "'"c) AndAlso v(v.Length - 1) = v(0) Then
                    v = v.Substring(1, v.Length - 2)
                End If
                Return v
            End If
        Next
        Return sDefault
    End Function

    ''' <summary>
    ''' Writes key=value into [section], like WritePrivateProfileString: replaces the key's line,
    ''' or adds it after the section's last line, or adds the section at the end of the file
    ''' (created when missing).
    ''' </summary>
    Public Sub AddToINI(ByVal sSection As String, ByVal sKey As String, ByVal sValue As String,
                        ByVal sIniFile As String)
        Dim lines As New List(Of String)
        If File.Exists(sIniFile) Then lines.AddRange(File.ReadAllLines(sIniFile))
        Dim entry As String = sKey & "=" & sValue
        Dim last As Integer = -1
        For i As Integer = 0 To lines.Count - 1
            Dim t As String = lines(i).Trim()
            Dim p As Integer = t.IndexOf("=")
            If IsSection(t) Then
                If last >= 0 Then Exit For
                If SameName(t.Substring(1, t.Length - 2), sSection) Then last = i
            ElseIf last >= 0 AndAlso p > 0 AndAlso SameName(t.Substring(0, p), sKey) Then
                lines(i) = entry
                File.WriteAllLines(sIniFile, lines)
                Exit Sub
            ElseIf last >= 0 AndAlso t <> String.Empty Then
                last = i
            End If
        Next
        If last < 0 Then
            lines.Add("[" & sSection & "]")
            lines.Add(entry)
        Else
            lines.Insert(last + 1, entry)
        End If
        File.WriteAllLines(sIniFile, lines)
    End Sub

    ''' <summary>
    ''' The station's settings database; returned closed, the caller opens it.
    ''' </summary>
    Public Function GetConinfo() As SQLiteConnection
        Return New SQLiteConnection(String.Format("Data Source= C:\BKHAMLOG\settings\info{0}.s3db", strcallbk))
    End Function

    ''' <summary>
    ''' The station's log database; returned closed, the caller opens it.
    ''' </summary>
    Public Function Getdbcall() As SQLiteConnection
        Return New SQLiteConnection(String.Format("Data Source= C:\BKHAMLOG\DB{0}.s3db", strcallbk))
    End Function

    ''' <summary>
    ''' The shared reference data (autoUpdater, DXwatch, MASTER, ...); returned closed.
    ''' </summary>
    Public Function GetConLogData() As SQLiteConnection
        Return New SQLiteConnection("Data Source= C:\bklogdata\PelneNorData.s3db")
    End Function

    ''' <summary>
    ''' The id of the station's row in table info&lt;call&gt;. Registration writes that row
    ''' first, and an empty table's first insert (Formwork IsThereId/Insert) also gets id 1.
    ''' </summary>
    Public Function Getid() As Integer
        Return 1
    End Function

    ''' <summary>
    ''' Path of the station's settings database file.
    ''' </summary>
    Public Function GetSavePatinfoh() As String
        Return String.Format("C:\BKHAMLOG\settings\info{0}.s3db", strcallbk)
    End Function

    ''' <summary>
    ''' Path of the station's log database file.
    ''' </summary>
    Public Function GetSavePath() As String
        Return String.Format("C:\BKHAMLOG\DB{0}.s3db", strcallbk)
    End Function

    ''' <summary>
    ''' True when the address in the InternetCheckUrl setting answers within 5 seconds.
    ''' </summary>
    Public Function CheckInternetConnection() As Boolean
        Try
            Dim request As Net.WebRequest = Net.WebRequest.Create(My.Settings.InternetCheckUrl)
            request.Timeout = 5000
            Using request.GetResponse()
                Return True
            End Using
        Catch ex As Exception
            Return False
        End Try
    End Function

    ''' <summary>
    ''' The text before the first marker; "" when the marker is missing.
    ''' </summary>
    Public Function Before(ByVal value As String, ByVal a As String) As String
        Dim posA As Integer = value.IndexOf(a)
        If posA = -1 Then Return String.Empty
        Return value.Substring(0, posA)
    End Function

    ''' <summary>
    ''' The text after the last marker; "" when the marker is missing.
    ''' </summary>
    Public Function After(ByVal value As String, ByVal a As String) As String
        Dim posA As Integer = value.LastIndexOf(a)
        If posA = -1 Then Return String.Empty
        Return value.Substring(posA + a.Length)
    End Function

    ''' <summary>
    ''' The text between the first a and the last b; "" when either is missing or b comes first.
    ''' </summary>
    Public Function Between(ByVal value As String, ByVal a As String, ByVal b As String) As String
        Dim posA As Integer = value.IndexOf(a)
        Dim posB As Integer = value.LastIndexOf(b)
        If posA = -1 OrElse posB = -1 OrElse posA + a.Length >= posB Then Return String.Empty
        Return value.Substring(posA + a.Length, posB - posA - a.Length)
    End Function

    ''' <summary>
    ''' The band (160M to 2M) of a frequency in kHz; "" outside the bands.
    ''' </summary>
    Public Function BandOf(ByVal kHz As Double) As String
        Dim lo As Integer() = {1800, 3500, 7000, 14000, 21000, 28000, 50000, 144000}
        Dim hi As Integer() = {2000, 4000, 7300, 14350, 21450, 29700, 54000, 148000}
        For i As Integer = 0 To lo.Length - 1
            If kHz >= lo(i) AndAlso kHz < hi(i) Then Return {"160M", "80M", "40M", "20M", "15M", "10M", "6M", "2M"}(i)
        Next
        Return String.Empty
    End Function

    ''' <summary>
    ''' Draws a QSL label's text on a page as a filled outline, laid out in its rectangle as DrawString lays it out.
    ''' Mono's printing places DrawString's text by other units than the shapes around it, so the text of a
    ''' rectangle falls outside it and is lost, while a path is placed as the shapes are. The em size is in the
    ''' page's hundredths of an inch.
    ''' </summary>
    Public Sub PrintString(g As Graphics, s As String, font As Font, brush As Brush, layout As Rectangle, format As StringFormat)
        Using path As New Drawing2D.GraphicsPath()
            path.AddString(s, font.FontFamily, font.Style, font.SizeInPoints * 100 / 72, layout, format)
            g.FillPath(brush, path)
        End Using
    End Sub

    ''' <summary>
    ''' Shows the items under menu as a context menu at location (screen coordinates) over owner.
    ''' The menu's Click is raised first, so its handler can set the items' state.
    ''' </summary>
    Public Sub ShowPopupMenu(ByVal menu As MenuItem, ByVal owner As Control, ByVal location As Point)
        menu.PerformClick()
        Dim popup As New ContextMenu()
        popup.MergeMenu(menu)
        popup.Show(owner, owner.PointToClient(location))
    End Sub

End Module
