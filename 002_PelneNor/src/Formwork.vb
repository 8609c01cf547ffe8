' Holds the designer-generated half of the main logging form: the control fields, timers and
' background workers the designer creates, plus the per-form state the rest of the class reads and
' writes. The ADIF field names used to build or read contact records are kept as read-only
' strings, next to scratch fields for the current contact's frequency, mode, reports and QSL
' status. The settings database connection is built here from a fixed folder and AllMod.strcallbk,
' so that value has to be set before the form is constructed. Disposal releases only what sits in
' the designer's components container.
Imports System.Media
Imports System.Management
Imports System.Threading
Imports System.Web
Imports System.Net
Imports adif
Imports System.Drawing.Drawing2D
Imports System.Drawing.Text
Imports SlimDX
Imports SlimDX.DirectInput
Imports SlimDX.XInput
Imports MySql.Data.MySqlClient
Imports System.Security.Permissions
Imports System.ComponentModel
Imports System.Globalization.CultureInfo
Imports System.Data.SQLite
Imports CallPars
Imports System.Media.SystemSounds
Imports System.Net.Sockets

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class Formwork
    Inherits System.Windows.Forms.Form

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' WithEvents lets any method with a Handles clause on one of these fields receive that
    ''' control's events, and assigning a new object to the field moves those handlers to it.
    ''' </summary>
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents state As System.Windows.Forms.TextBox
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents rst_rcvd As System.Windows.Forms.TextBox
    Friend WithEvents rst_sent As System.Windows.Forms.TextBox
    Friend WithEvents Lfullname As System.Windows.Forms.TextBox
    Friend WithEvents Label20 As System.Windows.Forms.Label
    Friend WithEvents NumericUpDown1 As System.Windows.Forms.NumericUpDown
    Friend WithEvents ComboBox1 As System.Windows.Forms.ComboBox
    Friend WithEvents Button4 As System.Windows.Forms.Button
    Friend WithEvents Label12 As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents time_on As System.Windows.Forms.TextBox
    Friend WithEvents qrz As System.Windows.Forms.Button
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents Button3 As System.Windows.Forms.Button
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents qth As System.Windows.Forms.TextBox
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents Button2 As System.Windows.Forms.Button
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents calls As System.Windows.Forms.TextBox
    ''' <summary>
    ''' Windows Forms timers raise Tick on the UI thread, so their handlers can touch controls
    ''' directly, but a long handler freezes the form while it runs.
    ''' </summary>
    Friend WithEvents Timer1 As System.Windows.Forms.Timer
    Friend WithEvents Timer2 As System.Windows.Forms.Timer
    Friend WithEvents DataGridViewTextBoxColumn6 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents CallDataGridViewTextBoxColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents NameDataGridViewTextBoxColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents manager As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents mode As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents band As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn1 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn2 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn3 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents IdDataGridViewTextBoxColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents RadioButton1 As System.Windows.Forms.RadioButton
    Friend WithEvents DataGridViewTextBoxColumn4 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Qso_id As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Timer3 As System.Windows.Forms.Timer
    Friend WithEvents Label14 As System.Windows.Forms.Label
    Friend WithEvents Label15 As System.Windows.Forms.Label
    Friend WithEvents Label16 As System.Windows.Forms.Label
    Friend WithEvents Label19 As System.Windows.Forms.Label
    Friend WithEvents fontsizecb As System.Windows.Forms.ComboBox
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents frequp As System.Windows.Forms.TextBox
    Friend WithEvents LinkLabel1 As System.Windows.Forms.LinkLabel
    Friend WithEvents Button7 As System.Windows.Forms.Button
    Friend WithEvents bands As System.Windows.Forms.ComboBox
    Friend WithEvents modeup As System.Windows.Forms.TextBox
    Friend WithEvents Label13 As System.Windows.Forms.Label
    Friend WithEvents Button1 As System.Windows.Forms.Button
    Friend WithEvents qso_date As System.Windows.Forms.TextBox
    Friend WithEvents Button5 As System.Windows.Forms.Button
    Friend WithEvents Timer8 As System.Windows.Forms.Timer
    ''' <summary>
    ''' A BackgroundWorker runs DoWork on a thread-pool thread, where controls must not be touched.
    ''' When it is started from the UI thread, ProgressChanged and RunWorkerCompleted come back on
    ''' the UI thread, so results are handed to controls there.
    ''' </summary>
    Friend WithEvents Bg1contest As System.ComponentModel.BackgroundWorker
    Friend WithEvents RadioButton2 As System.Windows.Forms.RadioButton
    Friend WithEvents BackgroundWorker1 As System.ComponentModel.BackgroundWorker
    Friend WithEvents TextBox1 As System.Windows.Forms.TextBox
    Friend WithEvents BackgroundWorker2 As System.ComponentModel.BackgroundWorker
    Friend WithEvents BackgroundWorker3 As System.ComponentModel.BackgroundWorker
    Friend WithEvents BackgroundWorker4 As System.ComponentModel.BackgroundWorker
    Friend WithEvents BackgroundWorker5 As System.ComponentModel.BackgroundWorker
    Friend WithEvents BackgroundWorker6 As System.ComponentModel.BackgroundWorker

    ''' <summary>
    ''' Frequency is kept both as text (MHz and kHz forms) and as an Integer, so whatever code fills
    ''' them must keep them in step.
    ''' </summary>
    Dim freqMHz As String
    Dim ccaall As String
    Dim rstsent, rstrcvd, gridsq, dxccno As String
    Dim a3call As String

    Private strFormData As String
    Private QSOADIF As String
    Dim qsoDateDigits As String
    ''' <summary>
    ''' ADIF field names used as record keys. ADIF treats field names without regard to case, so the
    ''' mixed casing here is harmless when reading or writing records.
    ''' </summary>
    Private ReadOnly str As String = "call"
    Private ReadOnly strb As String = "band"
    Private ReadOnly strM As String = "mode"
    Private ReadOnly stQ As String = "qso_date"
    Private ReadOnly strS As String = "station_callsign"
    Private ReadOnly strT As String = "time_on"
    Private ReadOnly strf As String = "FREQ"
    Private ReadOnly strrs As String = "RST_SENT"
    Private ReadOnly strr As String = "RST_RCVD"
    Private ReadOnly strg As String = "GRIDSQUARE"
    Private ReadOnly strdx As String = "DXCC"
    Private ReadOnly strMSG As String = "QSLMSG"
    Dim adif As String
    Private qrzAPIkeyC As String
    Private hrdcodeC As String
    Private eqslQSLMSGC As String
    ''' <summary>
    ''' Nothing until assigned. Web requests keep their session cookies only when this container is
    ''' attached to each request.
    ''' </summary>
    Private logincookie As CookieContainer
    Dim freqKHz As String
    Dim freq As Integer
    ''' <summary>
    ''' Starts at 0 before any code sets it.
    ''' </summary>
    Dim Status As Integer = 0
    ''' <summary>
    ''' Read once from My.Settings when the form is constructed, so a later change to the setting
    ''' does not show up here until a new form is created.
    ''' </summary>
    Private ReadOnly ver As String = My.Settings.VERSION
    ''' <summary>
    ''' Created together with the form but not placed in the components container, so the Dispose
    ''' below does not dispose it.
    ''' </summary>
    Public WithEvents Bg10 As New System.ComponentModel.BackgroundWorker
    Public OmniRigC As String
    Private clublogEX As String
    Private clublogPX As String
    Public RadioTypeC As String
    Dim eqslux As String
    Dim eqslpx As String
    Private eqslqx As String
    Dim thread As Thread
    Dim hamqthux As String
    Dim hamqthpx As String

    ''' <summary>
    ''' Constructed but not opened. Its file path is fixed at construction from a fixed folder,
    ''' AllMod.strcallbk and the .s3db extension, so each value of that field points at a separate
    ''' settings database. Because the field is ReadOnly, it cannot be pointed at another file
    ''' later.
    ''' </summary>
    Private ReadOnly con As New System.Data.SQLite.SQLiteConnection("Data Source= C:\BKHAMLOG\settings\info" + AllMod.strcallbk + ".s3db")

    ' -1 means no row limit in SQLite. It applies until the settings supply a value.
    Private Combomix As String = "-1"
    Private qsoMode As String
    Private lotw_qsl_sent As String
    Private lotw_qsl_rcvd As String

    Private ReadOnly qsl_sent_date As String
    Private eqsl_qsl_rcvd As String
    Private qsl_sent As String
    Private eqsl_qsl_sent As String
    Private clublog_qsl_sent As String
    Private hamqth_qsl_sent As String
    Private qsl_rcvd As String
    Private bk_qsl_sent As String
    Private station_callsign As String
    Private operato As String
    Private qrzcqcomc As String
    Private hamqthdc As String
    Private qrzcomdc As String
    ''' <summary>
    ''' Stays Nothing until some code assigns a parser, so it has to be assigned before it is used.
    ''' </summary>
    Dim CallParser As CallsignParser
    Public qrzcqu As String
    Public qrzcqp As String
    Public hamqthu As String
    Public hamqthp As String
    Public username As String
    Public password As String
    Private timk As String
    Private message As String
    ''' <summary>
    ''' WithEvents on the rig engine lets the form's handlers receive its events. Rig and OurRigNo
    ''' hold the rig the form currently works with.
    ''' </summary>
    Dim WithEvents OmniRigEngine As OmniRig.OmniRigX
    Dim Rig As OmniRig.RigX
    Dim OurRigNo As Integer
    Private socialhamsUC As String
    Private socialhamsPC As String
    ''' <summary>
    ''' A second connection and command kept apart from con, so they can be opened, pointed at a
    ''' database and closed independently of it.
    ''' </summary>
    Private conx As SQLiteConnection
    Private cmdx As SQLiteCommand
    ''' <summary>
    ''' A single instance created with the form and kept for the form's whole lifetime.
    ''' </summary>
    Private ReadOnly R As New ResizeControls
    Private clastercal As String

    Public Sub New()
        InitializeComponent()
    End Sub

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' The Finally block makes sure the base form is disposed even if disposing the components
        ' throws.
        Try
            ' When disposing is False the call comes from finalization, where managed components
            ' may already be finalized, so only the base class is called.
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

End Class
