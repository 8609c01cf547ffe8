' Lets the user edit the names and texts of eleven function keys, stored per callsign in an INI
' file whose location depends on a contest flag. On Load, the flag comes from the dxcontest column
' of a per-callsign SQLite table and is kept in dxcontestx. The flag then picks the label
' captions, the INI path and which set of AllMod globals is filled before they are copied into the
' text boxes. On OK the same flag picks where the text boxes are written. OK then pushes the names
' onto the buttons of BKPSKRTTY and Formrtty if those forms are open, rereads the eleven texts
' into the globals of that mode, and closes. Load must run before OK, because dxcontestx is only
' set there.
Imports System.Type
Imports System.Random
Imports System.Math

Imports System.IO.File
Imports System.IO
Imports System.Data.SqlClient

Imports System.Management
Imports MySql.Data.MySqlClient

Imports System.Data.SQLite

''' <summary>
''' Both handlers rely on a one-to-one layout: row n of txtFunctionKeyName and txtFunctionKeyText is
''' key n of the INI sections FunctionKeyLabel and FunctionKeyText, for n from 1 to 11, and button n
''' on each terminal form.
''' </summary>
Public Class frmFunctionKeyConfigure
    ''' <summary>
    ''' Created with the form; it gets this form as its Container once the window handle exists, and
    ''' every resize is passed to its ad method, so this class holds no layout code of its own.
    ''' </summary>
    Private ReadOnly R As New ResizeControls

    Private Sub FormMain_HandleCreated(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.HandleCreated
        R.Container = Me
    End Sub
    ''' <summary>
    ''' Each Resize of the form is forwarded to R.ad.
    ''' </summary>
    Private Sub FormMain_Resize(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Resize
        R.ad()
    End Sub

    ''' <summary>
    ''' Closes without writing anything. Load has already replaced the AllMod globals of the current
    ''' mode with the values read from the INI, so after Cancel they hold the file's contents rather
    ''' than whatever they held before the form opened.
    ''' </summary>
    Private Sub CmdCancel_Click(sender As Object, e As EventArgs) Handles cmdCancel.Click
        Close()
    End Sub
    ''' <summary>
    ''' Contest flag, set in Load and checked again in CmdOKOK_Click. It stays Nothing if the
    ''' settings database is missing, and then both comparisons with "yes" and "no" are False; only
    ''' those two exact strings select a branch anywhere in this form.
    ''' </summary>
    Dim dxcontestx As String
    ''' <summary>
    ''' Reads the flag first and then uses it three times: for the label captions, for the INI path,
    ''' and for which set of AllMod globals is filled before being copied into the text boxes.
    ''' </summary>
    Private Sub FrmFunctionKeyConfigure_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        ' Database path for the callsign in AllMod.strcallbk; for a callsign ABC it is
        ' C:\BKHAMLOG\settings\infoABC.s3db, and the table read from it is infoABC. Without the
        ' file, the flag is never read.
        Dim i3 As String = String.Format("C:\BKHAMLOG\settings\info{0}.s3db", AllMod.strcallbk)
        If File.Exists(i3) Then
            ' The connection and the reader both sit in Using blocks, so both are disposed once
            ' the loop ends, also when a read throws.
            Using myConnection3 As SQLiteConnection = New SQLiteConnection((String.Format("Data Source= C:\BKHAMLOG\settings\info{0}.s3db", AllMod.strcallbk)))
            Dim dbser As String
            Dim dbThai As String
            ' The table name carries the callsign too, and ORDER BY id fixes the row order, so the
            ' loop below ends on the row with the highest id.
            dbser = "SELECT * FROM " & String.Format("info{0}", AllMod.strcallbk)
            dbThai = dbser & " ORDER BY id"
            Dim myCommand3 As SQLiteCommand = New SQLiteCommand(dbThai, myConnection3)
            ' The connection was created just above, so it is closed at this point and gets opened
            ' here.
            If Not (myConnection3.State = ConnectionState.Open) Then
                myConnection3.Open()
            End If
            Dim myReader3 As SQLiteDataReader = Nothing
            myReader3 = myCommand3.ExecuteReader()
            Using myReader3
            ' Each row overwrites dxcontestx, so only the last row counts: with rows id 1 "no" and
            ' id 2 "yes" the flag ends as "yes". An empty table leaves it unchanged. A NULL column
            ' arrives as DBNull, whose ToString gives an empty string, which matches neither
            ' branch.
            While myReader3.Read()
                dxcontestx = CType(myReader3("dxcontest"), Object).ToString()
            End While
            End Using
            End Using
        End If

        ' Contest mode: the @ label reads Send Exchange, and Label1 and lblHisSPCSectionOrCountry
        ' are hidden. The "no" checks below set the opposite state, and any other value leaves the
        ' designer's text and visibility untouched.
        If dxcontestx = "yes" Then
            lblMyName.Text = "@ = Send Exchange"
        End If
        If dxcontestx = "yes" Then
            Label1.Visible = False
        End If
        If dxcontestx = "yes" Then
            lblHisSPCSectionOrCountry.Visible = False
        End If
        If dxcontestx = "no" Then
            lblMyName.Text = "@ = My  Name"
        End If
        If dxcontestx = "no" Then
            Label1.Visible = True
        End If
        If dxcontestx = "no" Then
            lblHisSPCSectionOrCountry.Visible = True
        End If
        If dxcontestx = "yes" Then
            ' Contest INI path is C:\BKHAMLOG\contest\<call>\<call>.ini, built by putting the
            ' callsign into the format string and also into {0}; for ABC this gives
            ' C:\BKHAMLOG\contest\ABC\ABC.ini. Each key is requested with String.Empty passed as
            ' default.
            AllMod.strFunctionKeyMsg112 = AllMod.GetFromINI("FunctionKeyText", "FunctionKeyText1", [String].Empty, String.Format("C:\BKHAMLOG\contest\" & AllMod.strcallbk & "\{0}.ini", AllMod.strcallbk))
            ' The contest globals follow their own naming: key 1 goes to the names ending in 112,
            ' key 11 to those ending in 1122, and keys 2 to 10 to names ending in the key number
            ' followed by 1, such as strFunctionKeyMsg21 for key 2.
            AllMod.strFunctionKeyMsg21 = AllMod.GetFromINI("FunctionKeyText", "FunctionKeyText2", [String].Empty, String.Format("C:\BKHAMLOG\contest\" & AllMod.strcallbk & "\{0}.ini", AllMod.strcallbk))
            AllMod.strFunctionKeyMsg31 = AllMod.GetFromINI("FunctionKeyText", "FunctionKeyText3", [String].Empty, String.Format("C:\BKHAMLOG\contest\" & AllMod.strcallbk & "\{0}.ini", AllMod.strcallbk))
            AllMod.strFunctionKeyMsg41 = AllMod.GetFromINI("FunctionKeyText", "FunctionKeyText4", [String].Empty, String.Format("C:\BKHAMLOG\contest\" & AllMod.strcallbk & "\{0}.ini", AllMod.strcallbk))
            AllMod.strFunctionKeyMsg51 = AllMod.GetFromINI("FunctionKeyText", "FunctionKeyText5", [String].Empty, String.Format("C:\BKHAMLOG\contest\" & AllMod.strcallbk & "\{0}.ini", AllMod.strcallbk))
            AllMod.strFunctionKeyMsg61 = AllMod.GetFromINI("FunctionKeyText", "FunctionKeyText6", [String].Empty, String.Format("C:\BKHAMLOG\contest\" & AllMod.strcallbk & "\{0}.ini", AllMod.strcallbk))
            AllMod.strFunctionKeyMsg71 = AllMod.GetFromINI("FunctionKeyText", "FunctionKeyText7", [String].Empty, String.Format("C:\BKHAMLOG\contest\" & AllMod.strcallbk & "\{0}.ini", AllMod.strcallbk))
            AllMod.strFunctionKeyMsg81 = AllMod.GetFromINI("FunctionKeyText", "FunctionKeyText8", [String].Empty, String.Format("C:\BKHAMLOG\contest\" & AllMod.strcallbk & "\{0}.ini", AllMod.strcallbk))
            AllMod.strFunctionKeyMsg91 = AllMod.GetFromINI("FunctionKeyText", "FunctionKeyText9", [String].Empty, String.Format("C:\BKHAMLOG\contest\" & AllMod.strcallbk & "\{0}.ini", AllMod.strcallbk))
            AllMod.strFunctionKeyMsg101 = AllMod.GetFromINI("FunctionKeyText", "FunctionKeyText10", [String].Empty, String.Format("C:\BKHAMLOG\contest\" & AllMod.strcallbk & "\{0}.ini", AllMod.strcallbk))
            AllMod.strFunctionKeyMsg1122 = AllMod.GetFromINI("FunctionKeyText", "FunctionKeyText11", [String].Empty, String.Format("C:\BKHAMLOG\contest\" & AllMod.strcallbk & "\{0}.ini", AllMod.strcallbk))

            ' Names come from section FunctionKeyLabel, keys FunctionKeyName1 to
            ' FunctionKeyName11, into the contest name globals with the same suffix scheme as the
            ' texts.
            AllMod.strFunctionKeyName112 = AllMod.GetFromINI("FunctionKeyLabel", "FunctionKeyName1", [String].Empty, String.Format("C:\BKHAMLOG\contest\" & AllMod.strcallbk & "\{0}.ini", AllMod.strcallbk))
            AllMod.strFunctionKeyName21 = AllMod.GetFromINI("FunctionKeyLabel", "FunctionKeyName2", [String].Empty, String.Format("C:\BKHAMLOG\contest\" & AllMod.strcallbk & "\{0}.ini", AllMod.strcallbk))
            AllMod.strFunctionKeyName31 = AllMod.GetFromINI("FunctionKeyLabel", "FunctionKeyName3", [String].Empty, String.Format("C:\BKHAMLOG\contest\" & AllMod.strcallbk & "\{0}.ini", AllMod.strcallbk))
            AllMod.strFunctionKeyName41 = AllMod.GetFromINI("FunctionKeyLabel", "FunctionKeyName4", [String].Empty, String.Format("C:\BKHAMLOG\contest\" & AllMod.strcallbk & "\{0}.ini", AllMod.strcallbk))
            AllMod.strFunctionKeyName51 = AllMod.GetFromINI("FunctionKeyLabel", "FunctionKeyName5", [String].Empty, String.Format("C:\BKHAMLOG\contest\" & AllMod.strcallbk & "\{0}.ini", AllMod.strcallbk))
            AllMod.strFunctionKeyName61 = AllMod.GetFromINI("FunctionKeyLabel", "FunctionKeyName6", [String].Empty, String.Format("C:\BKHAMLOG\contest\" & AllMod.strcallbk & "\{0}.ini", AllMod.strcallbk))
            AllMod.strFunctionKeyName71 = AllMod.GetFromINI("FunctionKeyLabel", "FunctionKeyName7", [String].Empty, String.Format("C:\BKHAMLOG\contest\" & AllMod.strcallbk & "\{0}.ini", AllMod.strcallbk))
            AllMod.strFunctionKeyName81 = AllMod.GetFromINI("FunctionKeyLabel", "FunctionKeyName8", [String].Empty, String.Format("C:\BKHAMLOG\contest\" & AllMod.strcallbk & "\{0}.ini", AllMod.strcallbk))
            AllMod.strFunctionKeyName91 = AllMod.GetFromINI("FunctionKeyLabel", "FunctionKeyName9", [String].Empty, String.Format("C:\BKHAMLOG\contest\" & AllMod.strcallbk & "\{0}.ini", AllMod.strcallbk))
            AllMod.strFunctionKeyName101 = AllMod.GetFromINI("FunctionKeyLabel", "FunctionKeyName10", [String].Empty, String.Format("C:\BKHAMLOG\contest\" & AllMod.strcallbk & "\{0}.ini", AllMod.strcallbk))
            AllMod.strFunctionKeyName1122 = AllMod.GetFromINI("FunctionKeyLabel", "FunctionKeyName11", [String].Empty, String.Format("C:\BKHAMLOG\contest\" & AllMod.strcallbk & "\{0}.ini", AllMod.strcallbk))

            ' Text box n is filled from the global of key n, names first and texts second. OK
            ' writes each box back under the same key, so this mapping must stay aligned with the
            ' one in CmdOKOK_Click.
            txtFunctionKeyName1.Text = AllMod.strFunctionKeyName112
            txtFunctionKeyName2.Text = AllMod.strFunctionKeyName21
            txtFunctionKeyName3.Text = AllMod.strFunctionKeyName31
            txtFunctionKeyName4.Text = AllMod.strFunctionKeyName41
            txtFunctionKeyName5.Text = AllMod.strFunctionKeyName51
            txtFunctionKeyName6.Text = AllMod.strFunctionKeyName61
            txtFunctionKeyName7.Text = AllMod.strFunctionKeyName71
            txtFunctionKeyName8.Text = AllMod.strFunctionKeyName81
            txtFunctionKeyName9.Text = AllMod.strFunctionKeyName91
            txtFunctionKeyName10.Text = AllMod.strFunctionKeyName101
            txtFunctionKeyName11.Text = AllMod.strFunctionKeyName1122

            txtFunctionKeyText1.Text = AllMod.strFunctionKeyMsg112
            txtFunctionKeyText2.Text = AllMod.strFunctionKeyMsg21
            txtFunctionKeyText3.Text = AllMod.strFunctionKeyMsg31
            txtFunctionKeyText4.Text = AllMod.strFunctionKeyMsg41
            txtFunctionKeyText5.Text = AllMod.strFunctionKeyMsg51
            txtFunctionKeyText6.Text = AllMod.strFunctionKeyMsg61
            txtFunctionKeyText7.Text = AllMod.strFunctionKeyMsg71
            txtFunctionKeyText8.Text = AllMod.strFunctionKeyMsg81
            txtFunctionKeyText9.Text = AllMod.strFunctionKeyMsg91
            txtFunctionKeyText10.Text = AllMod.strFunctionKeyMsg101
            txtFunctionKeyText11.Text = AllMod.strFunctionKeyMsg1122
        ElseIf dxcontestx = "no" Then
            AllMod.strFunctionKeyMsg1 = AllMod.GetFromINI("FunctionKeyText", "FunctionKeyText1", [String].Empty, String.Format("C:\BKHAMLOG\{0}.ini", AllMod.strcallbk))
            AllMod.strFunctionKeyMsg2 = AllMod.GetFromINI("FunctionKeyText", "FunctionKeyText2", [String].Empty, String.Format("C:\BKHAMLOG\{0}.ini", AllMod.strcallbk))
            AllMod.strFunctionKeyMsg3 = AllMod.GetFromINI("FunctionKeyText", "FunctionKeyText3", [String].Empty, String.Format("C:\BKHAMLOG\{0}.ini", AllMod.strcallbk))
            AllMod.strFunctionKeyMsg4 = AllMod.GetFromINI("FunctionKeyText", "FunctionKeyText4", [String].Empty, String.Format("C:\BKHAMLOG\{0}.ini", AllMod.strcallbk))
            AllMod.strFunctionKeyMsg5 = AllMod.GetFromINI("FunctionKeyText", "FunctionKeyText5", [String].Empty, String.Format("C:\BKHAMLOG\{0}.ini", AllMod.strcallbk))
            AllMod.strFunctionKeyMsg6 = AllMod.GetFromINI("FunctionKeyText", "FunctionKeyText6", [String].Empty, String.Format("C:\BKHAMLOG\{0}.ini", AllMod.strcallbk))
            AllMod.strFunctionKeyMsg7 = AllMod.GetFromINI("FunctionKeyText", "FunctionKeyText7", [String].Empty, String.Format("C:\BKHAMLOG\{0}.ini", AllMod.strcallbk))
            AllMod.strFunctionKeyMsg8 = AllMod.GetFromINI("FunctionKeyText", "FunctionKeyText8", [String].Empty, String.Format("C:\BKHAMLOG\{0}.ini", AllMod.strcallbk))
            AllMod.strFunctionKeyMsg9 = AllMod.GetFromINI("FunctionKeyText", "FunctionKeyText9", [String].Empty, String.Format("C:\BKHAMLOG\{0}.ini", AllMod.strcallbk))
            AllMod.strFunctionKeyMsg10 = AllMod.GetFromINI("FunctionKeyText", "FunctionKeyText10", [String].Empty, String.Format("C:\BKHAMLOG\{0}.ini", AllMod.strcallbk))
            AllMod.strFunctionKeyMsg11 = AllMod.GetFromINI("FunctionKeyText", "FunctionKeyText11", [String].Empty, String.Format("C:\BKHAMLOG\{0}.ini", AllMod.strcallbk))

            ' Names are read from FunctionKeyLabel into strFunctionKeyName1 to
            ' strFunctionKeyName11, separate from the contest name globals, so switching the flag
            ' never mixes the two sets.
            AllMod.strFunctionKeyName1 = AllMod.GetFromINI("FunctionKeyLabel", "FunctionKeyName1", [String].Empty, String.Format("C:\BKHAMLOG\{0}.ini", AllMod.strcallbk))
            AllMod.strFunctionKeyName2 = AllMod.GetFromINI("FunctionKeyLabel", "FunctionKeyName2", [String].Empty, String.Format("C:\BKHAMLOG\{0}.ini", AllMod.strcallbk))
            AllMod.strFunctionKeyName3 = AllMod.GetFromINI("FunctionKeyLabel", "FunctionKeyName3", [String].Empty, String.Format("C:\BKHAMLOG\{0}.ini", AllMod.strcallbk))
            AllMod.strFunctionKeyName4 = AllMod.GetFromINI("FunctionKeyLabel", "FunctionKeyName4", [String].Empty, String.Format("C:\BKHAMLOG\{0}.ini", AllMod.strcallbk))
            AllMod.strFunctionKeyName5 = AllMod.GetFromINI("FunctionKeyLabel", "FunctionKeyName5", [String].Empty, String.Format("C:\BKHAMLOG\{0}.ini", AllMod.strcallbk))
            AllMod.strFunctionKeyName6 = AllMod.GetFromINI("FunctionKeyLabel", "FunctionKeyName6", [String].Empty, String.Format("C:\BKHAMLOG\{0}.ini", AllMod.strcallbk))
            AllMod.strFunctionKeyName7 = AllMod.GetFromINI("FunctionKeyLabel", "FunctionKeyName7", [String].Empty, String.Format("C:\BKHAMLOG\{0}.ini", AllMod.strcallbk))
            AllMod.strFunctionKeyName8 = AllMod.GetFromINI("FunctionKeyLabel", "FunctionKeyName8", [String].Empty, String.Format("C:\BKHAMLOG\{0}.ini", AllMod.strcallbk))
            AllMod.strFunctionKeyName9 = AllMod.GetFromINI("FunctionKeyLabel", "FunctionKeyName9", [String].Empty, String.Format("C:\BKHAMLOG\{0}.ini", AllMod.strcallbk))
            AllMod.strFunctionKeyName10 = AllMod.GetFromINI("FunctionKeyLabel", "FunctionKeyName10", [String].Empty, String.Format("C:\BKHAMLOG\{0}.ini", AllMod.strcallbk))
            AllMod.strFunctionKeyName11 = AllMod.GetFromINI("FunctionKeyLabel", "FunctionKeyName11", [String].Empty, String.Format("C:\BKHAMLOG\{0}.ini", AllMod.strcallbk))

            ' Same row mapping as in contest mode: box n shows key n.
            txtFunctionKeyName1.Text = AllMod.strFunctionKeyName1
            txtFunctionKeyName2.Text = AllMod.strFunctionKeyName2
            txtFunctionKeyName3.Text = AllMod.strFunctionKeyName3
            txtFunctionKeyName4.Text = AllMod.strFunctionKeyName4
            txtFunctionKeyName5.Text = AllMod.strFunctionKeyName5
            txtFunctionKeyName6.Text = AllMod.strFunctionKeyName6
            txtFunctionKeyName7.Text = AllMod.strFunctionKeyName7
            txtFunctionKeyName8.Text = AllMod.strFunctionKeyName8
            txtFunctionKeyName9.Text = AllMod.strFunctionKeyName9
            txtFunctionKeyName10.Text = AllMod.strFunctionKeyName10
            txtFunctionKeyName11.Text = AllMod.strFunctionKeyName11

            txtFunctionKeyText1.Text = AllMod.strFunctionKeyMsg1
            txtFunctionKeyText2.Text = AllMod.strFunctionKeyMsg2
            txtFunctionKeyText3.Text = AllMod.strFunctionKeyMsg3
            txtFunctionKeyText4.Text = AllMod.strFunctionKeyMsg4
            txtFunctionKeyText5.Text = AllMod.strFunctionKeyMsg5
            txtFunctionKeyText6.Text = AllMod.strFunctionKeyMsg6
            txtFunctionKeyText7.Text = AllMod.strFunctionKeyMsg7
            txtFunctionKeyText8.Text = AllMod.strFunctionKeyMsg8
            txtFunctionKeyText9.Text = AllMod.strFunctionKeyMsg9
            txtFunctionKeyText10.Text = AllMod.strFunctionKeyMsg10
            txtFunctionKeyText11.Text = AllMod.strFunctionKeyMsg11
        End If
    End Sub

    ''' <summary>
    ''' Writes back into the file chosen by the same flag that Load used, so edits land in the file
    ''' they were read from. When dxcontestx is neither "yes" nor "no", no branch runs: nothing is
    ''' written and the form stays open.
    ''' </summary>
    Private Sub CmdOKOK_Click(sender As Object, e As EventArgs) Handles cmdOKOK.Click
        If dxcontestx = "yes" Then
            ' Names go first, under section FunctionKeyLabel, keys FunctionKeyName1 to
            ' FunctionKeyName11, with the text box content as value.
            AllMod.AddToINI("FunctionKeyLabel", "FunctionKeyName1", txtFunctionKeyName1.Text, String.Format("C:\BKHAMLOG\contest\" & AllMod.strcallbk & "\{0}.ini", AllMod.strcallbk))
            AllMod.AddToINI("FunctionKeyLabel", "FunctionKeyName2", txtFunctionKeyName2.Text, String.Format("C:\BKHAMLOG\contest\" & AllMod.strcallbk & "\{0}.ini", AllMod.strcallbk))
            AllMod.AddToINI("FunctionKeyLabel", "FunctionKeyName3", txtFunctionKeyName3.Text, String.Format("C:\BKHAMLOG\contest\" & AllMod.strcallbk & "\{0}.ini", AllMod.strcallbk))
            AllMod.AddToINI("FunctionKeyLabel", "FunctionKeyName4", txtFunctionKeyName4.Text, String.Format("C:\BKHAMLOG\contest\" & AllMod.strcallbk & "\{0}.ini", AllMod.strcallbk))
            AllMod.AddToINI("FunctionKeyLabel", "FunctionKeyName5", txtFunctionKeyName5.Text, String.Format("C:\BKHAMLOG\contest\" & AllMod.strcallbk & "\{0}.ini", AllMod.strcallbk))
            AllMod.AddToINI("FunctionKeyLabel", "FunctionKeyName6", txtFunctionKeyName6.Text, String.Format("C:\BKHAMLOG\contest\" & AllMod.strcallbk & "\{0}.ini", AllMod.strcallbk))
            AllMod.AddToINI("FunctionKeyLabel", "FunctionKeyName7", txtFunctionKeyName7.Text, String.Format("C:\BKHAMLOG\contest\" & AllMod.strcallbk & "\{0}.ini", AllMod.strcallbk))
            AllMod.AddToINI("FunctionKeyLabel", "FunctionKeyName8", txtFunctionKeyName8.Text, String.Format("C:\BKHAMLOG\contest\" & AllMod.strcallbk & "\{0}.ini", AllMod.strcallbk))
            AllMod.AddToINI("FunctionKeyLabel", "FunctionKeyName9", txtFunctionKeyName9.Text, String.Format("C:\BKHAMLOG\contest\" & AllMod.strcallbk & "\{0}.ini", AllMod.strcallbk))
            AllMod.AddToINI("FunctionKeyLabel", "FunctionKeyName10", txtFunctionKeyName10.Text, String.Format("C:\BKHAMLOG\contest\" & AllMod.strcallbk & "\{0}.ini", AllMod.strcallbk))
            AllMod.AddToINI("FunctionKeyLabel", "FunctionKeyName11", txtFunctionKeyName11.Text, String.Format("C:\BKHAMLOG\contest\" & AllMod.strcallbk & "\{0}.ini", AllMod.strcallbk))

            ' Then the texts go under FunctionKeyText. The key numbers must match those Load
            ' reads, or an edit would be saved under one key and shown under another the next time
            ' the form opens.
            AllMod.AddToINI("FunctionKeyText", "FunctionKeyText1", txtFunctionKeyText1.Text, String.Format("C:\BKHAMLOG\contest\" & AllMod.strcallbk & "\{0}.ini", AllMod.strcallbk))
            AllMod.AddToINI("FunctionKeyText", "FunctionKeyText2", txtFunctionKeyText2.Text, String.Format("C:\BKHAMLOG\contest\" & AllMod.strcallbk & "\{0}.ini", AllMod.strcallbk))
            AllMod.AddToINI("FunctionKeyText", "FunctionKeyText3", txtFunctionKeyText3.Text, String.Format("C:\BKHAMLOG\contest\" & AllMod.strcallbk & "\{0}.ini", AllMod.strcallbk))
            AllMod.AddToINI("FunctionKeyText", "FunctionKeyText4", txtFunctionKeyText4.Text, String.Format("C:\BKHAMLOG\contest\" & AllMod.strcallbk & "\{0}.ini", AllMod.strcallbk))
            AllMod.AddToINI("FunctionKeyText", "FunctionKeyText5", txtFunctionKeyText5.Text, String.Format("C:\BKHAMLOG\contest\" & AllMod.strcallbk & "\{0}.ini", AllMod.strcallbk))
            AllMod.AddToINI("FunctionKeyText", "FunctionKeyText6", txtFunctionKeyText6.Text, String.Format("C:\BKHAMLOG\contest\" & AllMod.strcallbk & "\{0}.ini", AllMod.strcallbk))
            AllMod.AddToINI("FunctionKeyText", "FunctionKeyText7", txtFunctionKeyText7.Text, String.Format("C:\BKHAMLOG\contest\" & AllMod.strcallbk & "\{0}.ini", AllMod.strcallbk))
            AllMod.AddToINI("FunctionKeyText", "FunctionKeyText8", txtFunctionKeyText8.Text, String.Format("C:\BKHAMLOG\contest\" & AllMod.strcallbk & "\{0}.ini", AllMod.strcallbk))
            AllMod.AddToINI("FunctionKeyText", "FunctionKeyText9", txtFunctionKeyText9.Text, String.Format("C:\BKHAMLOG\contest\" & AllMod.strcallbk & "\{0}.ini", AllMod.strcallbk))
            AllMod.AddToINI("FunctionKeyText", "FunctionKeyText10", txtFunctionKeyText10.Text, String.Format("C:\BKHAMLOG\contest\" & AllMod.strcallbk & "\{0}.ini", AllMod.strcallbk))
            AllMod.AddToINI("FunctionKeyText", "FunctionKeyText11", txtFunctionKeyText11.Text, String.Format("C:\BKHAMLOG\contest\" & AllMod.strcallbk & "\{0}.ini", AllMod.strcallbk))
            ' The captions of the terminal that is open are updated, so its buttons show the
            ' new names without a reload. Button n takes the name from row n; button 1 on
            ' BKPSKRTTY is AxXMMVBtn1F.
            If Application.OpenForms.OfType(Of BKPSKRTTY).Any() Then
            ' Checking OpenForms first keeps the VB default instance of BKPSKRTTY from being
            ' created just to receive captions.
            BKPSKRTTY.AxXMMVBtn1F.Caption = txtFunctionKeyName1.Text
            BKPSKRTTY.AxXMMVBtn2.Caption = txtFunctionKeyName2.Text
            BKPSKRTTY.AxXMMVBtn3.Caption = txtFunctionKeyName3.Text
            BKPSKRTTY.AxXMMVBtn4.Caption = txtFunctionKeyName4.Text
            BKPSKRTTY.AxXMMVBtn5.Caption = txtFunctionKeyName5.Text
            BKPSKRTTY.AxXMMVBtn6.Caption = txtFunctionKeyName6.Text
            BKPSKRTTY.AxXMMVBtn7.Caption = txtFunctionKeyName7.Text
            BKPSKRTTY.AxXMMVBtn8.Caption = txtFunctionKeyName8.Text
            BKPSKRTTY.AxXMMVBtn9.Caption = txtFunctionKeyName9.Text
            BKPSKRTTY.AxXMMVBtn10.Caption = txtFunctionKeyName10.Text
            BKPSKRTTY.AxXMMVBtn11.Caption = txtFunctionKeyName11.Text

            End If
            ' Formrtty names its buttons AxXMMBtn1 to AxXMMBtn11, with no suffix on button 1; the
            ' same OpenForms check guards its default instance.
            If Application.OpenForms.OfType(Of Formrtty).Any() Then
            Formrtty.AxXMMBtn1.Caption = txtFunctionKeyName1.Text
            Formrtty.AxXMMBtn2.Caption = txtFunctionKeyName2.Text
            Formrtty.AxXMMBtn3.Caption = txtFunctionKeyName3.Text
            Formrtty.AxXMMBtn4.Caption = txtFunctionKeyName4.Text
            Formrtty.AxXMMBtn5.Caption = txtFunctionKeyName5.Text
            Formrtty.AxXMMBtn6.Caption = txtFunctionKeyName6.Text
            Formrtty.AxXMMBtn7.Caption = txtFunctionKeyName7.Text
            Formrtty.AxXMMBtn8.Caption = txtFunctionKeyName8.Text
            Formrtty.AxXMMBtn9.Caption = txtFunctionKeyName9.Text
            Formrtty.AxXMMBtn10.Caption = txtFunctionKeyName10.Text
            Formrtty.AxXMMBtn11.Caption = txtFunctionKeyName11.Text
            End If

            ' In contest mode the texts are read back into strFunctionKeyMsg112, Msg21 and the rest
            ' that Load filled and the terminals send.
            AllMod.strFunctionKeyMsg112 = AllMod.GetFromINI("FunctionKeyText", "FunctionKeyText1", [String].Empty, String.Format("C:\BKHAMLOG\contest\" & AllMod.strcallbk & "\{0}.ini", AllMod.strcallbk))
            AllMod.strFunctionKeyMsg21 = AllMod.GetFromINI("FunctionKeyText", "FunctionKeyText2", [String].Empty, String.Format("C:\BKHAMLOG\contest\" & AllMod.strcallbk & "\{0}.ini", AllMod.strcallbk))
            AllMod.strFunctionKeyMsg31 = AllMod.GetFromINI("FunctionKeyText", "FunctionKeyText3", [String].Empty, String.Format("C:\BKHAMLOG\contest\" & AllMod.strcallbk & "\{0}.ini", AllMod.strcallbk))
            AllMod.strFunctionKeyMsg41 = AllMod.GetFromINI("FunctionKeyText", "FunctionKeyText4", [String].Empty, String.Format("C:\BKHAMLOG\contest\" & AllMod.strcallbk & "\{0}.ini", AllMod.strcallbk))
            AllMod.strFunctionKeyMsg51 = AllMod.GetFromINI("FunctionKeyText", "FunctionKeyText5", [String].Empty, String.Format("C:\BKHAMLOG\contest\" & AllMod.strcallbk & "\{0}.ini", AllMod.strcallbk))
            AllMod.strFunctionKeyMsg61 = AllMod.GetFromINI("FunctionKeyText", "FunctionKeyText6", [String].Empty, String.Format("C:\BKHAMLOG\contest\" & AllMod.strcallbk & "\{0}.ini", AllMod.strcallbk))
            AllMod.strFunctionKeyMsg71 = AllMod.GetFromINI("FunctionKeyText", "FunctionKeyText7", [String].Empty, String.Format("C:\BKHAMLOG\contest\" & AllMod.strcallbk & "\{0}.ini", AllMod.strcallbk))
            AllMod.strFunctionKeyMsg81 = AllMod.GetFromINI("FunctionKeyText", "FunctionKeyText8", [String].Empty, String.Format("C:\BKHAMLOG\contest\" & AllMod.strcallbk & "\{0}.ini", AllMod.strcallbk))
            AllMod.strFunctionKeyMsg91 = AllMod.GetFromINI("FunctionKeyText", "FunctionKeyText9", [String].Empty, String.Format("C:\BKHAMLOG\contest\" & AllMod.strcallbk & "\{0}.ini", AllMod.strcallbk))
            AllMod.strFunctionKeyMsg101 = AllMod.GetFromINI("FunctionKeyText", "FunctionKeyText10", [String].Empty, String.Format("C:\BKHAMLOG\contest\" & AllMod.strcallbk & "\{0}.ini", AllMod.strcallbk))
            AllMod.strFunctionKeyMsg1122 = AllMod.GetFromINI("FunctionKeyText", "FunctionKeyText11", [String].Empty, String.Format("C:\BKHAMLOG\contest\" & AllMod.strcallbk & "\{0}.ini", AllMod.strcallbk))

            ' Closing is the last step, after the file, the captions and the globals are all
            ' updated.
            Me.Close()

        ElseIf dxcontestx = "no" Then
            ' Plain mode repeats the contest steps against C:\BKHAMLOG\<call>.ini: names under
            ' FunctionKeyLabel, then texts under FunctionKeyText, each keyed 1 to 11.
            AllMod.AddToINI("FunctionKeyLabel", "FunctionKeyName1", txtFunctionKeyName1.Text, String.Format("C:\BKHAMLOG\{0}.ini", AllMod.strcallbk))
            AllMod.AddToINI("FunctionKeyLabel", "FunctionKeyName2", txtFunctionKeyName2.Text, String.Format("C:\BKHAMLOG\{0}.ini", AllMod.strcallbk))
            AllMod.AddToINI("FunctionKeyLabel", "FunctionKeyName3", txtFunctionKeyName3.Text, String.Format("C:\BKHAMLOG\{0}.ini", AllMod.strcallbk))
            AllMod.AddToINI("FunctionKeyLabel", "FunctionKeyName4", txtFunctionKeyName4.Text, String.Format("C:\BKHAMLOG\{0}.ini", AllMod.strcallbk))
            AllMod.AddToINI("FunctionKeyLabel", "FunctionKeyName5", txtFunctionKeyName5.Text, String.Format("C:\BKHAMLOG\{0}.ini", AllMod.strcallbk))
            AllMod.AddToINI("FunctionKeyLabel", "FunctionKeyName6", txtFunctionKeyName6.Text, String.Format("C:\BKHAMLOG\{0}.ini", AllMod.strcallbk))
            AllMod.AddToINI("FunctionKeyLabel", "FunctionKeyName7", txtFunctionKeyName7.Text, String.Format("C:\BKHAMLOG\{0}.ini", AllMod.strcallbk))
            AllMod.AddToINI("FunctionKeyLabel", "FunctionKeyName8", txtFunctionKeyName8.Text, String.Format("C:\BKHAMLOG\{0}.ini", AllMod.strcallbk))
            AllMod.AddToINI("FunctionKeyLabel", "FunctionKeyName9", txtFunctionKeyName9.Text, String.Format("C:\BKHAMLOG\{0}.ini", AllMod.strcallbk))
            AllMod.AddToINI("FunctionKeyLabel", "FunctionKeyName10", txtFunctionKeyName10.Text, String.Format("C:\BKHAMLOG\{0}.ini", AllMod.strcallbk))
            AllMod.AddToINI("FunctionKeyLabel", "FunctionKeyName11", txtFunctionKeyName11.Text, String.Format("C:\BKHAMLOG\{0}.ini", AllMod.strcallbk))
            AllMod.AddToINI("FunctionKeyText", "FunctionKeyText1", txtFunctionKeyText1.Text, String.Format("C:\BKHAMLOG\{0}.ini", AllMod.strcallbk))
            AllMod.AddToINI("FunctionKeyText", "FunctionKeyText2", txtFunctionKeyText2.Text, String.Format("C:\BKHAMLOG\{0}.ini", AllMod.strcallbk))
            AllMod.AddToINI("FunctionKeyText", "FunctionKeyText3", txtFunctionKeyText3.Text, String.Format("C:\BKHAMLOG\{0}.ini", AllMod.strcallbk))
            AllMod.AddToINI("FunctionKeyText", "FunctionKeyText4", txtFunctionKeyText4.Text, String.Format("C:\BKHAMLOG\{0}.ini", AllMod.strcallbk))
            AllMod.AddToINI("FunctionKeyText", "FunctionKeyText5", txtFunctionKeyText5.Text, String.Format("C:\BKHAMLOG\{0}.ini", AllMod.strcallbk))
            AllMod.AddToINI("FunctionKeyText", "FunctionKeyText6", txtFunctionKeyText6.Text, String.Format("C:\BKHAMLOG\{0}.ini", AllMod.strcallbk))
            AllMod.AddToINI("FunctionKeyText", "FunctionKeyText7", txtFunctionKeyText7.Text, String.Format("C:\BKHAMLOG\{0}.ini", AllMod.strcallbk))
            AllMod.AddToINI("FunctionKeyText", "FunctionKeyText8", txtFunctionKeyText8.Text, String.Format("C:\BKHAMLOG\{0}.ini", AllMod.strcallbk))
            AllMod.AddToINI("FunctionKeyText", "FunctionKeyText9", txtFunctionKeyText9.Text, String.Format("C:\BKHAMLOG\{0}.ini", AllMod.strcallbk))
            AllMod.AddToINI("FunctionKeyText", "FunctionKeyText10", txtFunctionKeyText10.Text, String.Format("C:\BKHAMLOG\{0}.ini", AllMod.strcallbk))
            AllMod.AddToINI("FunctionKeyText", "FunctionKeyText11", txtFunctionKeyText11.Text, String.Format("C:\BKHAMLOG\{0}.ini", AllMod.strcallbk))

            ' Caption refresh identical to contest mode; the captions do not depend on which INI
            ' file was written.
            If Application.OpenForms.OfType(Of BKPSKRTTY).Any() Then
            BKPSKRTTY.AxXMMVBtn1F.Caption = txtFunctionKeyName1.Text
            BKPSKRTTY.AxXMMVBtn2.Caption = txtFunctionKeyName2.Text
            BKPSKRTTY.AxXMMVBtn3.Caption = txtFunctionKeyName3.Text
            BKPSKRTTY.AxXMMVBtn4.Caption = txtFunctionKeyName4.Text
            BKPSKRTTY.AxXMMVBtn5.Caption = txtFunctionKeyName5.Text
            BKPSKRTTY.AxXMMVBtn6.Caption = txtFunctionKeyName6.Text
            BKPSKRTTY.AxXMMVBtn7.Caption = txtFunctionKeyName7.Text
            BKPSKRTTY.AxXMMVBtn8.Caption = txtFunctionKeyName8.Text
            BKPSKRTTY.AxXMMVBtn9.Caption = txtFunctionKeyName9.Text
            BKPSKRTTY.AxXMMVBtn10.Caption = txtFunctionKeyName10.Text
            BKPSKRTTY.AxXMMVBtn11.Caption = txtFunctionKeyName11.Text
            End If
            If Application.OpenForms.OfType(Of Formrtty).Any() Then
            Formrtty.AxXMMBtn1.Caption = txtFunctionKeyName1.Text
            Formrtty.AxXMMBtn2.Caption = txtFunctionKeyName2.Text
            Formrtty.AxXMMBtn3.Caption = txtFunctionKeyName3.Text
            Formrtty.AxXMMBtn4.Caption = txtFunctionKeyName4.Text
            Formrtty.AxXMMBtn5.Caption = txtFunctionKeyName5.Text
            Formrtty.AxXMMBtn6.Caption = txtFunctionKeyName6.Text
            Formrtty.AxXMMBtn7.Caption = txtFunctionKeyName7.Text
            Formrtty.AxXMMBtn8.Caption = txtFunctionKeyName8.Text
            Formrtty.AxXMMBtn9.Caption = txtFunctionKeyName9.Text
            Formrtty.AxXMMBtn10.Caption = txtFunctionKeyName10.Text
            Formrtty.AxXMMBtn11.Caption = txtFunctionKeyName11.Text
            End If

            ' The eleven texts are read back into strFunctionKeyMsg1 to strFunctionKeyMsg11, the
            ' plain-mode counterparts of the contest globals, so the globals hold what the file
            ' now returns rather than the text box contents directly.
            AllMod.strFunctionKeyMsg1 = AllMod.GetFromINI("FunctionKeyText", "FunctionKeyText1", [String].Empty, String.Format("C:\BKHAMLOG\{0}.ini", AllMod.strcallbk))
            AllMod.strFunctionKeyMsg2 = AllMod.GetFromINI("FunctionKeyText", "FunctionKeyText2", [String].Empty, String.Format("C:\BKHAMLOG\{0}.ini", AllMod.strcallbk))
            AllMod.strFunctionKeyMsg3 = AllMod.GetFromINI("FunctionKeyText", "FunctionKeyText3", [String].Empty, String.Format("C:\BKHAMLOG\{0}.ini", AllMod.strcallbk))
            AllMod.strFunctionKeyMsg4 = AllMod.GetFromINI("FunctionKeyText", "FunctionKeyText4", [String].Empty, String.Format("C:\BKHAMLOG\{0}.ini", AllMod.strcallbk))
            AllMod.strFunctionKeyMsg5 = AllMod.GetFromINI("FunctionKeyText", "FunctionKeyText5", [String].Empty, String.Format("C:\BKHAMLOG\{0}.ini", AllMod.strcallbk))
            AllMod.strFunctionKeyMsg6 = AllMod.GetFromINI("FunctionKeyText", "FunctionKeyText6", [String].Empty, String.Format("C:\BKHAMLOG\{0}.ini", AllMod.strcallbk))
            AllMod.strFunctionKeyMsg7 = AllMod.GetFromINI("FunctionKeyText", "FunctionKeyText7", [String].Empty, String.Format("C:\BKHAMLOG\{0}.ini", AllMod.strcallbk))
            AllMod.strFunctionKeyMsg8 = AllMod.GetFromINI("FunctionKeyText", "FunctionKeyText8", [String].Empty, String.Format("C:\BKHAMLOG\{0}.ini", AllMod.strcallbk))
            AllMod.strFunctionKeyMsg9 = AllMod.GetFromINI("FunctionKeyText", "FunctionKeyText9", [String].Empty, String.Format("C:\BKHAMLOG\{0}.ini", AllMod.strcallbk))
            AllMod.strFunctionKeyMsg10 = AllMod.GetFromINI("FunctionKeyText", "FunctionKeyText10", [String].Empty, String.Format("C:\BKHAMLOG\{0}.ini", AllMod.strcallbk))
            AllMod.strFunctionKeyMsg11 = AllMod.GetFromINI("FunctionKeyText", "FunctionKeyText11", [String].Empty, String.Format("C:\BKHAMLOG\{0}.ini", AllMod.strcallbk))
            ' Closes only after the write and reread; the plain-mode name globals
            ' strFunctionKeyName1 to strFunctionKeyName11 keep the values Load gave them.
            Me.Close()

        End If
    End Sub
End Class
