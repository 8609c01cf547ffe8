<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class WORKQSO
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(WORKQSO))
        Dim DataGridViewCellStyle4 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle5 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle6 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Me.IdDataGridViewTextBoxColumn = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.CallDataGridViewTextBoxColumn = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.NameDataGridViewTextBoxColumn = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.manager = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.mode = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.band = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn1 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn2 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn3 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn4 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Qso_id = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn6 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.TextBox1 = New System.Windows.Forms.TextBox()
        Me.DataGridView1 = New System.Windows.Forms.DataGridView()
        Me.Label18 = New System.Windows.Forms.Label()
        Me.fsz = New System.Windows.Forms.Button()
        Me.Frame5 = New System.Windows.Forms.GroupBox()
        Me.LinkLabel2 = New System.Windows.Forms.LinkLabel()
        Me.freqs = New System.Windows.Forms.TextBox()
        Me.Names = New System.Windows.Forms.TextBox()
        Me.Modes = New System.Windows.Forms.TextBox()
        Me.Bands = New System.Windows.Forms.TextBox()
        Me.UTC = New System.Windows.Forms.TextBox()
        Me.qsoDate = New System.Windows.Forms.TextBox()
        Me.CallSign = New System.Windows.Forms.TextBox()
        Me.qsoid = New System.Windows.Forms.TextBox()
        Me.ContextMenuStrip1 = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.mnuColumn = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.Bg10 = New System.ComponentModel.BackgroundWorker()
        Me.Bg11 = New System.ComponentModel.BackgroundWorker()
        Me.Bg13 = New System.ComponentModel.BackgroundWorker()
        Me.Bg12 = New System.ComponentModel.BackgroundWorker()
        Me.Command8 = New System.Windows.Forms.Button()
        Me.Command7 = New System.Windows.Forms.Button()
        Me.ListBox3 = New System.Windows.Forms.ListBox()
        CType(Me.DataGridView1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Frame5.SuspendLayout()
        Me.SuspendLayout()
        '
        'IdDataGridViewTextBoxColumn
        '
        Me.IdDataGridViewTextBoxColumn.DataPropertyName = "id"
        resources.ApplyResources(Me.IdDataGridViewTextBoxColumn, "IdDataGridViewTextBoxColumn")
        Me.IdDataGridViewTextBoxColumn.Name = "IdDataGridViewTextBoxColumn"
        '
        'CallDataGridViewTextBoxColumn
        '
        Me.CallDataGridViewTextBoxColumn.DataPropertyName = "Call"
        resources.ApplyResources(Me.CallDataGridViewTextBoxColumn, "CallDataGridViewTextBoxColumn")
        Me.CallDataGridViewTextBoxColumn.Name = "CallDataGridViewTextBoxColumn"
        '
        'NameDataGridViewTextBoxColumn
        '
        Me.NameDataGridViewTextBoxColumn.DataPropertyName = "name"
        resources.ApplyResources(Me.NameDataGridViewTextBoxColumn, "NameDataGridViewTextBoxColumn")
        Me.NameDataGridViewTextBoxColumn.Name = "NameDataGridViewTextBoxColumn"
        '
        'manager
        '
        Me.manager.DataPropertyName = "manager"
        resources.ApplyResources(Me.manager, "manager")
        Me.manager.Name = "manager"
        '
        'mode
        '
        Me.mode.DataPropertyName = "mode"
        resources.ApplyResources(Me.mode, "mode")
        Me.mode.Name = "mode"
        '
        'band
        '
        Me.band.DataPropertyName = "band"
        resources.ApplyResources(Me.band, "band")
        Me.band.Name = "band"
        '
        'DataGridViewTextBoxColumn1
        '
        Me.DataGridViewTextBoxColumn1.DataPropertyName = "Call"
        resources.ApplyResources(Me.DataGridViewTextBoxColumn1, "DataGridViewTextBoxColumn1")
        Me.DataGridViewTextBoxColumn1.Name = "DataGridViewTextBoxColumn1"
        Me.DataGridViewTextBoxColumn1.ReadOnly = True
        '
        'DataGridViewTextBoxColumn2
        '
        Me.DataGridViewTextBoxColumn2.DataPropertyName = "name"
        resources.ApplyResources(Me.DataGridViewTextBoxColumn2, "DataGridViewTextBoxColumn2")
        Me.DataGridViewTextBoxColumn2.Name = "DataGridViewTextBoxColumn2"
        Me.DataGridViewTextBoxColumn2.ReadOnly = True
        '
        'DataGridViewTextBoxColumn3
        '
        Me.DataGridViewTextBoxColumn3.DataPropertyName = "mode"
        resources.ApplyResources(Me.DataGridViewTextBoxColumn3, "DataGridViewTextBoxColumn3")
        Me.DataGridViewTextBoxColumn3.Name = "DataGridViewTextBoxColumn3"
        Me.DataGridViewTextBoxColumn3.ReadOnly = True
        '
        'DataGridViewTextBoxColumn4
        '
        Me.DataGridViewTextBoxColumn4.DataPropertyName = "band"
        resources.ApplyResources(Me.DataGridViewTextBoxColumn4, "DataGridViewTextBoxColumn4")
        Me.DataGridViewTextBoxColumn4.Name = "DataGridViewTextBoxColumn4"
        Me.DataGridViewTextBoxColumn4.ReadOnly = True
        '
        'Qso_id
        '
        Me.Qso_id.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.Fill
        Me.Qso_id.DataPropertyName = "Qso_id"
        resources.ApplyResources(Me.Qso_id, "Qso_id")
        Me.Qso_id.Name = "Qso_id"
        '
        'DataGridViewTextBoxColumn6
        '
        Me.DataGridViewTextBoxColumn6.DataPropertyName = "bands"
        resources.ApplyResources(Me.DataGridViewTextBoxColumn6, "DataGridViewTextBoxColumn6")
        Me.DataGridViewTextBoxColumn6.Name = "DataGridViewTextBoxColumn6"
        '
        'TextBox1
        '
        resources.ApplyResources(Me.TextBox1, "TextBox1")
        Me.TextBox1.Name = "TextBox1"
        '
        'DataGridView1
        '
        Me.DataGridView1.AllowUserToAddRows = False
        Me.DataGridView1.AllowUserToDeleteRows = False
        Me.DataGridView1.AllowUserToResizeColumns = False
        Me.DataGridView1.AllowUserToResizeRows = False
        DataGridViewCellStyle4.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(192, Byte), Integer))
        DataGridViewCellStyle4.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Bold)
        Me.DataGridView1.AlternatingRowsDefaultCellStyle = DataGridViewCellStyle4
        Me.DataGridView1.BackgroundColor = System.Drawing.SystemColors.ButtonHighlight
        DataGridViewCellStyle5.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle5.BackColor = System.Drawing.SystemColors.Window
        DataGridViewCellStyle5.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold)
        DataGridViewCellStyle5.ForeColor = System.Drawing.SystemColors.ControlText
        DataGridViewCellStyle5.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle5.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle5.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.DataGridView1.DefaultCellStyle = DataGridViewCellStyle5
        resources.ApplyResources(Me.DataGridView1, "DataGridView1")
        Me.DataGridView1.GridColor = System.Drawing.SystemColors.ButtonShadow
        Me.DataGridView1.Name = "DataGridView1"
        Me.DataGridView1.ReadOnly = True
        DataGridViewCellStyle6.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Bold)
        Me.DataGridView1.RowsDefaultCellStyle = DataGridViewCellStyle6
        '
        'Label18
        '
        resources.ApplyResources(Me.Label18, "Label18")
        Me.Label18.Name = "Label18"
        '
        'fsz
        '
        resources.ApplyResources(Me.fsz, "fsz")
        Me.fsz.Name = "fsz"
        Me.fsz.UseVisualStyleBackColor = True
        '
        'Frame5
        '
        resources.ApplyResources(Me.Frame5, "Frame5")
        Me.Frame5.BackColor = System.Drawing.SystemColors.Control
        Me.Frame5.Controls.Add(Me.LinkLabel2)
        Me.Frame5.Controls.Add(Me.freqs)
        Me.Frame5.Controls.Add(Me.Names)
        Me.Frame5.Controls.Add(Me.Modes)
        Me.Frame5.Controls.Add(Me.Bands)
        Me.Frame5.Controls.Add(Me.fsz)
        Me.Frame5.Controls.Add(Me.UTC)
        Me.Frame5.Controls.Add(Me.Label18)
        Me.Frame5.Controls.Add(Me.qsoDate)
        Me.Frame5.Controls.Add(Me.CallSign)
        Me.Frame5.Controls.Add(Me.qsoid)
        Me.Frame5.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Frame5.Name = "Frame5"
        Me.Frame5.TabStop = False
        '
        'LinkLabel2
        '
        resources.ApplyResources(Me.LinkLabel2, "LinkLabel2")
        Me.LinkLabel2.Name = "LinkLabel2"
        Me.LinkLabel2.TabStop = True
        '
        'freqs
        '
        resources.ApplyResources(Me.freqs, "freqs")
        Me.freqs.BackColor = System.Drawing.SystemColors.Window
        Me.freqs.ForeColor = System.Drawing.SystemColors.WindowText
        Me.freqs.Name = "freqs"
        '
        'Names
        '
        resources.ApplyResources(Me.Names, "Names")
        Me.Names.BackColor = System.Drawing.SystemColors.Window
        Me.Names.ForeColor = System.Drawing.SystemColors.WindowText
        Me.Names.Name = "Names"
        '
        'Modes
        '
        resources.ApplyResources(Me.Modes, "Modes")
        Me.Modes.BackColor = System.Drawing.SystemColors.Window
        Me.Modes.ForeColor = System.Drawing.SystemColors.WindowText
        Me.Modes.Name = "Modes"
        '
        'Bands
        '
        resources.ApplyResources(Me.Bands, "Bands")
        Me.Bands.BackColor = System.Drawing.SystemColors.Window
        Me.Bands.ForeColor = System.Drawing.SystemColors.WindowText
        Me.Bands.Name = "Bands"
        '
        'UTC
        '
        resources.ApplyResources(Me.UTC, "UTC")
        Me.UTC.BackColor = System.Drawing.SystemColors.Window
        Me.UTC.ForeColor = System.Drawing.SystemColors.WindowText
        Me.UTC.Name = "UTC"
        '
        'qsoDate
        '
        resources.ApplyResources(Me.qsoDate, "qsoDate")
        Me.qsoDate.BackColor = System.Drawing.SystemColors.Window
        Me.qsoDate.ForeColor = System.Drawing.SystemColors.WindowText
        Me.qsoDate.Name = "qsoDate"
        '
        'CallSign
        '
        resources.ApplyResources(Me.CallSign, "CallSign")
        Me.CallSign.BackColor = System.Drawing.SystemColors.Window
        Me.CallSign.ForeColor = System.Drawing.SystemColors.WindowText
        Me.CallSign.Name = "CallSign"
        '
        'qsoid
        '
        Me.qsoid.BackColor = System.Drawing.SystemColors.Window
        Me.qsoid.ForeColor = System.Drawing.SystemColors.WindowText
        resources.ApplyResources(Me.qsoid, "qsoid")
        Me.qsoid.Name = "qsoid"
        '
        'ContextMenuStrip1
        '
        Me.ContextMenuStrip1.ImageScalingSize = New System.Drawing.Size(20, 20)
        Me.ContextMenuStrip1.Name = "ContextMenuStrip1"
        resources.ApplyResources(Me.ContextMenuStrip1, "ContextMenuStrip1")
        '
        'mnuColumn
        '
        Me.mnuColumn.ImageScalingSize = New System.Drawing.Size(20, 20)
        Me.mnuColumn.Name = "mnuColumn"
        resources.ApplyResources(Me.mnuColumn, "mnuColumn")
        '
        'Bg10
        '
        '
        'Bg11
        '
        '
        'Bg13
        '
        '
        'Bg12
        '
        '
        'Command8
        '
        resources.ApplyResources(Me.Command8, "Command8")
        Me.Command8.BackColor = System.Drawing.SystemColors.ControlDarkDark
        Me.Command8.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Command8.Name = "Command8"
        Me.Command8.UseVisualStyleBackColor = True
        '
        'Command7
        '
        resources.ApplyResources(Me.Command7, "Command7")
        Me.Command7.BackColor = System.Drawing.SystemColors.ControlDarkDark
        Me.Command7.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Command7.Name = "Command7"
        Me.Command7.UseVisualStyleBackColor = True
        '
        'ListBox3
        '
        resources.ApplyResources(Me.ListBox3, "ListBox3")
        Me.ListBox3.FormattingEnabled = True
        Me.ListBox3.MultiColumn = True
        Me.ListBox3.Name = "ListBox3"
        '
        'WORKQSO
        '
        resources.ApplyResources(Me, "$this")
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ControlBox = False
        Me.Controls.Add(Me.ListBox3)
        Me.Controls.Add(Me.Command8)
        Me.Controls.Add(Me.Command7)
        Me.Controls.Add(Me.Frame5)
        Me.Controls.Add(Me.TextBox1)
        Me.Controls.Add(Me.DataGridView1)
        Me.Name = "WORKQSO"
        CType(Me.DataGridView1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Frame5.ResumeLayout(False)
        Me.Frame5.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents BindDataGridViewTextBoxColumn As DataGridViewTextBoxColumn
    Friend WithEvents DatetDataGridViewTextBoxColumn As DataGridViewTextBoxColumn
    Friend WithEvents IdDataGridViewTextBoxColumn As DataGridViewTextBoxColumn
    Friend WithEvents CallDataGridViewTextBoxColumn As DataGridViewTextBoxColumn
    Friend WithEvents NameDataGridViewTextBoxColumn As DataGridViewTextBoxColumn
    Friend WithEvents manager As DataGridViewTextBoxColumn
    Friend WithEvents mode As DataGridViewTextBoxColumn
    Friend WithEvents band As DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn1 As DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn2 As DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn3 As DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn4 As DataGridViewTextBoxColumn
    Friend WithEvents CallDataGridViewTextBoxColumn1 As DataGridViewTextBoxColumn
    Friend WithEvents FullnameDataGridViewTextBoxColumn As DataGridViewTextBoxColumn
    Friend WithEvents BandDataGridViewTextBoxColumn As DataGridViewTextBoxColumn
    Friend WithEvents ModeDataGridViewTextBoxColumn As DataGridViewTextBoxColumn
    Friend WithEvents Qso_id As DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn6 As DataGridViewTextBoxColumn
    Friend WithEvents LfullnameDataGridViewTextBoxColumn As DataGridViewTextBoxColumn
    Friend WithEvents TextBox1 As TextBox
    Friend WithEvents DataGridView1 As DataGridView
    Friend WithEvents Label18 As Label
    Friend WithEvents fsz As Button
    Friend WithEvents Frame5 As GroupBox
    Friend WithEvents Names As TextBox
    Friend WithEvents Modes As TextBox
    Friend WithEvents Bands As TextBox
    Friend WithEvents UTC As TextBox
    Friend WithEvents qsoDate As TextBox
    Friend WithEvents CallSign As TextBox
    Friend WithEvents qsoid As TextBox
    Friend WithEvents freqs As TextBox
    Friend WithEvents ContextMenuStrip1 As ContextMenuStrip
    Friend WithEvents mnuColumn As ContextMenuStrip
    Friend WithEvents Bg10 As System.ComponentModel.BackgroundWorker
    Friend WithEvents Bg11 As System.ComponentModel.BackgroundWorker
    Friend WithEvents Bg13 As System.ComponentModel.BackgroundWorker
    Friend WithEvents Bg12 As System.ComponentModel.BackgroundWorker
    Friend WithEvents LinkLabel2 As System.Windows.Forms.LinkLabel
    Friend WithEvents Command8 As Button
    Friend WithEvents Command7 As Button
    Friend WithEvents ListBox3 As ListBox
End Class
