<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FormDXclustbk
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FormDXclustbk))
        Me.ContextMenuStrip1 = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.mnuColumn = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.TextBox2 = New System.Windows.Forms.TextBox()
        Me.TextBox1 = New System.Windows.Forms.TextBox()
        Me.cmdSend = New System.Windows.Forms.Button()
        Me.txtSend = New System.Windows.Forms.TextBox()
        Me.Winsock1 = New Winsock2005DLL.Winsock()
        Me.country = New System.Windows.Forms.TextBox()
        Me.PFX = New System.Windows.Forms.TextBox()
        Me.txtPort = New System.Windows.Forms.TextBox()
        Me.RichTextBox1 = New System.Windows.Forms.RichTextBox()
        Me.shpGo = New System.Windows.Forms.Label()
        Me.cmdConnect = New System.Windows.Forms.Button()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.secondtxt = New System.Windows.Forms.Label()
        Me.Button3 = New System.Windows.Forms.Button()
        Me.minutetxt = New System.Windows.Forms.Label()
        Me.bands = New System.Windows.Forms.TextBox()
        Me.hourtxt = New System.Windows.Forms.Label()
        Me.shpError = New System.Windows.Forms.Label()
        Me.shpWait = New System.Windows.Forms.Label()
        Me.THTH = New System.Windows.Forms.TextBox()
        Me.modes = New System.Windows.Forms.TextBox()
        Me.mode4 = New System.Windows.Forms.TextBox()
        Me.DataGridViewTextBoxColumn1 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn2 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn3 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn5 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn6 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn7 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewImageColumn1 = New System.Windows.Forms.DataGridViewImageColumn()
        Me.Timer1 = New System.Windows.Forms.Timer(Me.components)
        Me.Timer2 = New System.Windows.Forms.Timer(Me.components)
        Me.Button4 = New System.Windows.Forms.Button()
        Me.Timer3 = New System.Windows.Forms.Timer(Me.components)
        Me.Label1 = New System.Windows.Forms.Label()
        Me.BackgroundWorker1 = New System.ComponentModel.BackgroundWorker()
        Me.GroupBox1.SuspendLayout()
        Me.SuspendLayout()
        '
        'ContextMenuStrip1
        '
        Me.ContextMenuStrip1.ImageScalingSize = New System.Drawing.Size(20, 20)
        Me.ContextMenuStrip1.Name = "ContextMenuStrip1"
        Me.ContextMenuStrip1.Size = New System.Drawing.Size(61, 4)
        '
        'mnuColumn
        '
        Me.mnuColumn.ImageScalingSize = New System.Drawing.Size(20, 20)
        Me.mnuColumn.Name = "mnuColumn"
        Me.mnuColumn.Size = New System.Drawing.Size(61, 4)
        '
        'TextBox2
        '
        Me.TextBox2.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.TextBox2.Location = New System.Drawing.Point(444, -142)
        Me.TextBox2.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.TextBox2.Name = "TextBox2"
        Me.TextBox2.Size = New System.Drawing.Size(11, 20)
        Me.TextBox2.TabIndex = 122
        Me.TextBox2.Visible = False
        '
        'TextBox1
        '
        Me.TextBox1.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TextBox1.Enabled = False
        Me.TextBox1.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold)
        Me.TextBox1.Location = New System.Drawing.Point(292, 70)
        Me.TextBox1.MaximumSize = New System.Drawing.Size(101, 21)
        Me.TextBox1.MinimumSize = New System.Drawing.Size(101, 21)
        Me.TextBox1.Name = "TextBox1"
        Me.TextBox1.Size = New System.Drawing.Size(101, 21)
        Me.TextBox1.TabIndex = 121
        '
        'cmdSend
        '
        Me.cmdSend.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.cmdSend.BackColor = System.Drawing.SystemColors.Control
        Me.cmdSend.Enabled = False
        Me.cmdSend.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold)
        Me.cmdSend.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmdSend.Location = New System.Drawing.Point(151, 70)
        Me.cmdSend.MaximumSize = New System.Drawing.Size(66, 25)
        Me.cmdSend.MinimumSize = New System.Drawing.Size(66, 25)
        Me.cmdSend.Name = "cmdSend"
        Me.cmdSend.Size = New System.Drawing.Size(66, 25)
        Me.cmdSend.TabIndex = 120
        Me.cmdSend.Text = "&Send"
        Me.cmdSend.UseVisualStyleBackColor = False
        '
        'txtSend
        '
        Me.txtSend.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtSend.BackColor = System.Drawing.SystemColors.Window
        Me.txtSend.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold)
        Me.txtSend.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtSend.Location = New System.Drawing.Point(6, 70)
        Me.txtSend.MaximumSize = New System.Drawing.Size(143, 21)
        Me.txtSend.MinimumSize = New System.Drawing.Size(143, 21)
        Me.txtSend.Name = "txtSend"
        Me.txtSend.Size = New System.Drawing.Size(143, 21)
        Me.txtSend.TabIndex = 119
        '
        'Winsock1
        '
        Me.Winsock1.BufferSize = 8192
        Me.Winsock1.IPType = Winsock2005DLL.WinsockIPTypes.WinsockIPTypes_System
        Me.Winsock1.LegacySupport = True
        Me.Winsock1.LocalPort = 8000
        Me.Winsock1.MaxPendingConnections = 1
        Me.Winsock1.Protocol = Winsock2005DLL.WinsockProtocols.WinsockProtocols_TCP
        Me.Winsock1.RemotePort = 7300
        Me.Winsock1.RemoteServer = "dxcluster.example"
        Me.Winsock1.SynchronizingObject = Me
        '
        'country
        '
        Me.country.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.country.Location = New System.Drawing.Point(470, -142)
        Me.country.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.country.Name = "country"
        Me.country.Size = New System.Drawing.Size(10, 20)
        Me.country.TabIndex = 124
        Me.country.Visible = False
        '
        'PFX
        '
        Me.PFX.Location = New System.Drawing.Point(212, 32)
        Me.PFX.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.PFX.Name = "PFX"
        Me.PFX.Size = New System.Drawing.Size(10, 21)
        Me.PFX.TabIndex = 125
        Me.PFX.Visible = False
        '
        'txtPort
        '
        Me.txtPort.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtPort.Location = New System.Drawing.Point(108, 17)
        Me.txtPort.MaximumSize = New System.Drawing.Size(51, 21)
        Me.txtPort.MinimumSize = New System.Drawing.Size(51, 21)
        Me.txtPort.Name = "txtPort"
        Me.txtPort.Size = New System.Drawing.Size(51, 21)
        Me.txtPort.TabIndex = 3
        Me.txtPort.Text = "7300"
        '
        'RichTextBox1
        '
        Me.RichTextBox1.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.RichTextBox1.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold)
        Me.RichTextBox1.Location = New System.Drawing.Point(-1, 97)
        Me.RichTextBox1.MinimumSize = New System.Drawing.Size(398, 92)
        Me.RichTextBox1.Name = "RichTextBox1"
        Me.RichTextBox1.Size = New System.Drawing.Size(398, 92)
        Me.RichTextBox1.TabIndex = 118
        Me.RichTextBox1.Text = ""
        '
        'shpGo
        '
        Me.shpGo.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.shpGo.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.shpGo.Location = New System.Drawing.Point(310, 17)
        Me.shpGo.MaximumSize = New System.Drawing.Size(23, 23)
        Me.shpGo.MinimumSize = New System.Drawing.Size(23, 23)
        Me.shpGo.Name = "shpGo"
        Me.shpGo.Size = New System.Drawing.Size(23, 23)
        Me.shpGo.TabIndex = 18
        Me.shpGo.Visible = False
        '
        'cmdConnect
        '
        Me.cmdConnect.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.cmdConnect.Location = New System.Drawing.Point(162, 14)
        Me.cmdConnect.MaximumSize = New System.Drawing.Size(77, 27)
        Me.cmdConnect.MinimumSize = New System.Drawing.Size(77, 27)
        Me.cmdConnect.Name = "cmdConnect"
        Me.cmdConnect.Size = New System.Drawing.Size(77, 27)
        Me.cmdConnect.TabIndex = 4
        Me.cmdConnect.Text = "Connect"
        Me.cmdConnect.UseVisualStyleBackColor = True
        '
        'GroupBox1
        '
        Me.GroupBox1.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.GroupBox1.Controls.Add(Me.secondtxt)
        Me.GroupBox1.Controls.Add(Me.Button3)
        Me.GroupBox1.Controls.Add(Me.minutetxt)
        Me.GroupBox1.Controls.Add(Me.bands)
        Me.GroupBox1.Controls.Add(Me.hourtxt)
        Me.GroupBox1.Controls.Add(Me.shpError)
        Me.GroupBox1.Controls.Add(Me.shpWait)
        Me.GroupBox1.Controls.Add(Me.shpGo)
        Me.GroupBox1.Controls.Add(Me.cmdConnect)
        Me.GroupBox1.Controls.Add(Me.txtPort)
        Me.GroupBox1.Controls.Add(Me.THTH)
        Me.GroupBox1.Controls.Add(Me.PFX)
        Me.GroupBox1.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold)
        Me.GroupBox1.Location = New System.Drawing.Point(6, 4)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(391, 60)
        Me.GroupBox1.TabIndex = 117
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "Connection"
        '
        'secondtxt
        '
        Me.secondtxt.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.secondtxt.AutoSize = True
        Me.secondtxt.Location = New System.Drawing.Point(47, 199)
        Me.secondtxt.Name = "secondtxt"
        Me.secondtxt.Size = New System.Drawing.Size(23, 15)
        Me.secondtxt.TabIndex = 150
        Me.secondtxt.Text = "00"
        '
        'Button3
        '
        Me.Button3.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Button3.Location = New System.Drawing.Point(244, 14)
        Me.Button3.MaximumSize = New System.Drawing.Size(64, 27)
        Me.Button3.MinimumSize = New System.Drawing.Size(64, 27)
        Me.Button3.Name = "Button3"
        Me.Button3.Size = New System.Drawing.Size(64, 27)
        Me.Button3.TabIndex = 19
        Me.Button3.Text = "Close"
        Me.Button3.UseVisualStyleBackColor = True
        '
        'minutetxt
        '
        Me.minutetxt.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.minutetxt.AutoSize = True
        Me.minutetxt.Location = New System.Drawing.Point(27, 199)
        Me.minutetxt.Name = "minutetxt"
        Me.minutetxt.Size = New System.Drawing.Size(15, 15)
        Me.minutetxt.TabIndex = 149
        Me.minutetxt.Text = "0"
        '
        'bands
        '
        Me.bands.Location = New System.Drawing.Point(153, 37)
        Me.bands.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.bands.Name = "bands"
        Me.bands.Size = New System.Drawing.Size(10, 21)
        Me.bands.TabIndex = 127
        Me.bands.Visible = False
        '
        'hourtxt
        '
        Me.hourtxt.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.hourtxt.AutoSize = True
        Me.hourtxt.Location = New System.Drawing.Point(6, 199)
        Me.hourtxt.Name = "hourtxt"
        Me.hourtxt.Size = New System.Drawing.Size(23, 15)
        Me.hourtxt.TabIndex = 148
        Me.hourtxt.Text = "00"
        Me.hourtxt.Visible = False
        '
        'shpError
        '
        Me.shpError.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.shpError.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.shpError.Location = New System.Drawing.Point(364, 17)
        Me.shpError.MaximumSize = New System.Drawing.Size(23, 23)
        Me.shpError.MinimumSize = New System.Drawing.Size(23, 23)
        Me.shpError.Name = "shpError"
        Me.shpError.Size = New System.Drawing.Size(23, 23)
        Me.shpError.TabIndex = 16
        Me.shpError.Visible = False
        '
        'shpWait
        '
        Me.shpWait.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.shpWait.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.shpWait.Location = New System.Drawing.Point(338, 17)
        Me.shpWait.MaximumSize = New System.Drawing.Size(23, 23)
        Me.shpWait.MinimumSize = New System.Drawing.Size(23, 23)
        Me.shpWait.Name = "shpWait"
        Me.shpWait.Size = New System.Drawing.Size(23, 23)
        Me.shpWait.TabIndex = 17
        Me.shpWait.Visible = False
        '
        'THTH
        '
        Me.THTH.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.THTH.Location = New System.Drawing.Point(7, 17)
        Me.THTH.MaximumSize = New System.Drawing.Size(98, 21)
        Me.THTH.MinimumSize = New System.Drawing.Size(98, 21)
        Me.THTH.Name = "THTH"
        Me.THTH.Size = New System.Drawing.Size(98, 21)
        Me.THTH.TabIndex = 2
        Me.THTH.Text = My.Settings.ClusterHost
        '
        'modes
        '
        Me.modes.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.modes.Location = New System.Drawing.Point(454, -142)
        Me.modes.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.modes.Name = "modes"
        Me.modes.Size = New System.Drawing.Size(10, 20)
        Me.modes.TabIndex = 126
        Me.modes.Visible = False
        '
        'mode4
        '
        Me.mode4.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.mode4.Location = New System.Drawing.Point(525, -135)
        Me.mode4.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.mode4.Name = "mode4"
        Me.mode4.Size = New System.Drawing.Size(10, 20)
        Me.mode4.TabIndex = 127
        Me.mode4.Visible = False
        '
        'DataGridViewTextBoxColumn1
        '
        Me.DataGridViewTextBoxColumn1.Frozen = True
        Me.DataGridViewTextBoxColumn1.HeaderText = "DX de"
        Me.DataGridViewTextBoxColumn1.Name = "DataGridViewTextBoxColumn1"
        Me.DataGridViewTextBoxColumn1.ReadOnly = True
        '
        'DataGridViewTextBoxColumn2
        '
        Me.DataGridViewTextBoxColumn2.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.ColumnHeader
        Me.DataGridViewTextBoxColumn2.Frozen = True
        Me.DataGridViewTextBoxColumn2.HeaderText = "Frequency"
        Me.DataGridViewTextBoxColumn2.Name = "DataGridViewTextBoxColumn2"
        Me.DataGridViewTextBoxColumn2.ReadOnly = True
        '
        'DataGridViewTextBoxColumn3
        '
        Me.DataGridViewTextBoxColumn3.Frozen = True
        Me.DataGridViewTextBoxColumn3.HeaderText = "DX Station"
        Me.DataGridViewTextBoxColumn3.Name = "DataGridViewTextBoxColumn3"
        Me.DataGridViewTextBoxColumn3.ReadOnly = True
        '
        'DataGridViewTextBoxColumn5
        '
        Me.DataGridViewTextBoxColumn5.Frozen = True
        Me.DataGridViewTextBoxColumn5.HeaderText = "Time (UTC)"
        Me.DataGridViewTextBoxColumn5.Name = "DataGridViewTextBoxColumn5"
        Me.DataGridViewTextBoxColumn5.ReadOnly = True
        Me.DataGridViewTextBoxColumn5.Resizable = System.Windows.Forms.DataGridViewTriState.[False]
        Me.DataGridViewTextBoxColumn5.Width = 80
        '
        'DataGridViewTextBoxColumn6
        '
        Me.DataGridViewTextBoxColumn6.Frozen = True
        Me.DataGridViewTextBoxColumn6.HeaderText = "Country"
        Me.DataGridViewTextBoxColumn6.Name = "DataGridViewTextBoxColumn6"
        Me.DataGridViewTextBoxColumn6.ReadOnly = True
        Me.DataGridViewTextBoxColumn6.Width = 140
        '
        'DataGridViewTextBoxColumn7
        '
        Me.DataGridViewTextBoxColumn7.Frozen = True
        Me.DataGridViewTextBoxColumn7.HeaderText = "mode"
        Me.DataGridViewTextBoxColumn7.Name = "DataGridViewTextBoxColumn7"
        Me.DataGridViewTextBoxColumn7.ReadOnly = True
        '
        'DataGridViewImageColumn1
        '
        Me.DataGridViewImageColumn1.HeaderText = "Status"
        Me.DataGridViewImageColumn1.ImageLayout = System.Windows.Forms.DataGridViewImageCellLayout.Zoom
        Me.DataGridViewImageColumn1.Name = "DataGridViewImageColumn1"
        Me.DataGridViewImageColumn1.ReadOnly = True
        '
        'Timer1
        '
        Me.Timer1.Enabled = True
        '
        'Timer2
        '
        Me.Timer2.Enabled = True
        '
        'Button4
        '
        Me.Button4.Location = New System.Drawing.Point(689, 423)
        Me.Button4.Name = "Button4"
        Me.Button4.Size = New System.Drawing.Size(10, 10)
        Me.Button4.TabIndex = 147
        Me.Button4.Text = "Button4"
        Me.Button4.UseVisualStyleBackColor = True
        '
        'Timer3
        '
        Me.Timer3.Interval = 1000
        '
        'Label1
        '
        Me.Label1.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(253, 75)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(32, 13)
        Me.Label1.TabIndex = 148
        Me.Label1.Text = "Login"
        '
        'BackgroundWorker1
        '
        Me.BackgroundWorker1.WorkerReportsProgress = True
        Me.BackgroundWorker1.WorkerSupportsCancellation = True
        '
        'FormDXclustbk
        '
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.None
        Me.ClientSize = New System.Drawing.Size(398, 190)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.Button4)
        Me.Controls.Add(Me.mode4)
        Me.Controls.Add(Me.modes)
        Me.Controls.Add(Me.TextBox2)
        Me.Controls.Add(Me.TextBox1)
        Me.Controls.Add(Me.cmdSend)
        Me.Controls.Add(Me.txtSend)
        Me.Controls.Add(Me.country)
        Me.Controls.Add(Me.GroupBox1)
        Me.Controls.Add(Me.RichTextBox1)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MinimumSize = New System.Drawing.Size(414, 228)
        Me.Name = "FormDXclustbk"
        Me.ShowInTaskbar = False
        Me.Text = "DX Cluster"
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents ContextMenuStrip1 As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents mnuColumn As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents TextBox2 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox1 As System.Windows.Forms.TextBox
    Friend WithEvents cmdSend As System.Windows.Forms.Button
    Friend WithEvents txtSend As System.Windows.Forms.TextBox
    Friend WithEvents Winsock1 As Winsock2005DLL.Winsock
    Friend WithEvents country As System.Windows.Forms.TextBox
    Friend WithEvents PFX As System.Windows.Forms.TextBox
    Friend WithEvents RichTextBox1 As System.Windows.Forms.RichTextBox
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents Button3 As System.Windows.Forms.Button
    Friend WithEvents shpError As System.Windows.Forms.Label
    Friend WithEvents shpWait As System.Windows.Forms.Label
    Friend WithEvents shpGo As System.Windows.Forms.Label
    Friend WithEvents cmdConnect As System.Windows.Forms.Button
    Friend WithEvents txtPort As System.Windows.Forms.TextBox
    Friend WithEvents THTH As System.Windows.Forms.TextBox
    Friend WithEvents modes As System.Windows.Forms.TextBox
    Friend WithEvents bands As System.Windows.Forms.TextBox
    Friend WithEvents mode4 As System.Windows.Forms.TextBox
    Friend WithEvents DataGridViewTextBoxColumn1 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn2 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn3 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn5 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn6 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn7 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewImageColumn1 As System.Windows.Forms.DataGridViewImageColumn
    Friend WithEvents Timer1 As System.Windows.Forms.Timer
    Friend WithEvents Timer2 As System.Windows.Forms.Timer
    Friend WithEvents Button4 As System.Windows.Forms.Button
    Friend WithEvents Timer3 As System.Windows.Forms.Timer
    Friend WithEvents secondtxt As System.Windows.Forms.Label
    Friend WithEvents minutetxt As System.Windows.Forms.Label
    Friend WithEvents hourtxt As System.Windows.Forms.Label
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents BackgroundWorker1 As System.ComponentModel.BackgroundWorker
End Class
