' Handles two events of the contest logging form and the start of one background job. A button
' click opens either a QTC receive window or a QTC send window for the callsign in callss, chosen
' by the button's current caption. On each timer tick, the selected contest name in contestnx is
' matched to one of six BackgroundWorker components, which is started if it is idle. Each
' contest's periodic status check therefore runs through the worker assigned to its group.
' Bg1contest's DoWork does no work on the worker thread itself: it marshals Checkstatus1contest
' back onto the UI thread with Invoke.
Imports System.Data.SqlClient
Imports System.Media
Imports System.Data.SQLite
Imports MySql.Data.MySqlClient

Partial Public Class FormworkDXcontest
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Each click builds a new, non-modal window, so repeated clicks can leave several QTC windows
    ''' open at once. Both windows receive the same two values: the form's bklogcontest and the
    ''' callsign text.
    ''' </summary>
    Private Sub Qtcboot_Click(sender As Object, e As EventArgs) Handles qtcboot.Click
        ' With no callsign entered the click does nothing, so neither window is opened without a
        ' station to exchange QTCs with.
        If callss.Text = String.Empty Then Exit Sub
        ' The caption decides the direction. A caption other than these two exact strings falls
        ' through both branches, and the click is ignored. Any change to the caption text has to
        ' be matched in these literals.
        If qtcboot.Text = "Receive QTC" Then
            Dim rQTC As New FormDXcontestsQTCReceive With {.Opencontest = bklogcontest, .Opcllom = callss.Text}
            rQTC.Show()
        ElseIf qtcboot.Text = "Send QTC" Then
            Dim rQTC As New FormDXcontestsQTCsend With {.Opencontest = bklogcontest, .Opcllom = callss.Text}
            rQTC.Show()
        End If
    End Sub
    ''' <summary>
    ''' Dispatch is by exact match of contestnx against literal contest names. Each name appears in
    ''' only one block, so a single tick starts at most one worker, and a name listed nowhere starts
    ''' none. Adding a contest means adding its exact name to the block of the worker whose routine
    ''' handles it.
    ''' </summary>
    Private Sub Timer2_Tick(sender As Object, e As EventArgs) Handles Timer2.Tick
        ' The All Asian, TRC DX, CQ WW, Canada, Baltic, CQ 160-Meter, OK DX RTTY and Ukrainian DX
        ' names all start Bg1contest, whose DoWork handler is at the end of this file.
        If contestnx = "All Asian DX Contest SSB" Or contestnx = "All Asian DX Contest CW" Then
            ' Calling RunWorkerAsync on a BackgroundWorker that is still running raises
            ' InvalidOperationException. The IsBusy check turns a tick that arrives during an
            ' unfinished run into a skipped tick instead of an error. The same guard is repeated
            ' in every block below.
            If Not Bg1contest.IsBusy Then
                Bg1contest.RunWorkerAsync()
            End If
        End If
        If contestnx = "TRC DX Contest (Thracian Rose Club)" Then
            If Not Bg1contest.IsBusy Then
                Bg1contest.RunWorkerAsync()
            End If
        End If
        If contestnx = "CQ WW SSB Contest" Or
            contestnx = "CQ WW CW Contest" Then
            If Not Bg1contest.IsBusy Then
                Bg1contest.RunWorkerAsync()
            End If
        End If
        If contestnx = "Canada Day Contest" Or
            contestnx = "Canada Winter Contest" Then
            If Not Bg1contest.IsBusy Then
                Bg1contest.RunWorkerAsync()
            End If
        End If
        If contestnx = "Baltic Contest" Then
            If Not Bg1contest.IsBusy Then
                Bg1contest.RunWorkerAsync()
            End If
        End If
        If contestnx = "CQ World Wide 160-Meter SSB" Or
            contestnx = "CQ World Wide 160-Meter CW" Then
            If Not Bg1contest.IsBusy Then
                Bg1contest.RunWorkerAsync()
            End If
        End If
        If contestnx = "OK DX RTTY Contest" Then
            If Not Bg1contest.IsBusy Then
                Bg1contest.RunWorkerAsync()
            End If
        End If
        If contestnx = "Ukrainian DX Contest" Then
            If Not Bg1contest.IsBusy Then
                Bg1contest.RunWorkerAsync()
            End If
        End If
        ' From here, CQ WPX and the following names up to Russian 160-Meter go to bg2contest
        ' instead of Bg1contest. The worker a name is routed to decides which check runs for that
        ' contest.
        If contestnx = "CQ WPX SSB" Or
            contestnx = "CQ WPX CW" Then
            If Not bg2contest.IsBusy Then
                bg2contest.RunWorkerAsync()
            End If
        End If
        If contestnx = "Hungarian DX Contest" Then
            If Not bg2contest.IsBusy Then
                bg2contest.RunWorkerAsync()
            End If
        End If
        If contestnx = "Scandinavian Activity Contest SSB" Or
            contestnx = "Scandinavian Activity Contest CW" Then
            If Not bg2contest.IsBusy Then
                bg2contest.RunWorkerAsync()
            End If
        End If
        If contestnx = "YO DX HF Contest" Then
            If Not bg2contest.IsBusy Then
                bg2contest.RunWorkerAsync()
            End If
        End If
        If contestnx = "King of Spain Contest SSB" Or
            contestnx = "King of Spain Contest CW" Or contestnx = "EA PSK63 Contest" Or
            contestnx = "EA RTTY Contest" Then
            If Not bg2contest.IsBusy Then
                bg2contest.RunWorkerAsync()
            End If
        End If
        If contestnx = "SP DX Contest" Then
            If Not bg2contest.IsBusy Then
                bg2contest.RunWorkerAsync()
            End If
        End If
        If contestnx = "Russian DX Contest" Then
            If Not bg2contest.IsBusy Then
                bg2contest.RunWorkerAsync()
            End If
        End If
        If contestnx = "Russian 160-Meter Contest" Then
            If Not bg2contest.IsBusy Then
                bg2contest.RunWorkerAsync()
            End If
        End If
        ' The blocks from Oceania through ARRL International DX all feed bg7contest, mixing RTTY,
        ' WAE and ARRL events on one worker.
        If contestnx = "Oceania DX Contest SSB" Or
            contestnx = "Oceania DX Contest CW" Then
            If Not bg7contest.IsBusy Then
                bg7contest.RunWorkerAsync()
            End If
        End If
        If contestnx = "CQ WW RTTY Contest" Then
            If Not bg7contest.IsBusy Then
                bg7contest.RunWorkerAsync()
            End If
        End If
        If contestnx = "CQ WPX RTTY Contest" Then
            If Not bg7contest.IsBusy Then
                bg7contest.RunWorkerAsync()
            End If
        End If
        If contestnx = "Worked All Europe DX Contest SSB" Or
            contestnx = "Worked All Europe DX Contest CW" Then
            If Not bg7contest.IsBusy Then
                bg7contest.RunWorkerAsync()
            End If
        End If
        If contestnx = "ARRL 160-Meter Contest" Then
            If Not bg7contest.IsBusy Then
                bg7contest.RunWorkerAsync()
            End If
        End If
        If contestnx = "ARRL RTTY Roundup" Then
            If Not bg7contest.IsBusy Then
                bg7contest.RunWorkerAsync()
            End If
        End If
        If contestnx = "Ten-Meter RTTY Contest" Then
            If Not bg7contest.IsBusy Then
                bg7contest.RunWorkerAsync()
            End If
        End If
        If contestnx = "ARRL International DX Contest SSB" Or
            contestnx = "ARRL International DX Contest CW" Then
            If Not bg7contest.IsBusy Then
                bg7contest.RunWorkerAsync()
            End If
        End If
        ' LZ DX through Mexico RTTY are routed to bg4contest.
        If contestnx = "LZ DX Contest" Then
            If Not bg4contest.IsBusy Then
                bg4contest.RunWorkerAsync()
            End If
        End If
        If contestnx = "IARU HF World Championship" Then
            If Not bg4contest.IsBusy Then
                bg4contest.RunWorkerAsync()
            End If
        End If
        If contestnx = "OK OM DX Contest CW" Then
            If Not bg4contest.IsBusy Then
                bg4contest.RunWorkerAsync()
            End If
        End If
        If contestnx = "EPC Ukraine DX Contest" Then
            If Not bg4contest.IsBusy Then
                bg4contest.RunWorkerAsync()
            End If
        End If
        If contestnx = "YB DX SSB" Or
            contestnx = "YB DX RTTY" Then
            If Not bg4contest.IsBusy Then
                bg4contest.RunWorkerAsync()
            End If
        End If
        If contestnx = "DL-DX RTTY Contest" Then
            If Not bg4contest.IsBusy Then
                bg4contest.RunWorkerAsync()
            End If
        End If
        If contestnx = "A.R.I. International DX Contest" Then
            If Not bg4contest.IsBusy Then
                bg4contest.RunWorkerAsync()
            End If
        End If
        If contestnx = "UBA PSK63 Prefix Contest" Then
            If Not bg4contest.IsBusy Then
                bg4contest.RunWorkerAsync()
            End If
        End If
        If contestnx = "UBA DX Contest SSB" Or
            contestnx = "UBA DX Contest CW" Then
            If Not bg4contest.IsBusy Then
                bg4contest.RunWorkerAsync()
            End If
        End If
        If contestnx = "Mexico RTTY International Contest" Then
            If Not bg4contest.IsBusy Then
                bg4contest.RunWorkerAsync()
            End If
        End If
        ' OK OM DX SSB goes to bg5contest, while OK OM DX CW above goes to bg4contest. The two
        ' modes of one contest are served by different workers, so a change to one mode's check
        ' does not carry over to the other.
        If contestnx = "OK OM DX Contest SSB" Then
            If Not bg5contest.IsBusy Then
                bg5contest.RunWorkerAsync()
            End If
        End If
        If contestnx = "UN DX CONTEST" Then
            If Not bg5contest.IsBusy Then
                bg5contest.RunWorkerAsync()
            End If
        End If
        If contestnx = "Portugal Day Contest" Then
            If Not bg5contest.IsBusy Then
                bg5contest.RunWorkerAsync()
            End If
        End If
        If contestnx = "Ukrainian DX DIGI Contest" Then
            If Not bg5contest.IsBusy Then
                bg5contest.RunWorkerAsync()
            End If
        End If
        If contestnx = "UK EI DX Contests SSB" Or
            contestnx = "UK EI DX Contests CW" Then
            If Not bg5contest.IsBusy Then
                bg5contest.RunWorkerAsync()
            End If
        End If
        If contestnx = "TRC DIGI CONTEST" Then
            If Not bg5contest.IsBusy Then
                bg5contest.RunWorkerAsync()
            End If
        End If
        If contestnx = "ARRL 10-Meter Contest" Then
            If Not bg5contest.IsBusy Then
                bg5contest.RunWorkerAsync()
            End If
        End If
        If contestnx = "Dutch PACC Contest" Then
            If Not bg5contest.IsBusy Then
                bg5contest.RunWorkerAsync()
            End If
        End If
        If contestnx = "Russian WW PSK Contest" Then
            If Not bg5contest.IsBusy Then
                bg5contest.RunWorkerAsync()
            End If
        End If
        If contestnx = "BATAVIA SPRINT CONTEST" Then
            If Not bg5contest.IsBusy Then
                bg5contest.RunWorkerAsync()
            End If
        End If
        ' The last group, Japan International DX through CQ World Wide VHF, is routed to
        ' bg6contest.
        If contestnx = "JAPAN INTERNATIONAL DX CONTEST SSB" Or
            contestnx = "JAPAN INTERNATIONAL DX CONTEST CW" Then
            If Not bg6contest.IsBusy Then
                bg6contest.RunWorkerAsync()
            End If
        End If
        If contestnx = "YU DX HF CONTEST" Then
            If Not bg6contest.IsBusy Then
                bg6contest.RunWorkerAsync()
            End If
        End If
        If contestnx = "COVID-19 Radio Communication Event" Then
            If Not bg6contest.IsBusy Then
                bg6contest.RunWorkerAsync()
            End If
        End If
        If contestnx = "CQ World Wide VHF Contest" Then
            If Not bg6contest.IsBusy Then
                bg6contest.RunWorkerAsync()
            End If
        End If
    End Sub
    ''' <summary>
    ''' Runs on a thread-pool thread once Timer2_Tick has started Bg1contest for one of its
    ''' contests.
    ''' </summary>
    Private Sub Bg1contest_DoWork(sender As Object, e As System.ComponentModel.DoWorkEventArgs) Handles Bg1contest.DoWork
        ' Invoke is synchronous: the worker thread blocks until Checkstatus1contest has finished
        ' on the UI thread, so that routine works with the form's controls from the thread that
        ' owns them. Because DoWork does not return until then, Bg1contest stays busy for the
        ' whole check, and the IsBusy test in Timer2_Tick skips any ticks that arrive meanwhile.
        Invoke(New checkstatusqsomatser(AddressOf Checkstatus1contest))
    End Sub
End Class
