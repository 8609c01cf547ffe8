Partial Class BKLogfers
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(BKLogfers))
        Me.MenuStrip2 = New System.Windows.Forms.MenuStrip()
        Me.ToolStripSeparator4 = New System.Windows.Forms.ToolStripSeparator()
        Me.ToolStripMenuItem2 = New System.Windows.Forms.ToolStripMenuItem()
        Me.EDATToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ADIFImportToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ExportToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator11 = New System.Windows.Forms.ToolStripSeparator()
        Me.QSLToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.QSLReceiveToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.RepeatPrintToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator10 = New System.Windows.Forms.ToolStripSeparator()
        Me.FromLOTWToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.DownloadsToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.UploadToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.FromEQSLToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.DoToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.UploadToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem()
        Me.FromBKQSLMANAGERToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.DownloadToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.UploadToolStripMenuItem2 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ClublogUploadToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.HamQTHUploadToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator6 = New System.Windows.Forms.ToolStripSeparator()
        Me.ContestToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.NEWToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ContinueToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.EditToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ExportToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ADIFToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.SendScoreLogToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.DeleteLogToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.AddToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator17 = New System.Windows.Forms.ToolStripSeparator()
        Me.QSMToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.LogToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.MyQSOToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.WorkInfoToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator1 = New System.Windows.Forms.ToolStripSeparator()
        Me.WorldMapToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.DXClusterToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator2 = New System.Windows.Forms.ToolStripSeparator()
        Me.CloseAllToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator12 = New System.Windows.Forms.ToolStripSeparator()
        Me.ScanToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.PrefixToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.CountryUpdateToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ContinentUpdateToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.CQZonesUpdateToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ITUZonesUpdateToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator8 = New System.Windows.Forms.ToolStripSeparator()
        Me.SettingsToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.StationToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.InstallOtherLogToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.QSLCardDesignToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.QSOManagerToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.SpecialEventORToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.BKQSLMANAGEROQRSToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.UpdateDatabaseToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.EeToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.GalmevanToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator9 = New System.Windows.Forms.ToolStripSeparator()
        Me.WSJTXToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.OpenToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.WSJTXFT4ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.WSJTXJT65ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.GetWindowTextToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator14 = New System.Windows.Forms.ToolStripSeparator()
        Me.ReadNewsToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator13 = New System.Windows.Forms.ToolStripSeparator()
        Me.HelpToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.UpdatesToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ThanksForToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem4 = New System.Windows.Forms.ToolStripMenuItem()
        Me.PelneNorRegisterToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ContentsToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.toolStripSeparator5 = New System.Windows.Forms.ToolStripSeparator()
        Me.AboutToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ShowFileLocationsToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.LogFileToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.SettingsFileToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.LOTWToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.DataFileToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.AutomaticBackupToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator3 = New System.Windows.Forms.ToolStripSeparator()
        Me.ToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Timer2 = New System.Windows.Forms.Timer(Me.components)
        Me.LinkLabel1 = New System.Windows.Forms.LinkLabel()
        Me.Bg1 = New System.ComponentModel.BackgroundWorker()
        Me.MyAppNotifyIcon = New System.Windows.Forms.NotifyIcon(Me.components)
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Timer1 = New System.Windows.Forms.Timer(Me.components)
        Me.MenuStrip2.SuspendLayout()
        Me.SuspendLayout()
        '
        'MenuStrip2
        '
        Me.MenuStrip2.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Bold)
        Me.MenuStrip2.ImageScalingSize = New System.Drawing.Size(20, 20)
        Me.MenuStrip2.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripSeparator4, Me.ToolStripMenuItem2, Me.ToolStripSeparator11, Me.QSLToolStripMenuItem, Me.ToolStripSeparator6, Me.ContestToolStripMenuItem, Me.ToolStripSeparator17, Me.QSMToolStripMenuItem, Me.ToolStripSeparator12, Me.ScanToolStripMenuItem, Me.ToolStripSeparator8, Me.SettingsToolStripMenuItem, Me.ToolStripSeparator9, Me.WSJTXToolStripMenuItem, Me.ToolStripSeparator14, Me.ReadNewsToolStripMenuItem, Me.ToolStripSeparator13, Me.HelpToolStripMenuItem, Me.ToolStripSeparator3, Me.ToolStripMenuItem1})
        Me.MenuStrip2.Location = New System.Drawing.Point(0, 0)
        Me.MenuStrip2.Name = "MenuStrip2"
        Me.MenuStrip2.Padding = New System.Windows.Forms.Padding(7, 2, 0, 2)
        Me.MenuStrip2.Size = New System.Drawing.Size(1024, 27)
        Me.MenuStrip2.TabIndex = 3
        Me.MenuStrip2.Text = "MenuStrip2"
        '
        'ToolStripSeparator4
        '
        Me.ToolStripSeparator4.Name = "ToolStripSeparator4"
        Me.ToolStripSeparator4.Size = New System.Drawing.Size(6, 23)
        '
        'ToolStripMenuItem2
        '
        Me.ToolStripMenuItem2.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.EDATToolStripMenuItem, Me.ADIFImportToolStripMenuItem, Me.ExportToolStripMenuItem})
        Me.ToolStripMenuItem2.Name = "ToolStripMenuItem2"
        Me.ToolStripMenuItem2.Size = New System.Drawing.Size(44, 23)
        Me.ToolStripMenuItem2.Text = "QSO"
        '
        'EDATToolStripMenuItem
        '
        Me.EDATToolStripMenuItem.Name = "EDATToolStripMenuItem"
        Me.EDATToolStripMenuItem.ShortcutKeys = CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.D1), System.Windows.Forms.Keys)
        Me.EDATToolStripMenuItem.Size = New System.Drawing.Size(160, 22)
        Me.EDATToolStripMenuItem.Text = "Edit Log"
        '
        'ADIFImportToolStripMenuItem
        '
        Me.ADIFImportToolStripMenuItem.Name = "ADIFImportToolStripMenuItem"
        Me.ADIFImportToolStripMenuItem.ShortcutKeys = CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.D2), System.Windows.Forms.Keys)
        Me.ADIFImportToolStripMenuItem.Size = New System.Drawing.Size(160, 22)
        Me.ADIFImportToolStripMenuItem.Text = "Import"
        '
        'ExportToolStripMenuItem
        '
        Me.ExportToolStripMenuItem.Name = "ExportToolStripMenuItem"
        Me.ExportToolStripMenuItem.ShortcutKeys = CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.D3), System.Windows.Forms.Keys)
        Me.ExportToolStripMenuItem.Size = New System.Drawing.Size(160, 22)
        Me.ExportToolStripMenuItem.Text = "Export"
        '
        'ToolStripSeparator11
        '
        Me.ToolStripSeparator11.Name = "ToolStripSeparator11"
        Me.ToolStripSeparator11.Size = New System.Drawing.Size(6, 23)
        '
        'QSLToolStripMenuItem
        '
        Me.QSLToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.QSLReceiveToolStripMenuItem, Me.RepeatPrintToolStripMenuItem, Me.ToolStripSeparator10, Me.FromLOTWToolStripMenuItem, Me.FromEQSLToolStripMenuItem, Me.FromBKQSLMANAGERToolStripMenuItem, Me.ClublogUploadToolStripMenuItem, Me.HamQTHUploadToolStripMenuItem})
        Me.QSLToolStripMenuItem.Name = "QSLToolStripMenuItem"
        Me.QSLToolStripMenuItem.Size = New System.Drawing.Size(41, 23)
        Me.QSLToolStripMenuItem.Text = "QSL"
        '
        'QSLReceiveToolStripMenuItem
        '
        Me.QSLReceiveToolStripMenuItem.Name = "QSLReceiveToolStripMenuItem"
        Me.QSLReceiveToolStripMenuItem.Size = New System.Drawing.Size(208, 22)
        Me.QSLReceiveToolStripMenuItem.Text = "QSL Receive  Send print"
        Me.QSLReceiveToolStripMenuItem.ToolTipText = "Print QSO card"
        '
        'RepeatPrintToolStripMenuItem
        '
        Me.RepeatPrintToolStripMenuItem.Name = "RepeatPrintToolStripMenuItem"
        Me.RepeatPrintToolStripMenuItem.Size = New System.Drawing.Size(208, 22)
        Me.RepeatPrintToolStripMenuItem.Text = "Repeat print"
        '
        'ToolStripSeparator10
        '
        Me.ToolStripSeparator10.Name = "ToolStripSeparator10"
        Me.ToolStripSeparator10.Size = New System.Drawing.Size(205, 6)
        '
        'FromLOTWToolStripMenuItem
        '
        Me.FromLOTWToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.DownloadsToolStripMenuItem, Me.UploadToolStripMenuItem})
        Me.FromLOTWToolStripMenuItem.Name = "FromLOTWToolStripMenuItem"
        Me.FromLOTWToolStripMenuItem.Size = New System.Drawing.Size(208, 22)
        Me.FromLOTWToolStripMenuItem.Text = "LOTW"
        '
        'DownloadsToolStripMenuItem
        '
        Me.DownloadsToolStripMenuItem.Name = "DownloadsToolStripMenuItem"
        Me.DownloadsToolStripMenuItem.ShortcutKeys = CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.D4), System.Windows.Forms.Keys)
        Me.DownloadsToolStripMenuItem.Size = New System.Drawing.Size(172, 22)
        Me.DownloadsToolStripMenuItem.Text = "Download"
        '
        'UploadToolStripMenuItem
        '
        Me.UploadToolStripMenuItem.Name = "UploadToolStripMenuItem"
        Me.UploadToolStripMenuItem.Size = New System.Drawing.Size(172, 22)
        Me.UploadToolStripMenuItem.Text = "Upload"
        '
        'FromEQSLToolStripMenuItem
        '
        Me.FromEQSLToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.DoToolStripMenuItem, Me.UploadToolStripMenuItem1})
        Me.FromEQSLToolStripMenuItem.Name = "FromEQSLToolStripMenuItem"
        Me.FromEQSLToolStripMenuItem.Size = New System.Drawing.Size(208, 22)
        Me.FromEQSLToolStripMenuItem.Text = "EQSL"
        '
        'DoToolStripMenuItem
        '
        Me.DoToolStripMenuItem.Name = "DoToolStripMenuItem"
        Me.DoToolStripMenuItem.Size = New System.Drawing.Size(130, 22)
        Me.DoToolStripMenuItem.Text = "Download"
        '
        'UploadToolStripMenuItem1
        '
        Me.UploadToolStripMenuItem1.Name = "UploadToolStripMenuItem1"
        Me.UploadToolStripMenuItem1.Size = New System.Drawing.Size(130, 22)
        Me.UploadToolStripMenuItem1.Text = "Upload"
        '
        'FromBKQSLMANAGERToolStripMenuItem
        '
        Me.FromBKQSLMANAGERToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.DownloadToolStripMenuItem, Me.UploadToolStripMenuItem2})
        Me.FromBKQSLMANAGERToolStripMenuItem.Name = "FromBKQSLMANAGERToolStripMenuItem"
        Me.FromBKQSLMANAGERToolStripMenuItem.Size = New System.Drawing.Size(208, 22)
        Me.FromBKQSLMANAGERToolStripMenuItem.Text = "BK Cloud"
        Me.FromBKQSLMANAGERToolStripMenuItem.Visible = False
        '
        'DownloadToolStripMenuItem
        '
        Me.DownloadToolStripMenuItem.Name = "DownloadToolStripMenuItem"
        Me.DownloadToolStripMenuItem.Size = New System.Drawing.Size(130, 22)
        Me.DownloadToolStripMenuItem.Text = "Download"
        '
        'UploadToolStripMenuItem2
        '
        Me.UploadToolStripMenuItem2.Name = "UploadToolStripMenuItem2"
        Me.UploadToolStripMenuItem2.Size = New System.Drawing.Size(130, 22)
        Me.UploadToolStripMenuItem2.Text = "Upload"
        '
        'ClublogUploadToolStripMenuItem
        '
        Me.ClublogUploadToolStripMenuItem.Name = "ClublogUploadToolStripMenuItem"
        Me.ClublogUploadToolStripMenuItem.Size = New System.Drawing.Size(208, 22)
        Me.ClublogUploadToolStripMenuItem.Text = "Clublog Upload"
        '
        'HamQTHUploadToolStripMenuItem
        '
        Me.HamQTHUploadToolStripMenuItem.Name = "HamQTHUploadToolStripMenuItem"
        Me.HamQTHUploadToolStripMenuItem.Size = New System.Drawing.Size(208, 22)
        Me.HamQTHUploadToolStripMenuItem.Text = "HamQTH Upload"
        '
        'ToolStripSeparator6
        '
        Me.ToolStripSeparator6.Name = "ToolStripSeparator6"
        Me.ToolStripSeparator6.Size = New System.Drawing.Size(6, 23)
        '
        'ContestToolStripMenuItem
        '
        Me.ContestToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.NEWToolStripMenuItem, Me.ContinueToolStripMenuItem, Me.EditToolStripMenuItem, Me.ExportToolStripMenuItem1, Me.SendScoreLogToolStripMenuItem, Me.DeleteLogToolStripMenuItem, Me.AddToolStripMenuItem})
        Me.ContestToolStripMenuItem.Name = "ContestToolStripMenuItem"
        Me.ContestToolStripMenuItem.Size = New System.Drawing.Size(62, 23)
        Me.ContestToolStripMenuItem.Text = "Contest"
        '
        'NEWToolStripMenuItem
        '
        Me.NEWToolStripMenuItem.Name = "NEWToolStripMenuItem"
        Me.NEWToolStripMenuItem.Size = New System.Drawing.Size(160, 22)
        Me.NEWToolStripMenuItem.Text = "NEW"
        '
        'ContinueToolStripMenuItem
        '
        Me.ContinueToolStripMenuItem.Name = "ContinueToolStripMenuItem"
        Me.ContinueToolStripMenuItem.Size = New System.Drawing.Size(160, 22)
        Me.ContinueToolStripMenuItem.Text = "Continue"
        '
        'EditToolStripMenuItem
        '
        Me.EditToolStripMenuItem.Name = "EditToolStripMenuItem"
        Me.EditToolStripMenuItem.Size = New System.Drawing.Size(160, 22)
        Me.EditToolStripMenuItem.Text = "Edit"
        '
        'ExportToolStripMenuItem1
        '
        Me.ExportToolStripMenuItem1.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ADIFToolStripMenuItem})
        Me.ExportToolStripMenuItem1.Name = "ExportToolStripMenuItem1"
        Me.ExportToolStripMenuItem1.Size = New System.Drawing.Size(160, 22)
        Me.ExportToolStripMenuItem1.Text = "Export"
        '
        'ADIFToolStripMenuItem
        '
        Me.ADIFToolStripMenuItem.Name = "ADIFToolStripMenuItem"
        Me.ADIFToolStripMenuItem.Size = New System.Drawing.Size(101, 22)
        Me.ADIFToolStripMenuItem.Text = "ADIF"
        '
        'SendScoreLogToolStripMenuItem
        '
        Me.SendScoreLogToolStripMenuItem.Name = "SendScoreLogToolStripMenuItem"
        Me.SendScoreLogToolStripMenuItem.Size = New System.Drawing.Size(160, 22)
        Me.SendScoreLogToolStripMenuItem.Text = "Send Score Log"
        '
        'DeleteLogToolStripMenuItem
        '
        Me.DeleteLogToolStripMenuItem.Name = "DeleteLogToolStripMenuItem"
        Me.DeleteLogToolStripMenuItem.Size = New System.Drawing.Size(160, 22)
        Me.DeleteLogToolStripMenuItem.Text = "Delete Log"
        '
        'AddToolStripMenuItem
        '
        Me.AddToolStripMenuItem.Name = "AddToolStripMenuItem"
        Me.AddToolStripMenuItem.Size = New System.Drawing.Size(160, 22)
        Me.AddToolStripMenuItem.Text = "QSO Info"
        Me.AddToolStripMenuItem.Visible = False
        '
        'ToolStripSeparator17
        '
        Me.ToolStripSeparator17.Name = "ToolStripSeparator17"
        Me.ToolStripSeparator17.Size = New System.Drawing.Size(6, 23)
        '
        'QSMToolStripMenuItem
        '
        Me.QSMToolStripMenuItem.Checked = True
        Me.QSMToolStripMenuItem.CheckState = System.Windows.Forms.CheckState.Checked
        Me.QSMToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.LogToolStripMenuItem, Me.MyQSOToolStripMenuItem, Me.WorkInfoToolStripMenuItem, Me.ToolStripSeparator1, Me.WorldMapToolStripMenuItem, Me.DXClusterToolStripMenuItem, Me.ToolStripSeparator2, Me.CloseAllToolStripMenuItem})
        Me.QSMToolStripMenuItem.Name = "QSMToolStripMenuItem"
        Me.QSMToolStripMenuItem.Size = New System.Drawing.Size(70, 23)
        Me.QSMToolStripMenuItem.Text = "Windows"
        '
        'LogToolStripMenuItem
        '
        Me.LogToolStripMenuItem.Checked = True
        Me.LogToolStripMenuItem.CheckOnClick = True
        Me.LogToolStripMenuItem.CheckState = System.Windows.Forms.CheckState.Checked
        Me.LogToolStripMenuItem.Name = "LogToolStripMenuItem"
        Me.LogToolStripMenuItem.ShortcutKeys = CType(((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.Shift) _
            Or System.Windows.Forms.Keys.W), System.Windows.Forms.Keys)
        Me.LogToolStripMenuItem.Size = New System.Drawing.Size(217, 22)
        Me.LogToolStripMenuItem.Text = "Wor&k"
        '
        'MyQSOToolStripMenuItem
        '
        Me.MyQSOToolStripMenuItem.Checked = True
        Me.MyQSOToolStripMenuItem.CheckOnClick = True
        Me.MyQSOToolStripMenuItem.CheckState = System.Windows.Forms.CheckState.Checked
        Me.MyQSOToolStripMenuItem.Name = "MyQSOToolStripMenuItem"
        Me.MyQSOToolStripMenuItem.ShortcutKeys = CType(((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.Shift) _
            Or System.Windows.Forms.Keys.Q), System.Windows.Forms.Keys)
        Me.MyQSOToolStripMenuItem.Size = New System.Drawing.Size(217, 22)
        Me.MyQSOToolStripMenuItem.Text = "My QSO"
        '
        'WorkInfoToolStripMenuItem
        '
        Me.WorkInfoToolStripMenuItem.BackColor = System.Drawing.SystemColors.Control
        Me.WorkInfoToolStripMenuItem.Checked = True
        Me.WorkInfoToolStripMenuItem.CheckOnClick = True
        Me.WorkInfoToolStripMenuItem.CheckState = System.Windows.Forms.CheckState.Checked
        Me.WorkInfoToolStripMenuItem.Name = "WorkInfoToolStripMenuItem"
        Me.WorkInfoToolStripMenuItem.Size = New System.Drawing.Size(217, 22)
        Me.WorkInfoToolStripMenuItem.Text = "Work Info"
        '
        'ToolStripSeparator1
        '
        Me.ToolStripSeparator1.Name = "ToolStripSeparator1"
        Me.ToolStripSeparator1.Size = New System.Drawing.Size(214, 6)
        '
        'WorldMapToolStripMenuItem
        '
        Me.WorldMapToolStripMenuItem.Checked = True
        Me.WorldMapToolStripMenuItem.CheckOnClick = True
        Me.WorldMapToolStripMenuItem.CheckState = System.Windows.Forms.CheckState.Checked
        Me.WorldMapToolStripMenuItem.Name = "WorldMapToolStripMenuItem"
        Me.WorldMapToolStripMenuItem.ShortcutKeys = CType(((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.Shift) _
            Or System.Windows.Forms.Keys.M), System.Windows.Forms.Keys)
        Me.WorldMapToolStripMenuItem.Size = New System.Drawing.Size(217, 22)
        Me.WorldMapToolStripMenuItem.Text = "World &Map"
        '
        'DXClusterToolStripMenuItem
        '
        Me.DXClusterToolStripMenuItem.Checked = True
        Me.DXClusterToolStripMenuItem.CheckOnClick = True
        Me.DXClusterToolStripMenuItem.CheckState = System.Windows.Forms.CheckState.Checked
        Me.DXClusterToolStripMenuItem.Name = "DXClusterToolStripMenuItem"
        Me.DXClusterToolStripMenuItem.ShortcutKeys = CType(((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.Shift) _
            Or System.Windows.Forms.Keys.D), System.Windows.Forms.Keys)
        Me.DXClusterToolStripMenuItem.Size = New System.Drawing.Size(217, 22)
        Me.DXClusterToolStripMenuItem.Text = "DX Cluster"
        '
        'ToolStripSeparator2
        '
        Me.ToolStripSeparator2.Name = "ToolStripSeparator2"
        Me.ToolStripSeparator2.Size = New System.Drawing.Size(214, 6)
        '
        'CloseAllToolStripMenuItem
        '
        Me.CloseAllToolStripMenuItem.Name = "CloseAllToolStripMenuItem"
        Me.CloseAllToolStripMenuItem.ShortcutKeys = CType(((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.Shift) _
            Or System.Windows.Forms.Keys.C), System.Windows.Forms.Keys)
        Me.CloseAllToolStripMenuItem.Size = New System.Drawing.Size(217, 22)
        Me.CloseAllToolStripMenuItem.Text = "C&lose All"
        '
        'ToolStripSeparator12
        '
        Me.ToolStripSeparator12.Name = "ToolStripSeparator12"
        Me.ToolStripSeparator12.Size = New System.Drawing.Size(6, 23)
        '
        'ScanToolStripMenuItem
        '
        Me.ScanToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.PrefixToolStripMenuItem, Me.CountryUpdateToolStripMenuItem, Me.ContinentUpdateToolStripMenuItem, Me.CQZonesUpdateToolStripMenuItem, Me.ITUZonesUpdateToolStripMenuItem})
        Me.ScanToolStripMenuItem.Name = "ScanToolStripMenuItem"
        Me.ScanToolStripMenuItem.Size = New System.Drawing.Size(45, 23)
        Me.ScanToolStripMenuItem.Text = "Scan"
        '
        'PrefixToolStripMenuItem
        '
        Me.PrefixToolStripMenuItem.Name = "PrefixToolStripMenuItem"
        Me.PrefixToolStripMenuItem.Size = New System.Drawing.Size(174, 22)
        Me.PrefixToolStripMenuItem.Text = "Prefix Update"
        '
        'CountryUpdateToolStripMenuItem
        '
        Me.CountryUpdateToolStripMenuItem.Name = "CountryUpdateToolStripMenuItem"
        Me.CountryUpdateToolStripMenuItem.Size = New System.Drawing.Size(174, 22)
        Me.CountryUpdateToolStripMenuItem.Text = "Country Update"
        '
        'ContinentUpdateToolStripMenuItem
        '
        Me.ContinentUpdateToolStripMenuItem.Name = "ContinentUpdateToolStripMenuItem"
        Me.ContinentUpdateToolStripMenuItem.Size = New System.Drawing.Size(174, 22)
        Me.ContinentUpdateToolStripMenuItem.Text = "Continent Update"
        '
        'CQZonesUpdateToolStripMenuItem
        '
        Me.CQZonesUpdateToolStripMenuItem.Name = "CQZonesUpdateToolStripMenuItem"
        Me.CQZonesUpdateToolStripMenuItem.Size = New System.Drawing.Size(174, 22)
        Me.CQZonesUpdateToolStripMenuItem.Text = "CQ Zones Update"
        '
        'ITUZonesUpdateToolStripMenuItem
        '
        Me.ITUZonesUpdateToolStripMenuItem.Name = "ITUZonesUpdateToolStripMenuItem"
        Me.ITUZonesUpdateToolStripMenuItem.Size = New System.Drawing.Size(174, 22)
        Me.ITUZonesUpdateToolStripMenuItem.Text = "ITU Zones Update"
        '
        'ToolStripSeparator8
        '
        Me.ToolStripSeparator8.Name = "ToolStripSeparator8"
        Me.ToolStripSeparator8.Size = New System.Drawing.Size(6, 23)
        '
        'SettingsToolStripMenuItem
        '
        Me.SettingsToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.StationToolStripMenuItem, Me.InstallOtherLogToolStripMenuItem, Me.QSLCardDesignToolStripMenuItem, Me.QSOManagerToolStripMenuItem, Me.SpecialEventORToolStripMenuItem, Me.BKQSLMANAGEROQRSToolStripMenuItem, Me.UpdateDatabaseToolStripMenuItem, Me.EeToolStripMenuItem, Me.GalmevanToolStripMenuItem})
        Me.SettingsToolStripMenuItem.Name = "SettingsToolStripMenuItem"
        Me.SettingsToolStripMenuItem.Size = New System.Drawing.Size(47, 23)
        Me.SettingsToolStripMenuItem.Text = "Tools"
        '
        'StationToolStripMenuItem
        '
        Me.StationToolStripMenuItem.Name = "StationToolStripMenuItem"
        Me.StationToolStripMenuItem.ShortcutKeys = CType(((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.Shift) _
            Or System.Windows.Forms.Keys.P), System.Windows.Forms.Keys)
        Me.StationToolStripMenuItem.Size = New System.Drawing.Size(239, 22)
        Me.StationToolStripMenuItem.Text = "Options"
        '
        'InstallOtherLogToolStripMenuItem
        '
        Me.InstallOtherLogToolStripMenuItem.Name = "InstallOtherLogToolStripMenuItem"
        Me.InstallOtherLogToolStripMenuItem.Size = New System.Drawing.Size(239, 22)
        Me.InstallOtherLogToolStripMenuItem.Text = "Install other Log"
        '
        'QSLCardDesignToolStripMenuItem
        '
        Me.QSLCardDesignToolStripMenuItem.Name = "QSLCardDesignToolStripMenuItem"
        Me.QSLCardDesignToolStripMenuItem.Size = New System.Drawing.Size(239, 22)
        Me.QSLCardDesignToolStripMenuItem.Text = "QSL card design"
        '
        'QSOManagerToolStripMenuItem
        '
        Me.QSOManagerToolStripMenuItem.Name = "QSOManagerToolStripMenuItem"
        Me.QSOManagerToolStripMenuItem.Size = New System.Drawing.Size(239, 22)
        Me.QSOManagerToolStripMenuItem.Text = "QSO Manager"
        '
        'SpecialEventORToolStripMenuItem
        '
        Me.SpecialEventORToolStripMenuItem.Name = "SpecialEventORToolStripMenuItem"
        Me.SpecialEventORToolStripMenuItem.Size = New System.Drawing.Size(239, 22)
        Me.SpecialEventORToolStripMenuItem.Text = "Special Event OR DXPeditions"
        '
        'BKQSLMANAGEROQRSToolStripMenuItem
        '
        Me.BKQSLMANAGEROQRSToolStripMenuItem.Name = "BKQSLMANAGEROQRSToolStripMenuItem"
        Me.BKQSLMANAGEROQRSToolStripMenuItem.Size = New System.Drawing.Size(239, 22)
        Me.BKQSLMANAGEROQRSToolStripMenuItem.Text = "BK QSL MANAGER OQRS"
        Me.BKQSLMANAGEROQRSToolStripMenuItem.Visible = False
        '
        'UpdateDatabaseToolStripMenuItem
        '
        Me.UpdateDatabaseToolStripMenuItem.Name = "UpdateDatabaseToolStripMenuItem"
        Me.UpdateDatabaseToolStripMenuItem.Size = New System.Drawing.Size(239, 22)
        Me.UpdateDatabaseToolStripMenuItem.Text = "Update Database"
        '
        'EeToolStripMenuItem
        '
        Me.EeToolStripMenuItem.Name = "EeToolStripMenuItem"
        Me.EeToolStripMenuItem.Size = New System.Drawing.Size(239, 22)
        Me.EeToolStripMenuItem.Text = "Current activity DX Cluster"
        '
        'GalmevanToolStripMenuItem
        '
        Me.GalmevanToolStripMenuItem.Name = "GalmevanToolStripMenuItem"
        Me.GalmevanToolStripMenuItem.Size = New System.Drawing.Size(239, 22)
        Me.GalmevanToolStripMenuItem.Text = "Galmevan"
        Me.GalmevanToolStripMenuItem.Visible = False
        '
        'ToolStripSeparator9
        '
        Me.ToolStripSeparator9.Name = "ToolStripSeparator9"
        Me.ToolStripSeparator9.Size = New System.Drawing.Size(6, 23)
        '
        'WSJTXToolStripMenuItem
        '
        Me.WSJTXToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.OpenToolStripMenuItem, Me.WSJTXFT4ToolStripMenuItem, Me.WSJTXJT65ToolStripMenuItem, Me.GetWindowTextToolStripMenuItem})
        Me.WSJTXToolStripMenuItem.Name = "WSJTXToolStripMenuItem"
        Me.WSJTXToolStripMenuItem.Size = New System.Drawing.Size(50, 23)
        Me.WSJTXToolStripMenuItem.Text = "WSJT"
        '
        'OpenToolStripMenuItem
        '
        Me.OpenToolStripMenuItem.Name = "OpenToolStripMenuItem"
        Me.OpenToolStripMenuItem.Size = New System.Drawing.Size(172, 22)
        Me.OpenToolStripMenuItem.Text = "WSJT-X FT8"
        '
        'WSJTXFT4ToolStripMenuItem
        '
        Me.WSJTXFT4ToolStripMenuItem.Name = "WSJTXFT4ToolStripMenuItem"
        Me.WSJTXFT4ToolStripMenuItem.Size = New System.Drawing.Size(172, 22)
        Me.WSJTXFT4ToolStripMenuItem.Text = "WSJT-X FT4"
        '
        'WSJTXJT65ToolStripMenuItem
        '
        Me.WSJTXJT65ToolStripMenuItem.Name = "WSJTXJT65ToolStripMenuItem"
        Me.WSJTXJT65ToolStripMenuItem.Size = New System.Drawing.Size(172, 22)
        Me.WSJTXJT65ToolStripMenuItem.Text = "JTDX FT8"
        '
        'GetWindowTextToolStripMenuItem
        '
        Me.GetWindowTextToolStripMenuItem.Name = "GetWindowTextToolStripMenuItem"
        Me.GetWindowTextToolStripMenuItem.Size = New System.Drawing.Size(172, 22)
        Me.GetWindowTextToolStripMenuItem.Text = "Get Window Text"
        '
        'ToolStripSeparator14
        '
        Me.ToolStripSeparator14.Name = "ToolStripSeparator14"
        Me.ToolStripSeparator14.Size = New System.Drawing.Size(6, 23)
        '
        'ReadNewsToolStripMenuItem
        '
        Me.ReadNewsToolStripMenuItem.Name = "ReadNewsToolStripMenuItem"
        Me.ReadNewsToolStripMenuItem.Size = New System.Drawing.Size(81, 23)
        Me.ReadNewsToolStripMenuItem.Text = "Read News"
        '
        'ToolStripSeparator13
        '
        Me.ToolStripSeparator13.Name = "ToolStripSeparator13"
        Me.ToolStripSeparator13.Size = New System.Drawing.Size(6, 23)
        '
        'HelpToolStripMenuItem
        '
        Me.HelpToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.UpdatesToolStripMenuItem, Me.ThanksForToolStripMenuItem, Me.ToolStripMenuItem4, Me.PelneNorRegisterToolStripMenuItem, Me.ContentsToolStripMenuItem, Me.toolStripSeparator5, Me.AboutToolStripMenuItem, Me.ShowFileLocationsToolStripMenuItem})
        Me.HelpToolStripMenuItem.Name = "HelpToolStripMenuItem"
        Me.HelpToolStripMenuItem.Size = New System.Drawing.Size(45, 23)
        Me.HelpToolStripMenuItem.Text = "&Help"
        '
        'UpdatesToolStripMenuItem
        '
        Me.UpdatesToolStripMenuItem.Name = "UpdatesToolStripMenuItem"
        Me.UpdatesToolStripMenuItem.Size = New System.Drawing.Size(178, 22)
        Me.UpdatesToolStripMenuItem.Text = "Updates"
        '
        'ThanksForToolStripMenuItem
        '
        Me.ThanksForToolStripMenuItem.Name = "ThanksForToolStripMenuItem"
        Me.ThanksForToolStripMenuItem.Size = New System.Drawing.Size(178, 22)
        Me.ThanksForToolStripMenuItem.Text = "Thanks For "
        '
        'ToolStripMenuItem4
        '
        Me.ToolStripMenuItem4.Name = "ToolStripMenuItem4"
        Me.ToolStripMenuItem4.Size = New System.Drawing.Size(178, 22)
        Me.ToolStripMenuItem4.Text = "Read News"
        '
        'PelneNorRegisterToolStripMenuItem
        '
        Me.PelneNorRegisterToolStripMenuItem.Name = "PelneNorRegisterToolStripMenuItem"
        Me.PelneNorRegisterToolStripMenuItem.Size = New System.Drawing.Size(178, 22)
        Me.PelneNorRegisterToolStripMenuItem.Text = "PelneNor Register"
        Me.PelneNorRegisterToolStripMenuItem.Visible = False
        '
        'ContentsToolStripMenuItem
        '
        Me.ContentsToolStripMenuItem.Name = "ContentsToolStripMenuItem"
        Me.ContentsToolStripMenuItem.Size = New System.Drawing.Size(178, 22)
        Me.ContentsToolStripMenuItem.Text = "Activate PELNENOR"
        Me.ContentsToolStripMenuItem.Visible = False
        '
        'toolStripSeparator5
        '
        Me.toolStripSeparator5.Name = "toolStripSeparator5"
        Me.toolStripSeparator5.Size = New System.Drawing.Size(175, 6)
        '
        'AboutToolStripMenuItem
        '
        Me.AboutToolStripMenuItem.Name = "AboutToolStripMenuItem"
        Me.AboutToolStripMenuItem.Size = New System.Drawing.Size(178, 22)
        Me.AboutToolStripMenuItem.Text = "Read Help"
        '
        'ShowFileLocationsToolStripMenuItem
        '
        Me.ShowFileLocationsToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.LogFileToolStripMenuItem, Me.SettingsFileToolStripMenuItem, Me.LOTWToolStripMenuItem, Me.DataFileToolStripMenuItem, Me.AutomaticBackupToolStripMenuItem})
        Me.ShowFileLocationsToolStripMenuItem.Name = "ShowFileLocationsToolStripMenuItem"
        Me.ShowFileLocationsToolStripMenuItem.Size = New System.Drawing.Size(178, 22)
        Me.ShowFileLocationsToolStripMenuItem.Text = "Show file locations"
        '
        'LogFileToolStripMenuItem
        '
        Me.LogFileToolStripMenuItem.Name = "LogFileToolStripMenuItem"
        Me.LogFileToolStripMenuItem.Size = New System.Drawing.Size(175, 22)
        Me.LogFileToolStripMenuItem.Text = "Log file"
        '
        'SettingsFileToolStripMenuItem
        '
        Me.SettingsFileToolStripMenuItem.Name = "SettingsFileToolStripMenuItem"
        Me.SettingsFileToolStripMenuItem.Size = New System.Drawing.Size(175, 22)
        Me.SettingsFileToolStripMenuItem.Text = "Settings file"
        '
        'LOTWToolStripMenuItem
        '
        Me.LOTWToolStripMenuItem.Name = "LOTWToolStripMenuItem"
        Me.LOTWToolStripMenuItem.Size = New System.Drawing.Size(175, 22)
        Me.LOTWToolStripMenuItem.Text = "LOTW TrustedQSL"
        '
        'DataFileToolStripMenuItem
        '
        Me.DataFileToolStripMenuItem.Name = "DataFileToolStripMenuItem"
        Me.DataFileToolStripMenuItem.Size = New System.Drawing.Size(175, 22)
        Me.DataFileToolStripMenuItem.Text = "Data file"
        '
        'AutomaticBackupToolStripMenuItem
        '
        Me.AutomaticBackupToolStripMenuItem.Name = "AutomaticBackupToolStripMenuItem"
        Me.AutomaticBackupToolStripMenuItem.Size = New System.Drawing.Size(175, 22)
        Me.AutomaticBackupToolStripMenuItem.Text = "Automatic backup"
        '
        'ToolStripSeparator3
        '
        Me.ToolStripSeparator3.Name = "ToolStripSeparator3"
        Me.ToolStripSeparator3.Size = New System.Drawing.Size(6, 23)
        '
        'ToolStripMenuItem1
        '
        Me.ToolStripMenuItem1.Name = "ToolStripMenuItem1"
        Me.ToolStripMenuItem1.ShortcutKeys = CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.E), System.Windows.Forms.Keys)
        Me.ToolStripMenuItem1.Size = New System.Drawing.Size(40, 23)
        Me.ToolStripMenuItem1.Text = "E&xit"
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label1.Location = New System.Drawing.Point(695, 8)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(0, 13)
        Me.Label1.TabIndex = 12
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.BackColor = System.Drawing.Color.Maroon
        Me.Label2.CausesValidation = False
        Me.Label2.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.Label2.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.25!)
        Me.Label2.ForeColor = System.Drawing.Color.Blue
        Me.Label2.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label2.Location = New System.Drawing.Point(1034, 4)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(0, 17)
        Me.Label2.TabIndex = 59
        Me.Label2.Visible = False
        '
        'Timer2
        '
        Me.Timer2.Interval = 1000
        '
        'LinkLabel1
        '
        Me.LinkLabel1.AutoSize = True
        Me.LinkLabel1.Location = New System.Drawing.Point(913, 8)
        Me.LinkLabel1.Name = "LinkLabel1"
        Me.LinkLabel1.Size = New System.Drawing.Size(0, 13)
        Me.LinkLabel1.TabIndex = 61
        '
        'MyAppNotifyIcon
        '
        Me.MyAppNotifyIcon.Text = "PelneNor"
        Me.MyAppNotifyIcon.Visible = True
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(897, 9)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(45, 13)
        Me.Label3.TabIndex = 63
        Me.Label3.Text = "Label3"
        Me.Label3.Visible = False
        '
        'Timer1
        '
        Me.Timer1.Enabled = True
        Me.Timer1.Interval = 1000
        '
        'BKLogfers
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(7.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(1024, 681)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.LinkLabel1)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.MenuStrip2)
        Me.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.IsMdiContainer = True
        Me.Name = "BKLogfers"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "PelneNor"
        Me.WindowState = System.Windows.Forms.FormWindowState.Maximized
        Me.MenuStrip2.ResumeLayout(False)
        Me.MenuStrip2.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

End Class
