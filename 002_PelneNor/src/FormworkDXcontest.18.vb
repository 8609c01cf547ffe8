' Handles the DX-contest work form: on close it puts the program back in its normal layout, and
' while open it looks up the typed callsign online and runs a background exchange task when Enter
' is pressed. Closing follows a fixed order: it closes the contest companion windows, saves this
' form's bounds, calls StopOmniRig, turns every standard tool flag and menu check back on,
' re-shows the regular MDI child windows at positions held on BKLogfers, and finally writes the
' restored state to SQLite.
Imports System.IO.Ports
Imports System.ComponentModel
Imports System.Data.SQLite
Imports System.Management
Partial Public Class FormworkDXcontest
    Inherits System.Windows.Forms.Form

    Private Sub FormworkDXcontest_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        ' Any failing step, such as a companion form or connection that is not open, is skipped
        ' silently, so the steps after it still run.
        On Error Resume Next
        FormDXcontestinfodxclaster.Winsock2.Close()
        FormDXCONTESTQSOinfo.Close()
        FormDXcontestsQSOLAST.Close()

        FormDXcontestinfodxclaster.Close()
        FormDXCONTESTactivity.Close()
        FormDXCONTESTcqz.Close()
        FormDXcontestsSTAYHOME.Close()

        ' PerformClick runs the button's Click handler just as a user click would.
        FormDXclustbk.cmdConnect.PerformClick()

        ' Location and size are saved before the form goes away, so the next opening can restore
        ' them.
        My.Settings.FormworkDXcontestX = Me.Location.X
        My.Settings.FormworkDXcontestY = Me.Location.Y
        My.Settings.FormworkDXcontestWidth = Me.Size.Width
        My.Settings.FormworkDXcontestHeight = Me.Size.Height
        My.Settings.Save()
        StopOmniRig()

        BKLogfers.DXClusterToolStripMenuItem.Checked = True
        BKLogfers.WorldMapToolStripMenuItem.Checked = True
        BKLogfers.LogToolStripMenuItem.Checked = True
        BKLogfers.MyQSOToolStripMenuItem.Checked = True
        BKLogfers.WorkInfoToolStripMenuItem.Checked = True
        BKLogfers.MyQSOTool = True
        BKLogfers.WorkInfoTool = True
        BKLogfers.LogTool = True
        BKLogfers.TelentTool = True
        BKLogfers.WorldMapTool = True
        BKLogfers.DXClusterTool = True

        ' MdiParent is set before Show so each window opens inside BKLogfers. Location and Size
        ' are applied after Show, from coordinates stored on BKLogfers.
        WORKQSO.MdiParent = BKLogfers
        WORKQSO.Show()
        WORKQSO.Location = New Point(BKLogfers.WORKQSOXq, BKLogfers.WORKQSOYq)
        WORKQSO.Size = New System.Drawing.Size(BKLogfers.workqsoSizeWidthq, BKLogfers.workqsoSizeHeightq)
        Formwork.MdiParent = BKLogfers
        Formwork.Show()
        Formwork.Location = New Point(BKLogfers.FormworkXq, BKLogfers.FormworkYq)
        Formwork.Size = New System.Drawing.Size(BKLogfers.FormworkSizeWidthq, BKLogfers.FormworkSizeHeightq)
        Formmap.MdiParent = BKLogfers
        Formmap.Show()
        Formmap.Location = New Point(BKLogfers.FormmapXq, BKLogfers.FormmapYq)
        Formmap.Size = New System.Drawing.Size(BKLogfers.FormmapSizeWidthq, BKLogfers.FormmapSizeHeightq)
        FormDXclust.MdiParent = BKLogfers
        FormDXclustbk.MdiParent = BKLogfers
        FormDXclust.Show()
        FormDXclustbk.Show()
        FormDXclust.Location = New Point(BKLogfers.FormDXclustXq, BKLogfers.FormDXclustYq)
        FormDXclust.Size = New System.Drawing.Size(BKLogfers.FormDXclustSizeWidthq, BKLogfers.FormDXclustSizeHeightq)
        FormDXclustbk.Location = New Point(BKLogfers.FormDXclusterXq, BKLogfers.FormDXclusterYq)
        FormDXclustbk.Size = New System.Drawing.Size(BKLogfers.FormDXclusterSizeWidthq, BKLogfers.FormDXclusterSizeHeightq)
        WORKinfo.MdiParent = BKLogfers
        WORKinfo.Show()
        WORKinfo.Location = New Point(BKLogfers.WORKinfoXq, BKLogfers.WORKinfoYq)
        WORKinfo.Size = New System.Drawing.Size(BKLogfers.WORKinfoSizeWidthq, BKLogfers.WORKinfoSizeHeightq)


        Using connection = GetConinfo()


            ' The table name is built from strcallbk, so the update targets the info table for the
            ' current callsign. All values are passed as parameters.
            Dim command As New SQLiteCommand(String.Format("UPDATE info{0} SET dxcontest=@dxcontest, DXClusterTool=@DXClusterTool,WorldMapTool=@WorldMapTool,TelentTool=@TelentTool,LogTool=@LogTool,WorkInfoTool=@WorkInfoTool,MyQSOTool=@MyQSOTool WHERE id=@id ", strcallbk), connection)
            ' The connection is opened only when it is not already open, because opening an open
            ' connection throws.
            If Not connection.State = ConnectionState.Open Then

                connection.Open()
            End If
            ' "no" clears the contest flag, and the tool columns receive the True values set
            ' above.
            command.Parameters.AddWithValue("@dxcontest", "no")
            command.Parameters.AddWithValue("@WorldMapTool", BKLogfers.WorldMapTool)
            command.Parameters.AddWithValue("@TelentTool", BKLogfers.TelentTool)
            command.Parameters.AddWithValue("@LogTool", BKLogfers.LogTool)
            command.Parameters.AddWithValue("@WorkInfoTool", BKLogfers.WorkInfoTool)
            command.Parameters.AddWithValue("@MyQSOTool", BKLogfers.MyQSOTool)
            command.Parameters.AddWithValue("@DXClusterTool", BKLogfers.DXClusterTool)
            command.Parameters.AddWithValue("@id", Getid)
            command.ExecuteNonQuery()
            connection.Close()
        End Using

    End Sub
    Private Sub Qrz_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles qrz.Click

        ' The lookup runs only when CheckInternetConnection reports a connection. Otherwise a
        ' message box is shown and nothing is opened.
        If CheckInternetConnection() = True Then
            Dim targetURL As String
            ' The callsign text is appended to the qrz.com database path and opened through the
            ' shell in the default browser.
            targetURL = String.Format("http://www.qrz.com/db/{0}", callss.Text)
            Process.Start(targetURL)
        Else
            MsgBox("Computer is not connected to the internet !!!")

            Exit Sub
        End If

    End Sub

    Private Sub FormworkDXcontest_HandleCreated(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.HandleCreated
        ' This runs once the window handle exists, and hands the form itself to R.
        R.Container = Me
    End Sub

    Private Sub FormworkDXcontest_Resize(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Resize
        StartPosition = FormStartPosition.CenterScreen
        ' R.ad is called on every resize.
        R.ad()
    End Sub

    Private Sub Callss_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles callss.KeyDown
        If e.KeyCode = Keys.Enter Then
            ' RunWorkerAsync throws if the worker is still running, so a second Enter during an
            ' exchange is ignored.
            If Not BgExchange_r.IsBusy = True Then

                BgExchange_r.RunWorkerAsync()
            End If

        End If
    End Sub

End Class
