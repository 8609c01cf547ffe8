' Lets the user edit the labels and message texts of eleven function keys, keeping them in an INI
' file chosen by a mode flag. On Load, the flag comes from the dxcontest column of a per-strcallbk
' SQLite database. It then sets the caption and visibility of a few labels and fills twenty-two
' text boxes from the INI file. The OK handler writes the boxes back to the same file and pushes
' the eleven names onto button captions on BKPSKRTTY and Formrtty. It then re-reads the texts into
' shared strFunctionKeyMsg globals and closes. Load must run before OK, because dxcontestx, which
' it sets, picks both the file and whether OK does anything at all.
Imports System.Data.SQLite
Imports System.IO

Public Class FrmFunctionKeyConfigure

    ''' <summary>
    ''' Created with the form and never replaced, so the HandleCreated and Resize handlers below
    ''' both work with this one instance.
    ''' </summary>
    Private ReadOnly R As ResizeControls = New ResizeControls

    ''' <summary>
    ''' Assigns R.Container when the window handle is created rather than in the constructor, so the
    ''' form is handed over once it has a handle.
    ''' </summary>
    Private Sub FormMain_HandleCreated(ByVal sender As Object, ByVal e As System.EventArgs) _
    Handles Me.HandleCreated
        R.Container = Me
    End Sub

    Private Sub FormMain_Resize(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Resize
        ' Every Resize of the form is forwarded to R.ad; nothing else in this class calls it.
        R.ad()
    End Sub

    ''' <summary>
    ''' Closes without calling AddToINI or touching any caption, so edits in the text boxes are
    ''' dropped and both INI files keep their previous contents.
    ''' </summary>
    Private Sub CmdCancel_Click(sender As Object, e As EventArgs) Handles cmdCancel.Click
        Me.Close()
    End Sub
    ''' <summary>
    ''' Mode flag shared by Load and the OK handler, so OK writes to the same INI file Load read
    ''' from. It stays unset (Nothing) when the database file is missing or its table has no rows.
    ''' Only the exact strings "yes" and "no" enter any branch below; any other value leaves the
    ''' boxes empty, and OK then neither saves nor closes the form.
    ''' </summary>
    Dim dxcontestx As String
    ''' <summary>
    ''' Works in three stages that depend on each other in this order: read the mode flag from the
    ''' database, adjust the labels for that mode, then load the eleven names and texts from the INI
    ''' file that belongs to the mode.
    ''' </summary>
    Private Sub FrmFunctionKeyConfigure_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        ' The database is only opened if its file exists; otherwise dxcontestx keeps whatever
        ' value it already had.
        If File.Exists(String.Format("C:\BKHAMLOG\settings\info{0}.s3db", strcallbk)) Then
            Dim Mysqliteconn6 As SQLiteConnection
            Dim sSql6 As String
            Dim SQLite6Cmd As SQLiteCommand
            Dim SQLite6reader As SQLiteDataReader
            ' The file name embeds strcallbk as is; for strcallbk "X1" the source is
            ' C:\BKHAMLOG\settings\infoX1.s3db.
            Mysqliteconn6 = New SQLiteConnection(String.Format("Data Source= C:\BKHAMLOG\settings\info{0}.s3db", strcallbk))
            ' Table names cannot be passed as parameters, so the value is placed inside a
            ' bracketed identifier with each "]" doubled to keep it from closing the bracket. For
            ' example, "A]B" becomes [infoA]]B].
            sSql6 = String.Format("SELECT * FROM [info{0}] ORDER BY id", Replace(strcallbk, "]", "]]"))
            SQLite6Cmd = New SQLiteCommand(sSql6, Mysqliteconn6)
            ' A freshly constructed connection is closed, so in practice this always opens it.
            If Mysqliteconn6.State <> ConnectionState.Open Then
                Mysqliteconn6.Open()
            End If
            SQLite6reader = SQLite6Cmd.ExecuteReader
            ' Each row overwrites dxcontestx, so with ORDER BY id the row with the highest id
            ' decides the mode. For example, rows id 1 "no" and id 2 "yes" leave "yes".
            While SQLite6reader.Read = True
                dxcontestx = SQLite6reader("dxcontest").ToString
            End While
            ' The reader is closed before the command and connection are disposed, so the
            ' connection is not released while the reader still holds it.
            SQLite6reader.Close()
            SQLite6Cmd.Dispose()
            Mysqliteconn6.Dispose()
        End If

        ' In contest mode the "@" entry of the label reads as sending the exchange; the "no"
        ' branch below gives it the My Name text instead.
        If dxcontestx = "yes" Then
            lblMyName.Text = "@ = Send Exchange"
        End If

        ' These two labels are hidden in contest mode and shown again only for "no", so for any
        ' other flag value they keep their designer visibility.
        If dxcontestx = "yes" Then
            Label1.Visible = False
            lblHisSPCSectionOrCountry.Visible = False
        End If

        If dxcontestx = "no" Then
            lblMyName.Text = "@ = My  Name"
        End If

        If dxcontestx = "no" Then
            Label1.Visible = True
            lblHisSPCSectionOrCountry.Visible = True
        End If


        ' Contest mode reads from a per-strcallbk subfolder. For strcallbk "X1" the path becomes
        ' C:\BKHAMLOG\contest\X1\X1.ini. String.Format fills only the {0} in the file name; the
        ' folder part is joined with &. Values go into the globals ending in 112, 21 to 101 and
        ' 1122, a set separate from the one the "no" branch fills. String.Empty is passed as the
        ' default for each key.
        If dxcontestx = "yes" Then
            strFunctionKeyMsg112 = GetFromINI("FunctionKeyText", "FunctionKeyText1", String.Empty, String.Format("C:\BKHAMLOG\contest\" & strcallbk & "\{0}.ini", strcallbk))
            strFunctionKeyMsg21 = GetFromINI("FunctionKeyText", "FunctionKeyText2", String.Empty, String.Format("C:\BKHAMLOG\contest\" & strcallbk & "\{0}.ini", strcallbk))
            strFunctionKeyMsg31 = GetFromINI("FunctionKeyText", "FunctionKeyText3", String.Empty, String.Format("C:\BKHAMLOG\contest\" & strcallbk & "\{0}.ini", strcallbk))
            strFunctionKeyMsg41 = GetFromINI("FunctionKeyText", "FunctionKeyText4", String.Empty, String.Format("C:\BKHAMLOG\contest\" & strcallbk & "\{0}.ini", strcallbk))
            strFunctionKeyMsg51 = GetFromINI("FunctionKeyText", "FunctionKeyText5", String.Empty, String.Format("C:\BKHAMLOG\contest\" & strcallbk & "\{0}.ini", strcallbk))
            strFunctionKeyMsg61 = GetFromINI("FunctionKeyText", "FunctionKeyText6", String.Empty, String.Format("C:\BKHAMLOG\contest\" & strcallbk & "\{0}.ini", strcallbk))
            strFunctionKeyMsg71 = GetFromINI("FunctionKeyText", "FunctionKeyText7", String.Empty, String.Format("C:\BKHAMLOG\contest\" & strcallbk & "\{0}.ini", strcallbk))
            strFunctionKeyMsg81 = GetFromINI("FunctionKeyText", "FunctionKeyText8", String.Empty, String.Format("C:\BKHAMLOG\contest\" & strcallbk & "\{0}.ini", strcallbk))
            strFunctionKeyMsg91 = GetFromINI("FunctionKeyText", "FunctionKeyText9", String.Empty, String.Format("C:\BKHAMLOG\contest\" & strcallbk & "\{0}.ini", strcallbk))
            strFunctionKeyMsg101 = GetFromINI("FunctionKeyText", "FunctionKeyText10", String.Empty, String.Format("C:\BKHAMLOG\contest\" & strcallbk & "\{0}.ini", strcallbk))
            strFunctionKeyMsg1122 = GetFromINI("FunctionKeyText", "FunctionKeyText11", String.Empty, String.Format("C:\BKHAMLOG\contest\" & strcallbk & "\{0}.ini", strcallbk))

            ' Section FunctionKeyLabel holds the button names and FunctionKeyText holds the
            ' messages. Key numbers 1 to 11 line up with the box numbers, so name N and text N
            ' belong to the same key.
            strFunctionKeyName112 = GetFromINI("FunctionKeyLabel", "FunctionKeyName1", String.Empty, String.Format("C:\BKHAMLOG\contest\" & strcallbk & "\{0}.ini", strcallbk))
            strFunctionKeyName21 = GetFromINI("FunctionKeyLabel", "FunctionKeyName2", String.Empty, String.Format("C:\BKHAMLOG\contest\" & strcallbk & "\{0}.ini", strcallbk))
            strFunctionKeyName31 = GetFromINI("FunctionKeyLabel", "FunctionKeyName3", String.Empty, String.Format("C:\BKHAMLOG\contest\" & strcallbk & "\{0}.ini", strcallbk))
            strFunctionKeyName41 = GetFromINI("FunctionKeyLabel", "FunctionKeyName4", String.Empty, String.Format("C:\BKHAMLOG\contest\" & strcallbk & "\{0}.ini", strcallbk))
            strFunctionKeyName51 = GetFromINI("FunctionKeyLabel", "FunctionKeyName5", String.Empty, String.Format("C:\BKHAMLOG\contest\" & strcallbk & "\{0}.ini", strcallbk))
            strFunctionKeyName61 = GetFromINI("FunctionKeyLabel", "FunctionKeyName6", String.Empty, String.Format("C:\BKHAMLOG\contest\" & strcallbk & "\{0}.ini", strcallbk))
            strFunctionKeyName71 = GetFromINI("FunctionKeyLabel", "FunctionKeyName7", String.Empty, String.Format("C:\BKHAMLOG\contest\" & strcallbk & "\{0}.ini", strcallbk))
            strFunctionKeyName81 = GetFromINI("FunctionKeyLabel", "FunctionKeyName8", String.Empty, String.Format("C:\BKHAMLOG\contest\" & strcallbk & "\{0}.ini", strcallbk))
            strFunctionKeyName91 = GetFromINI("FunctionKeyLabel", "FunctionKeyName9", String.Empty, String.Format("C:\BKHAMLOG\contest\" & strcallbk & "\{0}.ini", strcallbk))
            strFunctionKeyName101 = GetFromINI("FunctionKeyLabel", "FunctionKeyName10", String.Empty, String.Format("C:\BKHAMLOG\contest\" & strcallbk & "\{0}.ini", strcallbk))
            strFunctionKeyName1122 = GetFromINI("FunctionKeyLabel", "FunctionKeyName11", String.Empty, String.Format("C:\BKHAMLOG\contest\" & strcallbk & "\{0}.ini", strcallbk))

            ' The boxes are filled from the globals just read, so what the user sees is exactly
            ' what is in the contest INI file at load time.
            txtFunctionKeyName1.Text = strFunctionKeyName112
            txtFunctionKeyName2.Text = strFunctionKeyName21
            txtFunctionKeyName3.Text = strFunctionKeyName31
            txtFunctionKeyName4.Text = strFunctionKeyName41
            txtFunctionKeyName5.Text = strFunctionKeyName51
            txtFunctionKeyName6.Text = strFunctionKeyName61
            txtFunctionKeyName7.Text = strFunctionKeyName71
            txtFunctionKeyName8.Text = strFunctionKeyName81
            txtFunctionKeyName9.Text = strFunctionKeyName91
            txtFunctionKeyName10.Text = strFunctionKeyName101
            txtFunctionKeyName11.Text = strFunctionKeyName1122

            txtFunctionKeyText1.Text = strFunctionKeyMsg112
            txtFunctionKeyText2.Text = strFunctionKeyMsg21
            txtFunctionKeyText3.Text = strFunctionKeyMsg31
            txtFunctionKeyText4.Text = strFunctionKeyMsg41
            txtFunctionKeyText5.Text = strFunctionKeyMsg51
            txtFunctionKeyText6.Text = strFunctionKeyMsg61
            txtFunctionKeyText7.Text = strFunctionKeyMsg71
            txtFunctionKeyText8.Text = strFunctionKeyMsg81
            txtFunctionKeyText9.Text = strFunctionKeyMsg91
            txtFunctionKeyText10.Text = strFunctionKeyMsg101
            txtFunctionKeyText11.Text = strFunctionKeyMsg1122

        ElseIf dxcontestx = "no" Then
            strFunctionKeyMsg1 = GetFromINI("FunctionKeyText", "FunctionKeyText1", String.Empty, String.Format("C:\BKHAMLOG\{0}.ini", strcallbk))
            strFunctionKeyMsg2 = GetFromINI("FunctionKeyText", "FunctionKeyText2", String.Empty, String.Format("C:\BKHAMLOG\{0}.ini", strcallbk))
            strFunctionKeyMsg3 = GetFromINI("FunctionKeyText", "FunctionKeyText3", String.Empty, String.Format("C:\BKHAMLOG\{0}.ini", strcallbk))
            strFunctionKeyMsg4 = GetFromINI("FunctionKeyText", "FunctionKeyText4", String.Empty, String.Format("C:\BKHAMLOG\{0}.ini", strcallbk))
            strFunctionKeyMsg5 = GetFromINI("FunctionKeyText", "FunctionKeyText5", String.Empty, String.Format("C:\BKHAMLOG\{0}.ini", strcallbk))
            strFunctionKeyMsg6 = GetFromINI("FunctionKeyText", "FunctionKeyText6", String.Empty, String.Format("C:\BKHAMLOG\{0}.ini", strcallbk))
            strFunctionKeyMsg7 = GetFromINI("FunctionKeyText", "FunctionKeyText7", String.Empty, String.Format("C:\BKHAMLOG\{0}.ini", strcallbk))
            strFunctionKeyMsg8 = GetFromINI("FunctionKeyText", "FunctionKeyText8", String.Empty, String.Format("C:\BKHAMLOG\{0}.ini", strcallbk))
            strFunctionKeyMsg9 = GetFromINI("FunctionKeyText", "FunctionKeyText9", String.Empty, String.Format("C:\BKHAMLOG\{0}.ini", strcallbk))
            strFunctionKeyMsg10 = GetFromINI("FunctionKeyText", "FunctionKeyText10", String.Empty, String.Format("C:\BKHAMLOG\{0}.ini", strcallbk))
            strFunctionKeyMsg11 = GetFromINI("FunctionKeyText", "FunctionKeyText11", String.Empty, String.Format("C:\BKHAMLOG\{0}.ini", strcallbk))

            strFunctionKeyName1 = GetFromINI("FunctionKeyLabel", "FunctionKeyName1", String.Empty, String.Format("C:\BKHAMLOG\{0}.ini", strcallbk))
            strFunctionKeyName2 = GetFromINI("FunctionKeyLabel", "FunctionKeyName2", String.Empty, String.Format("C:\BKHAMLOG\{0}.ini", strcallbk))
            strFunctionKeyName3 = GetFromINI("FunctionKeyLabel", "FunctionKeyName3", String.Empty, String.Format("C:\BKHAMLOG\{0}.ini", strcallbk))
            strFunctionKeyName4 = GetFromINI("FunctionKeyLabel", "FunctionKeyName4", String.Empty, String.Format("C:\BKHAMLOG\{0}.ini", strcallbk))
            strFunctionKeyName5 = GetFromINI("FunctionKeyLabel", "FunctionKeyName5", String.Empty, String.Format("C:\BKHAMLOG\{0}.ini", strcallbk))
            strFunctionKeyName6 = GetFromINI("FunctionKeyLabel", "FunctionKeyName6", String.Empty, String.Format("C:\BKHAMLOG\{0}.ini", strcallbk))
            strFunctionKeyName7 = GetFromINI("FunctionKeyLabel", "FunctionKeyName7", String.Empty, String.Format("C:\BKHAMLOG\{0}.ini", strcallbk))
            strFunctionKeyName8 = GetFromINI("FunctionKeyLabel", "FunctionKeyName8", String.Empty, String.Format("C:\BKHAMLOG\{0}.ini", strcallbk))
            strFunctionKeyName9 = GetFromINI("FunctionKeyLabel", "FunctionKeyName9", String.Empty, String.Format("C:\BKHAMLOG\{0}.ini", strcallbk))
            strFunctionKeyName10 = GetFromINI("FunctionKeyLabel", "FunctionKeyName10", String.Empty, String.Format("C:\BKHAMLOG\{0}.ini", strcallbk))
            strFunctionKeyName11 = GetFromINI("FunctionKeyLabel", "FunctionKeyName11", String.Empty, String.Format("C:\BKHAMLOG\{0}.ini", strcallbk))

            ' The same box-filling step as in the contest branch, fed from the non-contest
            ' globals.
            txtFunctionKeyName1.Text = strFunctionKeyName1
            txtFunctionKeyName2.Text = strFunctionKeyName2
            txtFunctionKeyName3.Text = strFunctionKeyName3
            txtFunctionKeyName4.Text = strFunctionKeyName4
            txtFunctionKeyName5.Text = strFunctionKeyName5
            txtFunctionKeyName6.Text = strFunctionKeyName6
            txtFunctionKeyName7.Text = strFunctionKeyName7
            txtFunctionKeyName8.Text = strFunctionKeyName8
            txtFunctionKeyName9.Text = strFunctionKeyName9
            txtFunctionKeyName10.Text = strFunctionKeyName10
            txtFunctionKeyName11.Text = strFunctionKeyName11

            txtFunctionKeyText1.Text = strFunctionKeyMsg1
            txtFunctionKeyText2.Text = strFunctionKeyMsg2
            txtFunctionKeyText3.Text = strFunctionKeyMsg3
            txtFunctionKeyText4.Text = strFunctionKeyMsg4
            txtFunctionKeyText5.Text = strFunctionKeyMsg5
            txtFunctionKeyText6.Text = strFunctionKeyMsg6
            txtFunctionKeyText7.Text = strFunctionKeyMsg7
            txtFunctionKeyText8.Text = strFunctionKeyMsg8
            txtFunctionKeyText9.Text = strFunctionKeyMsg9
            txtFunctionKeyText10.Text = strFunctionKeyMsg10
            txtFunctionKeyText11.Text = strFunctionKeyMsg11

        End If
    End Sub

    ''' <summary>
    ''' Saves in a fixed order: write all 22 values to the mode's INI file, copy the names onto both
    ''' forms' buttons, read the texts back into the globals, then close. Because the read-back
    ''' comes after the writes, the globals end up holding the newly saved texts. If dxcontestx is
    ''' neither "yes" nor "no", no branch runs and the form stays open.
    ''' </summary>
    Private Sub CmdOKOK_Click(sender As Object, e As EventArgs) Handles cmdOKOK.Click
        If dxcontestx = "yes" Then
            ' Keys and sections match those Load reads, so reopening the form shows these values.
            ' Box N is written to key N.
            AddToINI("FunctionKeyLabel", "FunctionKeyName1", txtFunctionKeyName1.Text, String.Format("C:\BKHAMLOG\contest\" & strcallbk & "\{0}.ini", strcallbk))
            AddToINI("FunctionKeyLabel", "FunctionKeyName2", txtFunctionKeyName2.Text, String.Format("C:\BKHAMLOG\contest\" & strcallbk & "\{0}.ini", strcallbk))
            AddToINI("FunctionKeyLabel", "FunctionKeyName3", txtFunctionKeyName3.Text, String.Format("C:\BKHAMLOG\contest\" & strcallbk & "\{0}.ini", strcallbk))
            AddToINI("FunctionKeyLabel", "FunctionKeyName4", txtFunctionKeyName4.Text, String.Format("C:\BKHAMLOG\contest\" & strcallbk & "\{0}.ini", strcallbk))
            AddToINI("FunctionKeyLabel", "FunctionKeyName5", txtFunctionKeyName5.Text, String.Format("C:\BKHAMLOG\contest\" & strcallbk & "\{0}.ini", strcallbk))
            AddToINI("FunctionKeyLabel", "FunctionKeyName6", txtFunctionKeyName6.Text, String.Format("C:\BKHAMLOG\contest\" & strcallbk & "\{0}.ini", strcallbk))
            AddToINI("FunctionKeyLabel", "FunctionKeyName7", txtFunctionKeyName7.Text, String.Format("C:\BKHAMLOG\contest\" & strcallbk & "\{0}.ini", strcallbk))
            AddToINI("FunctionKeyLabel", "FunctionKeyName8", txtFunctionKeyName8.Text, String.Format("C:\BKHAMLOG\contest\" & strcallbk & "\{0}.ini", strcallbk))
            AddToINI("FunctionKeyLabel", "FunctionKeyName9", txtFunctionKeyName9.Text, String.Format("C:\BKHAMLOG\contest\" & strcallbk & "\{0}.ini", strcallbk))
            AddToINI("FunctionKeyLabel", "FunctionKeyName10", txtFunctionKeyName10.Text, String.Format("C:\BKHAMLOG\contest\" & strcallbk & "\{0}.ini", strcallbk))
            AddToINI("FunctionKeyLabel", "FunctionKeyName11", txtFunctionKeyName11.Text, String.Format("C:\BKHAMLOG\contest\" & strcallbk & "\{0}.ini", strcallbk))

            ' Message texts are written after the names, into the FunctionKeyText section of the
            ' same contest file.
            AddToINI("FunctionKeyText", "FunctionKeyText1", txtFunctionKeyText1.Text, String.Format("C:\BKHAMLOG\contest\" & strcallbk & "\{0}.ini", strcallbk))
            AddToINI("FunctionKeyText", "FunctionKeyText2", txtFunctionKeyText2.Text, String.Format("C:\BKHAMLOG\contest\" & strcallbk & "\{0}.ini", strcallbk))
            AddToINI("FunctionKeyText", "FunctionKeyText3", txtFunctionKeyText3.Text, String.Format("C:\BKHAMLOG\contest\" & strcallbk & "\{0}.ini", strcallbk))
            AddToINI("FunctionKeyText", "FunctionKeyText4", txtFunctionKeyText4.Text, String.Format("C:\BKHAMLOG\contest\" & strcallbk & "\{0}.ini", strcallbk))
            AddToINI("FunctionKeyText", "FunctionKeyText5", txtFunctionKeyText5.Text, String.Format("C:\BKHAMLOG\contest\" & strcallbk & "\{0}.ini", strcallbk))
            AddToINI("FunctionKeyText", "FunctionKeyText6", txtFunctionKeyText6.Text, String.Format("C:\BKHAMLOG\contest\" & strcallbk & "\{0}.ini", strcallbk))
            AddToINI("FunctionKeyText", "FunctionKeyText7", txtFunctionKeyText7.Text, String.Format("C:\BKHAMLOG\contest\" & strcallbk & "\{0}.ini", strcallbk))
            AddToINI("FunctionKeyText", "FunctionKeyText8", txtFunctionKeyText8.Text, String.Format("C:\BKHAMLOG\contest\" & strcallbk & "\{0}.ini", strcallbk))
            AddToINI("FunctionKeyText", "FunctionKeyText9", txtFunctionKeyText9.Text, String.Format("C:\BKHAMLOG\contest\" & strcallbk & "\{0}.ini", strcallbk))
            AddToINI("FunctionKeyText", "FunctionKeyText10", txtFunctionKeyText10.Text, String.Format("C:\BKHAMLOG\contest\" & strcallbk & "\{0}.ini", strcallbk))
            AddToINI("FunctionKeyText", "FunctionKeyText11", txtFunctionKeyText11.Text, String.Format("C:\BKHAMLOG\contest\" & strcallbk & "\{0}.ini", strcallbk))

            ' Captions are taken straight from the name boxes rather than re-read from the INI
            ' file. Both forms get the same eleven names. On BKPSKRTTY the first button is
            ' AxXMMVBtn1F, while the rest follow AxXMMVBtnN; on Formrtty they are AxXMMBtn1 to
            ' AxXMMBtn11.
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

            ' Reads the just-written contest texts into strFunctionKeyMsg1 to strFunctionKeyMsg11.
            ' These are the same globals the "no" branch refreshes, not the 112/21 set Load filled
            ' in contest mode. The strFunctionKeyName globals are not refreshed here; the captions
            ' above were set directly instead.
            strFunctionKeyMsg1 = GetFromINI("FunctionKeyText", "FunctionKeyText1", String.Empty, String.Format("C:\BKHAMLOG\contest\" & strcallbk & "\{0}.ini", strcallbk))
            strFunctionKeyMsg2 = GetFromINI("FunctionKeyText", "FunctionKeyText2", String.Empty, String.Format("C:\BKHAMLOG\contest\" & strcallbk & "\{0}.ini", strcallbk))
            strFunctionKeyMsg3 = GetFromINI("FunctionKeyText", "FunctionKeyText3", String.Empty, String.Format("C:\BKHAMLOG\contest\" & strcallbk & "\{0}.ini", strcallbk))
            strFunctionKeyMsg4 = GetFromINI("FunctionKeyText", "FunctionKeyText4", String.Empty, String.Format("C:\BKHAMLOG\contest\" & strcallbk & "\{0}.ini", strcallbk))
            strFunctionKeyMsg5 = GetFromINI("FunctionKeyText", "FunctionKeyText5", String.Empty, String.Format("C:\BKHAMLOG\contest\" & strcallbk & "\{0}.ini", strcallbk))
            strFunctionKeyMsg6 = GetFromINI("FunctionKeyText", "FunctionKeyText6", String.Empty, String.Format("C:\BKHAMLOG\contest\" & strcallbk & "\{0}.ini", strcallbk))
            strFunctionKeyMsg7 = GetFromINI("FunctionKeyText", "FunctionKeyText7", String.Empty, String.Format("C:\BKHAMLOG\contest\" & strcallbk & "\{0}.ini", strcallbk))
            strFunctionKeyMsg8 = GetFromINI("FunctionKeyText", "FunctionKeyText8", String.Empty, String.Format("C:\BKHAMLOG\contest\" & strcallbk & "\{0}.ini", strcallbk))
            strFunctionKeyMsg9 = GetFromINI("FunctionKeyText", "FunctionKeyText9", String.Empty, String.Format("C:\BKHAMLOG\contest\" & strcallbk & "\{0}.ini", strcallbk))
            strFunctionKeyMsg10 = GetFromINI("FunctionKeyText", "FunctionKeyText10", String.Empty, String.Format("C:\BKHAMLOG\contest\" & strcallbk & "\{0}.ini", strcallbk))
            strFunctionKeyMsg11 = GetFromINI("FunctionKeyText", "FunctionKeyText11", String.Empty, String.Format("C:\BKHAMLOG\contest\" & strcallbk & "\{0}.ini", strcallbk))

            ' Close sits inside each branch, so the form closes only after a save has run.
            Me.Close()

        ElseIf dxcontestx = "no" Then

            ' Mirrors the contest branch step for step, but every write targets
            ' C:\BKHAMLOG\<strcallbk>.ini, the file the "no" branch of Load read.
            AddToINI("FunctionKeyLabel", "FunctionKeyName1", txtFunctionKeyName1.Text, String.Format("C:\BKHAMLOG\{0}.ini", strcallbk))
            AddToINI("FunctionKeyLabel", "FunctionKeyName2", txtFunctionKeyName2.Text, String.Format("C:\BKHAMLOG\{0}.ini", strcallbk))
            AddToINI("FunctionKeyLabel", "FunctionKeyName3", txtFunctionKeyName3.Text, String.Format("C:\BKHAMLOG\{0}.ini", strcallbk))
            AddToINI("FunctionKeyLabel", "FunctionKeyName4", txtFunctionKeyName4.Text, String.Format("C:\BKHAMLOG\{0}.ini", strcallbk))
            AddToINI("FunctionKeyLabel", "FunctionKeyName5", txtFunctionKeyName5.Text, String.Format("C:\BKHAMLOG\{0}.ini", strcallbk))
            AddToINI("FunctionKeyLabel", "FunctionKeyName6", txtFunctionKeyName6.Text, String.Format("C:\BKHAMLOG\{0}.ini", strcallbk))
            AddToINI("FunctionKeyLabel", "FunctionKeyName7", txtFunctionKeyName7.Text, String.Format("C:\BKHAMLOG\{0}.ini", strcallbk))
            AddToINI("FunctionKeyLabel", "FunctionKeyName8", txtFunctionKeyName8.Text, String.Format("C:\BKHAMLOG\{0}.ini", strcallbk))
            AddToINI("FunctionKeyLabel", "FunctionKeyName9", txtFunctionKeyName9.Text, String.Format("C:\BKHAMLOG\{0}.ini", strcallbk))
            AddToINI("FunctionKeyLabel", "FunctionKeyName10", txtFunctionKeyName10.Text, String.Format("C:\BKHAMLOG\{0}.ini", strcallbk))
            AddToINI("FunctionKeyLabel", "FunctionKeyName11", txtFunctionKeyName11.Text, String.Format("C:\BKHAMLOG\{0}.ini", strcallbk))

            AddToINI("FunctionKeyText", "FunctionKeyText1", txtFunctionKeyText1.Text, String.Format("C:\BKHAMLOG\{0}.ini", strcallbk))
            AddToINI("FunctionKeyText", "FunctionKeyText2", txtFunctionKeyText2.Text, String.Format("C:\BKHAMLOG\{0}.ini", strcallbk))
            AddToINI("FunctionKeyText", "FunctionKeyText3", txtFunctionKeyText3.Text, String.Format("C:\BKHAMLOG\{0}.ini", strcallbk))
            AddToINI("FunctionKeyText", "FunctionKeyText4", txtFunctionKeyText4.Text, String.Format("C:\BKHAMLOG\{0}.ini", strcallbk))
            AddToINI("FunctionKeyText", "FunctionKeyText5", txtFunctionKeyText5.Text, String.Format("C:\BKHAMLOG\{0}.ini", strcallbk))
            AddToINI("FunctionKeyText", "FunctionKeyText6", txtFunctionKeyText6.Text, String.Format("C:\BKHAMLOG\{0}.ini", strcallbk))
            AddToINI("FunctionKeyText", "FunctionKeyText7", txtFunctionKeyText7.Text, String.Format("C:\BKHAMLOG\{0}.ini", strcallbk))
            AddToINI("FunctionKeyText", "FunctionKeyText8", txtFunctionKeyText8.Text, String.Format("C:\BKHAMLOG\{0}.ini", strcallbk))
            AddToINI("FunctionKeyText", "FunctionKeyText9", txtFunctionKeyText9.Text, String.Format("C:\BKHAMLOG\{0}.ini", strcallbk))
            AddToINI("FunctionKeyText", "FunctionKeyText10", txtFunctionKeyText10.Text, String.Format("C:\BKHAMLOG\{0}.ini", strcallbk))
            AddToINI("FunctionKeyText", "FunctionKeyText11", txtFunctionKeyText11.Text, String.Format("C:\BKHAMLOG\{0}.ini", strcallbk))

            ' The same caption targets as in the contest branch, so a save in either mode leaves
            ' both forms showing the names just entered.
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

            ' Re-reading after the writes above makes strFunctionKeyMsg1 to strFunctionKeyMsg11
            ' hold exactly what was saved to the non-contest file.
            strFunctionKeyMsg1 = GetFromINI("FunctionKeyText", "FunctionKeyText1", String.Empty, String.Format("C:\BKHAMLOG\{0}.ini", strcallbk))
            strFunctionKeyMsg2 = GetFromINI("FunctionKeyText", "FunctionKeyText2", String.Empty, String.Format("C:\BKHAMLOG\{0}.ini", strcallbk))
            strFunctionKeyMsg3 = GetFromINI("FunctionKeyText", "FunctionKeyText3", String.Empty, String.Format("C:\BKHAMLOG\{0}.ini", strcallbk))
            strFunctionKeyMsg4 = GetFromINI("FunctionKeyText", "FunctionKeyText4", String.Empty, String.Format("C:\BKHAMLOG\{0}.ini", strcallbk))
            strFunctionKeyMsg5 = GetFromINI("FunctionKeyText", "FunctionKeyText5", String.Empty, String.Format("C:\BKHAMLOG\{0}.ini", strcallbk))
            strFunctionKeyMsg6 = GetFromINI("FunctionKeyText", "FunctionKeyText6", String.Empty, String.Format("C:\BKHAMLOG\{0}.ini", strcallbk))
            strFunctionKeyMsg7 = GetFromINI("FunctionKeyText", "FunctionKeyText7", String.Empty, String.Format("C:\BKHAMLOG\{0}.ini", strcallbk))
            strFunctionKeyMsg8 = GetFromINI("FunctionKeyText", "FunctionKeyText8", String.Empty, String.Format("C:\BKHAMLOG\{0}.ini", strcallbk))
            strFunctionKeyMsg9 = GetFromINI("FunctionKeyText", "FunctionKeyText9", String.Empty, String.Format("C:\BKHAMLOG\{0}.ini", strcallbk))
            strFunctionKeyMsg10 = GetFromINI("FunctionKeyText", "FunctionKeyText10", String.Empty, String.Format("C:\BKHAMLOG\{0}.ini", strcallbk))
            strFunctionKeyMsg11 = GetFromINI("FunctionKeyText", "FunctionKeyText11", String.Empty, String.Format("C:\BKHAMLOG\{0}.ini", strcallbk))

            Me.Close()
        End If
    End Sub
End Class
