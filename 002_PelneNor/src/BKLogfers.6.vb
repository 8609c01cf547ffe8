' Runs the main window's shutdown, checks a web server for a newer release, blinks a link when one
' exists, and opens the program's other windows from menu items. The WSJT-X FT8, WSJT-X FT4 and
' JTDX live-QSO windows are kept apart by scanning Application.OpenForms before one is opened, and
' the main form checks the same list before it closes. Closing resets a saved setting, sets the
' dxcontest column to "no" in an SQLite table chosen by strcallbk, and then kills the process.
' Bklogupdat starts Timer2, and Timer2_Tick counts blinks in totalBlinkCount until it reaches
' maxNumberOfBlinksCount.
Imports System.Data.SQLite
Imports System.Management

Partial Public Class BKLogfers
    Inherits System.Windows.Forms.Form

    ''''''''''''''' Close '''''''''''''`
    Private Sub BKLogfers_FormClosing(sender As Object, e As FormClosingEventArgs) Handles Me.FormClosing
        Try
            ' Closing is refused while a WSJT-X or JTDX live-QSO window is open. Setting e.Cancel
            ' keeps the main form and the process alive so the user can close that window first.
            If (From frm As FormWSJTcall In Application.OpenForms.OfType(Of FormWSJTcall)()).Any Then
                MessageBox.Show("Please Close the WSJT-X QSO FT8 MODE before")
                e.Cancel = True
            Else
                If (From frm As FormJTDXcall In Application.OpenForms.OfType(Of FormJTDXcall)()).Any Then
                    MessageBox.Show("Please Close the JTDX QSO FT8 MODE before")
                    e.Cancel = True
                Else
                    '' remove system tray icon 
                    MyAppNotifyIcon.Dispose()
                    ' The tray icon is disposed just above because the process is killed at the
                    ' end, and Kill runs none of the cleanup that would otherwise remove it.
                    Login.Close() ''''''''' close login form
                    BKChoose.Close()
                    ' Clearing BKChoose and calling Save writes the empty value to the user
                    ' settings before the process ends. Anything not saved by this point is lost,
                    ' because Kill skips the normal shutdown.
                    My.Settings.BKChoose = String.Empty
                    My.Settings.Save()
                    Dim activeProcess As Process
                    Using consqlcall As SQLiteConnection = GetConinfo() ''' open connection 
                        ' The table name is built from strcallbk, so each value has its own info
                        ' table, while the column values are passed as parameters. For example,
                        ' strcallbk "ABC" targets table infoABC.
                        Using comcall As New SQLiteCommand(String.Format("UPDATE info{0} SET dxcontest=@dxcontest WHERE id=@id ", strcallbk), consqlcall)
                            ' GetConinfo can hand back a connection in either state, so Open is
                            ' called only when it is not already open.
                            If Not consqlcall.State = ConnectionState.Open Then
                                consqlcall.Open()

                            End If
                            comcall.Parameters.AddWithValue("@dxcontest", "no")
                            ' Only the row whose id equals Getid is updated. If no row matches,
                            ' ExecuteNonQuery changes nothing and raises no error.
                            comcall.Parameters.AddWithValue("@id", Getid)
                            comcall.ExecuteNonQuery()
                            consqlcall.Close()
                        End Using
                    End Using
                    ' Kill ends the process at once, so later FormClosing or FormClosed handlers
                    ' do not run and the other open forms are not closed normally.
                    activeProcess = Process.GetCurrentProcess
                    activeProcess.Kill()
                End If
            End If


        Catch ex As Exception
            ' Any error in the block above is shown here and e.Cancel stays False. The form then
            ' goes on closing without reaching the Kill call.
            MsgBox(ex.Message)
        End Try
    End Sub
    ''''''''''''''''''' PELNENOR UPDATA '''''''''''''''''''''''
    Private Sub Bklogupdat()
        Try
            ' The check is skipped, with no message, when CheckInternetConnection reports no
            ' connection.
            If CheckInternetConnection() = True Then
                ' The file name is appended directly to the setting, so UpdateUrl has to end with
                ' a slash for the request to reach the right file.
                Dim request As System.Net.HttpWebRequest = System.Net.HttpWebRequest.Create(My.Settings.UpdateUrl & "version.txt")

                Dim response As System.Net.HttpWebResponse = request.GetResponse

                Using sr As System.IO.StreamReader = New System.IO.StreamReader(response.GetResponseStream())

                    Dim newestversion As String = sr.ReadToEnd()
                    ' The test is a substring match against the whole file. If version.txt holds
                    ' "B7" and UpdaterN is "B7", nothing happens. If UpdaterN is "B6", the blink
                    ' starts. Any file text that contains UpdaterN counts as current.
                    If newestversion.Contains(UpdaterN) Then

                    Else
                        ' Enabling Timer2 hands the rest of the work to Timer2_Tick, which toggles
                        ' LinkLabel1 until the blink count runs out.
                        Timer2.Enabled = True
                        LinkLabel1.Text = " new version is available ---- Click here "
                    End If

                End Using
            End If

        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub

    Private Sub Timer2_Tick(sender As Object, e As System.EventArgs) Handles Timer2.Tick
        Try

            ' Each tick flips the label's visibility, so one full on-off blink takes two ticks.
            LinkLabel1.Visible = Not LinkLabel1.Visible

            totalBlinkCount += 1
            ' The counter rises once per tick, and the timer stops only on an exact match. With
            ' maxNumberOfBlinksCount at 6, the label is toggled six times and then hidden.
            If totalBlinkCount = maxNumberOfBlinksCount Then
                Timer2.Stop()
                LinkLabel1.Visible = False
                ' Resetting the counter to zero lets a later Bklogupdat call run a fresh full
                ' sequence.
                totalBlinkCount = 0
            End If
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try

    End Sub

    ''''''''''''''''' FILE Logfile '''''''''''
    Private Sub LogFileToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles LogFileToolStripMenuItem.Click
        ' Menu handlers that use New create a fresh window on every click, so repeated clicks open
        ' several copies.
        Dim fs = New FormLogFile
        fs.Show()
    End Sub
    ''''''''''''' SettingsFile '''''''''''''''
    Private Sub SettingsFileToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles SettingsFileToolStripMenuItem.Click
        Dim cs As New FormSettingsFile
        cs.Show()
    End Sub
    ''''''''''''''''Read newsfile ''''''''''''' 
    Private Sub ToolStripMenuItem4_Click(sender As Object, e As EventArgs) Handles ToolStripMenuItem4.Click
        Dim cs As Form_readtext = New Form_readtext
        cs.Show()
    End Sub
    ''''''''''''''''' LOTWFILE '''''''''''''''
    Private Sub LOTWToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles LOTWToolStripMenuItem.Click
        Dim cs As FormLOTWFILE = New FormLOTWFILE
        cs.Show()
    End Sub
    ''''''''''''''''' DATABASE '''''''''''''''
    Private Sub DataFileToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles DataFileToolStripMenuItem.Click
        Dim cs As FormDataFILE = New FormDataFILE
        cs.Show()
    End Sub
    '''''''''''' BACK UP AUTOMATIC ''''''''''''''
    Private Sub AutomaticBackupToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles AutomaticBackupToolStripMenuItem.Click
        Dim bk = New FormAutomaticBackup
        bk.Show()
    End Sub
    Private Sub LinkLabel1_LinkClicked(sender As Object, e As LinkLabelLinkClickedEventArgs) Handles LinkLabel1.LinkClicked
        ' Opens the same updater window as the Updates menu item; here it is reached by clicking
        ' the blinking link.
        Dim ns = New FormautoUpdater
        ns.Show()
    End Sub
    Private Sub ReadNewsToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles ReadNewsToolStripMenuItem.Click
        Dim cs As Form_readtext = New Form_readtext
        cs.Show()
    End Sub

    Private Sub ThanksForToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles ThanksForToolStripMenuItem.Click
        Dim fm As FormPelneNorTHANKS = New FormPelneNorTHANKS
        fm.Show()
    End Sub

    '''''''''''''''' GENERAL PRINTING '''''''
    Private Sub QSLReceiveToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles QSLReceiveToolStripMenuItem.Click
        Dim fm As BKprintfrest = New BKprintfrest
        fm.Show()
    End Sub

    Private Sub RepeatPrintToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles RepeatPrintToolStripMenuItem.Click
        Dim ap As BKprintold = New BKprintold
        ap.Show()
    End Sub

    Private Sub QSLCardDesignToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles QSLCardDesignToolStripMenuItem.Click
        Dim fm As BKprintgenral = New BKprintgenral
        fm.Show()
    End Sub

    Private Sub WSJTXFT4ToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles WSJTXFT4ToolStripMenuItem.Click
        ' The FT4 window is refused while the WSJT-X FT8 or JTDX live-QSO window is open.
        If (From frm As FormWSJTcall In Application.OpenForms.OfType(Of FormWSJTcall)()).Any Then
            MsgBox("Please Close the WSJT-X QSO FT8 MODE before")
        Else
            If (From frm As FormJTDXcall In Application.OpenForms.OfType(Of FormJTDXcall)()).Any Then
                MsgBox("Please Close the JTDX QSO FT8 MODE before")
            Else
                Dim ft4 As New FormWSJTcallFT4
                ft4.Show()
                Dim cs = New FormWSJTadfFT4
                cs.Hide()
                ' WSJT-X is started only when wsjtx.exe exists under WSJTPathC. Otherwise only the
                ' logging window opens. Each click that passes the checks starts another copy of
                ' the program.
                If My.Computer.FileSystem.FileExists(WSJTPathC & "\wsjtx.exe") Then
                    Process.Start(WSJTPathC & "\wsjtx.exe")
                End If
            End If
        End If
    End Sub
    '''''''''''''' WSJT-x FT8  OPEN THE PROGRAM '''''''''''''''''
    Private Sub OpenToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles OpenToolStripMenuItem.Click
        ' The FT8 window is refused while the FT4 or JTDX live-QSO window is open.
        If (From frm As FormWSJTcallFT4 In Application.OpenForms.OfType(Of FormWSJTcallFT4)()).Any Then
            MsgBox("Please Close the WSJT-X QSO FT8 MODE before")
        Else
            If (From frm As FormJTDXcall In Application.OpenForms.OfType(Of FormJTDXcall)()).Any Then
                MsgBox("Please Close the JTDX QSO FT8 MODE before")
            Else
                ''' OPEN REAL TIME '''''''
                Dim ft8 As New FormWSJTcall
                ft8.Show()
                Dim N = New FormWSJTadf
                N.Hide()
                ' The same launch rule as the FT4 item applies: wsjtx.exe under WSJTPathC is
                ' started only if the file exists.
                If My.Computer.FileSystem.FileExists(WSJTPathC & "\wsjtx.exe") Then
                    Process.Start(WSJTPathC & "\wsjtx.exe")
                End If
            End If
        End If
    End Sub

    ''' <summary>
    ''' Opens the JTDX live-QSO window and starts jtdx.exe from JTDXPathC. It is refused while
    ''' either WSJT-X live-QSO window is open.
    ''' </summary>
    Private Sub WSJTXJT65ToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles WSJTXJT65ToolStripMenuItem.Click
        If (From frm As FormWSJTcallFT4 In Application.OpenForms.OfType(Of FormWSJTcallFT4)()).Any Then
            MsgBox("Please Close the WSJT-X QSO FT8 MODE before")
        Else
            If (From frm As FormWSJTcall In Application.OpenForms.OfType(Of FormWSJTcall)()).Any Then
                MsgBox("Please Close the JTDX QSO FT8 MODE before")
            Else
                Dim jt8 = New FormJTDXcall
                jt8.Show()
                ' When jtdx.exe is missing, only the logging window opens and no error is shown.
                If My.Computer.FileSystem.FileExists(JTDXPathC & "\jtdx.exe") Then
                    Process.Start(JTDXPathC & "\jtdx.exe")
                End If
            End If
        End If

    End Sub
    ''''''''''''' QSO MANAGER DATA PROGRAM '''''''
    Private Sub QSOManagerToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles QSOManagerToolStripMenuItem.Click
        Dim fq = New FormQSOManger
        fq.Show()
    End Sub
    ''''''''''''''' QSO Special event ''''''''''
    Private Sub SpecialEventORToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles SpecialEventORToolStripMenuItem.Click
        Dim bo = New FormSPC
        bo.Show()
    End Sub

    Private Sub BKQSLMANAGEROQRSToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles BKQSLMANAGEROQRSToolStripMenuItem.Click
        Dim bo = New FormBKoqrs
        bo.Show()
    End Sub
    '''''''''''''''" update clublog "'''''''''''' AUTOMATIC UPDATE'''''''''''''''
    Private Sub UpdateDatabaseToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles UpdateDatabaseToolStripMenuItem.Click
        Dim bo = New FormAUTOUDATAB
        bo.Show()
    End Sub

    Private Sub EeToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles EeToolStripMenuItem.Click
        Dim bo = New FormBKdxclasteractivity
        bo.Show()
    End Sub

    Private Sub UpdatesToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles UpdatesToolStripMenuItem.Click
        Dim ns = New FormautoUpdater
        ns.Show()
    End Sub

    Private Sub GetWindowTextToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles GetWindowTextToolStripMenuItem.Click
        Dim hand = New frmHandles
        hand.Show()
    End Sub

    Private Sub StationToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles StationToolStripMenuItem.Click
        ' Forms shown without New use the Visual Basic default instance, so repeated clicks bring
        ' back the same window. Setting MdiParent places it inside this main window, which must be
        ' an MDI container for the assignment to succeed.
        OPControls.MdiParent = Me
        OPControls.Show()
    End Sub

    Private Sub ADIFImportToolStripMenuItem_Click_1(sender As Object, e As EventArgs) Handles ADIFImportToolStripMenuItem.Click
        ' Shown as a separate top-level window, unlike the items that set MdiParent first.
        FormADIimport.Show()

    End Sub

    Private Sub EDATToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles EDATToolStripMenuItem.Click
        FormqsoList_NEW.MdiParent = Me
        FormqsoList_NEW.Show()
    End Sub

    Private Sub ExportToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles ExportToolStripMenuItem.Click
        FrmExport.MdiParent = Me
        FrmExport.Show()
    End Sub
    ''''''''''''''''' SENDSCOREDXLOG '''''''''''''''''''''''''''''''
    Private Sub SendScoreLogToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles SendScoreLogToolStripMenuItem.Click
        ' The contest, LoTW, eQSL, Club Log and HamQTH items below all show default instances, so
        ' each opens at most one window of its kind.
        FormDXcontestsSendLog.Show()
    End Sub

    Private Sub ContinueToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles ContinueToolStripMenuItem.Click
        FormDXcontestsDXContinue.Show()
    End Sub

    Private Sub EditToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles EditToolStripMenuItem.Click

        FormDXcontestsedit.Show()
    End Sub

    Private Sub DownloadsToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles DownloadsToolStripMenuItem.Click
        Formlotwdownload.Show()
    End Sub

    Private Sub UploadToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles UploadToolStripMenuItem.Click
        FormLOTWupload.Show()
    End Sub

    Private Sub NEWToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles NEWToolStripMenuItem.Click
        FormDXcontests.Show()
    End Sub

    Private Sub ADIFToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles ADIFToolStripMenuItem.Click
        FormDXcontestsADIF.Show()
    End Sub

    Private Sub DeleteLogToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles DeleteLogToolStripMenuItem.Click
        FormDXcontestDeletes.Show()
    End Sub

    Private Sub UploadToolStripMenuItem1_Click(sender As Object, e As EventArgs) Handles UploadToolStripMenuItem1.Click
        FormeQSLUpload.Show()
    End Sub

    Private Sub ClublogUploadToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles ClublogUploadToolStripMenuItem.Click
        FormclublogUpload.Show()
    End Sub

    Private Sub HamQTHUploadToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles HamQTHUploadToolStripMenuItem.Click
        FormhamqthUpload.Show()
    End Sub

    Private Sub DoToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles DoToolStripMenuItem.Click
        Formeqsldown.Show()
    End Sub

    Private Sub AboutToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles AboutToolStripMenuItem.Click
        FormHELP.MdiParent = Me
        FormHELP.Show()
    End Sub

    Private Sub PrefixToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles PrefixToolStripMenuItem.Click
        Formcheck.MdiParent = Me
        Formcheck.Show()
    End Sub

    Private Sub CountryUpdateToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles CountryUpdateToolStripMenuItem.Click
        FormcheckCountry.MdiParent = Me
        FormcheckCountry.Show()
    End Sub

    Private Sub ContinentUpdateToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles ContinentUpdateToolStripMenuItem.Click
        FormcheckContinent.MdiParent = Me
        FormcheckContinent.Show()
    End Sub

    Private Sub CQZonesUpdateToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles CQZonesUpdateToolStripMenuItem.Click
        FormcheckCQzones.MdiParent = Me
        FormcheckCQzones.Show()
    End Sub

    Private Sub ITUZonesUpdateToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles ITUZonesUpdateToolStripMenuItem.Click
        FormcheckITUzones.MdiParent = Me
        FormcheckITUzones.Show()
    End Sub

    Public Class SEC_Informations
        ''' <summary>
        ''' Reads the motherboard product name through WMI. Each Win32_BaseBoard instance overwrites
        ''' product, so the last one returned wins, and an empty string comes back when the query
        ''' yields none. If an instance's product property is null, ToString throws and the error
        ''' reaches the caller.
        ''' </summary>
        Friend Function GetMotherBoardID() As String
            Dim product As String = String.Empty
            Dim query As New SelectQuery("Win32_BaseBoard")
            Using searcher As New ManagementObjectSearcher(query)
                For Each info As ManagementObject In searcher.Get()
                    product = info("product").ToString()
                Next
                Return product
            End Using
        End Function
    End Class

End Class
