' Brings a user's per-callsign SQLite files up to the current column layout by adding columns one
' at a time. Addnewtepal first checks a saved setting flag. It then opens the info settings
' database named after strcallbk and issues a series of ALTER TABLE ADD statements, each in its
' own Try so that one failure does not stop the rest. After closing that connection, it opens the
' main log database for the same callsign and adds one more column there. The flag in My.Settings
' is the only state carried between runs: once it is set and saved, later calls return at once
' without touching either file.
Imports System.Data
Imports System.Data.OleDb
Imports System.Data.Odbc
Imports Microsoft.Win32
Imports System.IO
Imports System.Data.SqlClient
Imports System.Data.SQLite
Imports System.Math
Imports Winsock2005DLL
Imports System.Net.Mail
Imports System.Windows

Partial Public Class BKLogfers
    Inherits System.Windows.Forms.Form


    ''' <summary>
    ''' Adds the columns to infoX and DBX, where X is strcallbk. It can be called repeatedly because
    ''' a persisted flag, not a check of the schema, decides whether it does any work.
    ''' </summary>
    Private Sub Addnewtepal()

        ' The flag is compared as the string "1". Once any ALTER below has failed with the checked
        ' HResult and the setting has been saved, every later call stops here.
        If My.Settings.updatedtable1 = "1" Then Exit Sub
        ' With strcallbk set to "ABC", this path becomes C:\BKHAMLOG\settings\infoABC.s3db, and
        ' the table altered below is infoABC.
        Dim tablename As String = String.Format("C:\BKHAMLOG\settings\info{0}.s3db", strcallbk)

        ' Both the info updates and the DB update sit inside this check, so a missing info file
        ' means neither database is changed and the flag stays unset.
        If System.IO.File.Exists(tablename) Then

            Dim con As New SQLiteConnection()
            ' The connection string repeats the path built above, so the two must be edited
            ' together if the folder or naming changes.
            con.ConnectionString = String.Format("Data Source= C:\BKHAMLOG\settings\info{0}.s3db", strcallbk)


            ' The connection was created just above and is not yet open, so this opens it here.
            If (con.State <> ConnectionState.Open) Then
                con.Open()
            End If
            Dim cmd As SQLiteCommand
            cmd = con.CreateCommand()

            '' add into info
            Dim cmd4 As SQLiteCommand
            cmd4 = con.CreateCommand()
            ' Adding a column with DEFAULT 'N' makes SQLite report 'N' for rows already in the
            ' table, so existing settings rows read a value without a separate UPDATE.
            cmd4.CommandText = String.Format("ALTER TABLE info{0} Add networkpc VARCHAR(50) DEFAULT 'N' NULL", strcallbk)
            Try


                cmd4.ExecuteNonQuery()
            Catch ex As Exception
                ' Only an exception carrying this exact HResult sets the flag. Any other exception
                ' is swallowed silently and the flag stays as it was, so the method tries again on
                ' the next call.
                If ex.HResult = -2147467259 Then

                    ' Setting the flag does not stop the remaining statements in this call,
                    ' because each following ALTER still runs and reaches its own catch. The Save
                    ' is what keeps the flag across program restarts.
                    My.Settings.updatedtable1 = 1
                    My.Settings.Save()
                End If

            End Try
            Dim cmd4a As SQLiteCommand
            cmd4a = con.CreateCommand()
            ' Each block repeats the same pattern: a new command, one column and its own Try. A
            ' column that fails is skipped on its own while the others still get added.
            cmd4a.CommandText = String.Format("ALTER TABLE info{0} Add WSJTupdc VARCHAR(50) DEFAULT 'N' NULL", strcallbk)
            Try


                cmd4a.ExecuteNonQuery()
            Catch ex As Exception
                If ex.HResult = -2147467259 Then

                    My.Settings.updatedtable1 = 1
                    My.Settings.Save()
                End If

            End Try
            Dim cmd45 As SQLiteCommand
            cmd45 = con.CreateCommand()
            cmd45.CommandText = String.Format("ALTER TABLE info{0} Add WSJTupdadf VARCHAR(50) DEFAULT 'N' NULL", strcallbk)
            Try


                cmd45.ExecuteNonQuery()
            Catch ex As Exception
                If ex.HResult = -2147467259 Then

                    My.Settings.updatedtable1 = 1
                    My.Settings.Save()
                End If

            End Try

            Dim cmd56 As SQLiteCommand
            cmd56 = con.CreateCommand()
            cmd56.CommandText = String.Format("ALTER TABLE info{0} Add WSJTipaddrcall VARCHAR(50) DEFAULT '127.0.0.1' NULL", strcallbk)
            Try


                cmd56.ExecuteNonQuery()
            Catch ex As Exception
                If ex.HResult = -2147467259 Then

                    My.Settings.updatedtable1 = 1
                    My.Settings.Save()
                End If

            End Try
            Dim cmd567 As SQLiteCommand
            cmd567 = con.CreateCommand()
            cmd567.CommandText = String.Format("ALTER TABLE info{0} Add WSJTipaddradf VARCHAR(50) DEFAULT '127.0.0.1' NULL", strcallbk)
            Try


                cmd567.ExecuteNonQuery()
            Catch ex As Exception
                If ex.HResult = -2147467259 Then

                    My.Settings.updatedtable1 = 1
                    My.Settings.Save()
                End If

            End Try

            Dim cmd54 As SQLiteCommand
            cmd54 = con.CreateCommand()
            cmd54.CommandText = String.Format("ALTER TABLE info{0} Add WSJTportcall VARCHAR(50) DEFAULT '2237' NULL", strcallbk)
            Try


                cmd54.ExecuteNonQuery()
            Catch ex As Exception
                If ex.HResult = -2147467259 Then

                    My.Settings.updatedtable1 = 1
                    My.Settings.Save()
                End If

            End Try
            Dim cmd55 As SQLiteCommand
            cmd55 = con.CreateCommand()
            cmd55.CommandText = String.Format("ALTER TABLE info{0} Add WSJTportadf VARCHAR(50) DEFAULT '2333' NULL", strcallbk)
            Try


                cmd55.ExecuteNonQuery()
            Catch ex As Exception
                If ex.HResult = -2147467259 Then

                    My.Settings.updatedtable1 = 1
                    My.Settings.Save()
                End If

            End Try

            Dim cmd5 As SQLiteCommand
            cmd5 = con.CreateCommand()
            ' Existing rows hold NULL in this column until it is written, because it is added
            ' without a DEFAULT. The same applies to the address and name columns that follow.
            cmd5.CommandText = String.Format("ALTER TABLE info{0} Add fname VARCHAR(50)  NULL", strcallbk)
            Try


                cmd5.ExecuteNonQuery()
            Catch ex As Exception
                If ex.HResult = -2147467259 Then

                    My.Settings.updatedtable1 = 1
                    My.Settings.Save()
                End If

            End Try

            Dim cmd6 As SQLiteCommand
            cmd6 = con.CreateCommand()
            cmd6.CommandText = String.Format("ALTER TABLE info{0} Add add1 VARCHAR(50) NULL", strcallbk)
            Try


                cmd6.ExecuteNonQuery()
            Catch ex As Exception
                If ex.HResult = -2147467259 Then

                    My.Settings.updatedtable1 = 1
                    My.Settings.Save()
                End If

            End Try
            Dim cmd7 As SQLiteCommand
            cmd7 = con.CreateCommand()
            cmd7.CommandText = String.Format("ALTER TABLE info{0} Add add2 VARCHAR(50) NULL", strcallbk)
            Try


                cmd7.ExecuteNonQuery()
            Catch ex As Exception
                If ex.HResult = -2147467259 Then

                    My.Settings.updatedtable1 = 1
                    My.Settings.Save()
                End If

            End Try


            Dim cmd8 As SQLiteCommand
            cmd8 = con.CreateCommand()
            cmd8.CommandText = String.Format("ALTER TABLE info{0} Add TextBoxcity VARCHAR(50) NULL", strcallbk)
            Try


                cmd8.ExecuteNonQuery()
            Catch ex As Exception
                If ex.HResult = -2147467259 Then

                    My.Settings.updatedtable1 = 1
                    My.Settings.Save()
                End If

            End Try

            Dim cmd9 As SQLiteCommand
            cmd9 = con.CreateCommand()
            cmd9.CommandText = String.Format("ALTER TABLE info{0} Add TextBoxstate VARCHAR(50) NULL", strcallbk)
            Try


                cmd9.ExecuteNonQuery()
            Catch ex As Exception
                If ex.HResult = -2147467259 Then

                    My.Settings.updatedtable1 = 1
                    My.Settings.Save()
                End If

            End Try
            Dim cmd10 As SQLiteCommand
            cmd10 = con.CreateCommand()
            cmd10.CommandText = String.Format("ALTER TABLE info{0} Add TextBoxzip VARCHAR(50) NULL", strcallbk)
            Try


                cmd10.ExecuteNonQuery()
            Catch ex As Exception
                If ex.HResult = -2147467259 Then

                    My.Settings.updatedtable1 = 1
                    My.Settings.Save()
                End If

            End Try
            Dim cmd11 As SQLiteCommand
            cmd11 = con.CreateCommand()
            cmd11.CommandText = String.Format("ALTER TABLE info{0} Add JTDXipaddr VARCHAR(50) DEFAULT '127.0.0.1' NULL", strcallbk)
            Try


                cmd11.ExecuteNonQuery()
            Catch ex As Exception
                If ex.HResult = -2147467259 Then

                    My.Settings.updatedtable1 = 1
                    My.Settings.Save()
                End If

            End Try
            Dim cmd12 As SQLiteCommand
            cmd12 = con.CreateCommand()
            cmd12.CommandText = String.Format("ALTER TABLE info{0} Add JTDXport VARCHAR(50) DEFAULT '52001' NULL", strcallbk)
            Try


                cmd12.ExecuteNonQuery()
            Catch ex As Exception
                If ex.HResult = -2147467259 Then

                    My.Settings.updatedtable1 = 1
                    My.Settings.Save()
                End If

            End Try

            Dim cmd13 As SQLiteCommand
            cmd13 = con.CreateCommand()
            ' The path defaults are written inside single-quoted SQL literals. Backslashes need no
            ' escaping there, but a single quote in a value would have to be doubled.
            cmd13.CommandText = String.Format("ALTER TABLE info{0} Add JTDXPath VARCHAR(50) DEFAULT 'C:\JTDX\JTDX\bin' NULL", strcallbk)
            Try


                cmd13.ExecuteNonQuery()
            Catch ex As Exception
                If ex.HResult = -2147467259 Then

                    My.Settings.updatedtable1 = 1
                    My.Settings.Save()
                End If

            End Try

            Dim cmd15 As SQLiteCommand
            cmd15 = con.CreateCommand()
            cmd15.CommandText = String.Format("ALTER TABLE info{0} Add JTDXupd VARCHAR(50) DEFAULT 'N' NULL", strcallbk)
            Try


                cmd15.ExecuteNonQuery()
            Catch ex As Exception
                If ex.HResult = -2147467259 Then

                    My.Settings.updatedtable1 = 1
                    My.Settings.Save()
                End If

            End Try


            Dim cmd153 As SQLiteCommand
            cmd153 = con.CreateCommand()
            cmd153.CommandText = String.Format("ALTER TABLE info{0} Add WSJTPath VARCHAR(50) DEFAULT 'C:\WSJT\wsjtx\bin' NULL", strcallbk)
            Try


                cmd153.ExecuteNonQuery()
            Catch ex As Exception
                If ex.HResult = -2147467259 Then

                    My.Settings.updatedtable1 = 1
                    My.Settings.Save()
                End If

            End Try


            Dim cmd16 As SQLiteCommand
            cmd16 = con.CreateCommand()
            ' This column and the next are added with no default, like the address fields above,
            ' so existing rows read NULL in them.
            cmd16.CommandText = String.Format("ALTER TABLE info{0} Add socialhamsU VARCHAR(50) NULL", strcallbk)
            Try


                cmd16.ExecuteNonQuery()
            Catch ex As Exception
                If ex.HResult = -2147467259 Then

                    My.Settings.updatedtable1 = 1
                    My.Settings.Save()
                End If

            End Try

            Dim cmd17 As SQLiteCommand
            cmd17 = con.CreateCommand()
            cmd17.CommandText = String.Format("ALTER TABLE info{0} Add socialhamsP VARCHAR(50) NULL", strcallbk)
            Try


                cmd17.ExecuteNonQuery()
            Catch ex As Exception
                If ex.HResult = -2147467259 Then

                    My.Settings.updatedtable1 = 1
                    My.Settings.Save()
                End If

            End Try
            ' The info connection is closed before the second database is opened, so only one
            ' SQLite connection is held at a time.
            con.Close()



            '' add into DB
            Dim con2 As New SQLiteConnection()
            ' With strcallbk "ABC", this opens C:\BKHAMLOG\DBABC.s3db, one folder above the
            ' settings file, and alters the table DBABC.
            con2.ConnectionString = String.Format("Data Source= C:\BKHAMLOG\DB{0}.s3db", strcallbk)
            If (con2.State <> ConnectionState.Open) Then
                con2.Open()
            End If
            Dim cmd90 As SQLiteCommand
            cmd90 = con2.CreateCommand()
            ' Only this one column is added to the log table. Its catch sets the same flag, so a
            ' matching failure here also stops all future runs of the whole method, including the
            ' info changes.
            cmd90.CommandText = String.Format("ALTER TABLE DB{0} Add submode VARCHAR(50)  NULL", strcallbk)
            Try
                cmd90.ExecuteNonQuery()
            Catch ex As Exception
                ' The handling matches the info blocks: a matching HResult sets and saves the
                ' flag, and anything else is ignored.
                If ex.HResult = -2147467259 Then
                    My.Settings.updatedtable1 = 1
                    My.Settings.Save()
                End If
            End Try
            ' On the normal path, closing here leaves no connection open when the method returns.
            con2.Close()

        End If

    End Sub


End Class
