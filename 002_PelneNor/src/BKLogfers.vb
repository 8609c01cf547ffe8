Imports System.Security.Cryptography
Imports System.Data.SQLite
Imports System.Threading
Imports PelneNor.Translate

Imports System.Windows.Forms.DataVisualization.Charting

Imports System.Runtime.InteropServices

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class BKLogfers
    Inherits System.Windows.Forms.Form

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' Menu items are declared WithEvents so handler methods elsewhere in this partial class can
    ''' attach to their Click events through Handles clauses.
    ''' </summary>
    Friend WithEvents ToolStripSeparator14 As ToolStripSeparator
    Friend WithEvents OpenToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents WSJTXJT65ToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents QSOManagerToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents SpecialEventORToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents BKQSLMANAGEROQRSToolStripMenuItem As ToolStripMenuItem
    ''' <summary>
    ''' A NotifyIcon shows an icon in the Windows notification area while its Visible property is
    ''' True.
    ''' </summary>
    Friend WithEvents MyAppNotifyIcon As NotifyIcon
    Friend WithEvents UpdateDatabaseToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents EeToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents UpdatesToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents GalmevanToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents Label3 As Label
    ''' <summary>
    ''' The Windows Forms timer raises Tick on the UI thread, so its handler can touch controls
    ''' directly, but a slow handler stalls the form.
    ''' </summary>
    Friend WithEvents Timer1 As System.Windows.Forms.Timer
    Friend WithEvents GetWindowTextToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents WSJTXFT4ToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents ToolStripSeparator17 As ToolStripSeparator
    Friend WithEvents QSMToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents LogToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents MyQSOToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents WorkInfoToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents ToolStripSeparator1 As ToolStripSeparator
    Friend WithEvents WorldMapToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents DXClusterToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents ToolStripSeparator2 As ToolStripSeparator
    Friend WithEvents CloseAllToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents ToolStripSeparator12 As ToolStripSeparator


    Private PelneNorRigC As String

    Private Const maxNumberOfBlinksCount As Integer = 100000

    ''' <summary>
    ''' Dim at class level declares Private fields, so these are reachable only inside this partial
    ''' class, unlike the Public fields further down.
    ''' </summary>
    Dim WSJTPathC As String
    Dim JTDXPathC As String

    Dim subdir As String
    Public WorldMapTool As String

    Dim sz As Integer
    Dim szz As Integer


    Dim tf As String
    Dim df As String
    Dim dt As String


    ''' <summary>
    ''' The wininet call returns True when Windows reports an internet connection; des receives
    ''' connection flags by reference, and value is a reserved argument the API expects to be zero.
    ''' </summary>
    Private Declare Function InternetGetConnectedState Lib "wininet.dll" (ByRef des As Integer, ByVal value As Integer) As Boolean

    ''' <summary>
    ''' Window positions are Public so other forms can read or set them, with X and Y kept as
    ''' separate Integers rather than a Point.
    ''' </summary>
    Public WORKQSOYq As Integer
    Public WORKQSOXq As Integer

    Public WORKinfoXq As Integer
    Public WORKinfoYq As Integer
    Public FormworkXq As Integer
    Public FormworkYq As Integer
    Public FormmapXq As Integer
    Public FormmapYq As Integer
    Public FormDXclustXq As Integer
    Public FormDXclustYq As Integer
    Public FormDXclusterXq As Integer
    Public FormDXclusterYq As Integer

    ''' <summary>
    ''' Sizes are held as Strings while positions are Integers, so code building a Size from them
    ''' must convert the text first, and empty or non-numeric text fails that conversion.
    ''' </summary>
    Public workqsoSizeHeightq As String
    Public workqsoSizeWidthq As String
    Public WORKinfoSizeWidthq As String
    Public WORKinfoSizeHeightq As String
    Public FormworkSizeWidthq As String
    Public FormDXclusterSizeWidthq As String
    Public FormDXclusterSizeHeightq As String
    Public FormworkSizeHeightq As String
    Public FormmapSizeWidthq As String
    Public FormmapSizeHeightq As String
    Public FormDXclustSizeWidthq As String
    Public FormDXclustSizeHeightq As String
    Private UpdaterN As String

End Class
