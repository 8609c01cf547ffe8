' Declares part of a Windows Forms form: public string fields, a blink counter, and a backup
' timestamp fixed when the form is created, plus the constructor and designer-style disposal.
Imports System.ComponentModel
Imports Microsoft.VisualBasic.FileIO
Imports MySql.Data.MySqlClient
Imports System.Media
Imports System.Threading.Timer
Imports System.Net.Sockets

Partial Public Class BKLogfers
    Inherits System.Windows.Forms.Form

    'Windows 窗体设计器所必需的

    Private totalBlinkCount As Integer = 0
    Public DXClusterTool As String = String.Empty
    ''' <summary>
    ''' Uses a fixed en-US culture so the stamp's year-month-day--HHmm digits don't change with the
    ''' user's locale.
    ''' </summary>
    Private ReadOnly Backupdate As String = DateTime.Now.ToString("yyyy-MM-dd--HHmm", System.Globalization.CultureInfo.GetCultureInfo("en-US"))
    Public TelentTool As String = String.Empty
    Public LogTool As String = String.Empty
    Public WorkInfoTool As String = String.Empty
    Public MyQSOTool As String = String.Empty

    Public Sub New()
        InitializeComponent()
    End Sub

    'Form 重写 Dispose，以清理组件列表。
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            ' Runs in Finally so the base form is disposed even if disposing components throws.
            MyBase.Dispose(disposing)
        End Try
    End Sub

End Class
