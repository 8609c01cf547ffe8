' Charts the points of each QSO against its UTC time for the contest whose name is stored in the
' callsign's INI file. Load reads that name, opens DB<name>.s3db when it exists and adds one chart
' point per DBqsos row. The button only closes the form.
Imports System.Data.SQLite

Public Class FormDXcontestschart

    Dim bklogcontest As String

    Private Sub CmdConnect_Click(sender As System.Object, e As System.EventArgs) Handles cmdConnect.Click

        Me.Close()

    End Sub

    Private Sub FormDXcontestschart_Load(sender As Object, e As EventArgs) Handles MyBase.Load

        ' This INI value selects which contest database is charted.
        bklogcontest = GetFromINI("FunctionKeyText", "FunctionKeyText1", System.String.Empty, String.Format("C:\BKHAMLOG\contest\{0}\Do_Not_Use_Or_Erase.ini", strcallbk))

        Dim selectname As String = String.Format("C:\BKHAMLOG\contest\{0}\DB{1}.s3db", strcallbk, bklogcontest)
        If System.IO.File.Exists(selectname) = True Then

            ' The series must exist before the loop adds points to it by name.
            Chart1.Series.Add("Expenses")

            Using connection1 As SQLiteConnection = New SQLiteConnection(String.Format("Data Source= C:\BKHAMLOG\contest\{0}\DB{1}.s3db", strcallbk, bklogcontest))

            If connection1.State <> ConnectionState.Open Then

                connection1.Open()

            End If

            Using mySqlCmd As SQLiteCommand = New SQLiteCommand("SELECT [UTC] , [point] FROM [DBqsos]", connection1)

            Using dRead As SQLiteDataReader = mySqlCmd.ExecuteReader()

            While dRead.Read()

                ' X and Y are both passed as strings, and rows arrive in whatever order the
                ' database returns, since the query has no ORDER BY.
                Chart1.Series("Expenses").Points.AddXY(dRead("UTC").ToString, dRead("point").ToString)

            End While

            End Using
            End Using

            connection1.Close()

            End Using

        Else


        End If

    End Sub

End Class
