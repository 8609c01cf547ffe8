Imports System.ComponentModel
Imports System.IO
Imports System.Net
Imports System.Data.SQLite
Imports System.Data
Public Class FormautoUpdater
    Private src, UpdaterN As String

    Private Shared Function GetSrcc(url As String)
        Dim request As HttpWebRequest = WebRequest.Create(url)
        Dim response As HttpWebResponse = request.GetResponse()
        Using sr As StreamReader = New StreamReader(response.GetResponseStream())
            Dim Source As String = sr.ReadToEnd()
            Return Source
        End Using
    End Function
    Private Sub FormautoUpdater_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        CheckForIllegalCrossThreadCalls = False
        Dim SQLCon As SQLite.SQLiteConnection = New SQLite.SQLiteConnection("Data Source= C:\bklogdata\PelneNorData.s3db")
        Dim SQLCom As SQLite.SQLiteCommand
        Dim SQLReader As SQLite.SQLiteDataReader
        SQLCom = New SQLite.SQLiteCommand("SELECT * FROM autoUpdater ORDER BY id", SQLCon)
        If Not SQLCon.State = ConnectionState.Open Then
            SQLCon.Open()
        End If
        SQLReader = SQLCom.ExecuteReader()
        Do While (SQLReader.Read())
            UpdaterN = SQLReader("UpdaterN").ToString()
        Loop
    End Sub


    Private Sub Button1_Click(sender As Object, e As EventArgs) Handles Button1.Click
        On Error Resume Next
        If Not CheckInternetConnection() Then Exit Sub

        BackgroundWorker1.RunWorkerAsync()
    End Sub
    Private Sub BackgroundWorker1_DoWork(sender As Object, e As System.ComponentModel.DoWorkEventArgs) Handles BackgroundWorker1.DoWork

        If CheckInternetConnection() Then
            Button1.Enabled = True
            src = GetSrcc(My.Settings.UpdateUrl & "version.txt").Trim()
            If src.Contains(UpdaterN) Then
                MsgBox("The latest updates have already been installed")

            Else
                MsgBox("Downloading new Updater...")
                Try
                    If System.IO.File.Exists(String.Format("{0}\Downloads\{1}.exe", System.Environment.GetFolderPath(Environment.SpecialFolder.UserProfile), src)) Then
                        System.IO.File.Delete(String.Format("{0}\Downloads\{1}.exe", System.Environment.GetFolderPath(Environment.SpecialFolder.UserProfile), src))
                    End If
                    If System.IO.File.Exists(String.Format("{0}\Downloads\{1}.txt", System.Environment.GetFolderPath(Environment.SpecialFolder.UserProfile), src)) Then
                        System.IO.File.Delete(String.Format("{0}\Downloads\{1}.txt", System.Environment.GetFolderPath(Environment.SpecialFolder.UserProfile), src))
                    End If
                    My.Computer.Network.DownloadFile(String.Format(My.Settings.UpdateUrl & "{0}/download.exe", src.Replace(" ", String.Empty)), String.Format("{0}\Downloads\{1}.exe", System.Environment.GetFolderPath(Environment.SpecialFolder.UserProfile), src))
                    My.Computer.Network.DownloadFile(String.Format(My.Settings.UpdateUrl & "{0}/Note.txt", src.Replace(" ", String.Empty)), String.Format("{0}\Downloads\{1}.txt", System.Environment.GetFolderPath(Environment.SpecialFolder.UserProfile), src))

                Catch ex As Exception
                    MsgBox("Updated file not found...")
                End Try
            End If
        Else
            MsgBox("Computer is not connected to the internet !!!")
        End If
    End Sub

    Private Sub BackgroundWorker1_RunWorkerCompleted(sender As Object, e As RunWorkerCompletedEventArgs) Handles BackgroundWorker1.RunWorkerCompleted
        MsgBox("Downloaded, Running...")
        If System.IO.File.Exists(String.Format("{0}\Downloads\{1}.txt", System.Environment.GetFolderPath(Environment.SpecialFolder.UserProfile), src)) Then

            Dim everything() As String = System.IO.File.ReadAllLines(String.Format("{0}\Downloads\{1}.txt", System.Environment.GetFolderPath(Environment.SpecialFolder.UserProfile), src))
            Formautoupdat.ListBox1.Items.AddRange(everything)

            Formautoupdat.Show()
            Me.Close()
        Else

        End If
    End Sub
End Class
