' When the form loads, it reads backup settings from an SQLite file and table, both named from
' strcallbk. It stores the last row's three values in fields and shows the next-backup value and
' the target folder.
Imports System.Data.SQLite
Imports System.Math
Public Class FormAutomaticBackup
    Dim tf As String
    Dim df As String
    Dim dt As String
    ''' <summary>
    ''' The loaded dt value is written through this property, so other code can read it after the
    ''' form loads.
    ''' </summary>
    Public Property Dt1() As String
        Get
            Return dt
        End Get
        Set(value As String)
            dt = value
        End Set
    End Property


    Private Sub Fontsize_wqso_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Dim database3 As String = String.Format("C:\BKHAMLOG\settings\info{0}.s3db", strcallbk)
        If System.IO.File.Exists(database3) Then
            Dim scm3 As SQLiteDataReader
            Dim cnn3 As SQLiteConnection = New SQLiteConnection(String.Format("Data Source= C:\BKHAMLOG\settings\info{0}.s3db", strcallbk))
            Dim cmd3 As SQLiteCommand

            cmd3 = New SQLiteCommand(String.Format("SELECT * FROM info{0} ORDER BY id", strcallbk), cnn3)
            If (cnn3.State <> ConnectionState.Open) Then
                cnn3.Open()
            End If
            scm3 = cmd3.ExecuteReader
            ' Each row overwrites the fields, so after ORDER BY id the row with the highest id
            ' wins. If there are no rows, the fields stay Nothing.
            While scm3.Read
                tf = scm3("tf").ToString
                df = scm3("df").ToString
                Dt1 = scm3("dt").ToString
            End While
            scm3.Close()
            cmd3.Dispose()
            cnn3.Close()
            cnn3.Dispose()
            ' This label is set only when the settings file exists.
            Label2.Text = String.Format("Next backup on : {0}  ", df)
        End If
        ' The folder BKLogfers copies the backups into. This also runs when the database file is
        ' missing; tf is then Nothing and both controls show only "\BKHAMLOG".
        TextBox1.Text = tf & "\BKHAMLOG"
        Label1.Text = tf & "\BKHAMLOG"
    End Sub

End Class
