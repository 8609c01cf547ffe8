' Lists the contests stored in a per-callsign settings database and, once one is picked, makes
' sure a DBsend table exists before opening a details form for it. On load, the rows of DBSetting
' fill ListBox1. On connect, the selected value names the per-contest database file that receives
' the table, and the details form gets the same value. strcallbk chooses the folder in every path
' used here.
Imports System.Data.SQLite
Imports System.IO
Public Class FormDXcontestsSendLog

    ''' <summary>
    ''' Only the load handler uses this connection. SQLiteDataAdapter.Fill opens a closed connection
    ''' itself and closes it again afterwards.
    ''' </summary>
    Private ReadOnly connection As SQLiteConnection = New SQLiteConnection(String.Format("Data Source= C:\BKHAMLOG\contest\{0}\DBDXContest.s3db", strcallbk))

    Private Sub CmdConnect_Click(sender As Object, e As EventArgs) Handles cmdConnect.Click
        ' Any error below, such as a failed Open or CREATE TABLE, jumps to OpenFailed, so the
        ' details form does not open and this form stays open.
        On Error GoTo OpenFailed
        ' SelectedValue is Nothing when the list is empty, and in Visual Basic Nothing compares
        ' equal to String.Empty. A missing database therefore also ends up here.
        If ListBox1.SelectedValue = String.Empty Then
            MsgBox(" Error  " + vbNewLine + vbNewLine + " There are no Contests Available ")
            Me.Close()
            Exit Sub

        End If
        ' The existence check runs against DBDXContest.s3db, while the creation below targets the
        ' per-contest file. When the check finds DBsend, creation is skipped and the details form
        ' opens straight away.
        If IsExistTable("DBsend") Then

            Dim FormDXcontests As New FormDXcontestsSendLoginfo With {.Opencontest = CStr(ListBox1.SelectedValue)}
            FormDXcontests.Show()

        Else
            ' For a selected value of X, this opens C:\BKHAMLOG\contest\<callsign>\DBX.s3db.
            ' SQLite creates the file on Open if it does not exist.
            Dim NameDB = String.Format("Data Source= C:\BKHAMLOG\contest\{0}\DB{1}.s3db", strcallbk, ListBox1.SelectedValue)
            Using connDB = New SQLiteConnection(NameDB)
                If connDB.State <> ConnectionState.Open Then
                    connDB.Open()
                End If
                Using cmd As New SQLiteCommand
                    cmd.Connection = connDB
                    ' IF NOT EXISTS makes this harmless when the file already holds DBsend. Every
                    ' column except id accepts NULL.
                    cmd.CommandText = "CREATE TABLE IF NOT EXISTS DBsend (id INTEGER  PRIMARY KEY AUTOINCREMENT NOT NULL," _
                &
                "score VARCHAR(30)  NULL," _
                &
                "contestn VARCHAR(200)  NULL," _
                &
                "contestSN VARCHAR(200)  NULL ," _
                &
                "station_callsign VARCHAR(50)  NULL," _
                &
                "mode VARCHAR(50)  NULL," _
                &
                "band VARCHAR(50)  NULL," _
                &
                "Continent VARCHAR(200)  NULL," _
                &
                "contestnyear VARCHAR(200)  NULL," _
                &
                "PFX VARCHAR(50)  NULL," _
                &
                "cqz VARCHAR(50)  NULL," _
                &
                "contestMBMER VARCHAR(50)  NULL," _
                &
                "contestMBMERYES VARCHAR(50)  NULL," _
                &
                "itz VARCHAR(50)  NULL," _
                &
                "Operators TEXT  NULL," _
                &
                "Club TEXT  NULL," _
                &
                "Category1 VARCHAR(50)  NULL," _
                &
                "Category2 VARCHAR(50)  NULL," _
                &
                "Category3 VARCHAR(50)  NULL," _
                &
                "Assisted VARCHAR(50)  NULL," _
                &
                "Station VARCHAR(50)  NULL," _
                &
                "Transmitter VARCHAR(50)  NULL," _
                &
                "Location VARCHAR(50)  NULL," _
                &
                "Name VARCHAR(100)  NULL," _
                &
                "Address1 TEXT  NULL," _
                &
                "Address2 TEXT  NULL," _
                &
                "Address3 TEXT  NULL," _
                &
                "Email VARCHAR(100)  NULL," _
                &
                "Soaptext TEXT  NULL);"

                    cmd.ExecuteNonQuery()
                End Using
                connDB.Close()
            End Using
            ' Both branches hand the selected contest to the details form in the same way, through
            ' Opencontest.
            Dim FormDXcontests As New FormDXcontestsSendLoginfo With {.Opencontest = CStr(ListBox1.SelectedValue)}
            FormDXcontests.Show()
        End If
        ' Reached on every path without an error, so this form hands off and closes.
        Me.Close()
        Exit Sub
OpenFailed:
        ' Only the message is shown, and the list stays available for another try.
        MsgBox(" Error  " + vbNewLine + vbNewLine + Err.Description)
    End Sub

    Private Sub FormDXcontestsDXContinue_Load(sender As Object, e As EventArgs) Handles Me.Load
        Dim DatabaseNAME = String.Format("C:\BKHAMLOG\contest\{0}\DBDXContest.s3db", strcallbk)
        ' When the file is missing the list stays empty, and a later connect is caught by the
        ' empty-selection check.
        If File.Exists(DatabaseNAME) Then
            Dim sqlc As SQLiteCommand
            sqlc = New SQLiteCommand("select * from DBSetting")
            sqlc.Connection = connection
            Dim da As New SQLiteDataAdapter(sqlc)
            Dim dt As New DataTable
            da.Fill(dt)
            ListBox1.DataSource = dt
            ' contestnyear is both the display and the value, so the displayed text is what names
            ' the per-contest database file.
            ListBox1.DisplayMember = "contestnyear"
            ListBox1.ValueMember = "contestnyear"
        Else
        End If
    End Sub
    ''' <summary>
    ''' Counts the rows of type table in sqlite_master whose name matches the bound parameter. A
    ''' count of one or more gives True.
    ''' </summary>
    Public Function IsExistTable(ByVal tblName As String) As Boolean
        Dim clientConnection As New SQLiteConnection(String.Format("Data Source= C:\BKHAMLOG\contest\{0}\DBDXContest.s3db", strcallbk))

        Dim sqlSelect As String = "SELECT COUNT(*)            FROM   [sqlite_master]     WHERE  [type]='table'             AND [name]=@tName   "
        Dim IsExist As Integer
        Dim cmd As SQLiteCommand = New SQLiteCommand(sqlSelect, clientConnection)
        cmd.Parameters.AddWithValue("@tName", tblName)

        ' The connection is created just above and is always closed at this point, so this test
        ' always opens it.
        If clientConnection.State <> ConnectionState.Open Then
            clientConnection.Open()
        End If
        IsExist = CInt(cmd.ExecuteScalar())
        clientConnection.Close()
        Return IsExist > 0
    End Function

    ''' <summary>
    ''' Creates a two-column table in the settings database. The name is bracket-quoted with each
    ''' "]" doubled, so a]b becomes [a]]b]. Without a declared type the result is Object: True on
    ''' success, and False for any exception, including an existing table, since there is no IF NOT
    ''' EXISTS.
    ''' </summary>
    Public Function CreateTable(ByVal tblName As String)
        Try
            Dim clientConnection As New SQLiteConnection(String.Format("Data Source= C:\BKHAMLOG\contest\{0}\DBDXContest.s3db", strcallbk))
            Dim sqlCreate As String = String.Format("CREATE TABLE   [{0}] (                    [Field1] TEXT(10),                     [Field2] TEXT(10)                  )                           ", tblName.Replace("]", "]]"))
            Dim cmd As SQLiteCommand = New SQLiteCommand(sqlCreate, clientConnection)
            If clientConnection.State <> ConnectionState.Open Then
                clientConnection.Open()
            End If
            cmd.ExecuteNonQuery()
            clientConnection.Close()
            Return True
        Catch ex As Exception
            Return False
        End Try
    End Function
End Class
