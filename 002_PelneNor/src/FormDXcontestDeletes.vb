Imports System.IO
Imports System.Data.SQLite


Public Class FormDXcontestDeletes

    ''' <summary>
    ''' Used only when the form loads, to fill the list; deletion opens its own connection.
    ''' </summary>
    Dim connection As SQLiteConnection = New SQLiteConnection(String.Format("Data Source= C:\BKHAMLOG\contest\{0}\DBDXContest.s3db", AllMod.strcallbk))
#Region "connection"
    Public Property Connection1() As SQLiteConnection
        Get
            Return connection
        End Get
        Set(ByVal value As SQLiteConnection)
            connection = value
        End Set
    End Property

#End Region
    Private Sub CmdConnect_Click(ByVal sender As Object, ByVal e As EventArgs) Handles cmdConnect.Click
        ' VB compares Nothing as equal to an empty string, so a list with no selection or no data
        ' also takes this branch.
        If ListBox1.SelectedValue = String.Empty Then
            MsgBox(" Error  " & vbNewLine & vbNewLine & " There are no Contests Available ")
            Close()
        Else

            Dim strdestination As String
            ' For example, choosing TEST1 gives C:\BKHAMLOG\contest\<callsign>\DBTEST1.s3db.
            strdestination = String.Format("C:\BKHAMLOG\contest\{0}\DB{1}.s3db", AllMod.strcallbk, Me.ListBox1.Text)
            SafeFileDelete(strdestination)
        End If

    End Sub
    Function SafeFileDelete(ByVal FileName As String) As Boolean
        ' If the file is already absent, nothing runs: no row is deleted and the form stays open.
        If My.Computer.FileSystem.FileExists(FileName) Then
            For iaa = 1 To 10
                Try
                    ' Checked again because an earlier attempt may have deleted the file and then
                    ' failed on the SQL step; the retry then only reruns the row delete.
                    If My.Computer.FileSystem.FileExists(FileName) Then
                        My.Computer.FileSystem.DeleteFile(FileName)
                    End If

                    Using connection As SQLiteConnection = New SQLiteConnection(String.Format("Data Source= C:\BKHAMLOG\contest\{0}\DBDXContest.s3db", AllMod.strcallbk))
                    Dim SQLiteCommand17 As New SQLiteCommand("DELETE FROM DBSetting WHERE [contestnyear]=@contestnyear", connection)
                    SQLiteCommand17.Parameters.AddWithValue("@contestnyear", Me.ListBox1.Text)

                    If connection.State <> ConnectionState.Open Then
                        connection.Open()
                    End If

                    Dim SQL4 As Integer = SQLiteCommand17.ExecuteNonQuery()
                    connection.Close()
                    End Using

                    MsgBox("Deleted Done  ")
                    Me.Close()

                    Exit For
                Catch ex As Exception
                    ' Up to 10 attempts one second apart, so about nine seconds of waiting before
                    ' giving up.
                    If iaa = 10 Then
                        MsgBox("Unable to delete this file .. " & vbNewLine & "please close PELNENOR NOW and open it again and delete this file.. " & vbNewLine & vbNewLine & " because it is being used by another process")
                        Me.Close()
                    Else

                        Threading.Thread.Sleep(1000)

                    End If
                End Try
            Next
        End If
        ' True means the file still exists, so True signals that deletion failed.
        Return My.Computer.FileSystem.FileExists(FileName)
    End Function

    Private Sub FormDXcontestsADIF_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Dim source As String
        source = String.Format("C:\BKHAMLOG\contest\{0}\DBDXContest.s3db", AllMod.strcallbk)
        ' Without the database the list stays unbound, so a click reports that no contests are
        ' available.
        If File.Exists(source) = True Then
            Dim SQLiteCommand1 As New SQLiteCommand("select * from DBSetting")
            SQLiteCommand1.Connection = Connection1
            Dim SQLiteDataAdapter2 As New SQLiteDataAdapter(SQLiteCommand1)
            Dim SQLiteDataTable2 As New DataTable
            SQLiteDataAdapter2.Fill(SQLiteDataTable2)
            ListBox1.DataSource = SQLiteDataTable2
            ListBox1.DisplayMember = "contestnyear"
            ListBox1.ValueMember = "contestnyear"
        Else
        End If
    End Sub
End Class
