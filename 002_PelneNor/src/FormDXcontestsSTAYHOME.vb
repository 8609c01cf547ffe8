' Shows, in ListBox3, the logged QSOs that match the rule of the current event, and refreshes that
' list every second. On load, the form restores its saved window geometry, reads the contest key
' from the contest INI file and looks up that key's contest name in DBSetting. Timer2 starts the
' Bg4 worker, which marshals CheckstatusDOxx back onto the UI thread. That method picks its query
' by contest name and runs it against the contest's own database file. FormClosing saves the
' geometry that Load reads.
Imports System.Data
Imports System.Data.OleDb
Imports System.Data.SqlClient
Imports System.Data.SQLite

Public Class FormDXcontestsSTAYHOME
    ''' <summary>
    ''' Contest key from the INI file; it is both the DBSetting lookup value and part of the log
    ''' file name "DB&lt;key&gt;.s3db".
    ''' </summary>
    Dim bklogcontest As String
    ''' <summary>
    ''' Suffixes used with a leading % in LIKE, so a call such as "K1XSH" matches through the "SH"
    ''' pattern.
    ''' </summary>
    ReadOnly strTextSH As String = "SH"
    ReadOnly strTextSHsh As String = "STAYHOME"
    ''' <summary>
    ''' These have no wildcards, so LIKE acts as a whole-value match that ignores ASCII case.
    ''' </summary>
    ReadOnly Portugal1 As String = "Portugal"
    ReadOnly Portugal2 As String = "Madeira I."
    ReadOnly Portugal3 As String = "Azores"
    ''' <summary>
    ''' Stays Nothing when no DBSetting row matches, and then CheckstatusDOxx changes nothing.
    ''' </summary>
    Dim contestnx As String

    Private Sub FormDXcontestsSTAYHOME_Load(sender As Object, e As EventArgs) Handles MyBase.Load

        CheckForIllegalCrossThreadCalls = False

        ' Restores the position and size that FormClosing stored.
        Dim xx = My.Settings.QSOMultix
        Dim yy = My.Settings.QSOMultiy
        Me.Location = New Point(xx, yy)
        Me.Size = New System.Drawing.Size(My.Settings.QSOMultiWidth, My.Settings.QSOMultiHeight)


        Dim bklogcontesto = "FunctionKeyText1"
        Dim neMmo12 = "FunctionKeyText"
        bklogcontest = GetFromINI(neMmo12, bklogcontesto, String.Empty, "C:\BKHAMLOG\contest\" + strcallbk + "\Do_Not_Use_Or_Erase.ini")

        Dim sqlConnection As New SQLiteConnection("Data Source= C:\BKHAMLOG\contest\" + strcallbk + "\DBDXContest.s3db")
        Dim sqlCommand As SQLiteCommand
        Dim reader As SQLiteDataReader

        Using sqlConnection
            sqlCommand = New SQLiteCommand("SELECT * FROM DBSetting WHERE contestnyear = @contestnyear", sqlConnection)
            ' If turns a Nothing key into an empty string, so the parameter always has a value.
            sqlCommand.Parameters.AddWithValue("@contestnyear", If(bklogcontest, String.Empty))
            If sqlConnection.State <> ConnectionState.Open Then
                sqlConnection.Open()
            End If
            reader = sqlCommand.ExecuteReader()
            ' When several rows match, the last row read sets the name.
            While reader.Read()
                contestnx = reader("contestn").ToString
            End While
        End Using

        ' One-second polling; each tick may refresh the list.
        Timer2.Interval = 1000
        Timer2.Start()

    End Sub
    Private Sub CheckstatusDOxx()

        ' Exact, case-sensitive comparison; any other name leaves ListBox3 as it was.
        If contestnx = "COVID-19 Radio Communication Event" Then

            Dim sqlConn As New SQLiteConnection("Data Source= C:\BKHAMLOG\contest\" + strcallbk + "\DB" + bklogcontest + ".s3db")
            Dim sqlComm As New SQLiteCommand("select * from DBqsos WHERE CALLop like '%" + strTextSHsh + "' OR  CALLop like '%" + strTextSH + "'")
            sqlComm.Connection = sqlConn
            Dim adapter122 As New SQLiteDataAdapter(sqlComm)
            Dim dt122 As New DataTable
            Try
                ' Fill opens and closes the connection itself; Finally disposes everything even
                ' when Fill throws.
                adapter122.Fill(dt122)
            Finally
                adapter122.Dispose()
                sqlComm.Dispose()
                sqlConn.Dispose()
            End Try

            ' Rebinding replaces the previous tick's table.
            ListBox3.DataSource = dt122
            ListBox3.DisplayMember = "CALLop"
            ListBox3.ValueMember = "CALLop"



        ElseIf contestnx = "Portugal Day Contest" Then

            Dim sqlConn As New SQLiteConnection("Data Source= C:\BKHAMLOG\contest\" + strcallbk + "\DB" + bklogcontest + ".s3db")
            Dim sqlComm As New SQLiteCommand("select * from DBqsos WHERE country like '" + Portugal1 + "' OR country like '" + Portugal2 + "' OR country like '" + Portugal3 + "'")
            sqlComm.Connection = sqlConn
            Dim adapter122 As New SQLiteDataAdapter(sqlComm)
            Dim dt122 As New DataTable
            Try
                adapter122.Fill(dt122)
            Finally
                adapter122.Dispose()
                sqlComm.Dispose()
                sqlConn.Dispose()
            End Try

            ListBox3.DataSource = dt122
            ListBox3.DisplayMember = "CALLop"
            ListBox3.ValueMember = "CALLop"

        End If


    End Sub


    Private Sub Timer1_Tick(sender As Object, e As EventArgs) Handles Timer1.Tick
        ' Pops up the current contest name on every Timer1 tick.
        MsgBox(contestnx)
    End Sub

    Private Sub FormDXcontestsSTAYHOME_FormClosing(sender As Object, e As FormClosingEventArgs) Handles MyBase.FormClosing
        My.Settings.QSOMultix = Me.Location.X
        My.Settings.QSOMultiy = Me.Location.Y
        My.Settings.QSOMultiWidth = Me.Size.Width
        My.Settings.QSOMultiHeight = Me.Size.Height
        My.Settings.Save()
    End Sub


    Private Sub Timer2_Tick(sender As Object, e As EventArgs) Handles Timer2.Tick
        ' Skips a tick while the worker is still busy, so refreshes never overlap.
        If Bg4.IsBusy <> True Then
            Bg4.RunWorkerAsync()
        End If
    End Sub

    Private Sub Bg4_DoWork(sender As Object, e As System.ComponentModel.DoWorkEventArgs) Handles Bg4.DoWork
        ' Invoke blocks the worker until the refresh ends, so IsBusy stays true during the query.
        Me.Invoke(New checkstatusDelDOxx(AddressOf CheckstatusDOxx))
    End Sub

    Private Delegate Sub checkstatusDelDOxx()
End Class
