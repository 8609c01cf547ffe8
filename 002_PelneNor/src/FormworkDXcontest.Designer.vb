Partial Class FormworkDXcontest
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is REQUIRED by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FormworkDXcontest))
        Dim DataGridViewCellStyle1 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle2 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle3 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Me.ToolStripContainer1 = New System.Windows.Forms.ToolStripContainer()
        Me.RadioButton2 = New System.Windows.Forms.RadioButton()
        Me.Label17 = New System.Windows.Forms.Label()
        Me.Label16 = New System.Windows.Forms.Label()
        Me.LKey = New System.Windows.Forms.Label()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.Multi2 = New System.Windows.Forms.TextBox()
        Me.ContinentMEBox = New System.Windows.Forms.TextBox()
        Me.LituzoneMEBox = New System.Windows.Forms.TextBox()
        Me.LcqzoneMEBox = New System.Windows.Forms.TextBox()
        Me.countryMEBox = New System.Windows.Forms.TextBox()
        Me.prfxBox = New System.Windows.Forms.TextBox()
        Me.frequp = New System.Windows.Forms.TextBox()
        Me.Label33 = New System.Windows.Forms.Label()
        Me.Label34 = New System.Windows.Forms.Label()
        Me.qso_date = New System.Windows.Forms.TextBox()
        Me.Button6 = New System.Windows.Forms.Button()
        Me.PictureBox1 = New System.Windows.Forms.PictureBox()
        Me.btnWavRecStart = New System.Windows.Forms.Button()
        Me.Label28 = New System.Windows.Forms.Label()
        Me.Label27 = New System.Windows.Forms.Label()
        Me.qtcboot = New System.Windows.Forms.Button()
        Me.Label26 = New System.Windows.Forms.Label()
        Me.Label24 = New System.Windows.Forms.Label()
        Me.Multi22 = New System.Windows.Forms.TextBox()
        Me.Label22 = New System.Windows.Forms.Label()
        Me.Label21 = New System.Windows.Forms.Label()
        Me.Checkdata = New System.Windows.Forms.CheckBox()
        Me.Button5 = New System.Windows.Forms.Button()
        Me.Button1 = New System.Windows.Forms.Button()
        Me.bands = New System.Windows.Forms.ComboBox()
        Me.Label14 = New System.Windows.Forms.Label()
        Me.Points = New System.Windows.Forms.TextBox()
        Me.Label15 = New System.Windows.Forms.Label()
        Me.Label13 = New System.Windows.Forms.Label()
        Me.Multi = New System.Windows.Forms.TextBox()
        Me.DataGridView2 = New System.Windows.Forms.DataGridView()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.Exchange_r = New System.Windows.Forms.TextBox()
        Me.rst_rcvd = New System.Windows.Forms.TextBox()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.fontsizecb = New System.Windows.Forms.ComboBox()
        Me.RadioButton1 = New System.Windows.Forms.RadioButton()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Exchange_s = New System.Windows.Forms.TextBox()
        Me.rst_sent = New System.Windows.Forms.TextBox()
        Me.NumericUpDown1 = New System.Windows.Forms.NumericUpDown()
        Me.ComboBox1 = New System.Windows.Forms.ComboBox()
        Me.Button4 = New System.Windows.Forms.Button()
        Me.Label12 = New System.Windows.Forms.Label()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.time_on = New System.Windows.Forms.TextBox()
        Me.qrz = New System.Windows.Forms.Button()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.Button3 = New System.Windows.Forms.Button()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.Button2 = New System.Windows.Forms.Button()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.txttime = New System.Windows.Forms.TextBox()
        Me.callss = New System.Windows.Forms.TextBox()
        Me.MenuStrip2 = New System.Windows.Forms.MenuStrip()
        Me.QSMToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.LogToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.MyQSOToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.WorkInfoToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.WorldMapToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem2 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem()
        Me.DXClusterToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.MultipliersToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.Timer1 = New System.Windows.Forms.Timer(Me.components)
        Me.Timer = New System.Windows.Forms.Timer(Me.components)
        Me.bg5contest = New System.ComponentModel.BackgroundWorker()
        Me.Bg1contest = New System.ComponentModel.BackgroundWorker()
        Me.bg2contest = New System.ComponentModel.BackgroundWorker()
        Me.bg3contest = New System.ComponentModel.BackgroundWorker()
        Me.bg4contest = New System.ComponentModel.BackgroundWorker()
        Me.BackgroundWorker1 = New System.ComponentModel.BackgroundWorker()
        Me.bg2 = New System.ComponentModel.BackgroundWorker()
        Me.BgExchange_r = New System.ComponentModel.BackgroundWorker()
        Me.Bg9 = New System.ComponentModel.BackgroundWorker()
        Me.Bg7 = New System.ComponentModel.BackgroundWorker()
        Me.Bg6 = New System.ComponentModel.BackgroundWorker()
        Me.Bg3 = New System.ComponentModel.BackgroundWorker()
        Me.Timer2 = New System.Windows.Forms.Timer(Me.components)
        Me.bg6contest = New System.ComponentModel.BackgroundWorker()
        Me.bg7contest = New System.ComponentModel.BackgroundWorker()
        Me.Timer3 = New System.Windows.Forms.Timer(Me.components)
        Me.Timer4 = New System.Windows.Forms.Timer(Me.components)
        Me.Timer5 = New System.Windows.Forms.Timer(Me.components)
        Me.Timer6 = New System.Windows.Forms.Timer(Me.components)
        Me.Timer7 = New System.Windows.Forms.Timer(Me.components)
        Me.Timer8 = New System.Windows.Forms.Timer(Me.components)
        Me.BackgroundWorker2 = New System.ComponentModel.BackgroundWorker()
        Me.Timer9 = New System.Windows.Forms.Timer(Me.components)
        Me.DataGridViewTextBoxColumn6 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.CallDataGridViewTextBoxColumn = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.NameDataGridViewTextBoxColumn = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.manager = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.mode = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.band = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn1 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn2 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn3 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.IdDataGridViewTextBoxColumn = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn4 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Qso_id = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.ToolStripContainer1.ContentPanel.SuspendLayout()
        Me.ToolStripContainer1.TopToolStripPanel.SuspendLayout()
        Me.ToolStripContainer1.SuspendLayout()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DataGridView2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NumericUpDown1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.MenuStrip2.SuspendLayout()
        Me.SuspendLayout()
        '
        'ToolStripContainer1
        '
        resources.ApplyResources(Me.ToolStripContainer1.ContentPanel, "ToolStripContainer1.ContentPanel")
        Me.ToolStripContainer1.ContentPanel.Controls.Add(Me.RadioButton2)
        Me.ToolStripContainer1.ContentPanel.Controls.Add(Me.Label17)
        Me.ToolStripContainer1.ContentPanel.Controls.Add(Me.Label16)
        Me.ToolStripContainer1.ContentPanel.Controls.Add(Me.LKey)
        Me.ToolStripContainer1.ContentPanel.Controls.Add(Me.Label11)
        Me.ToolStripContainer1.ContentPanel.Controls.Add(Me.Multi2)
        Me.ToolStripContainer1.ContentPanel.Controls.Add(Me.ContinentMEBox)
        Me.ToolStripContainer1.ContentPanel.Controls.Add(Me.LituzoneMEBox)
        Me.ToolStripContainer1.ContentPanel.Controls.Add(Me.LcqzoneMEBox)
        Me.ToolStripContainer1.ContentPanel.Controls.Add(Me.countryMEBox)
        Me.ToolStripContainer1.ContentPanel.Controls.Add(Me.prfxBox)
        Me.ToolStripContainer1.ContentPanel.Controls.Add(Me.frequp)
        Me.ToolStripContainer1.ContentPanel.Controls.Add(Me.Label33)
        Me.ToolStripContainer1.ContentPanel.Controls.Add(Me.Label34)
        Me.ToolStripContainer1.ContentPanel.Controls.Add(Me.qso_date)
        Me.ToolStripContainer1.ContentPanel.Controls.Add(Me.Button6)
        Me.ToolStripContainer1.ContentPanel.Controls.Add(Me.PictureBox1)
        Me.ToolStripContainer1.ContentPanel.Controls.Add(Me.btnWavRecStart)
        Me.ToolStripContainer1.ContentPanel.Controls.Add(Me.Label28)
        Me.ToolStripContainer1.ContentPanel.Controls.Add(Me.Label27)
        Me.ToolStripContainer1.ContentPanel.Controls.Add(Me.qtcboot)
        Me.ToolStripContainer1.ContentPanel.Controls.Add(Me.Label26)
        Me.ToolStripContainer1.ContentPanel.Controls.Add(Me.Label24)
        Me.ToolStripContainer1.ContentPanel.Controls.Add(Me.Multi22)
        Me.ToolStripContainer1.ContentPanel.Controls.Add(Me.Label22)
        Me.ToolStripContainer1.ContentPanel.Controls.Add(Me.Label21)
        Me.ToolStripContainer1.ContentPanel.Controls.Add(Me.Checkdata)
        Me.ToolStripContainer1.ContentPanel.Controls.Add(Me.Button5)
        Me.ToolStripContainer1.ContentPanel.Controls.Add(Me.Button1)
        Me.ToolStripContainer1.ContentPanel.Controls.Add(Me.bands)
        Me.ToolStripContainer1.ContentPanel.Controls.Add(Me.Label14)
        Me.ToolStripContainer1.ContentPanel.Controls.Add(Me.Points)
        Me.ToolStripContainer1.ContentPanel.Controls.Add(Me.Label15)
        Me.ToolStripContainer1.ContentPanel.Controls.Add(Me.Label13)
        Me.ToolStripContainer1.ContentPanel.Controls.Add(Me.Multi)
        Me.ToolStripContainer1.ContentPanel.Controls.Add(Me.DataGridView2)
        Me.ToolStripContainer1.ContentPanel.Controls.Add(Me.Label7)
        Me.ToolStripContainer1.ContentPanel.Controls.Add(Me.Label6)
        Me.ToolStripContainer1.ContentPanel.Controls.Add(Me.Exchange_r)
        Me.ToolStripContainer1.ContentPanel.Controls.Add(Me.rst_rcvd)
        Me.ToolStripContainer1.ContentPanel.Controls.Add(Me.Label10)
        Me.ToolStripContainer1.ContentPanel.Controls.Add(Me.Label9)
        Me.ToolStripContainer1.ContentPanel.Controls.Add(Me.fontsizecb)
        Me.ToolStripContainer1.ContentPanel.Controls.Add(Me.RadioButton1)
        Me.ToolStripContainer1.ContentPanel.Controls.Add(Me.Label2)
        Me.ToolStripContainer1.ContentPanel.Controls.Add(Me.Exchange_s)
        Me.ToolStripContainer1.ContentPanel.Controls.Add(Me.rst_sent)
        Me.ToolStripContainer1.ContentPanel.Controls.Add(Me.NumericUpDown1)
        Me.ToolStripContainer1.ContentPanel.Controls.Add(Me.ComboBox1)
        Me.ToolStripContainer1.ContentPanel.Controls.Add(Me.Button4)
        Me.ToolStripContainer1.ContentPanel.Controls.Add(Me.Label12)
        Me.ToolStripContainer1.ContentPanel.Controls.Add(Me.Label4)
        Me.ToolStripContainer1.ContentPanel.Controls.Add(Me.time_on)
        Me.ToolStripContainer1.ContentPanel.Controls.Add(Me.qrz)
        Me.ToolStripContainer1.ContentPanel.Controls.Add(Me.Label8)
        Me.ToolStripContainer1.ContentPanel.Controls.Add(Me.Button3)
        Me.ToolStripContainer1.ContentPanel.Controls.Add(Me.Label5)
        Me.ToolStripContainer1.ContentPanel.Controls.Add(Me.Button2)
        Me.ToolStripContainer1.ContentPanel.Controls.Add(Me.Label3)
        Me.ToolStripContainer1.ContentPanel.Controls.Add(Me.Label1)
        Me.ToolStripContainer1.ContentPanel.Controls.Add(Me.txttime)
        Me.ToolStripContainer1.ContentPanel.Controls.Add(Me.callss)
        resources.ApplyResources(Me.ToolStripContainer1, "ToolStripContainer1")
        Me.ToolStripContainer1.Name = "ToolStripContainer1"
        '
        'ToolStripContainer1.TopToolStripPanel
        '
        Me.ToolStripContainer1.TopToolStripPanel.Controls.Add(Me.MenuStrip2)
        '
        'RadioButton2
        '
        resources.ApplyResources(Me.RadioButton2, "RadioButton2")
        Me.RadioButton2.Name = "RadioButton2"
        Me.RadioButton2.UseVisualStyleBackColor = True
        '
        'Label17
        '
        resources.ApplyResources(Me.Label17, "Label17")
        Me.Label17.Name = "Label17"
        '
        'Label16
        '
        resources.ApplyResources(Me.Label16, "Label16")
        Me.Label16.Name = "Label16"
        '
        'LKey
        '
        resources.ApplyResources(Me.LKey, "LKey")
        Me.LKey.Name = "LKey"
        '
        'Label11
        '
        resources.ApplyResources(Me.Label11, "Label11")
        Me.Label11.Name = "Label11"
        '
        'Multi2
        '
        Me.Multi2.BackColor = System.Drawing.SystemColors.MenuBar
        Me.Multi2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        resources.ApplyResources(Me.Multi2, "Multi2")
        Me.Multi2.ForeColor = System.Drawing.SystemColors.ActiveCaptionText
        Me.Multi2.Name = "Multi2"
        '
        'ContinentMEBox
        '
        Me.ContinentMEBox.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.SuggestAppend
        Me.ContinentMEBox.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.CustomSource
        Me.ContinentMEBox.BackColor = System.Drawing.SystemColors.Info
        Me.ContinentMEBox.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        resources.ApplyResources(Me.ContinentMEBox, "ContinentMEBox")
        Me.ContinentMEBox.Name = "ContinentMEBox"
        '
        'LituzoneMEBox
        '
        Me.LituzoneMEBox.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.SuggestAppend
        Me.LituzoneMEBox.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.CustomSource
        Me.LituzoneMEBox.BackColor = System.Drawing.SystemColors.Info
        Me.LituzoneMEBox.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        resources.ApplyResources(Me.LituzoneMEBox, "LituzoneMEBox")
        Me.LituzoneMEBox.Name = "LituzoneMEBox"
        '
        'LcqzoneMEBox
        '
        Me.LcqzoneMEBox.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.SuggestAppend
        Me.LcqzoneMEBox.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.CustomSource
        Me.LcqzoneMEBox.BackColor = System.Drawing.SystemColors.Info
        Me.LcqzoneMEBox.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        resources.ApplyResources(Me.LcqzoneMEBox, "LcqzoneMEBox")
        Me.LcqzoneMEBox.Name = "LcqzoneMEBox"
        '
        'countryMEBox
        '
        Me.countryMEBox.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.SuggestAppend
        Me.countryMEBox.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.CustomSource
        Me.countryMEBox.BackColor = System.Drawing.SystemColors.Info
        resources.ApplyResources(Me.countryMEBox, "countryMEBox")
        Me.countryMEBox.Name = "countryMEBox"
        '
        'prfxBox
        '
        Me.prfxBox.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.SuggestAppend
        Me.prfxBox.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.CustomSource
        Me.prfxBox.BackColor = System.Drawing.SystemColors.Info
        Me.prfxBox.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        resources.ApplyResources(Me.prfxBox, "prfxBox")
        Me.prfxBox.Name = "prfxBox"
        '
        'frequp
        '
        resources.ApplyResources(Me.frequp, "frequp")
        Me.frequp.Name = "frequp"
        '
        'Label33
        '
        resources.ApplyResources(Me.Label33, "Label33")
        Me.Label33.Name = "Label33"
        '
        'Label34
        '
        resources.ApplyResources(Me.Label34, "Label34")
        Me.Label34.Name = "Label34"
        '
        'qso_date
        '
        Me.qso_date.BackColor = System.Drawing.SystemColors.Info
        resources.ApplyResources(Me.qso_date, "qso_date")
        Me.qso_date.Name = "qso_date"
        '
        'Button6
        '
        resources.ApplyResources(Me.Button6, "Button6")
        Me.Button6.Name = "Button6"
        Me.Button6.UseVisualStyleBackColor = True
        '
        'PictureBox1
        '
        Me.PictureBox1.Image = My.Resources.Resources.recordbutton
        resources.ApplyResources(Me.PictureBox1, "PictureBox1")
        Me.PictureBox1.Name = "PictureBox1"
        Me.PictureBox1.TabStop = False
        '
        'btnWavRecStart
        '
        resources.ApplyResources(Me.btnWavRecStart, "btnWavRecStart")
        Me.btnWavRecStart.Name = "btnWavRecStart"
        Me.btnWavRecStart.UseVisualStyleBackColor = True
        '
        'Label28
        '
        resources.ApplyResources(Me.Label28, "Label28")
        Me.Label28.Name = "Label28"
        '
        'Label27
        '
        resources.ApplyResources(Me.Label27, "Label27")
        Me.Label27.Name = "Label27"
        '
        'qtcboot
        '
        resources.ApplyResources(Me.qtcboot, "qtcboot")
        Me.qtcboot.Name = "qtcboot"
        Me.qtcboot.UseVisualStyleBackColor = True
        '
        'Label26
        '
        resources.ApplyResources(Me.Label26, "Label26")
        Me.Label26.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label26.ForeColor = System.Drawing.Color.Maroon
        Me.Label26.Name = "Label26"
        '
        'Label24
        '
        Me.Label24.AllowDrop = True
        resources.ApplyResources(Me.Label24, "Label24")
        Me.Label24.Name = "Label24"
        '
        'Multi22
        '
        Me.Multi22.BackColor = System.Drawing.Color.GhostWhite
        Me.Multi22.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        resources.ApplyResources(Me.Multi22, "Multi22")
        Me.Multi22.ForeColor = System.Drawing.SystemColors.ActiveCaptionText
        Me.Multi22.Name = "Multi22"
        '
        'Label22
        '
        resources.ApplyResources(Me.Label22, "Label22")
        Me.Label22.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label22.ForeColor = System.Drawing.Color.Maroon
        Me.Label22.Name = "Label22"
        '
        'Label21
        '
        resources.ApplyResources(Me.Label21, "Label21")
        Me.Label21.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label21.ForeColor = System.Drawing.Color.Maroon
        Me.Label21.Name = "Label21"
        '
        'Checkdata
        '
        resources.ApplyResources(Me.Checkdata, "Checkdata")
        Me.Checkdata.ForeColor = System.Drawing.Color.Maroon
        Me.Checkdata.Name = "Checkdata"
        Me.Checkdata.UseVisualStyleBackColor = True
        '
        'Button5
        '
        resources.ApplyResources(Me.Button5, "Button5")
        Me.Button5.Name = "Button5"
        Me.Button5.UseVisualStyleBackColor = True
        '
        'Button1
        '
        resources.ApplyResources(Me.Button1, "Button1")
        Me.Button1.Name = "Button1"
        Me.Button1.UseVisualStyleBackColor = True
        '
        'bands
        '
        Me.bands.BackColor = System.Drawing.SystemColors.Info
        resources.ApplyResources(Me.bands, "bands")
        Me.bands.FormattingEnabled = True
        Me.bands.Name = "bands"
        '
        'Label14
        '
        resources.ApplyResources(Me.Label14, "Label14")
        Me.Label14.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label14.Name = "Label14"
        '
        'Points
        '
        Me.Points.BackColor = System.Drawing.SystemColors.MenuBar
        Me.Points.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        resources.ApplyResources(Me.Points, "Points")
        Me.Points.ForeColor = System.Drawing.SystemColors.ActiveCaptionText
        Me.Points.Name = "Points"
        '
        'Label15
        '
        Me.Label15.AllowDrop = True
        resources.ApplyResources(Me.Label15, "Label15")
        Me.Label15.Name = "Label15"
        '
        'Label13
        '
        Me.Label13.AllowDrop = True
        resources.ApplyResources(Me.Label13, "Label13")
        Me.Label13.Name = "Label13"
        '
        'Multi
        '
        Me.Multi.BackColor = System.Drawing.SystemColors.MenuBar
        Me.Multi.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        resources.ApplyResources(Me.Multi, "Multi")
        Me.Multi.ForeColor = System.Drawing.SystemColors.ActiveCaptionText
        Me.Multi.Name = "Multi"
        '
        'DataGridView2
        '
        Me.DataGridView2.AllowUserToAddRows = False
        Me.DataGridView2.AllowUserToDeleteRows = False
        DataGridViewCellStyle1.Alignment = System.Windows.Forms.DataGridViewContentAlignment.TopCenter
        DataGridViewCellStyle1.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.DataGridView2.AlternatingRowsDefaultCellStyle = DataGridViewCellStyle1
        Me.DataGridView2.BackgroundColor = System.Drawing.SystemColors.ButtonHighlight
        DataGridViewCellStyle2.Alignment = System.Windows.Forms.DataGridViewContentAlignment.TopCenter
        DataGridViewCellStyle2.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle2.Font = New System.Drawing.Font("Tahoma", 7.8!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle2.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle2.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle2.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle2.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.DataGridView2.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle2
        Me.DataGridView2.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        DataGridViewCellStyle3.Alignment = System.Windows.Forms.DataGridViewContentAlignment.TopCenter
        DataGridViewCellStyle3.BackColor = System.Drawing.SystemColors.Window
        DataGridViewCellStyle3.Font = New System.Drawing.Font("Tahoma", 7.8!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle3.ForeColor = System.Drawing.SystemColors.ControlText
        DataGridViewCellStyle3.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle3.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle3.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.DataGridView2.DefaultCellStyle = DataGridViewCellStyle3
        resources.ApplyResources(Me.DataGridView2, "DataGridView2")
        Me.DataGridView2.Name = "DataGridView2"
        Me.DataGridView2.ReadOnly = True
        Me.DataGridView2.RowHeadersVisible = False
        '
        'Label7
        '
        resources.ApplyResources(Me.Label7, "Label7")
        Me.Label7.Name = "Label7"
        '
        'Label6
        '
        resources.ApplyResources(Me.Label6, "Label6")
        Me.Label6.Name = "Label6"
        '
        'Exchange_r
        '
        Me.Exchange_r.AutoCompleteCustomSource.AddRange(New String() {resources.GetString("Exchange_r.AutoCompleteCustomSource"), resources.GetString("Exchange_r.AutoCompleteCustomSource1")})
        Me.Exchange_r.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.SuggestAppend
        Me.Exchange_r.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.CustomSource
        Me.Exchange_r.BackColor = System.Drawing.SystemColors.Info
        Me.Exchange_r.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        resources.ApplyResources(Me.Exchange_r, "Exchange_r")
        Me.Exchange_r.Name = "Exchange_r"
        '
        'rst_rcvd
        '
        Me.rst_rcvd.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.SuggestAppend
        Me.rst_rcvd.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.CustomSource
        Me.rst_rcvd.BackColor = System.Drawing.SystemColors.Info
        Me.rst_rcvd.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        resources.ApplyResources(Me.rst_rcvd, "rst_rcvd")
        Me.rst_rcvd.Name = "rst_rcvd"
        '
        'Label10
        '
        resources.ApplyResources(Me.Label10, "Label10")
        Me.Label10.Name = "Label10"
        '
        'Label9
        '
        resources.ApplyResources(Me.Label9, "Label9")
        Me.Label9.Name = "Label9"
        '
        'fontsizecb
        '
        resources.ApplyResources(Me.fontsizecb, "fontsizecb")
        Me.fontsizecb.FormattingEnabled = True
        Me.fontsizecb.Name = "fontsizecb"
        '
        'RadioButton1
        '
        resources.ApplyResources(Me.RadioButton1, "RadioButton1")
        Me.RadioButton1.Name = "RadioButton1"
        Me.RadioButton1.UseVisualStyleBackColor = True
        '
        'Label2
        '
        resources.ApplyResources(Me.Label2, "Label2")
        Me.Label2.Name = "Label2"
        '
        'Exchange_s
        '
        Me.Exchange_s.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.SuggestAppend
        Me.Exchange_s.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.CustomSource
        Me.Exchange_s.BackColor = System.Drawing.SystemColors.Info
        Me.Exchange_s.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        resources.ApplyResources(Me.Exchange_s, "Exchange_s")
        Me.Exchange_s.Name = "Exchange_s"
        '
        'rst_sent
        '
        Me.rst_sent.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.SuggestAppend
        Me.rst_sent.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.CustomSource
        Me.rst_sent.BackColor = System.Drawing.SystemColors.Info
        Me.rst_sent.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        resources.ApplyResources(Me.rst_sent, "rst_sent")
        Me.rst_sent.Name = "rst_sent"
        '
        'NumericUpDown1
        '
        Me.NumericUpDown1.BackColor = System.Drawing.SystemColors.Info
        resources.ApplyResources(Me.NumericUpDown1, "NumericUpDown1")
        Me.NumericUpDown1.Increment = New Decimal(New Integer() {1000, 0, 0, 0})
        Me.NumericUpDown1.Maximum = New Decimal(New Integer() {1000000000, 0, 0, 0})
        Me.NumericUpDown1.Name = "NumericUpDown1"
        Me.NumericUpDown1.Tag = ""
        '
        'ComboBox1
        '
        Me.ComboBox1.BackColor = System.Drawing.SystemColors.Info
        resources.ApplyResources(Me.ComboBox1, "ComboBox1")
        Me.ComboBox1.FormattingEnabled = True
        Me.ComboBox1.Name = "ComboBox1"
        '
        'Button4
        '
        resources.ApplyResources(Me.Button4, "Button4")
        Me.Button4.Name = "Button4"
        Me.Button4.UseVisualStyleBackColor = True
        '
        'Label12
        '
        resources.ApplyResources(Me.Label12, "Label12")
        Me.Label12.Name = "Label12"
        '
        'Label4
        '
        resources.ApplyResources(Me.Label4, "Label4")
        Me.Label4.Name = "Label4"
        '
        'time_on
        '
        Me.time_on.BackColor = System.Drawing.SystemColors.Info
        resources.ApplyResources(Me.time_on, "time_on")
        Me.time_on.Name = "time_on"
        '
        'qrz
        '
        resources.ApplyResources(Me.qrz, "qrz")
        Me.qrz.Name = "qrz"
        Me.qrz.UseVisualStyleBackColor = True
        '
        'Label8
        '
        resources.ApplyResources(Me.Label8, "Label8")
        Me.Label8.Name = "Label8"
        '
        'Button3
        '
        resources.ApplyResources(Me.Button3, "Button3")
        Me.Button3.Name = "Button3"
        Me.Button3.UseVisualStyleBackColor = True
        '
        'Label5
        '
        resources.ApplyResources(Me.Label5, "Label5")
        Me.Label5.Name = "Label5"
        '
        'Button2
        '
        resources.ApplyResources(Me.Button2, "Button2")
        Me.Button2.Name = "Button2"
        Me.Button2.UseVisualStyleBackColor = True
        '
        'Label3
        '
        resources.ApplyResources(Me.Label3, "Label3")
        Me.Label3.Name = "Label3"
        '
        'Label1
        '
        resources.ApplyResources(Me.Label1, "Label1")
        Me.Label1.Name = "Label1"
        '
        'txttime
        '
        Me.txttime.BackColor = System.Drawing.SystemColors.MenuBar
        resources.ApplyResources(Me.txttime, "txttime")
        Me.txttime.Name = "txttime"
        '
        'callss
        '
        Me.callss.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.SuggestAppend
        Me.callss.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.CustomSource
        Me.callss.BackColor = System.Drawing.SystemColors.Info
        Me.callss.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        resources.ApplyResources(Me.callss, "callss")
        Me.callss.Name = "callss"
        '
        'MenuStrip2
        '
        resources.ApplyResources(Me.MenuStrip2, "MenuStrip2")
        Me.MenuStrip2.GripStyle = System.Windows.Forms.ToolStripGripStyle.Visible
        Me.MenuStrip2.ImageScalingSize = New System.Drawing.Size(20, 20)
        Me.MenuStrip2.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.QSMToolStripMenuItem})
        Me.MenuStrip2.Name = "MenuStrip2"
        Me.MenuStrip2.RenderMode = System.Windows.Forms.ToolStripRenderMode.System
        '
        'QSMToolStripMenuItem
        '
        Me.QSMToolStripMenuItem.Checked = True
        Me.QSMToolStripMenuItem.CheckState = System.Windows.Forms.CheckState.Checked
        Me.QSMToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.LogToolStripMenuItem, Me.MyQSOToolStripMenuItem, Me.WorkInfoToolStripMenuItem, Me.WorldMapToolStripMenuItem, Me.ToolStripMenuItem2, Me.ToolStripMenuItem1, Me.DXClusterToolStripMenuItem, Me.MultipliersToolStripMenuItem})
        Me.QSMToolStripMenuItem.Name = "QSMToolStripMenuItem"
        resources.ApplyResources(Me.QSMToolStripMenuItem, "QSMToolStripMenuItem")
        '
        'LogToolStripMenuItem
        '
        Me.LogToolStripMenuItem.Checked = True
        Me.LogToolStripMenuItem.CheckOnClick = True
        Me.LogToolStripMenuItem.CheckState = System.Windows.Forms.CheckState.Checked
        Me.LogToolStripMenuItem.Name = "LogToolStripMenuItem"
        resources.ApplyResources(Me.LogToolStripMenuItem, "LogToolStripMenuItem")
        '
        'MyQSOToolStripMenuItem
        '
        Me.MyQSOToolStripMenuItem.Checked = True
        Me.MyQSOToolStripMenuItem.CheckOnClick = True
        Me.MyQSOToolStripMenuItem.CheckState = System.Windows.Forms.CheckState.Checked
        Me.MyQSOToolStripMenuItem.Name = "MyQSOToolStripMenuItem"
        resources.ApplyResources(Me.MyQSOToolStripMenuItem, "MyQSOToolStripMenuItem")
        '
        'WorkInfoToolStripMenuItem
        '
        Me.WorkInfoToolStripMenuItem.BackColor = System.Drawing.SystemColors.Control
        Me.WorkInfoToolStripMenuItem.Checked = True
        Me.WorkInfoToolStripMenuItem.CheckOnClick = True
        Me.WorkInfoToolStripMenuItem.CheckState = System.Windows.Forms.CheckState.Checked
        Me.WorkInfoToolStripMenuItem.Name = "WorkInfoToolStripMenuItem"
        resources.ApplyResources(Me.WorkInfoToolStripMenuItem, "WorkInfoToolStripMenuItem")
        '
        'WorldMapToolStripMenuItem
        '
        Me.WorldMapToolStripMenuItem.CheckOnClick = True
        Me.WorldMapToolStripMenuItem.Name = "WorldMapToolStripMenuItem"
        resources.ApplyResources(Me.WorldMapToolStripMenuItem, "WorldMapToolStripMenuItem")
        '
        'ToolStripMenuItem2
        '
        Me.ToolStripMenuItem2.CheckOnClick = True
        Me.ToolStripMenuItem2.Name = "ToolStripMenuItem2"
        resources.ApplyResources(Me.ToolStripMenuItem2, "ToolStripMenuItem2")
        '
        'ToolStripMenuItem1
        '
        Me.ToolStripMenuItem1.CheckOnClick = True
        Me.ToolStripMenuItem1.Name = "ToolStripMenuItem1"
        resources.ApplyResources(Me.ToolStripMenuItem1, "ToolStripMenuItem1")
        '
        'DXClusterToolStripMenuItem
        '
        Me.DXClusterToolStripMenuItem.CheckOnClick = True
        Me.DXClusterToolStripMenuItem.Name = "DXClusterToolStripMenuItem"
        resources.ApplyResources(Me.DXClusterToolStripMenuItem, "DXClusterToolStripMenuItem")
        '
        'MultipliersToolStripMenuItem
        '
        Me.MultipliersToolStripMenuItem.Checked = True
        Me.MultipliersToolStripMenuItem.CheckOnClick = True
        Me.MultipliersToolStripMenuItem.CheckState = System.Windows.Forms.CheckState.Checked
        Me.MultipliersToolStripMenuItem.Name = "MultipliersToolStripMenuItem"
        resources.ApplyResources(Me.MultipliersToolStripMenuItem, "MultipliersToolStripMenuItem")
        '
        'Timer1
        '
        Me.Timer1.Enabled = True
        Me.Timer1.Interval = 1000
        '
        'Timer
        '
        Me.Timer.Enabled = True
        Me.Timer.Interval = 10
        '
        'Timer3
        '
        Me.Timer3.Enabled = True
        Me.Timer3.Interval = 10
        '
        'Timer4
        '
        Me.Timer4.Enabled = True
        Me.Timer4.Interval = 10
        '
        'Timer5
        '
        Me.Timer5.Enabled = True
        Me.Timer5.Interval = 10
        '
        'Timer6
        '
        Me.Timer6.Enabled = True
        Me.Timer6.Interval = 10
        '
        'Timer7
        '
        Me.Timer7.Enabled = True
        Me.Timer7.Interval = 10
        '
        'Timer8
        '
        Me.Timer8.Enabled = True
        Me.Timer8.Interval = 10
        '
        'Timer9
        '
        Me.Timer9.Enabled = True
        Me.Timer9.Interval = 10
        '
        'DataGridViewTextBoxColumn6
        '
        Me.DataGridViewTextBoxColumn6.DataPropertyName = "bands"
        resources.ApplyResources(Me.DataGridViewTextBoxColumn6, "DataGridViewTextBoxColumn6")
        Me.DataGridViewTextBoxColumn6.Name = "DataGridViewTextBoxColumn6"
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
        'IdDataGridViewTextBoxColumn
        '
        Me.IdDataGridViewTextBoxColumn.DataPropertyName = "id"
        resources.ApplyResources(Me.IdDataGridViewTextBoxColumn, "IdDataGridViewTextBoxColumn")
        Me.IdDataGridViewTextBoxColumn.Name = "IdDataGridViewTextBoxColumn"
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
        'FormworkDXcontest
        '
        resources.ApplyResources(Me, "$this")
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.Controls.Add(Me.ToolStripContainer1)
        Me.Name = "FormworkDXcontest"
        Me.ToolStripContainer1.ContentPanel.ResumeLayout(False)
        Me.ToolStripContainer1.ContentPanel.PerformLayout()
        Me.ToolStripContainer1.TopToolStripPanel.ResumeLayout(False)
        Me.ToolStripContainer1.TopToolStripPanel.PerformLayout()
        Me.ToolStripContainer1.ResumeLayout(False)
        Me.ToolStripContainer1.PerformLayout()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DataGridView2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.NumericUpDown1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.MenuStrip2.ResumeLayout(False)
        Me.MenuStrip2.PerformLayout()
        Me.ResumeLayout(False)

    End Sub

End Class
