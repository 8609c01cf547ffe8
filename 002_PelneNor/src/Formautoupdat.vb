Imports System.IO
Imports System.Net
Imports System.Data.SQLite
Imports System.Security.Cryptography

Public Class Formautoupdat

    ''' <summary>
    ''' Holds the trimmed body of version.txt once Button2 is clicked; the same text picks the
    ''' installer file name and is stored in autoUpdater.UpdaterN.
    ''' </summary>
    Private src As String
    ''' <summary>
    ''' Id of the last autoUpdater row read in Load, which is the highest id because the query
    ''' orders ascending; stays Nothing if the table is empty.
    ''' </summary>
    Private idu As String

    ''' <summary>
    ''' Downloads the whole response body of the URL as one string; a network or HTTP error surfaces
    ''' as an exception to the caller's Try block.
    ''' </summary>
    Private Shared Function GetSrcc(ByVal url As String)
        Dim request = DirectCast(WebRequest.Create(url), HttpWebRequest)
        Dim resp = DirectCast(request.GetResponse, HttpWebResponse)
        Using sr = New StreamReader(resp.GetResponseStream())
            Dim src = sr.ReadToEnd()
            Return src
        End Using
    End Function
    Private Sub Formautoupdat_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Try

            ' Resetting both flags to "0" makes Ubdetcol and Addtepal attempt their column
            ' additions on every load, whatever earlier runs recorded.
            My.Settings.updatedtable = CStr(0)
            My.Settings.updatedtable2 = CStr(0)
            My.Settings.Save()
            Call Ubdetcol()

            Call Addtepal()

            Dim reader As SQLiteDataReader


            Using conn As New SQLiteConnection("Data Source= C:\bklogdata\PelneNorData.s3db")
                Dim cmd As New SQLiteCommand("SELECT * FROM autoUpdater ORDER BY id", conn)
                If conn.State = ConnectionState.Open Then
                Else
                    conn.Open()
                End If
                reader = cmd.ExecuteReader()
                Using reader
                    ' Each row overwrites idu, so only the final row's id survives the loop.
                    While reader.Read()
                        idu = reader.Item("id").ToString
                    End While
                End Using
                cmd.Dispose()
            End Using

            ' Update stays disabled until the first Timer1 tick re-enables it, roughly five
            ' seconds after load.
            Button2.Enabled = False

            Timer1.Start()
            Timer1.Interval = 5000

        Catch Ex As Exception
            MsgBox(Ex.Message)
        End Try
    End Sub

    Private Sub Ubdetcol()
        ' The ALTER statements run only when the flag is not "1" and the settings database file
        ' for strcallbk exists.
        If My.Settings.updatedtable <> "1" Then


            Dim dbsetupdate As String
            dbsetupdate = String.Format("C:\BKHAMLOG\settings\info{0}.s3db", strcallbk)
            If Not File.Exists(dbsetupdate) Then
            Else
                Dim con As SQLiteConnection
                con = New SQLiteConnection()


                con.ConnectionString = String.Format("Data Source= C:\BKHAMLOG\settings\info{0}.s3db", strcallbk)
                If con.State = ConnectionState.Open Then
                Else
                    con.Open()
                End If
                Dim yourDb = con.CreateCommand
                yourDb.CommandText = String.Format("ALTER TABLE info{0} Add socialhamsU VARCHAR(50) NULL", strcallbk)
                Try
                    yourDb.ExecuteNonQuery()
                Catch ex As System.Exception
                    ' A failure counts as "already migrated" only when both this HResult and a
                    ' "duplicate column" message match; that sets the flag to "1" so later checks
                    ' can skip. Any other error is shown and the next ALTER still runs.
                    If ex.HResult = -2147467259 AndAlso ex.Message.Contains("duplicate column") Then
                        My.Settings.updatedtable = CStr(1)
                        My.Settings.Save()
                    Else
                        MsgBox(ex.Message)
                    End If
                End Try

                ' Runs even if the first ALTER failed, so each column is tried on its own.
                Dim yourDb1 = con.CreateCommand
                yourDb1.CommandText = String.Format("ALTER TABLE info{0} Add socialhamsP VARCHAR(50) NULL", strcallbk)
                Try
                    yourDb1.ExecuteNonQuery()
                Catch ex As System.Exception
                    If ex.HResult = -2147467259 AndAlso ex.Message.Contains("duplicate column") Then
                        My.Settings.updatedtable = CStr(1)
                        My.Settings.Save()
                    Else
                        MsgBox(ex.Message)
                    End If
                End Try


                con.Close()
            End If
        End If
    End Sub


    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        Me.Close()
    End Sub

    Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button2.Click
        Try
            ' Stopping the timer prevents later ticks from touching Button2 while the update
            ' proceeds.
            Timer1.Stop()
            ' Refuses to update while any FormWSJTcall window is open.
            Dim instancesqww As Boolean = Application.OpenForms().OfType(Of FormWSJTcall).Any
            If instancesqww = True Then
                MessageBox.Show("Please Close the WSJT-X QSO FT8 MODE before")
            Else

                src = GetSrcc(My.Settings.UpdateUrl & "version.txt").Trim()


                Dim downloadsDir As String = Path.GetFullPath(Path.Combine(Environment.GetFolderPath(Environment.SpecialFolder.UserProfile), "Downloads"))
                ' For example, if version.txt holds "Setup2", this resolves to
                ' <profile>\Downloads\Setup2.exe; text such as "..\x" resolves outside Downloads
                ' and fails the directory check below.
                Dim installerPath As String = Path.GetFullPath(String.Format("{0}\Downloads\{1}.exe", Environment.GetFolderPath(Environment.SpecialFolder.UserProfile), src))
                ' Compares full, resolved paths case-insensitively so the installer must sit
                ' directly in the Downloads folder, not in a subfolder or elsewhere.
                If Not String.Equals(Path.GetDirectoryName(installerPath), downloadsDir, StringComparison.OrdinalIgnoreCase) Then
                    Throw New InvalidDataException("The version name does not name an installer in the Downloads folder.")
                End If

                ' The installer starts before the database write, so a later failure leaves it
                ' already running.
                Process.Start(installerPath)

                Using con As New SQLiteConnection
                    con.ConnectionString = "Data Source= C:\bklogdata\PelneNorData.s3db"
                    If con.State = ConnectionState.Open Then
                    Else
                        con.Open()
                    End If
                    Dim yourdb = con.CreateCommand
                    ' Records the new installer name on the row found in Load; if idu is Nothing
                    ' no row matches and nothing is updated.
                    yourdb.CommandText = "update autoUpdater set UpdaterN=@UpdaterN where id=@id"
                    yourdb.Parameters.Add("@UpdaterN", DbType.AnsiStringFixedLength).Value = src
                    yourdb.Parameters.Add("@id", DbType.AnsiStringFixedLength).Value = idu
                    yourdb.ExecuteNonQuery()
                    con.Close()
                End Using


                ' The other forms are closed in this fixed order before the process is killed,
                ' giving each one its own closing work first.
                FormDXclustbk.Button3.PerformClick()
                Login.Close()
                BKChoose.Close()
                ' BKLogfers.Close() runs its FormClosing, which kills the process, so the cleanup comes first.
                If File.Exists("C:\BKHAMLOG\form.jpg") Then File.Delete("C:\BKHAMLOG\form.jpg")
                BKLogfers.Close()
                Dim proc As Process
                proc = Process.GetCurrentProcess()

                Me.Close()
                ' Ends the current process outright once this form is closed, so the installer can
                ' run without this program.
                proc.Kill()
            End If
        Catch Ex As Exception
            MsgBox(Ex.Message)
        End Try


    End Sub
    ''' <summary>
    ''' Its only job is to make the Update button clickable after the delay.
    ''' </summary>
    Private Sub Timer1_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer1.Tick
        Try
            Button2.Enabled = True
        Catch Ex As Exception
            MsgBox(Ex.Message)
        End Try
    End Sub


    Private Sub Addtepal()
        ' Like Ubdetcol, guarded by its own flag that Load resets to "0" first.
        If My.Settings.updatedtable2 <> "1" Then
            Dim conDt As SQLiteConnection
            conDt = New SQLiteConnection()


            conDt.ConnectionString = String.Format("Data Source=  C:\BKHAMLOG\DB{0}.s3db", strcallbk)
            If conDt.State = ConnectionState.Open Then
            Else
                conDt.Open()
            End If
            Dim yourDb = conDt.CreateCommand
            ' The first ALTER targets the fixed BKDXclust table, while the second targets a table
            ' named after strcallbk, both inside the DB file for strcallbk.
            yourDb.CommandText = "ALTER TABLE BKDXclust Add actband VARCHAR(50)  NULL"
            Try
                yourDb.ExecuteNonQuery()
            Catch ex As System.Exception
                ' Either statement hitting a duplicate column sets updatedtable2 to "1"; other
                ' errors are only shown, and the connection is still closed afterwards.
                If ex.HResult = -2147467259 AndAlso ex.Message.Contains("duplicate column") Then
                    My.Settings.updatedtable2 = CStr(1)
                    My.Settings.Save()
                Else
                    MsgBox(ex.Message)
                End If
            End Try
            Dim yourDb1 = conDt.CreateCommand
            yourDb1.CommandText = String.Format("ALTER TABLE DB{0} Add submode VARCHAR(50)  NULL", strcallbk)
            Try
                yourDb1.ExecuteNonQuery()
            Catch ex As System.Exception
                If ex.HResult = -2147467259 AndAlso ex.Message.Contains("duplicate column") Then
                    My.Settings.updatedtable2 = CStr(1)
                    My.Settings.Save()
                Else
                    MsgBox(ex.Message)
                End If
            End Try

            conDt.Close()
        End If
    End Sub

End Class
