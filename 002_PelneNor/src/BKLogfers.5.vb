' Runs the main window's startup and several of its menu commands. On load, a background worker
' only hands control back to the UI thread, where one long routine does the startup work in order.
' It cleans the per-call log table and reads saved window layout and tool flags from the per-call
' info table. It then opens or closes each MDI child tool to match those flags, applies grid
' fonts, runs a scheduled backup and sets its next due date. Last, it connects to the DX cluster,
' or disables the cluster controls when offline. The tool flags and layout values are shared
' fields: startup fills them, and the menu handlers change them and write them back to the info
' row selected by Getid.
Imports System.IO
Imports System.Data.SQLite
Imports System.Text.RegularExpressions
Imports System.Globalization

Partial Public Class BKLogfers
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Parameterless delegate used to marshal Checkstatuswelcam onto the UI thread through
    ''' Control.Invoke.
    ''' </summary>
    Delegate Sub checkstatusDelwelcam()
    ''' <summary>
    ''' Startup sequence for the main window, run on the UI thread. Any exception stops the
    ''' remaining steps where it occurs and is shown in a message box, so a failure early on leaves
    ''' later tool forms unopened and the cluster unconnected.
    ''' </summary>
    Private Sub Checkstatuswelcam()

        Try


            Login.Close()
            ' A leftover form.jpg from an earlier session is removed; the exit command deletes the
            ' same file before closing.
            If IO.File.Exists("C:\BKHAMLOG\form.jpg") Then
                IO.File.Delete("C:\BKHAMLOG\form.jpg")
            End If

            Addnewtepal()

            ' The log connection is opened only when needed, so a connection Getdbcall hands back
            ' already open is used as it is.
            Dim consulbkm As SQLiteConnection = Getdbcall()

            If consulbkm.State <> ConnectionState.Open Then
                consulbkm.Open()
            End If
            ' Drops rows in the per-call table DB{strcallbk} whose CALLop is NULL or only spaces,
            ' so entries with no call are gone before the session starts.
            Dim cmd1 As SQLiteCommand = New SQLiteCommand(String.Format(" Delete FROM DB{0} Where CALLop Is NULL Or Trim(CALLop) = ''", strcallbk), consulbkm)
            cmd1.ExecuteNonQuery()


            ' The tray balloon shows the current call string; the argument 1 is the requested
            ' display time in milliseconds.
            MyAppNotifyIcon.Icon = Me.Icon
            MyAppNotifyIcon.Visible = True
            MyAppNotifyIcon.BalloonTipTitle = "welcome  "
            MyAppNotifyIcon.BalloonTipText = strcallbk
            MyAppNotifyIcon.ShowBalloonTip(1)

            Control.CheckForIllegalCrossThreadCalls = False ' allow anysub to show date if property not true
            Dim dbPathPatinfoC As String = GetSavePatinfoh()
            ' Layout and tool settings are read only when the info database file exists; otherwise
            ' the shared fields keep whatever values they already hold.
            If IO.File.Exists(dbPathPatinfoC) Then
                Using consulbeq As SQLiteConnection = GetConinfo()

                    ' Every row is read in id order, and each one overwrites the same fields, so
                    ' with several rows the last (highest id) row wins; with no rows nothing
                    ' changes.
                    Using cmmd2 As New SQLiteCommand(String.Format("SELECT * FROM info{0} ORDER BY id", strcallbk), consulbeq)
                        If consulbeq.State <> ConnectionState.Open Then
                            consulbeq.Open()
                        End If
                        Dim V As SQLiteDataReader
                        V = cmmd2.ExecuteReader
                        Do While V.Read
                            WORKQSOYq = (V("WORKQSOY")).ToString
                            WORKQSOXq = (V("WORKQSOX")).ToString
                            WORKinfoXq = (V("WORKinfoX")).ToString
                            WORKinfoYq = (V("WORKinfoY")).ToString
                            FormworkXq = (V("FormworkX")).ToString
                            FormworkYq = (V("FormworkY")).ToString
                            FormmapXq = (V("FormmapX")).ToString
                            FormmapYq = (V("FormmapY")).ToString
                            FormDXclustXq = (V("FormDXclustX")).ToString
                            FormDXclustYq = (V("FormDXclustY")).ToString
                            FormDXclusterXq = (V("FormDXclusterX")).ToString
                            FormDXclusterYq = (V("FormDXclusterY")).ToString
                            DXClusterTool = (V("DXClusterTool")).ToString
                            WorldMapTool = (V("WorldMapTool")).ToString
                            TelentTool = (V("TelentTool")).ToString
                            LogTool = (V("LogTool")).ToString
                            WorkInfoTool = (V("WorkInfoTool")).ToString
                            MyQSOTool = (V("MyQSOTool")).ToString
                            workqsoSizeHeightq = (V("workqsoSizeHeight")).ToString
                            workqsoSizeWidthq = (V("workqsoSizeWidth")).ToString
                            WORKinfoSizeWidthq = (V("WORKinfoSizeWidth")).ToString
                            WORKinfoSizeHeightq = (V("WORKinfoSizeHeight")).ToString
                            FormworkSizeWidthq = (V("FormworkSizeWidth")).ToString
                            FormworkSizeHeightq = (V("FormworkSizeHeight")).ToString
                            WSJTPathC = (V("WSJTPath")).ToString
                            JTDXPathC = (V("JTDXPath")).ToString
                            FormmapSizeWidthq = (V("FormmapSizeWidth")).ToString
                            FormmapSizeHeightq = (V("FormmapSizeHeight")).ToString
                            FormDXclustSizeWidthq = (V("FormDXclustSizeWidth")).ToString
                            FormDXclustSizeHeightq = (V("FormDXclustSizeHeight")).ToString
                            FormDXclusterSizeWidthq = (V("FormDXclusterSizeWidth")).ToString
                            FormDXclusterSizeHeightq = (V("FormDXclusterSizeHeight")).ToString
                            ' tf is the backup target root, df the next due date and dt the
                            ' interval name (Day, Week or Never); the backup step below uses all
                            ' three.
                            tf = (V("tf")).ToString
                            df = (V("df")).ToString
                            dt = (V("dt")).ToString

                            PelneNorRigC = (V("PelneNorRig")).ToString
                        Loop
                        consulbeq.Close()
                    End Using
                End Using
                Using consulbetRig As SQLiteConnection = GetConinfo()
                    ' When PelneNorRig is "Y", the stored row is switched to OmniRig "Y" and PelneNorRig
                    ' "N". Because the change is saved, later starts read "N" and skip this block.
                    If PelneNorRigC = "Y" Then
                        Using cmdtRig As New SQLiteCommand(String.Format("UPDATE info{0} SET OmniRig=@OmniRig,PelneNorRig=@PelneNorRig WHERE id=@id ", strcallbk), consulbetRig)
                            If consulbetRig.State <> ConnectionState.Open Then
                                consulbetRig.Open()
                            End If


                            cmdtRig.Parameters.AddWithValue("@PelneNorRig", "N")

                            cmdtRig.Parameters.AddWithValue("@OmniRig", "Y")


                            cmdtRig.Parameters.AddWithValue("@id", Getid)


                            cmdtRig.ExecuteNonQuery()
                            consulbetRig.Close()

                        End Using

                    End If
                End Using
                ' An empty LogTool means the row's tool columns were never filled. All six tools
                ' are then turned on and that choice is saved, so the next start finds a value.
                Using consulbet As SQLiteConnection = GetConinfo()
                    If LogTool = String.Empty Then
                        MyQSOTool = True
                        WorkInfoTool = True
                        LogTool = True
                        TelentTool = True
                        WorldMapTool = True
                        DXClusterTool = True
                        Using cmdt As New SQLiteCommand(String.Format("UPDATE info{0} SET DXClusterTool=@DXClusterTool,WorldMapTool=@WorldMapTool,TelentTool=@TelentTool,LogTool=@LogTool,WorkInfoTool=@WorkInfoTool,MyQSOTool=@MyQSOTool WHERE id=@id ", strcallbk), consulbet)
                            If consulbet.State <> ConnectionState.Open Then
                                consulbet.Open()
                            End If
                            cmdt.Parameters.AddWithValue("@WorldMapTool", WorldMapTool)
                            cmdt.Parameters.AddWithValue("@TelentTool", TelentTool)
                            cmdt.Parameters.AddWithValue("@LogTool", LogTool)
                            cmdt.Parameters.AddWithValue("@WorkInfoTool", WorkInfoTool)
                            cmdt.Parameters.AddWithValue("@MyQSOTool", MyQSOTool)
                            cmdt.Parameters.AddWithValue("@DXClusterTool", DXClusterTool)
                            cmdt.Parameters.AddWithValue("@id", Getid)
                            cmdt.ExecuteNonQuery()
                            consulbet.Close()
                        End Using
                    End If
                End Using
            End If

            ' Each tool is either opened as an MDI child at the position and size read from the
            ' info row, with its menu item checked, or closed and unchecked.
            If LogTool = True Then
                LogToolStripMenuItem.Checked = True
                Formwork.MdiParent = Me
                Formwork.Show()
                Formwork.Location = New Point(FormworkXq, FormworkYq)
                Formwork.Size = New System.Drawing.Size(FormworkSizeWidthq, FormworkSizeHeightq)
            Else
                LogToolStripMenuItem.Checked = False
                Formwork.Close()
            End If
            If WorkInfoTool = True Then
                WorkInfoToolStripMenuItem.Checked = True
                WORKinfo.MdiParent = Me
                WORKinfo.Show()
                WORKinfo.Location = New Point(WORKinfoXq, WORKinfoYq)
                WORKinfo.Size = New System.Drawing.Size(WORKinfoSizeWidthq, WORKinfoSizeHeightq)
            Else
                WorkInfoToolStripMenuItem.Checked = False
                WORKinfo.Close()

            End If
            If MyQSOTool = True Then
                MyQSOToolStripMenuItem.Checked = True
                WORKQSO.MdiParent = Me
                WORKQSO.Show()
                WORKQSO.Location = New Point(WORKQSOXq, WORKQSOYq)
                WORKQSO.Size = New System.Drawing.Size(workqsoSizeWidthq, workqsoSizeHeightq)
            Else
                MyQSOToolStripMenuItem.Checked = False
                WORKQSO.Close()
            End If
            ' The DX cluster tool covers two forms, FormDXclust and FormDXclustbk, which are shown
            ' and placed together, each with its own saved position and size.
            If DXClusterTool = True Then
                DXClusterToolStripMenuItem.Checked = True
                FormDXclustbk.Show()
                FormDXclust.Show()
                FormDXclustbk.MdiParent = Me
                FormDXclust.MdiParent = Me
                FormDXclust.Location = New Point(FormDXclustXq, FormDXclustYq)
                FormDXclust.Size = New System.Drawing.Size(FormDXclustSizeWidthq, FormDXclustSizeHeightq)
                FormDXclustbk.Location = New Point(FormDXclusterXq, FormDXclusterYq)
                FormDXclustbk.Size = New System.Drawing.Size(FormDXclusterSizeWidthq, FormDXclusterSizeHeightq)
            Else
                DXClusterToolStripMenuItem.Checked = False
                FormDXclust.Close()
                FormDXclustbk.Close()
            End If
            If WorldMapTool = True Then
                WorldMapToolStripMenuItem.Checked = True
                Formmap.Show()
                Formmap.MdiParent = Me
                Formmap.Location = New Point(FormmapXq, FormmapYq)
                Formmap.Size = New System.Drawing.Size(FormmapSizeWidthq, FormmapSizeHeightq)
            Else
                WorldMapToolStripMenuItem.Checked = False
                Formmap.Close()
            End If


            ' A saved cluster grid font size goes into sz. With none stored, both normal and
            ' alternating rows fall back to 9 point bold.
            If My.Settings.clsterFontZ <> String.Empty Then sz = My.Settings.clsterFontZ
            If My.Settings.clsterFontZ = String.Empty Then
                FormDXclust.DataGridView1.AlternatingRowsDefaultCellStyle.Font = New Font("Microsoft Sans Serif", 9, FontStyle.Bold)
                FormDXclust.DataGridView1.RowsDefaultCellStyle.Font = New Font("Microsoft Sans Serif", 9, FontStyle.Bold)
            Else
                FormDXclust.DataGridView1.AlternatingRowsDefaultCellStyle.Font = New Font("Microsoft Sans Serif", sz, FontStyle.Bold)
                FormDXclust.DataGridView1.RowsDefaultCellStyle.Font = New Font("Microsoft Sans Serif", sz, FontStyle.Bold)
            End If


            ' Same rule for the QSO grid, using szz and the wqsoFontZ setting.
            If My.Settings.wqsoFontZ <> String.Empty Then szz = My.Settings.wqsoFontZ
            If My.Settings.wqsoFontZ = String.Empty Then
                WORKQSO.DataGridView1.AlternatingRowsDefaultCellStyle.Font = New Font("Microsoft Sans Serif", 9, FontStyle.Bold)
                WORKQSO.DataGridView1.RowsDefaultCellStyle.Font = New Font("Microsoft Sans Serif", 9, FontStyle.Bold)
            Else
                WORKQSO.DataGridView1.AlternatingRowsDefaultCellStyle.Font = New Font("Microsoft Sans Serif", szz, FontStyle.Bold)
                WORKQSO.DataGridView1.RowsDefaultCellStyle.Font = New Font("Microsoft Sans Serif", szz, FontStyle.Bold)
            End If
            ' C:\bklogdata is created on each start if it is missing.
            subdir = "C:\bklogdata"
            If Not System.IO.Directory.Exists(subdir) Then System.IO.Directory.CreateDirectory(subdir)



            ' The settings info.s3db file is deleted on every start, whether or not a backup
            ' follows.
            Dim dbPathBKq As String = "C:\BKHAMLOG\settings\info.s3db"

            If File.Exists(dbPathBKq) Then
                File.Delete(dbPathBKq)
            End If

            ' The yyyy/MM/dd form with a fixed culture keeps year, month and day zero-padded in
            ' that order. The ordinal string comparison below therefore orders dates correctly;
            ' for example, month 09 sorts before month 10.
            Dim sdaydb As String = DateTime.Now.ToString("yyyy/MM/dd", CultureInfo.GetCultureInfo("en-US"))
            ' A backup runs when a stored due date df is set and today is on or after it. A start
            ' on a later day still runs the missed backup.
            If df <> String.Empty AndAlso String.CompareOrdinal(df, sdaydb) <= 0 Then
                ' Backup target is tf\BKHAMLOG\Backupdate. When the call's log database exists,
                ' the whole C:\BKHAMLOG tree is copied there.
                Dim BCfolder As String = $"{tf}\BKHAMLOG\{Backupdate}"
                If Not System.IO.Directory.Exists(BCfolder) Then
                    System.IO.Directory.CreateDirectory(BCfolder)
                End If
                If My.Computer.FileSystem.FileExists($"C:\BKHAMLOG\DB{strcallbk}.s3db") Then
                    My.Computer.FileSystem.CopyDirectory(String.Format("C:\BKHAMLOG", strcallbk), String.Format("{0}\BKHAMLOG\" & Backupdate, tf, strcallbk))
                End If
                ' Next due date: Day sets tomorrow, Week sets today plus seven days, and Never
                ' clears df, so later starts skip the backup. Any other dt leaves both df and dt
                ' empty in the saved row, which also stops future backups.
                Dim dateE As DateTime = DateAdd(DateInterval.Day, 1, DateTime.Today)
                Dim dateEw As DateTime = DateAdd(DateInterval.Day, 7, DateTime.Today)
                Dim sdaydbbk As String = dateE.ToString("yyyy/MM/dd", CultureInfo.GetCultureInfo("en-US"))
                Dim sdaydbbkw As String = dateEw.ToString("yyyy/MM/dd", CultureInfo.GetCultureInfo("en-US"))
                Dim dt1 As String = String.Empty
                Dim Df1 As String = String.Empty
                If dt = "Day" Then
                    Df1 = sdaydbbk
                    dt1 = "Day"
                ElseIf dt = "Week" Then
                    Df1 = sdaydbbkw
                    dt1 = "Week"
                ElseIf dt = "Never" Then
                    Df1 = String.Empty
                    dt1 = "Never"

                End If
                ' Writes the new due date and interval back to the info row for Getid.
                Using consulbet As SQLiteConnection = GetConinfo()
                    Using cmdt As New SQLiteCommand(String.Format("UPDATE info{0} SET df=@df, dt=@dt WHERE id=@id ", strcallbk), consulbet)
                        If consulbet.State <> ConnectionState.Open Then
                            consulbet.Open()
                        End If
                        cmdt.Parameters.AddWithValue("@df", Df1)
                        cmdt.Parameters.AddWithValue("@dt", dt1)
                        cmdt.Parameters.AddWithValue("@id", Getid)
                        cmdt.ExecuteNonQuery()
                        consulbet.Close()
                    End Using
                End Using
            End If
            ' UpdaterN keeps the value from the last row read from autoUpdater and is shown in the
            ' title label.
            Using consulLogData As SQLiteConnection = GetConLogData()
                Dim cmddata As New SQLiteCommand("SELECT * FROM autoUpdater", consulLogData)
                If consulLogData.State <> ConnectionState.Open Then
                    consulLogData.Open()
                End If
                Dim R As SQLiteDataReader
                R = cmddata.ExecuteReader
                While R.Read
                    UpdaterN = (R("UpdaterN")).ToString

                End While
            End Using
            ' Underscores in the call string are shown as slashes, so X_Y appears as X/Y.
            Dim str1 As String = Regex.Replace(strcallbk, "_", "/")
            Label1.Text = String.Format("PELNENOR " & UpdaterN & " ---- {0} --- Stay Home Stay Safe", str1)

            Bklogupdat()
            Formwork.calls.Select()
            BKSplash.Close()
            ' With an internet connection the cluster connects at once by clicking its connect
            ' button. Without one, the cluster's connect, send, Button3 and FormDXclust Button1
            ' controls are disabled, and only the error indicator is left visible.
            If CheckInternetConnection() = True Then


                FormDXclustbk.cmdConnect.PerformClick()

            Else
                FormDXclustbk.cmdConnect.Enabled = False

                FormDXclust.Button1.Enabled = False

                FormDXclustbk.cmdSend.Enabled = False
                FormDXclustbk.Button3.Enabled = False
                FormDXclustbk.shpGo.Visible = False
                FormDXclustbk.shpWait.Visible = False
                FormDXclustbk.shpError.Visible = True

            End If

            ' The Form_readtext window opens only when the readtext setting is "Y".
            If My.Settings.readtext = "Y" Then
                Dim Fmx As New Form_readtext
                Fmx.Show()

            End If
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub
    ''' <summary>
    ''' The worker does no work itself. Invoke runs Checkstatuswelcam on the UI thread and blocks
    ''' the worker until it returns, so all form and database access in startup happens on the UI
    ''' thread.
    ''' </summary>
    Private Sub Bg1_DoWork(ByVal sender As Object, ByVal e As System.ComponentModel.DoWorkEventArgs) Handles Bg1.DoWork
        Invoke(New checkstatusDelwelcam(AddressOf Checkstatuswelcam))

    End Sub


    ''' <summary>
    ''' The IsBusy check keeps RunWorkerAsync from being called while Bg1 is still running, which
    ''' would otherwise throw.
    ''' </summary>
    Private Sub BKLogfers_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        Control.CheckForIllegalCrossThreadCalls = False ' allow anysub to show date if property not true
        If Bg1.IsBusy <> True Then


            ' Start the asynchronous operation.
            Bg1.RunWorkerAsync()
        End If


    End Sub


    ''' <summary>
    ''' Closes every MDI child, unchecks all tool menu items and saves all six flags as False. The
    ''' flag update sits inside the loop and runs once per child, so with no child forms open
    ''' nothing is unchecked or saved.
    ''' </summary>
    Private Sub CloseAllToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CloseAllToolStripMenuItem.Click
        Try
            For Each ChildForm As Form In Me.MdiChildren
                ChildForm.Close()
                DXClusterToolStripMenuItem.Checked = False
                WorldMapToolStripMenuItem.Checked = False
                LogToolStripMenuItem.Checked = False
                MyQSOToolStripMenuItem.Checked = False
                WorkInfoToolStripMenuItem.Checked = False
                MyQSOTool = False
                WorkInfoTool = False
                LogTool = False
                TelentTool = False
                WorldMapTool = False
                DXClusterTool = False
                Using consulbet As SQLiteConnection = GetConinfo()
                    Using cmdt As New SQLiteCommand(String.Format("UPDATE info{0} SET DXClusterTool=@DXClusterTool,WorldMapTool=@WorldMapTool,TelentTool=@TelentTool,LogTool=@LogTool,WorkInfoTool=@WorkInfoTool,MyQSOTool=@MyQSOTool WHERE id=@id ", strcallbk), consulbet)
                        If consulbet.State <> ConnectionState.Open Then
                            consulbet.Open()
                        End If
                        cmdt.Parameters.AddWithValue("@WorldMapTool", WorldMapTool)
                        cmdt.Parameters.AddWithValue("@TelentTool", TelentTool)
                        cmdt.Parameters.AddWithValue("@LogTool", LogTool)
                        cmdt.Parameters.AddWithValue("@WorkInfoTool", WorkInfoTool)
                        cmdt.Parameters.AddWithValue("@MyQSOTool", MyQSOTool)
                        cmdt.Parameters.AddWithValue("@DXClusterTool", DXClusterTool)
                        cmdt.Parameters.AddWithValue("@id", Getid)
                        cmdt.ExecuteNonQuery()
                        consulbet.Close()
                    End Using
                End Using
            Next ChildForm
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try

    End Sub
    ''' <summary>
    ''' Acts on the menu item's Checked state as it stands when the handler runs: checked opens the
    ''' info tool at its saved place, unchecked closes it. Only the WorkInfoTool column is saved, so
    ''' the other flags in the row keep their stored values.
    ''' </summary>
    Private Sub WorkInfoToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles WorkInfoToolStripMenuItem.Click
        Try
            If WorkInfoToolStripMenuItem.Checked = True Then
                WorkInfoTool = True
                WORKinfo.MdiParent = Me
                WORKinfo.Show()
                WORKinfo.Location = New Point(WORKinfoXq, WORKinfoYq)
                WORKinfo.Size = New System.Drawing.Size(WORKinfoSizeWidthq, WORKinfoSizeHeightq)
            ElseIf WorkInfoToolStripMenuItem.Checked = False Then
                WorkInfoTool = False
                WORKinfo.Close()
            End If

            Using consulbet As SQLiteConnection = GetConinfo()
                Using cmdt As New SQLiteCommand(String.Format("UPDATE info{0} SET WorkInfoTool=@WorkInfoTool WHERE id=@id ", strcallbk), consulbet)
                    If consulbet.State <> ConnectionState.Open Then
                        consulbet.Open()
                    End If
                    cmdt.Parameters.AddWithValue("@WorkInfoTool", WorkInfoTool)
                    cmdt.Parameters.AddWithValue("@id", Getid)
                    cmdt.ExecuteNonQuery()
                    consulbet.Close()
                End Using
            End Using
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try

    End Sub


    ''' <summary>
    ''' Starts PelneNor.exe under Program Files\PELNENOR\PELNENOR, then stores CheckautoS as "N". If the
    ''' start throws, the setting is left unchanged.
    ''' </summary>
    Private Sub InstallOtherLogToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles InstallOtherLogToolStripMenuItem.Click
        Try

            ' The path is built from the Program Files folder of the running machine rather than a
            ' fixed drive letter.
            Dim webAddress As String = Environment.GetFolderPath(Environment.SpecialFolder.ProgramFiles) & "\PELNENOR\PELNENOR\PelneNor.exe"
            Process.Start(webAddress)
            My.Settings.CheckautoS = "N"
            My.Settings.Save()

        Catch ex As Exception
            MsgBox(ex.Message)
        End Try

    End Sub

    ''' <summary>
    ''' Exit command. It stops early while a WSJT-X or JTDX FT8 QSO form is open, and does nothing
    ''' more if the user answers No.
    ''' </summary>
    Private Sub ToolStripMenuItem1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripMenuItem1.Click
        Try
            ' OfType over Application.OpenForms finds any open instance of each FT8 form, not only
            ' a default one.
            If Application.OpenForms().OfType(Of FormWSJTcall).Any Then
                MessageBox.Show("Please Close the WSJT-X QSO FT8 MODE before")
                Exit Sub

            End If
            If Application.OpenForms.OfType(Of FormJTDXcall).Any Then
                MessageBox.Show("Please Close the JTDX QSO FT8 MODE before")
                Exit Sub

            End If
            ' The tray icon is disposed only after the exit is confirmed.
            Dim Q As String
            Q = MsgBox("Are you sure you want to exit?", MsgBoxStyle.Question + MsgBoxStyle.YesNo, "Thanking You")
            If Q = vbYes Then
                MyAppNotifyIcon.Dispose()
                ' Runs the cluster form's Button3 handler as part of the exit sequence, before the
                ' login and chooser forms are closed.
                FormDXclustbk.Button3.PerformClick()
                Login.Close()
                BKChoose.Close()
                ' Me.Close() runs BKLogfers_FormClosing, which kills the process, so the cleanup
                ' comes first.
                If File.Exists("C:\BKHAMLOG\form.jpg") Then
                    File.Delete("C:\BKHAMLOG\form.jpg")
                End If
                Me.Close()

                ' Kill ends the process as soon as Close returns, whatever forms or threads are
                ' still alive.
                Dim currentProcess As Process = Process.GetCurrentProcess()
                currentProcess.Kill()
            End If

        Catch ex As Exception
            MsgBox(ex.Message)
        End Try

    End Sub



End Class
