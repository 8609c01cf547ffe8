' Runs the login screen for a per-callsign logging program. On load it shows timed progress
' messages on the splash screen and lists callsigns from the ".s3db" files in C:\BKHAMLOG. It then
' restores the saved callsign and "remember me" flag, and auto-clicks the login button when that
' flag is "Y". Logging in checks that the callsign's settings database exists and is not empty,
' saves both settings, and looks the callsign up in that database's own table. On a match it sets
' strcallbk, shows BKLogfers and closes this form.
Imports System.Data.SQLite
Imports System.IO
Imports System.Text.RegularExpressions

Public Class Login
    Private ReadOnly ToolTip1 As New ToolTip()
    ''' <summary>
    ''' Assigned and disposed inside Button1_Click on each login attempt.
    ''' </summary>
    Dim lrd As SQLiteDataReader


    Private Sub Login_Load(sender As Object, e As EventArgs) Handles Me.Load
        Try
            OPCallSignbk.Select()

            Dim splash As BKSplash = CType(My.Application.SplashScreen, BKSplash)
            Dim messagestring As String() = New String() _
            {"PELNENOR Created By N0CALL, Copyright @2016 2021",
             "... Loading Log",
             "... Loading Data",
             "... Everything is okay now enjoy "}
            For i = 0 To messagestring.Length - 1
                ' The percentage rises with each message: with four messages, i = 0 gives CInt(1 /
                ' 4 * 100) = 25, then 50, 75 and 100.
                splash.UpdateProgress(messagestring(i), CInt((i + 1) / messagestring.Length * 100))
                ' Four messages at three seconds each hold Load for about twelve seconds.
                System.Threading.Thread.Sleep(3000) '3000 = 3 sec
            Next

            ' The text is restored before the list is filled, so the saved callsign shows even if
            ' no matching file is found.
            OPCallSignbk.Text = My.Settings.yCallsign
            Dim d = New DirectoryInfo("C:\BKHAMLOG")
            ' GetFiles throws if the folder is missing, and the Catch below then skips the
            ' checkbox and tooltip setup.
            Dim fis = d.GetFiles()
            For Each fi As FileInfo In fis
                If fi.Extension = ".s3db" Then
                    ' Removes the "DB" at the start of the file name, then drops the extension, so
                    ' "DBK1ABC.s3db" is listed as "K1ABC" and "DBDB1ABC.s3db" as "DB1ABC".
                    Dim noPr = Regex.Replace(fi.Name, "^DB", String.Empty)
                    OPCallSignbk.Items.Add(Path.GetFileNameWithoutExtension(noPr))
                End If
            Next

            If My.Settings.CheckautoS = "N" Then
                Checkauto.Checked = False
            ElseIf My.Settings.CheckautoS = "Y" Then
                Checkauto.Checked = True
                ' Queues the login to run once Load has finished and the form is shown, using the
                ' callsign restored above. Any setting other
                ' than "Y" or "N" leaves the box as designed and does not log in.
                Me.BeginInvoke(New MethodInvoker(AddressOf Button1.PerformClick))

            End If

            ToolTip1.IsBalloon = True
            ToolTip1.UseAnimation = True
            ToolTip1.SetToolTip(Me.Label16, "Your callsign")
            ToolTip1.SetToolTip(OPCallSignbk, "Enter Your callsign")
            ToolTip1.SetToolTip(Me.LinkLabel1, "Enter New Callsign")
            ToolTip1.SetToolTip(Me.Button1, "Log in")
            ToolTip1.SetToolTip(Me.Label2, "Remember Me Next Time")
            ToolTip1.SetToolTip(Checkauto, "Remember Me Next Time")

        Catch ex As Exception
            MsgBox(ex.Message)
        End Try

    End Sub

    Private Sub LinkLabel1_LinkClicked(sender As Object, e As LinkLabelLinkClickedEventArgs) _
        Handles LinkLabel1.LinkClicked
        FormNregisterN.Show()
        Me.Hide()
    End Sub

    Private Sub Button1_Click(sender As Object, e As EventArgs) Handles Button1.Click

        Try


            ' The file name is built straight from the box text, so "K1ABC" means
            ' C:\BKHAMLOG\settings\infoK1ABC.s3db.
            If My.Computer.FileSystem.FileExists(String.Format("C:\BKHAMLOG\settings\info{0}.s3db", OPCallSignbk.Text)) Then
            Else
                MsgBox("This Callsign does not exist", vbCritical)

                Exit Sub

            End If

            Dim fileLogin As New FileInfo(String.Format("C:\BKHAMLOG\settings\info{0}.s3db", OPCallSignbk.Text))


            Dim Filelogsiz = fileLogin.Length

            ' A zero-length file is rejected with the same message as a missing one.
            If Filelogsiz = "0" Then

                MsgBox("This Callsign does not exist", vbCritical)

                Exit Sub
            End If

            ' This check runs after the file checks, so an empty box first looks for "info.s3db".
            If OPCallSignbk.Text = String.Empty Then
                MsgBox("Must enter call sign", vbCritical)

                Exit Sub
            End If


            Using m_dbconn As New SQLiteConnection
                Using cmd As New SQLiteCommand

                ' The callsign and remember flag are saved before the database is opened, so they
                ' persist even if the lookup fails.
                My.Settings.yCallsign = OPCallSignbk.Text
                My.Settings.Save()

                If Checkauto.Checked = True Then
                    My.Settings.CheckautoS = "Y"
                    My.Settings.Save()
                ElseIf Checkauto.Checked = False Then
                    My.Settings.CheckautoS = "N"
                    My.Settings.Save()
                End If

                m_dbconn.ConnectionString = String.Format("Data Source= C:\BKHAMLOG\settings\info{0}.s3db",
                                                          OPCallSignbk.Text)

                If m_dbconn.State <> ConnectionState.Open Then
                    m_dbconn.Open()

                End If

                cmd.Connection = m_dbconn
                ' Each callsign has its own table, named "info" plus the callsign. Embedded double
                ' quotes are doubled to keep the quoted identifier intact, while the value to
                ' match is passed through the @call parameter.
                cmd.CommandText = String.Format(" Select * FROM ""info{0}"" WHERE (OPCallSignbk = @call )",
                                                OPCallSignbk.Text.Replace("""", """"""))
                cmd.Parameters.AddWithValue("@call", OPCallSignbk.Text)

                lrd = cmd.ExecuteReader()
                Using lrd

                If lrd.HasRows Then

                    Do While lrd.Read()
                        strcallbk = lrd.Item("OPCallSignbk").ToString()
                        ' The first matching row opens BKLogfers and closes this form, and any
                        ' further rows repeat those calls.
                        BKLogfers.Show()
                        Me.Close()
                        OPCallSignbk.Text = String.Empty
                    Loop

                Else

                    ' With no matching row the box is cleared, so the user must pick or type the
                    ' callsign again.
                    MessageBox.Show("This Callsign does not exist ", "Authentication Failure", MessageBoxButtons.OK,
                                    MessageBoxIcon.Exclamation)
                    OPCallSignbk.Text = String.Empty

                End If
                End Using

                ' The connection is closed here, and the enclosing Using blocks then dispose the
                ' command and connection.
                m_dbconn.Close()
                End Using
            End Using
        Catch ex As Exception
            Dim errorMessage As String
            errorMessage = ex.Message
            ' Any failure in the checks, settings save or query is reported only by its message.
            MsgBox(errorMessage)
        End Try
    End Sub

    Private Sub Button2_Click(sender As Object, e As EventArgs) Handles Button2.Click
        Me.Close()
    End Sub


End Class
