' Lets the user pick a saved contest from the DBSetting table of a per-callsign contest database
' and continue it. On load, the contest names are bound into ListBox1. Clicking connect does the
' following: it records the choice in an ini file and sets dxcontest to yes in the info row chosen
' by Getid. It then closes every MDI child of BKLogfers while clearing and saving its tool flags,
' opens the four contest windows under BKLogfers and closes itself. Both handlers build their
' folder path from strcallbk.
Imports System.IO
Imports System.Data.SQLite

Public Class FormDXcontestsDXContinue

    ''' <summary>
    ''' Built once when the form is constructed, so it points at the database for whatever strcallbk
    ''' held then. Only the Load handler uses it, through a data adapter that opens and closes it as
    ''' needed.
    ''' </summary>
    Private ReadOnly connection As New SQLiteConnection(String.Format("Data Source= C:\BKHAMLOG\contest\{0}\DBDXContest.s3db", strcallbk))
    Private Sub CmdConnect_Click(sender As Object, e As EventArgs) Handles cmdConnect.Click

        ' A failing statement stops the remaining steps and shows the error, so the contest
        ' windows are not opened.
        On Error GoTo SaveFailed

        If ListBox1.SelectedValue = String.Empty Then
            MsgBox(" Error  " + vbNewLine + vbNewLine + " There are no Contests Available ")
            Me.Close()
            Exit Sub
        End If

        Call AddToINI("FunctionKeyText", "FunctionKeyText1", ListBox1.SelectedValue, String.Format("C:\BKHAMLOG\contest\{0}\Do_Not_Use_Or_Erase.ini", strcallbk))


        Dim connbk As SQLiteConnection = GetConinfo()
        ' Marks the chosen row as being in DX contest mode. The same Getid value identifies the
        ' row again in the loop below.
        Dim commbk As New SQLiteCommand(String.Format("UPDATE info{0} SET dxcontest=@dxcontest WHERE id=@id ", strcallbk), connbk)

        If connbk.State <> ConnectionState.Open Then
            connbk.Open()
        End If
        commbk.Parameters.AddWithValue("@dxcontest", "yes")
        commbk.Parameters.AddWithValue("@id", Getid)
        commbk.ExecuteNonQuery()


        Dim f As Form
        ' The tool flags are reset and saved once per child window, so with no open children
        ' nothing is written. Each pass repeats the same update with the same all-False values.
        For Each f In BKLogfers.MdiChildren

            f.Close()

            BKLogfers.DXClusterToolStripMenuItem.Checked = False
            BKLogfers.WorldMapToolStripMenuItem.Checked = False
            BKLogfers.LogToolStripMenuItem.Checked = False
            BKLogfers.MyQSOToolStripMenuItem.Checked = False
            BKLogfers.WorkInfoToolStripMenuItem.Checked = False
            BKLogfers.MyQSOTool = False
            BKLogfers.WorkInfoTool = False
            BKLogfers.LogTool = False
            BKLogfers.TelentTool = False
            BKLogfers.WorldMapTool = False
            BKLogfers.DXClusterTool = False
            Using commbk1 As New SQLiteCommand(String.Format("UPDATE info{0} SET DXClusterTool=@DXClusterTool,WorldMapTool=@WorldMapTool,TelentTool=@TelentTool,LogTool=@LogTool,WorkInfoTool=@WorkInfoTool,MyQSOTool=@MyQSOTool WHERE id=@id ", strcallbk), connbk)
                ' The previous pass closes connbk at its end, so it must be reopened for every
                ' window after the first.
                If connbk.State <> ConnectionState.Open Then
                    connbk.Open()
                End If

                commbk1.Parameters.AddWithValue("@WorldMapTool", BKLogfers.WorldMapTool)
                commbk1.Parameters.AddWithValue("@TelentTool", BKLogfers.TelentTool)
                commbk1.Parameters.AddWithValue("@LogTool", BKLogfers.LogTool)
                commbk1.Parameters.AddWithValue("@WorkInfoTool", BKLogfers.WorkInfoTool)
                commbk1.Parameters.AddWithValue("@MyQSOTool", BKLogfers.MyQSOTool)
                commbk1.Parameters.AddWithValue("@DXClusterTool", BKLogfers.DXClusterTool)
                commbk1.Parameters.AddWithValue("@id", Getid)
                commbk1.ExecuteNonQuery()
                connbk.Close()
            End Using
        Next
        ' The contest windows attach to BKLogfers only after the loop has closed the old children.
        FormDXCONTESTQSOinfo.MdiParent = BKLogfers
        FormDXCONTESTQSOinfo.Show()


        FormworkDXcontest.MdiParent = BKLogfers
        FormworkDXcontest.Show()

        FormDXcontestinfodxclaster.MdiParent = BKLogfers
        FormDXcontestinfodxclaster.Show()

        FormDXcontestsQSOLAST.Show()
        FormDXcontestsQSOLAST.MdiParent = BKLogfers

        Close()
        Exit Sub

SaveFailed:
        MsgBox(" Error  " + vbNewLine + vbNewLine + Err.Description)

    End Sub

    Private Sub FormDXcontestsDXContinue_Load(sender As Object, e As EventArgs) Handles MyBase.Load

        Dim strFile As String
        strFile = String.Format("C:\BKHAMLOG\contest\{0}\DBDXContest.s3db", strcallbk)

        ' When the database file is absent, the list stays unbound and nothing is queried.
        If File.Exists(strFile) Then
            If ListBox1.Items.Count > 0 Then
                cmdConnect.Enabled = False
            Else
                cmdConnect.Enabled = True
            End If

            Dim command = New SQLiteCommand("select * from DBSetting")

            command.Connection = connection
            Dim adapter = New SQLiteDataAdapter(command)
            Dim data = New DataTable
            adapter.Fill(data)

            ' Display and value are both the contestnyear column, so SelectedValue is the text the
            ' user sees, and it is what the connect handler writes to the ini file.
            ListBox1.DataSource = data
            ListBox1.DisplayMember = "contestnyear"
            ListBox1.ValueMember = "contestnyear"


        Else

        End If

    End Sub

    Private Sub ListBox1_SelectedIndexChanged(sender As Object, e As EventArgs) Handles ListBox1.SelectedIndexChanged

    End Sub
End Class
