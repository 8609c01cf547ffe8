Imports System.Data.SQLite
Imports System.Net

''' <summary>
''' Read News: the update server's notes for the version in use (autoUpdater). The check box is the
''' readtext setting that opens this window at every start.
''' </summary>
Public Class Form_readtext
    Private Sub Form_readtext_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        CheckBox1.Checked = (My.Settings.readtext = "Y")
        Try
            Dim UpdaterN As String
            Using con As SQLiteConnection = GetConLogData()
                con.Open()
                UpdaterN = New SQLiteCommand("SELECT UpdaterN FROM autoUpdater ORDER BY id DESC", con).ExecuteScalar().ToString()
            End Using
            If CheckInternetConnection() Then
                Dim notes As String = New WebClient().DownloadString(String.Format(My.Settings.UpdateUrl & "{0}/Note.txt", UpdaterN.Replace(" ", String.Empty)))
                TextBox1.Lines = notes.Split(New String() {vbCrLf, vbLf}, StringSplitOptions.None)
            End If
        Catch ex As Exception
            ' Shown in the window rather than a message box, which would come at every start.
            TextBox1.Text = ex.Message
        End Try
    End Sub

    Private Sub CheckBox1_CheckedChanged(sender As Object, e As EventArgs) Handles CheckBox1.CheckedChanged
        My.Settings.readtext = If(CheckBox1.Checked, "Y", "N")
        My.Settings.Save()
    End Sub

    Private Sub Button1_Click(sender As Object, e As EventArgs) Handles Button1.Click
        Me.Close()
    End Sub
End Class
