Partial Class BKLogfers
    Inherits System.Windows.Forms.Form

    Friend WithEvents FormxmlSizeHeight As System.Windows.Forms.TextBox
    Friend WithEvents FormxmlSizeWidth As System.Windows.Forms.TextBox
    Friend WithEvents frmimageSizeWidth As System.Windows.Forms.TextBox
    Friend WithEvents WORKinfoSizeWidth As System.Windows.Forms.TextBox
    Friend WithEvents workqsoSizeHeight As System.Windows.Forms.TextBox
    Friend WithEvents workqsoSizeWidth As System.Windows.Forms.TextBox
    Friend WithEvents dxccSizeHeight As System.Windows.Forms.TextBox
    Friend WithEvents FormDXclustSizeWidth As System.Windows.Forms.TextBox
    Friend WithEvents FormDXclusterSizeHeight As System.Windows.Forms.TextBox
    Friend WithEvents FormDXclusterSizeWidth As System.Windows.Forms.TextBox
    Friend WithEvents FormDXclustSizeHeight As System.Windows.Forms.TextBox
    Friend WithEvents FormleqslinfoSizeHeight As System.Windows.Forms.TextBox
    Friend WithEvents FormleqslinfoSizeWidth As System.Windows.Forms.TextBox
    Friend WithEvents FormmapSizeHeight As System.Windows.Forms.TextBox
    Friend WithEvents FormmapSizeWidth As System.Windows.Forms.TextBox
    Friend WithEvents FormrttysendSizeHeight As System.Windows.Forms.TextBox
    Friend WithEvents FormrttysendSizeWidth As System.Windows.Forms.TextBox
    Friend WithEvents dxccSizeWidth As System.Windows.Forms.TextBox
    Friend WithEvents FormworkSizeHeight As System.Windows.Forms.TextBox
    Friend WithEvents OPCallSignbk As System.Windows.Forms.TextBox
    Friend WithEvents ShowFileLocationsToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents LogFileToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents SettingsFileToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents LOTWToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents DataFileToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents AutomaticBackupToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ScanToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents PrefixToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents CountryUpdateToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ContinentUpdateToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents CQZonesUpdateToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ITUZonesUpdateToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents NEWToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents AddToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ContinueToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents EditToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents SendScoreLogToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ExportToolStripMenuItem1 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ADIFToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents DeleteLogToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents InstallOtherLogToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripMenuItem4 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents PelneNorRegisterToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents Timer2 As System.Windows.Forms.Timer
    Friend WithEvents LinkLabel1 As System.Windows.Forms.LinkLabel
    Friend WithEvents ReadNewsToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator13 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents Bg1 As System.ComponentModel.BackgroundWorker
    Friend WithEvents ThanksForToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents RepeatPrintToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents QSLCardDesignToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents WSJTXToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem

End Class
