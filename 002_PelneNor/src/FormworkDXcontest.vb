Imports PelneNor.Class_DB_handler
Imports System.IO
Imports System.Net.Sockets
Imports System.Threading
Imports System.Data.OleDb
Imports System.Runtime.InteropServices
Imports Microsoft.Win32
Imports System.Data.SQLite
Imports System.Security.Permissions
Imports System.Text.Encoding
Imports System.Text.UTF32Encoding
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class FormworkDXcontest
    Inherits System.Windows.Forms.Form

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' WithEvents lets a method in this class attach to a worker's DoWork, ProgressChanged or
    ''' RunWorkerCompleted events through a Handles clause. The binding follows the field, so
    ''' assigning a new instance moves the handlers to it. DoWork runs on a thread-pool thread, so
    ''' it must not touch form controls directly; ReportProgress and RunWorkerCompleted are raised
    ''' back on the UI thread.
    ''' </summary>
    Friend WithEvents bg5contest As System.ComponentModel.BackgroundWorker
    Friend WithEvents Bg1contest As System.ComponentModel.BackgroundWorker
    Friend WithEvents bg2contest As System.ComponentModel.BackgroundWorker
    Friend WithEvents bg3contest As System.ComponentModel.BackgroundWorker
    Friend WithEvents bg4contest As System.ComponentModel.BackgroundWorker
    Friend WithEvents BackgroundWorker1 As System.ComponentModel.BackgroundWorker
    Friend WithEvents bg2 As System.ComponentModel.BackgroundWorker
    Friend WithEvents BgExchange_r As System.ComponentModel.BackgroundWorker
    Friend WithEvents Bg9 As System.ComponentModel.BackgroundWorker
    Friend WithEvents Bg7 As System.ComponentModel.BackgroundWorker
    Friend WithEvents Bg6 As System.ComponentModel.BackgroundWorker
    Friend WithEvents Bg3 As System.ComponentModel.BackgroundWorker
    ''' <summary>
    ''' These are Windows Forms timers, so Tick is raised on the UI thread and its handler can
    ''' update controls directly. A long Tick handler blocks the form, and ticks are not queued up
    ''' while it runs.
    ''' </summary>
    Friend WithEvents Timer2 As System.Windows.Forms.Timer
    Friend WithEvents Label34 As System.Windows.Forms.Label
    Friend WithEvents bg6contest As System.ComponentModel.BackgroundWorker
    Friend WithEvents Label33 As System.Windows.Forms.Label
    Friend WithEvents frequp As System.Windows.Forms.TextBox
    Friend WithEvents bg7contest As System.ComponentModel.BackgroundWorker
    Friend WithEvents prfxBox As System.Windows.Forms.TextBox
    Friend WithEvents countryMEBox As System.Windows.Forms.TextBox
    Friend WithEvents LcqzoneMEBox As System.Windows.Forms.TextBox
    Friend WithEvents LituzoneMEBox As System.Windows.Forms.TextBox
    Friend WithEvents ContinentMEBox As System.Windows.Forms.TextBox
    Friend WithEvents Timer3 As System.Windows.Forms.Timer
    Friend WithEvents Timer4 As System.Windows.Forms.Timer
    Friend WithEvents Timer5 As System.Windows.Forms.Timer
    Friend WithEvents Timer6 As System.Windows.Forms.Timer
    Friend WithEvents Timer7 As System.Windows.Forms.Timer
    Friend WithEvents Timer8 As System.Windows.Forms.Timer
    Friend WithEvents Multi2 As System.Windows.Forms.TextBox
    Friend WithEvents BackgroundWorker2 As System.ComponentModel.BackgroundWorker
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents Timer9 As System.Windows.Forms.Timer
    Friend WithEvents RadioButton2 As System.Windows.Forms.RadioButton
    Friend WithEvents MenuStrip2 As System.Windows.Forms.MenuStrip
    Friend WithEvents QSMToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents LogToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents MyQSOToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents WorkInfoToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents WorldMapToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents DXClusterToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripContainer1 As System.Windows.Forms.ToolStripContainer
    Friend WithEvents ToolStripMenuItem2 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripMenuItem1 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents MultipliersToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem

    ''' <summary>
    ''' Class-level fields keep their values between event handlers and are shared by all of them,
    ''' including worker DoWork code. Unassigned String fields are Nothing, which VB's = operator
    ''' treats as equal to "".
    ''' </summary>
    Private a3call As String
    Private thread As Thread
    Private qrzcqcomc As String
    Private hamqthdc As String
    Private qrzcomdc As String
    Public lastcall As String
    Public qrzcqu As String
    Public qrzcqp As String
    Public hamqthu As String
    Public hamqthp As String
    Public username As String
    Public password As String
    ''' <summary>
    ''' The listener must be started before it can accept a client. It and the client are Public, so
    ''' other classes holding this form can reach the same connection.
    ''' </summary>
    Public Listning As System.Net.Sockets.TcpListener
    Public Allclient As TcpClient

    Private corektfmhzxx As String
    Public pReader As System.IO.StreamReader
    ''' <summary>
    ''' Both names on this line are declared Integer and start at 0, like every Integer field here
    ''' until it is assigned.
    ''' </summary>
    Public xtotelall2, xtotelall As Integer 'total start
    Public xtotelall3 As Integer

    Private contestMBMERX As String

    Private numem As Integer
    Private strem As String
    Private rowCount4 As Integer

    Private strSENDN As String
    Public upmodexx As String

    ''' <summary>
    ''' Time parts are kept as strings, so comparing or adding them needs a conversion first.
    ''' </summary>
    Public Secondsx As String
    Public Minutesx As String
    Public Hoursx As String
    Private MLTY1 As String

    Private excqz As String 'cqz from exchangeds


    ''' <summary>
    ''' Const fixes this absolute path at compile time, so moving the recording file means editing
    ''' this line and rebuilding.
    ''' </summary>
    Private Const rpat As String = "C:\BKHAMLOG\Record\recorded.wav"
    Private number As String
    Private bkd As String

    Private cvdatautc As String
    Private romv3 As Double

    Public sMODECUSB As String
    Private cvdatautc2 As String

    Private FirstString As String
    Private SecondString As String
    Private swsdr As String

    Private RecordCountallp As Integer

    Private fmhzXX As String
    Private snX As String
    Private PFXX As String
    Private MMMLTY3 As String
    Private MMMLTY2 As String
    Private MMMWPX1 As String

    Private sqq As String
    Private a1 As String
    Private a2 As String
    Private s As String


    Private numberadd3 As String
    Private numberadd1 As String
    Private numberadd2 As String

    Private xtotelallx As Integer
    Private xPoints As Integer

    Private xtotelallxx As Integer

    Private last3 As String

    Private MMM3 As String
    Private MMM2 As String
    Private MMM1 As String
    Private MMMLTY1 As String
    Private xtotelallBalticContest As String

    Private sent_numberx As String
    Private xtotelallm2 As String
    Private xtotelallm3 As String
    Private cqzX As String
    Private itzX As String
    Private mycountryX As String

    Private contestnx As String
    Private station_callsignx As String
    Private Exchangex_S As String

    Private modex As String
    Private bandx As String

    'Omni-Rig

    Private OmniRigC As String
    Private RadioTypeC As String
    Private CIVAC As String
    Private Combomix As String
    Private Continentx1 As String

    Public MODEESC As String

    ''' <summary>
    ''' Stays Nothing until an instance is assigned, so calls through it before then throw
    ''' NullReferenceException.
    ''' </summary>
    Private CallParser As CallPars.CallsignParser

    Public timk As String
    Private message As String
    ''' <summary>
    ''' OurRigNo is declared with Dim at class level, which makes it Private, the same as the fields
    ''' marked Private.
    ''' </summary>
    Private Rig As OmniRig.RigX
    Dim OurRigNo As Integer

    ''' <summary>
    ''' Each mode constant is a single distinct bit: &amp;H800000 is bit 23, &amp;H1000000 bit 24,
    ''' &amp;H2000000 bit 25 and &amp;H4000000 bit 26. They can therefore be combined with Or and
    ''' tested one by one with And, for example (value And PM_SSB_U) &lt;&gt; 0.
    ''' </summary>
    Private Const PM_CW_U = &H800000
    Private Const PM_CW_L = &H1000000
    Private Const PM_SSB_U = &H2000000
    Private Const PM_SSB_L = &H4000000

    Private MODEXX As String
    ''' <summary>
    ''' The connection must be opened before either command executes on it. Dim here again means
    ''' Private.
    ''' </summary>
    Dim conx As SQLiteConnection
    Dim cmdx As SQLiteCommand
    Private cmdxx As SQLiteCommand
    Private ReadOnly R As New ResizeControls

    Private rrr As String
    Private rrr1 As String
    Private rrr2 As String
    Private rrr3 As String
    Private rrr4 As String
    Private rrr5 As String
    Private bklogcontest As String

    ''' <summary>
    ''' Year, month and day are stored as separate strings. Building a date from them depends on
    ''' their text format.
    ''' </summary>
    Private yeara2 As String
    Private mahta2 As String
    Private daya2 As String

    Private OMContinent As String
    Private OMPFX As String
    Private OMbands As String
    Private OMcountry As String

    Private s12s As String
    Private dmyda As String

    ''' <summary>
    ''' The alias binds to the ANSI entry point, so VB marshals the String arguments as ANSI. The
    ''' return buffer must already hold at least uReturnLength characters, for example Space(128)
    ''' with 128. The function returns 0 on success and a nonzero MCI error code on failure.
    ''' </summary>
    Private Declare Function record Lib "winmm.dll" Alias "mciSendStringA" (ByVal lpstrCommand As String, ByVal lpstrReturnString As String, ByVal uReturnLength As Integer, ByVal hwndCallback As Integer) As Integer

End Class
