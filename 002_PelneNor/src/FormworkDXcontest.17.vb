' Adds the nullable VARCHAR(10) columns steat and stetcqz to the DBqsos table of the current
' contest's SQLite database, issuing one ALTER per column over a single connection.
Imports System.Data.SQLite
Imports System.IO.Ports
Imports System.Management
Imports System.Data.OleDb
Imports MySql.Data.MySqlClient

Partial Public Class FormworkDXcontest
    Inherits Form

    ''' <summary>
    ''' Runs on every call, so each contest database gets the columns. A failed ALTER with this
    ''' HResult still sets the settings flag.
    ''' </summary>
    Private Sub Ubdetcol()
        If True Then
            Dim SQLconex As New SQLiteConnection
            ' The file path comes from strcallbk and bklogcontest; for example, ABC and 3 give
            ' C:\BKHAMLOG\contest\ABC\DB3.s3db.
            SQLconex.ConnectionString = String.Format("Data Source= C:\BKHAMLOG\contest\{0}\DB{1}.s3db", strcallbk, bklogcontest)
            If SQLconex.State <> ConnectionState.Open Then
                SQLconex.Open()
            End If
            Dim COMSQL As SQLiteCommand = SQLconex.CreateCommand
            COMSQL.CommandText = "ALTER TABLE DBqsos Add steat VARCHAR(10)  NULL"
            ' Each ALTER has its own Try, so a failure on steat still lets stetcqz be attempted;
            ' exceptions with any other HResult are swallowed without setting the flag.
            Try
                COMSQL.ExecuteNonQuery()

            Catch ex As Exception
                If ex.HResult = -2147467259 Then
                    My.Settings.updatedtable3 = 1
                    My.Settings.Save()
                End If
            End Try
            Dim COMSQL2 As SQLiteCommand = SQLconex.CreateCommand
            COMSQL2.CommandText = "ALTER TABLE DBqsos Add stetcqz VARCHAR(10)  NULL"
            Try
                COMSQL2.ExecuteNonQuery()


            Catch ex As Exception
                If ex.HResult = -2147467259 Then
                    My.Settings.updatedtable3 = 1
                    My.Settings.Save()
                End If
            End Try

            ' This is reached only if Open succeeded, because the ALTER failures are caught.
            SQLconex.Close()

        End If

    End Sub
End Class
