' Lets the operator pick the operating mode (RTTY, CW, or a PSK speed from a pop-up menu) and
' switches the program to it. Each choice unchecks the other boxes, saves the mode name to
' My.Settings.BKChoose, sets the log forms' reports to 599, and shows the matching window as an
' MDI child of BKLogfers while closing the rest. BKChoose_Load must run first, because it fills
' the three fields from a per-callsign SQLite file. The RTTY and PSK paths branch on those fields
' and open no window while the fields are still Nothing.
Imports System.Data.SQLite
Imports System.IO
Public Class BKChoose
    ''' <summary>
    ''' Filled by BKChoose_Load. When it is "Y", RTTY opens Formrtty, and this check wins over
    ''' CheckmmvariX when both are "Y".
    ''' </summary>
    Dim CheckmmttyX As String
    ''' <summary>
    ''' Filled by BKChoose_Load. When it is "Y", RTTY opens BKPSKRTTY, but it is consulted only when
    ''' CheckmmttyX is not "Y".
    ''' </summary>
    Dim CheckmmvariX As String
    ''' <summary>
    ''' Filled by BKChoose_Load. The PSK menu items act only on exactly "yes" (contest log form) or
    ''' "no" (standard log form), so any other text, or Nothing, makes them do nothing.
    ''' </summary>
    Dim dxcontestx As String

    Private Sub ChkRTTY_CheckedChanged(sender As Object, e As EventArgs) Handles chkRTTY.CheckedChanged
        Try
            If chkRTTY.Checked = True Then
                ' Unchecking chkPSK raises its CheckedChanged, which shows the PSK menu only on
                ' check.
                chkPSK.Checked = False
                chkCW.Checked = False
                My.Settings.BKChoose = "RTTY"
                My.Settings.Save()

                ' Both log forms get the 599 report whichever RTTY program opens below.
                FormworkDXcontest.rst_sent.Text = "599"
                FormworkDXcontest.rst_rcvd.Text = "599"
                Formwork.rst_sent.Text = "599"
                Formwork.rst_rcvd.Text = "599"

                ' If neither flag is "Y", the mode is still saved but no RTTY window opens, and
                ' the other windows stay as they were.
                If CheckmmttyX = "Y" Then
                    Formrtty.MdiParent = BKLogfers
                    Formrtty.Show()
                    BKPSKRTTY.Close()
                    BKCWSEND.Close()
                ElseIf CheckmmvariX = "Y" Then
                    BKPSKRTTY.MdiParent = BKLogfers
                    BKPSKRTTY.Show()
                    ' Only an open Formrtty is closed: Mono cannot make its MMTTY (AxHost) controls.
                    My.Forms.m_Formrtty?.Close()
                    BKCWSEND.Close()
                End If
            End If
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try

    End Sub

    Private Sub ChkPSK_CheckedChanged(sender As Object, e As EventArgs) Handles chkPSK.CheckedChanged
        Try
            ' Checking the box only offers the speed menu at the box's top-left corner, because
            ' the menu item handlers apply and save the mode. Closing the menu without a pick
            ' leaves the other boxes, the settings and the windows unchanged.
            If chkPSK.Checked = True Then ContextMenuStrip1.Show(chkPSK, 0, 0)
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try

    End Sub

    Private Sub ChkCW_CheckedChanged(sender As Object, e As EventArgs) Handles chkCW.CheckedChanged
        Try
            If chkCW.Checked = True Then
                chkRTTY.Checked = False
                chkPSK.Checked = False
                My.Settings.BKChoose = "CW"
                ' Text is set twice, so ComboBox1 passes through "CW" before settling on "CW_U",
                ' and any TextChanged handler sees both values.
                Formwork.ComboBox1.Text = "CW"
                Formwork.ComboBox1.Text = "CW_U"
                FormworkDXcontest.ComboBox1.Text = "CW"
                FormworkDXcontest.ComboBox1.Text = "CW_U"
                FormworkDXcontest.rst_sent.Text = "599"
                FormworkDXcontest.rst_rcvd.Text = "599"
                Formwork.rst_sent.Text = "599"
                Formwork.rst_rcvd.Text = "599"
                My.Settings.Save()
                ' CW does not consult the SQLite flags: BKCWSEND always opens and both RTTY
                ' windows close.
                BKCWSEND.MdiParent = BKLogfers
                BKCWSEND.Show()
                BKPSKRTTY.Close()
                My.Forms.m_Formrtty?.Close()
            End If
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try

    End Sub
    Private Sub BKChoose_Load(sender As Object, e As EventArgs) Handles Me.Load
        Try
            ' Keeps the chooser above the windows its handlers open.
            TopMost = True
            ' There is one settings database per callsign; for example, callsign X gives
            ' C:\BKHAMLOG\settings\infoX.s3db. A missing file leaves all three fields Nothing.
            Dim filetext = String.Format("C:\BKHAMLOG\settings\info{0}.s3db", strcallbk)
            If File.Exists(filetext) Then
                Dim reader As SQLiteDataReader
                Using connection As New SQLiteConnection(String.Format("Data Source= C:\BKHAMLOG\settings\info{0}.s3db", strcallbk))
                    ' The table is named like the file without its extension, and any embedded
                    ' double quotes are doubled so the name stays one quoted SQLite identifier.
                    Using cmd As New SQLiteCommand(String.Format("SELECT * FROM ""{0}"" ORDER BY id", ("info" & strcallbk).Replace("""", """""")), connection)
                        connection.Open()
                        reader = cmd.ExecuteReader()
                    End Using
                    ' Every row overwrites the fields, so with several rows the one with the
                    ' highest id wins, and an empty table leaves them Nothing.
                    Do While reader.Read
                        CheckmmttyX = (reader("Checkmmtty")).ToString
                        CheckmmvariX = (reader("Checkmmvari")).ToString
                        dxcontestx = (reader("dxcontest")).ToString
                    Loop
                End Using
            End If
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try

    End Sub

    Private Sub PSK31ToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles PSK31ToolStripMenuItem.Click
        Try
            ' Clicks are ignored unless the PSK box is checked.
            If chkPSK.Checked = True Then
                chkRTTY.Checked = False
                chkCW.Checked = False

                If dxcontestx = "yes" Then
                    FormworkDXcontest.ComboBox1.Text = "PSK31"
                    FormworkDXcontest.rst_sent.Text = "599"
                    FormworkDXcontest.rst_rcvd.Text = "599"
                    My.Settings.BKChoose = "PSK31"
                    My.Settings.Save()
                    BKPSKRTTY.MdiParent = BKLogfers
                    BKPSKRTTY.Show()
                    My.Forms.m_Formrtty?.Close()
                    BKCWSEND.Close()
                ElseIf dxcontestx = "no" Then
                    Formwork.ComboBox1.Text = "PSK31"
                    Formwork.rst_sent.Text = "599"
                    Formwork.rst_rcvd.Text = "599"
                    My.Settings.BKChoose = "PSK31"
                    My.Settings.Save()
                    BKPSKRTTY.MdiParent = BKLogfers
                    BKPSKRTTY.Show()
                    My.Forms.m_Formrtty?.Close()
                    BKCWSEND.Close()
                End If
            End If
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try


    End Sub

    Private Sub PSK125ToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles PSK125ToolStripMenuItem.Click
        Try
            If chkPSK.Checked = True Then
                chkRTTY.Checked = False
                chkCW.Checked = False
                ' This uses the same routing as PSK31: "yes" updates only the contest form, and
                ' "no" updates only Formwork.
                If dxcontestx = "yes" Then
                    FormworkDXcontest.ComboBox1.Text = "PSK125"
                    FormworkDXcontest.rst_sent.Text = "599"
                    FormworkDXcontest.rst_rcvd.Text = "599"
                    My.Settings.BKChoose = "PSK125"
                    My.Settings.Save()
                    BKPSKRTTY.MdiParent = BKLogfers
                    BKPSKRTTY.Show()
                    My.Forms.m_Formrtty?.Close()
                    BKCWSEND.Close()
                ElseIf dxcontestx = "no" Then
                    Formwork.ComboBox1.Text = "PSK125"
                    Formwork.rst_sent.Text = "599"
                    Formwork.rst_rcvd.Text = "599"
                    My.Settings.BKChoose = "PSK125"
                    My.Settings.Save()
                    BKPSKRTTY.MdiParent = BKLogfers
                    BKPSKRTTY.Show()
                    My.Forms.m_Formrtty?.Close()
                    BKCWSEND.Close()
                End If
            End If
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try

    End Sub

    Private Sub PSK63ToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles PSK63ToolStripMenuItem.Click
        Try
            If chkPSK.Checked = True Then
                chkRTTY.Checked = False
                chkCW.Checked = False
                If dxcontestx = "yes" Then
                    FormworkDXcontest.ComboBox1.Text = "PSK63"
                    FormworkDXcontest.rst_sent.Text = "599"
                    FormworkDXcontest.rst_rcvd.Text = "599"
                    My.Settings.BKChoose = "PSK63"
                    My.Settings.Save()
                    BKPSKRTTY.MdiParent = BKLogfers
                    BKPSKRTTY.Show()
                    My.Forms.m_Formrtty?.Close()
                    BKCWSEND.Close()
                ElseIf dxcontestx = "no" Then
                    FormworkDXcontest.ComboBox1.Text = "PSK63"
                    FormworkDXcontest.rst_sent.Text = "599"
                    FormworkDXcontest.rst_rcvd.Text = "599"
                    Formwork.ComboBox1.Text = "PSK63"
                    Formwork.rst_sent.Text = "599"
                    Formwork.rst_rcvd.Text = "599"
                    My.Settings.BKChoose = "PSK63"
                    My.Settings.Save()
                    BKPSKRTTY.MdiParent = BKLogfers
                    BKPSKRTTY.Show()
                    My.Forms.m_Formrtty?.Close()
                    BKCWSEND.Close()
                End If
            End If
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub
End Class
