' Runs part of the contest logging window. A background worker hands UI work back through Invoke:
' the last-QSO window shows its list box for eight seconds, then Timer8 switches it back to the
' grid. The frequency box tunes the rig through OmniRig, and Timer9 waits for an internet
' connection before starting callsign lookups. Checkable menu items open or close the companion
' windows as MDI children of BKLogfers.
Imports System.Data.SqlClient
Imports System.Data.OleDb
Imports MySql.Data.MySqlClient
Imports System.Data.SQLite
Imports System.Threading
Imports OmniRig

Partial Public Class FormworkDXcontest
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' The parameterless delegates match methods that are marshalled to the UI thread through
    ''' Invoke, as checkstatusqsomatser is below.
    ''' </summary>
    Public Delegate Sub SetTextCallback(ByVal newString As String)
    Public Delegate Sub ShowRigParamsDelegate()
    Public Delegate Sub ShowRigStatusDelegate()
    Private Delegate Sub checkstatus1()
    Private Delegate Sub checkstatus2()
    Private Delegate Sub checkstatus3()
    Private Delegate Sub checkstatus4()
    Private Delegate Sub checkstatus5()
    Private Delegate Sub checkstatus6()

#Region "Check Staus New"
    Private Delegate Sub checkstatusqsomatser()
    Public Delegate Sub checkstatusDelADD()
    Private Delegate Sub checkstatusDelMakeList()
    Private Delegate Sub checkstatusDelRefreshData()
    Public Delegate Sub checkstatusDelExchange_r()
    Private Delegate Sub checkstatusDelsow()
    Private Delegate Sub checkstatusDelDBL()
    Private Delegate Sub checkstatusDelClearTextbox()
#End Region

    ''' <summary>
    ''' DoWork runs off the UI thread, so the form is touched only through Invoke. Invoke blocks
    ''' until Checkstatusqsomatseradd has finished on the UI thread.
    ''' </summary>
    Private Sub BackgroundWorker2_DoWork(sender As Object, e As System.ComponentModel.DoWorkEventArgs) Handles BackgroundWorker2.DoWork


        Me.Invoke(New checkstatusqsomatser(AddressOf Checkstatusqsomatseradd))
    End Sub
    Private Sub Checkstatusqsomatseradd()

        ' With no callsign entered, nothing is swapped and Timer8 is not started.
        If callss.Text = String.Empty Then Exit Sub
        FormDXcontestsQSOLAST.ListBox3.Visible = True
        FormDXcontestsQSOLAST.DataGridView1.Visible = False
        ' Timer8_Tick reverses this swap, so the list box stays visible for about eight seconds.
        Timer8.Interval = 8000
        Timer8.Start()


    End Sub
    ''' <summary>
    ''' Stopping on the first tick makes Timer8 a one-shot that restores the grid view.
    ''' </summary>
    Private Sub Timer8_Tick(sender As System.Object, e As System.EventArgs) Handles Timer8.Tick
        FormDXcontestsQSOLAST.ListBox3.Visible = False
        FormDXcontestsQSOLAST.DataGridView1.Visible = True
        Timer8.Stop()

    End Sub

    Private Sub Frequp_TextChanged(sender As Object, e As EventArgs) Handles frequp.TextChanged
        ' The radio is driven only when OmniRigC is "Y"; Rig is used without further checks.
        ' While the user is typing in the field (Modified) nothing is sent. Frequp_Leave sends
        ' the typed value when the field is left; a text set from elsewhere goes at once.
        If OmniRigC = "Y" AndAlso Not frequp.Modified Then
            Dim freq As Integer

            ' Rounds down to a whole thousand, e.g. "14025678" gives 14025000. Empty or
            ' non-numeric text is ignored, and CInt overflows above Integer.MaxValue.
            Dim freqValue As Double
            If Not Double.TryParse(frequp.Text, freqValue) Then Exit Sub
            ' Example: typed text "7050500" gives 7050.5, Int gives 7050, and the radio is set to
            ' 7050000.
            freq = CInt(Int(freqValue / 1000) * 1000)

            Rig.SetSimplexMode(freq)
        End If
    End Sub
    ''' <summary>
    ''' Modified is cleared before the call so the guard in Frequp_TextChanged lets the typed value
    ''' through. The value is sent once per edit, and nothing is sent if the field was left
    ''' unchanged.
    ''' </summary>
    Private Sub Frequp_Leave(sender As Object, e As EventArgs) Handles frequp.Leave
        If frequp.Modified Then
            frequp.Modified = False
            Frequp_TextChanged(sender, e)
        End If
    End Sub

    ''' <summary>
    ''' The connection check repeats on every tick until it succeeds. The timer is stopped before
    ''' the lookups, so they run only once. Each lookup runs when its own flag is "Y", so several
    ''' services can be queried.
    ''' </summary>
    Private Sub Timer9_Tick(sender As System.Object, e As System.EventArgs) Handles Timer9.Tick
        If CheckInternetConnection() = True Then
            Timer9.Stop()

            If qrzcqcomc = "Y" Then GetqrzcqCallsign()
            If qrzcomdc = "Y" Then GetCallsign()
            If hamqthdc = "Y" Then GethCallsign()

        End If
    End Sub

    ''' <summary>
    ''' Checked is read after the click has taken effect. A checked item shows the window inside
    ''' BKLogfers, and an unchecked one closes it. The menu handlers below follow the same pattern.
    ''' </summary>
    Private Sub LogToolStripMenuItem_Click(sender As System.Object, e As System.EventArgs) Handles LogToolStripMenuItem.Click
        If LogToolStripMenuItem.Checked = True Then
            FormDXCONTESTQSOinfo.MdiParent = BKLogfers
            FormDXCONTESTQSOinfo.Show()
        ElseIf LogToolStripMenuItem.Checked = False Then
            FormDXCONTESTQSOinfo.Close()
        End If
    End Sub
    Private Sub MyQSOToolStripMenuItem_Click(sender As System.Object, e As System.EventArgs) Handles MyQSOToolStripMenuItem.Click
        If MyQSOToolStripMenuItem.Checked = True Then
            FormDXcontestinfodxclaster.MdiParent = BKLogfers
            FormDXcontestinfodxclaster.Show()
        ElseIf MyQSOToolStripMenuItem.Checked = False Then
            FormDXcontestinfodxclaster.Close()
        End If
    End Sub
    Private Sub WorkInfoToolStripMenuItem_Click(sender As System.Object, e As System.EventArgs) Handles WorkInfoToolStripMenuItem.Click
        If WorkInfoToolStripMenuItem.Checked = True Then
            ' Here MdiParent is set after Show, while the two menu items above set it before Show.
            FormDXcontestsQSOLAST.Show()
            FormDXcontestsQSOLAST.MdiParent = BKLogfers
        ElseIf WorkInfoToolStripMenuItem.Checked = False Then
            FormDXcontestsQSOLAST.Close()
        End If
    End Sub
    Private Sub WorldMapToolStripMenuItem_Click(sender As System.Object, e As System.EventArgs) Handles WorldMapToolStripMenuItem.Click
        If WorldMapToolStripMenuItem.Checked = True Then

            FormDXCONTESTcqz.Show()
            FormDXCONTESTcqz.MdiParent = BKLogfers

        ElseIf WorldMapToolStripMenuItem.Checked = False Then
            FormDXCONTESTcqz.Close()
        End If
    End Sub

    Private Sub DXClusterToolStripMenuItem_Click(sender As System.Object, e As System.EventArgs) Handles DXClusterToolStripMenuItem.Click
        If DXClusterToolStripMenuItem.Checked = True Then
            FormDXcontestsmap.Show()
            FormDXcontestsmap.MdiParent = BKLogfers
        ElseIf DXClusterToolStripMenuItem.Checked = False Then
            FormDXcontestsmap.Close()
        End If
    End Sub
    ''' <summary>
    ''' The checked state of this item opens or closes FormDXCONTESTactivity.
    ''' </summary>
    Private Sub ToolStripMenuItem1_Click(sender As System.Object, e As System.EventArgs) Handles ToolStripMenuItem1.Click
        If ToolStripMenuItem1.Checked = True Then
            FormDXCONTESTactivity.Show()
            FormDXCONTESTactivity.MdiParent = BKLogfers
        ElseIf ToolStripMenuItem1.Checked = False Then
            FormDXCONTESTactivity.Close()
        End If
    End Sub

    ''' <summary>
    ''' The checked state of this item opens or closes FormDXCONTESTitu.
    ''' </summary>
    Private Sub ToolStripMenuItem2_Click(sender As System.Object, e As System.EventArgs) Handles ToolStripMenuItem2.Click
        If ToolStripMenuItem2.Checked = True Then
            FormDXCONTESTitu.Show()
            FormDXCONTESTitu.MdiParent = BKLogfers
        ElseIf ToolStripMenuItem2.Checked = False Then
            FormDXCONTESTitu.Close()

        End If
    End Sub

    ''' <summary>
    ''' The checked state of this item opens or closes FormDXcontestsSTAYHOME.
    ''' </summary>
    Private Sub MultipliersToolStripMenuItem_Click(sender As System.Object, e As System.EventArgs) Handles MultipliersToolStripMenuItem.Click
        If MultipliersToolStripMenuItem.Checked = True Then
            FormDXcontestsSTAYHOME.Show()
            FormDXcontestsSTAYHOME.MdiParent = BKLogfers
        ElseIf MultipliersToolStripMenuItem.Checked = False Then
            FormDXcontestsSTAYHOME.Close()
        End If
    End Sub
End Class
