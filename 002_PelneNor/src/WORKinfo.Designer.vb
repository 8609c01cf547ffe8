<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class WORKinfo
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing Then
                If components IsNot Nothing Then
                    components.Dispose()
                End If
                If cn IsNot Nothing Then
                    cn.Dispose()
                End If
                If Me.Con1 IsNot Nothing Then Me.Con1.Dispose() : Me.Con1 = Nothing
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(WORKinfo))
        Me.Label5 = New System.Windows.Forms.Label()
        Me.GRIDSQUARE = New System.Windows.Forms.TextBox()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.Lqslmgr = New System.Windows.Forms.TextBox()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.country = New System.Windows.Forms.TextBox()
        Me.Continent = New System.Windows.Forms.TextBox()
        Me.Label21 = New System.Windows.Forms.Label()
        Me.Label20 = New System.Windows.Forms.Label()
        Me.prfxinfo = New System.Windows.Forms.TextBox()
        Me.dxcc = New System.Windows.Forms.TextBox()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.PFX = New System.Windows.Forms.TextBox()
        Me.Lcqzone = New System.Windows.Forms.TextBox()
        Me.Label13 = New System.Windows.Forms.Label()
        Me.Label14 = New System.Windows.Forms.Label()
        Me.Liota = New System.Windows.Forms.TextBox()
        Me.Label15 = New System.Windows.Forms.Label()
        Me.LON = New System.Windows.Forms.TextBox()
        Me.Label16 = New System.Windows.Forms.Label()
        Me.Lituzone = New System.Windows.Forms.TextBox()
        Me.LAT = New System.Windows.Forms.TextBox()
        Me.Label17 = New System.Windows.Forms.Label()
        Me.Label19 = New System.Windows.Forms.Label()
        Me.Timer1 = New System.Windows.Forms.Timer(Me.components)
        Me.Label12 = New System.Windows.Forms.Label()
        Me.Timer3 = New System.Windows.Forms.Timer(Me.components)
        Me.ProgressBarX1 = New System.Windows.Forms.ProgressBar()
        Me.ProgressBarX2 = New System.Windows.Forms.ProgressBar()
        Me.Label18 = New System.Windows.Forms.Label()
        Me.cpuperfor = New System.Windows.Forms.Label()
        Me.ramperf = New System.Windows.Forms.Label()
        Me.RAMcounter = New System.Diagnostics.PerformanceCounter()
        Me.CPUcounter = New System.Diagnostics.PerformanceCounter()
        Me.Label63 = New System.Windows.Forms.Label()
        Me.Text1 = New System.Windows.Forms.TextBox()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.BearingT = New System.Windows.Forms.TextBox()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.DistanceT = New System.Windows.Forms.TextBox()
        Me.Timer2 = New System.Windows.Forms.Timer(Me.components)
        Me.btnWavRecStart = New System.Windows.Forms.Button()
        Me.Button1 = New System.Windows.Forms.Button()
        Me.DatLog2 = New PelneNor.DatLog2()
        Me.BindingSourceft8RecordADD = New System.Windows.Forms.BindingSource(Me.components)
        Me.Button3 = New System.Windows.Forms.Button()
        Me.PictureBox1 = New System.Windows.Forms.PictureBox()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.Timer4 = New System.Windows.Forms.Timer(Me.components)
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
        Me.Timer5 = New System.Windows.Forms.Timer(Me.components)
        Me.Timer6 = New System.Windows.Forms.Timer(Me.components)
        Me.Label8 = New System.Windows.Forms.Label()
        Me.Label10 = New System.Windows.Forms.Label()
        CType(Me.RAMcounter, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.CPUcounter, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DatLog2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BindingSourceft8RecordADD, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'Label5
        '
        Me.Label5.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label5.AutoSize = True
        Me.Label5.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Bold)
        Me.Label5.Location = New System.Drawing.Point(254, 49)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(0, 14)
        Me.Label5.TabIndex = 7
        '
        'GRIDSQUARE
        '
        Me.GRIDSQUARE.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.GRIDSQUARE.BackColor = System.Drawing.SystemColors.ControlLightLight
        Me.GRIDSQUARE.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.GRIDSQUARE.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.GRIDSQUARE.Enabled = False
        Me.GRIDSQUARE.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Bold)
        Me.GRIDSQUARE.ForeColor = System.Drawing.SystemColors.ActiveCaptionText
        Me.GRIDSQUARE.Location = New System.Drawing.Point(171, 70)
        Me.GRIDSQUARE.MinimumSize = New System.Drawing.Size(117, 22)
        Me.GRIDSQUARE.Name = "GRIDSQUARE"
        Me.GRIDSQUARE.Size = New System.Drawing.Size(117, 22)
        Me.GRIDSQUARE.TabIndex = 9
        '
        'Label9
        '
        Me.Label9.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label9.AutoSize = True
        Me.Label9.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Bold)
        Me.Label9.Location = New System.Drawing.Point(117, 70)
        Me.Label9.MinimumSize = New System.Drawing.Size(50, 13)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(50, 13)
        Me.Label9.TabIndex = 17
        Me.Label9.Text = "Locator"
        '
        'Lqslmgr
        '
        Me.Lqslmgr.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Lqslmgr.BackColor = System.Drawing.SystemColors.ControlLightLight
        Me.Lqslmgr.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Lqslmgr.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.Lqslmgr.Enabled = False
        Me.Lqslmgr.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Bold)
        Me.Lqslmgr.ForeColor = System.Drawing.SystemColors.ActiveCaptionText
        Me.Lqslmgr.Location = New System.Drawing.Point(67, 100)
        Me.Lqslmgr.MinimumSize = New System.Drawing.Size(108, 22)
        Me.Lqslmgr.Name = "Lqslmgr"
        Me.Lqslmgr.Size = New System.Drawing.Size(108, 22)
        Me.Lqslmgr.TabIndex = 10
        '
        'Label2
        '
        Me.Label2.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label2.AutoSize = True
        Me.Label2.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Bold)
        Me.Label2.Location = New System.Drawing.Point(0, 100)
        Me.Label2.MinimumSize = New System.Drawing.Size(57, 13)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(57, 13)
        Me.Label2.TabIndex = 22
        Me.Label2.Text = "Manager"
        '
        'country
        '
        Me.country.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.country.BackColor = System.Drawing.SystemColors.ControlLightLight
        Me.country.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.country.Enabled = False
        Me.country.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Bold)
        Me.country.ForeColor = System.Drawing.SystemColors.ActiveCaptionText
        Me.country.Location = New System.Drawing.Point(67, 10)
        Me.country.MinimumSize = New System.Drawing.Size(272, 22)
        Me.country.Name = "country"
        Me.country.Size = New System.Drawing.Size(272, 22)
        Me.country.TabIndex = 0
        '
        'Continent
        '
        Me.Continent.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Continent.BackColor = System.Drawing.SystemColors.ControlLightLight
        Me.Continent.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Continent.Enabled = False
        Me.Continent.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Bold)
        Me.Continent.ForeColor = System.Drawing.SystemColors.ActiveCaptionText
        Me.Continent.HideSelection = False
        Me.Continent.Location = New System.Drawing.Point(360, 70)
        Me.Continent.MinimumSize = New System.Drawing.Size(77, 22)
        Me.Continent.Name = "Continent"
        Me.Continent.Size = New System.Drawing.Size(77, 22)
        Me.Continent.TabIndex = 1
        '
        'Label21
        '
        Me.Label21.AllowDrop = True
        Me.Label21.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label21.AutoSize = True
        Me.Label21.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.Label21.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Bold)
        Me.Label21.Location = New System.Drawing.Point(345, 10)
        Me.Label21.MinimumSize = New System.Drawing.Size(32, 13)
        Me.Label21.Name = "Label21"
        Me.Label21.Size = New System.Drawing.Size(32, 13)
        Me.Label21.TabIndex = 90
        Me.Label21.Text = "CQ Z"
        '
        'Label20
        '
        Me.Label20.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label20.AutoSize = True
        Me.Label20.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Bold)
        Me.Label20.Location = New System.Drawing.Point(179, 100)
        Me.Label20.MinimumSize = New System.Drawing.Size(30, 13)
        Me.Label20.Name = "Label20"
        Me.Label20.Size = New System.Drawing.Size(30, 13)
        Me.Label20.TabIndex = 88
        Me.Label20.Text = "Info"
        '
        'prfxinfo
        '
        Me.prfxinfo.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.prfxinfo.BackColor = System.Drawing.SystemColors.ControlLightLight
        Me.prfxinfo.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.prfxinfo.Enabled = False
        Me.prfxinfo.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Bold)
        Me.prfxinfo.ForeColor = System.Drawing.SystemColors.ActiveCaptionText
        Me.prfxinfo.Location = New System.Drawing.Point(214, 100)
        Me.prfxinfo.MinimumSize = New System.Drawing.Size(87, 22)
        Me.prfxinfo.Name = "prfxinfo"
        Me.prfxinfo.Size = New System.Drawing.Size(87, 22)
        Me.prfxinfo.TabIndex = 7
        '
        'dxcc
        '
        Me.dxcc.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.dxcc.BackColor = System.Drawing.SystemColors.ControlLightLight
        Me.dxcc.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.dxcc.Enabled = False
        Me.dxcc.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Bold)
        Me.dxcc.ForeColor = System.Drawing.SystemColors.ActiveCaptionText
        Me.dxcc.Location = New System.Drawing.Point(67, 40)
        Me.dxcc.MinimumSize = New System.Drawing.Size(87, 22)
        Me.dxcc.Name = "dxcc"
        Me.dxcc.Size = New System.Drawing.Size(87, 22)
        Me.dxcc.TabIndex = 4
        '
        'Label4
        '
        Me.Label4.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label4.AutoSize = True
        Me.Label4.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Bold)
        Me.Label4.Location = New System.Drawing.Point(0, 70)
        Me.Label4.MinimumSize = New System.Drawing.Size(40, 13)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(40, 13)
        Me.Label4.TabIndex = 80
        Me.Label4.Text = "Prefix"
        '
        'Label3
        '
        Me.Label3.AllowDrop = True
        Me.Label3.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label3.AutoSize = True
        Me.Label3.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Bold)
        Me.Label3.Location = New System.Drawing.Point(0, 40)
        Me.Label3.MinimumSize = New System.Drawing.Size(36, 13)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(36, 13)
        Me.Label3.TabIndex = 79
        Me.Label3.Text = "DXCC"
        '
        'PFX
        '
        Me.PFX.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.PFX.BackColor = System.Drawing.SystemColors.ControlLightLight
        Me.PFX.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.PFX.Enabled = False
        Me.PFX.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Bold)
        Me.PFX.ForeColor = System.Drawing.SystemColors.ActiveCaptionText
        Me.PFX.Location = New System.Drawing.Point(67, 70)
        Me.PFX.MinimumSize = New System.Drawing.Size(42, 22)
        Me.PFX.Name = "PFX"
        Me.PFX.Size = New System.Drawing.Size(42, 22)
        Me.PFX.TabIndex = 8
        '
        'Lcqzone
        '
        Me.Lcqzone.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Lcqzone.BackColor = System.Drawing.SystemColors.ControlLightLight
        Me.Lcqzone.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Lcqzone.Enabled = False
        Me.Lcqzone.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Bold)
        Me.Lcqzone.ForeColor = System.Drawing.SystemColors.ActiveCaptionText
        Me.Lcqzone.HideSelection = False
        Me.Lcqzone.Location = New System.Drawing.Point(391, 10)
        Me.Lcqzone.MinimumSize = New System.Drawing.Size(59, 22)
        Me.Lcqzone.Name = "Lcqzone"
        Me.Lcqzone.Size = New System.Drawing.Size(59, 22)
        Me.Lcqzone.TabIndex = 2
        '
        'Label13
        '
        Me.Label13.AllowDrop = True
        Me.Label13.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label13.AutoSize = True
        Me.Label13.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Label13.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Bold)
        Me.Label13.Location = New System.Drawing.Point(292, 70)
        Me.Label13.MinimumSize = New System.Drawing.Size(62, 13)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(62, 13)
        Me.Label13.TabIndex = 50
        Me.Label13.Text = "Continent"
        '
        'Label14
        '
        Me.Label14.AllowDrop = True
        Me.Label14.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label14.AutoSize = True
        Me.Label14.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.Label14.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Bold)
        Me.Label14.Location = New System.Drawing.Point(458, 10)
        Me.Label14.MinimumSize = New System.Drawing.Size(37, 13)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(37, 13)
        Me.Label14.TabIndex = 49
        Me.Label14.Text = "ITU Z"
        Me.Label14.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'Liota
        '
        Me.Liota.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Liota.BackColor = System.Drawing.SystemColors.ControlLightLight
        Me.Liota.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Liota.Enabled = False
        Me.Liota.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Bold)
        Me.Liota.ForeColor = System.Drawing.SystemColors.ActiveCaptionText
        Me.Liota.Location = New System.Drawing.Point(502, 65)
        Me.Liota.MinimumSize = New System.Drawing.Size(67, 22)
        Me.Liota.Name = "Liota"
        Me.Liota.Size = New System.Drawing.Size(67, 22)
        Me.Liota.TabIndex = 48
        '
        'Label15
        '
        Me.Label15.AllowDrop = True
        Me.Label15.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label15.AutoSize = True
        Me.Label15.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Bold)
        Me.Label15.Location = New System.Drawing.Point(451, 70)
        Me.Label15.MinimumSize = New System.Drawing.Size(35, 13)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(35, 13)
        Me.Label15.TabIndex = 47
        Me.Label15.Text = "IOTA"
        '
        'LON
        '
        Me.LON.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.LON.BackColor = System.Drawing.SystemColors.ControlLightLight
        Me.LON.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LON.Enabled = False
        Me.LON.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Bold)
        Me.LON.ForeColor = System.Drawing.SystemColors.ActiveCaptionText
        Me.LON.Location = New System.Drawing.Point(449, 40)
        Me.LON.MinimumSize = New System.Drawing.Size(120, 22)
        Me.LON.Name = "LON"
        Me.LON.Size = New System.Drawing.Size(120, 22)
        Me.LON.TabIndex = 6
        '
        'Label16
        '
        Me.Label16.AllowDrop = True
        Me.Label16.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label16.AutoSize = True
        Me.Label16.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Bold)
        Me.Label16.Location = New System.Drawing.Point(358, 40)
        Me.Label16.MinimumSize = New System.Drawing.Size(63, 13)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(63, 13)
        Me.Label16.TabIndex = 45
        Me.Label16.Text = "Longitude"
        '
        'Lituzone
        '
        Me.Lituzone.AllowDrop = True
        Me.Lituzone.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Lituzone.BackColor = System.Drawing.SystemColors.ControlLightLight
        Me.Lituzone.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Lituzone.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.Lituzone.Enabled = False
        Me.Lituzone.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Bold)
        Me.Lituzone.ForeColor = System.Drawing.SystemColors.ActiveCaptionText
        Me.Lituzone.Location = New System.Drawing.Point(507, 10)
        Me.Lituzone.MinimumSize = New System.Drawing.Size(62, 22)
        Me.Lituzone.Name = "Lituzone"
        Me.Lituzone.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Lituzone.Size = New System.Drawing.Size(62, 22)
        Me.Lituzone.TabIndex = 3
        '
        'LAT
        '
        Me.LAT.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.LAT.BackColor = System.Drawing.SystemColors.ControlLightLight
        Me.LAT.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LAT.Enabled = False
        Me.LAT.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Bold)
        Me.LAT.ForeColor = System.Drawing.SystemColors.ActiveCaptionText
        Me.LAT.Location = New System.Drawing.Point(228, 40)
        Me.LAT.MinimumSize = New System.Drawing.Size(118, 22)
        Me.LAT.Name = "LAT"
        Me.LAT.Size = New System.Drawing.Size(118, 22)
        Me.LAT.TabIndex = 5
        '
        'Label17
        '
        Me.Label17.AllowDrop = True
        Me.Label17.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label17.AutoSize = True
        Me.Label17.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Bold)
        Me.Label17.Location = New System.Drawing.Point(160, 40)
        Me.Label17.MinimumSize = New System.Drawing.Size(54, 13)
        Me.Label17.Name = "Label17"
        Me.Label17.Size = New System.Drawing.Size(54, 13)
        Me.Label17.TabIndex = 42
        Me.Label17.Text = "Latitude"
        '
        'Label19
        '
        Me.Label19.AllowDrop = True
        Me.Label19.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label19.AutoSize = True
        Me.Label19.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Bold)
        Me.Label19.Location = New System.Drawing.Point(0, 10)
        Me.Label19.MinimumSize = New System.Drawing.Size(52, 13)
        Me.Label19.Name = "Label19"
        Me.Label19.Size = New System.Drawing.Size(52, 13)
        Me.Label19.TabIndex = 38
        Me.Label19.Text = "Country"
        '
        'Timer1
        '
        '
        'Label12
        '
        Me.Label12.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label12.AutoSize = True
        Me.Label12.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Bold)
        Me.Label12.ForeColor = System.Drawing.SystemColors.ActiveCaptionText
        Me.Label12.Location = New System.Drawing.Point(0, 126)
        Me.Label12.MinimumSize = New System.Drawing.Size(33, 13)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(33, 13)
        Me.Label12.TabIndex = 97
        Me.Label12.Text = "RAM"
        '
        'Timer3
        '
        '
        'ProgressBarX1
        '
        Me.ProgressBarX1.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.ProgressBarX1.Location = New System.Drawing.Point(39, 126)
        Me.ProgressBarX1.MinimumSize = New System.Drawing.Size(45, 26)
        Me.ProgressBarX1.Name = "ProgressBarX1"
        Me.ProgressBarX1.Size = New System.Drawing.Size(45, 26)
        Me.ProgressBarX1.TabIndex = 98
        '
        'ProgressBarX2
        '
        Me.ProgressBarX2.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.ProgressBarX2.Location = New System.Drawing.Point(173, 126)
        Me.ProgressBarX2.MinimumSize = New System.Drawing.Size(45, 26)
        Me.ProgressBarX2.Name = "ProgressBarX2"
        Me.ProgressBarX2.Size = New System.Drawing.Size(45, 26)
        Me.ProgressBarX2.TabIndex = 99
        '
        'Label18
        '
        Me.Label18.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label18.AutoSize = True
        Me.Label18.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Bold)
        Me.Label18.ForeColor = System.Drawing.SystemColors.ActiveCaptionText
        Me.Label18.Location = New System.Drawing.Point(136, 126)
        Me.Label18.MinimumSize = New System.Drawing.Size(29, 13)
        Me.Label18.Name = "Label18"
        Me.Label18.Size = New System.Drawing.Size(29, 13)
        Me.Label18.TabIndex = 100
        Me.Label18.Text = "CPU"
        '
        'cpuperfor
        '
        Me.cpuperfor.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.cpuperfor.AutoSize = True
        Me.cpuperfor.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Bold)
        Me.cpuperfor.ForeColor = System.Drawing.SystemColors.ActiveCaptionText
        Me.cpuperfor.Location = New System.Drawing.Point(235, 126)
        Me.cpuperfor.MinimumSize = New System.Drawing.Size(14, 13)
        Me.cpuperfor.Name = "cpuperfor"
        Me.cpuperfor.Size = New System.Drawing.Size(14, 13)
        Me.cpuperfor.TabIndex = 102
        Me.cpuperfor.Text = "0"
        '
        'ramperf
        '
        Me.ramperf.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.ramperf.AutoSize = True
        Me.ramperf.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Bold)
        Me.ramperf.ForeColor = System.Drawing.SystemColors.ActiveCaptionText
        Me.ramperf.Location = New System.Drawing.Point(96, 126)
        Me.ramperf.MinimumSize = New System.Drawing.Size(14, 13)
        Me.ramperf.Name = "ramperf"
        Me.ramperf.Size = New System.Drawing.Size(14, 13)
        Me.ramperf.TabIndex = 101
        Me.ramperf.Text = "0"
        '
        'RAMcounter
        '
        Me.RAMcounter.CategoryName = "Memory"
        Me.RAMcounter.CounterName = "% Committed Bytes In Use"
        '
        'CPUcounter
        '
        Me.CPUcounter.CategoryName = "Processor"
        Me.CPUcounter.CounterName = "% Processor Time"
        Me.CPUcounter.InstanceName = "_Total"
        '
        'Label63
        '
        Me.Label63.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label63.BackColor = System.Drawing.SystemColors.Control
        Me.Label63.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label63.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label63.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Bold)
        Me.Label63.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label63.Location = New System.Drawing.Point(269, 127)
        Me.Label63.MinimumSize = New System.Drawing.Size(300, 29)
        Me.Label63.Name = "Label63"
        Me.Label63.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label63.Size = New System.Drawing.Size(300, 29)
        Me.Label63.TabIndex = 144
        Me.Label63.Text = "0"
        Me.Label63.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.Label63.UseMnemonic = False
        '
        'Text1
        '
        Me.Text1.Location = New System.Drawing.Point(130, 221)
        Me.Text1.Name = "Text1"
        Me.Text1.Size = New System.Drawing.Size(100, 20)
        Me.Text1.TabIndex = 145
        Me.Text1.Visible = False
        '
        'Label1
        '
        Me.Label1.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Bold)
        Me.Label1.Location = New System.Drawing.Point(305, 100)
        Me.Label1.MinimumSize = New System.Drawing.Size(50, 13)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(50, 13)
        Me.Label1.TabIndex = 147
        Me.Label1.Text = "Bearing"
        '
        'BearingT
        '
        Me.BearingT.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.BearingT.BackColor = System.Drawing.SystemColors.ControlLightLight
        Me.BearingT.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.BearingT.Enabled = False
        Me.BearingT.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Bold)
        Me.BearingT.ForeColor = System.Drawing.SystemColors.ActiveCaptionText
        Me.BearingT.Location = New System.Drawing.Point(359, 100)
        Me.BearingT.MinimumSize = New System.Drawing.Size(55, 22)
        Me.BearingT.Name = "BearingT"
        Me.BearingT.Size = New System.Drawing.Size(55, 22)
        Me.BearingT.TabIndex = 146
        '
        'Label6
        '
        Me.Label6.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label6.AutoSize = True
        Me.Label6.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Bold)
        Me.Label6.Location = New System.Drawing.Point(421, 100)
        Me.Label6.MinimumSize = New System.Drawing.Size(86, 13)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(86, 13)
        Me.Label6.TabIndex = 149
        Me.Label6.Text = "Distance (KM)"
        '
        'DistanceT
        '
        Me.DistanceT.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.DistanceT.BackColor = System.Drawing.SystemColors.ControlLightLight
        Me.DistanceT.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.DistanceT.Enabled = False
        Me.DistanceT.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Bold)
        Me.DistanceT.ForeColor = System.Drawing.SystemColors.ActiveCaptionText
        Me.DistanceT.Location = New System.Drawing.Point(510, 100)
        Me.DistanceT.MinimumSize = New System.Drawing.Size(59, 22)
        Me.DistanceT.Name = "DistanceT"
        Me.DistanceT.Size = New System.Drawing.Size(59, 22)
        Me.DistanceT.TabIndex = 148
        '
        'Timer2
        '
        Me.Timer2.Interval = 10
        '
        'btnWavRecStart
        '
        Me.btnWavRecStart.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnWavRecStart.Location = New System.Drawing.Point(12, 159)
        Me.btnWavRecStart.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.btnWavRecStart.MinimumSize = New System.Drawing.Size(118, 30)
        Me.btnWavRecStart.Name = "btnWavRecStart"
        Me.btnWavRecStart.Size = New System.Drawing.Size(118, 30)
        Me.btnWavRecStart.TabIndex = 150
        Me.btnWavRecStart.Text = "Record"
        Me.btnWavRecStart.UseVisualStyleBackColor = True
        '
        'Button1
        '
        Me.Button1.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Button1.Location = New System.Drawing.Point(12, 159)
        Me.Button1.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.Button1.MinimumSize = New System.Drawing.Size(118, 30)
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New System.Drawing.Size(118, 30)
        Me.Button1.TabIndex = 153
        Me.Button1.Text = "Stop"
        Me.Button1.UseVisualStyleBackColor = True
        Me.Button1.Visible = False
        '
        'DatLog2
        '
        Me.DatLog2.DataSetName = "DatLog2"
        Me.DatLog2.SchemaSerializationMode = System.Data.SchemaSerializationMode.IncludeSchema
        '
        'BindingSourceft8RecordADD
        '
        Me.BindingSourceft8RecordADD.DataMember = "ft8RecordADD"
        Me.BindingSourceft8RecordADD.DataSource = Me.DatLog2
        '
        'Button3
        '
        Me.Button3.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Button3.Location = New System.Drawing.Point(461, 399)
        Me.Button3.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.Button3.Name = "Button3"
        Me.Button3.Size = New System.Drawing.Size(10, 0)
        Me.Button3.TabIndex = 194
        Me.Button3.Text = "FT8 JT65 UPDEAT "
        Me.Button3.UseVisualStyleBackColor = True
        '
        'PictureBox1
        '
        Me.PictureBox1.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.PictureBox1.Image = My.Resources.Resources.recordbutton
        Me.PictureBox1.Location = New System.Drawing.Point(139, 157)
        Me.PictureBox1.MinimumSize = New System.Drawing.Size(28, 32)
        Me.PictureBox1.Name = "PictureBox1"
        Me.PictureBox1.Size = New System.Drawing.Size(28, 32)
        Me.PictureBox1.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureBox1.TabIndex = 152
        Me.PictureBox1.TabStop = False
        Me.PictureBox1.Visible = False
        '
        'Label7
        '
        Me.Label7.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label7.AutoSize = True
        Me.Label7.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Bold)
        Me.Label7.ForeColor = System.Drawing.Color.Red
        Me.Label7.Location = New System.Drawing.Point(350, 181)
        Me.Label7.MinimumSize = New System.Drawing.Size(29, 13)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(29, 13)
        Me.Label7.TabIndex = 195
        '
        'Timer4
        '
        Me.Timer4.Interval = 1000
        '
        'IdDataGridViewTextBoxColumn
        '
        Me.IdDataGridViewTextBoxColumn.DataPropertyName = "id"
        Me.IdDataGridViewTextBoxColumn.HeaderText = "id"
        Me.IdDataGridViewTextBoxColumn.Name = "IdDataGridViewTextBoxColumn"
        Me.IdDataGridViewTextBoxColumn.Visible = False
        '
        'CallDataGridViewTextBoxColumn
        '
        Me.CallDataGridViewTextBoxColumn.DataPropertyName = "Call"
        Me.CallDataGridViewTextBoxColumn.HeaderText = "Call sign"
        Me.CallDataGridViewTextBoxColumn.Name = "CallDataGridViewTextBoxColumn"
        Me.CallDataGridViewTextBoxColumn.Width = 399
        '
        'NameDataGridViewTextBoxColumn
        '
        Me.NameDataGridViewTextBoxColumn.DataPropertyName = "name"
        Me.NameDataGridViewTextBoxColumn.HeaderText = "Name"
        Me.NameDataGridViewTextBoxColumn.Name = "NameDataGridViewTextBoxColumn"
        Me.NameDataGridViewTextBoxColumn.Width = 398
        '
        'manager
        '
        Me.manager.DataPropertyName = "manager"
        Me.manager.HeaderText = "manager"
        Me.manager.Name = "manager"
        '
        'mode
        '
        Me.mode.DataPropertyName = "mode"
        Me.mode.HeaderText = "mode"
        Me.mode.Name = "mode"
        '
        'band
        '
        Me.band.DataPropertyName = "band"
        Me.band.HeaderText = "band"
        Me.band.Name = "band"
        '
        'DataGridViewTextBoxColumn1
        '
        Me.DataGridViewTextBoxColumn1.DataPropertyName = "Call"
        Me.DataGridViewTextBoxColumn1.HeaderText = "Call"
        Me.DataGridViewTextBoxColumn1.Name = "DataGridViewTextBoxColumn1"
        Me.DataGridViewTextBoxColumn1.ReadOnly = True
        Me.DataGridViewTextBoxColumn1.Width = 266
        '
        'DataGridViewTextBoxColumn2
        '
        Me.DataGridViewTextBoxColumn2.DataPropertyName = "name"
        Me.DataGridViewTextBoxColumn2.HeaderText = "name"
        Me.DataGridViewTextBoxColumn2.Name = "DataGridViewTextBoxColumn2"
        Me.DataGridViewTextBoxColumn2.ReadOnly = True
        Me.DataGridViewTextBoxColumn2.Width = 265
        '
        'DataGridViewTextBoxColumn3
        '
        Me.DataGridViewTextBoxColumn3.DataPropertyName = "mode"
        Me.DataGridViewTextBoxColumn3.HeaderText = "mode"
        Me.DataGridViewTextBoxColumn3.Name = "DataGridViewTextBoxColumn3"
        Me.DataGridViewTextBoxColumn3.ReadOnly = True
        '
        'DataGridViewTextBoxColumn4
        '
        Me.DataGridViewTextBoxColumn4.DataPropertyName = "band"
        Me.DataGridViewTextBoxColumn4.HeaderText = "band"
        Me.DataGridViewTextBoxColumn4.Name = "DataGridViewTextBoxColumn4"
        Me.DataGridViewTextBoxColumn4.ReadOnly = True
        '
        'Qso_id
        '
        Me.Qso_id.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.Fill
        Me.Qso_id.DataPropertyName = "Qso_id"
        Me.Qso_id.HeaderText = "Qso_id"
        Me.Qso_id.Name = "Qso_id"
        Me.Qso_id.Visible = False
        '
        'DataGridViewTextBoxColumn6
        '
        Me.DataGridViewTextBoxColumn6.DataPropertyName = "bands"
        Me.DataGridViewTextBoxColumn6.HeaderText = "bands"
        Me.DataGridViewTextBoxColumn6.Name = "DataGridViewTextBoxColumn6"
        Me.DataGridViewTextBoxColumn6.Width = 122
        '
        'Timer5
        '
        Me.Timer5.Interval = 1000
        '
        'Timer6
        '
        Me.Timer6.Interval = 1000
        '
        'Label8
        '
        Me.Label8.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label8.AutoSize = True
        Me.Label8.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Bold)
        Me.Label8.ForeColor = System.Drawing.Color.Red
        Me.Label8.Location = New System.Drawing.Point(350, 159)
        Me.Label8.MinimumSize = New System.Drawing.Size(29, 13)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(29, 13)
        Me.Label8.TabIndex = 196
        '
        'Label10
        '
        Me.Label10.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label10.AutoSize = True
        Me.Label10.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Bold)
        Me.Label10.ForeColor = System.Drawing.Color.Red
        Me.Label10.Location = New System.Drawing.Point(350, 200)
        Me.Label10.MinimumSize = New System.Drawing.Size(29, 13)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(29, 13)
        Me.Label10.TabIndex = 197
        '
        'WORKinfo
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(7.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.ClientSize = New System.Drawing.Size(574, 216)
        Me.ControlBox = False
        Me.Controls.Add(Me.Label10)
        Me.Controls.Add(Me.Label8)
        Me.Controls.Add(Me.Label7)
        Me.Controls.Add(Me.Button3)
        Me.Controls.Add(Me.Button1)
        Me.Controls.Add(Me.PictureBox1)
        Me.Controls.Add(Me.btnWavRecStart)
        Me.Controls.Add(Me.Label6)
        Me.Controls.Add(Me.DistanceT)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.BearingT)
        Me.Controls.Add(Me.Text1)
        Me.Controls.Add(Me.country)
        Me.Controls.Add(Me.Continent)
        Me.Controls.Add(Me.Label63)
        Me.Controls.Add(Me.Label21)
        Me.Controls.Add(Me.cpuperfor)
        Me.Controls.Add(Me.Label20)
        Me.Controls.Add(Me.ramperf)
        Me.Controls.Add(Me.prfxinfo)
        Me.Controls.Add(Me.Label18)
        Me.Controls.Add(Me.dxcc)
        Me.Controls.Add(Me.Label4)
        Me.Controls.Add(Me.ProgressBarX2)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.ProgressBarX1)
        Me.Controls.Add(Me.PFX)
        Me.Controls.Add(Me.Label12)
        Me.Controls.Add(Me.Lcqzone)
        Me.Controls.Add(Me.Label13)
        Me.Controls.Add(Me.Label5)
        Me.Controls.Add(Me.Label14)
        Me.Controls.Add(Me.GRIDSQUARE)
        Me.Controls.Add(Me.Liota)
        Me.Controls.Add(Me.Label9)
        Me.Controls.Add(Me.Label15)
        Me.Controls.Add(Me.Lqslmgr)
        Me.Controls.Add(Me.LON)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.Label16)
        Me.Controls.Add(Me.Label19)
        Me.Controls.Add(Me.Lituzone)
        Me.Controls.Add(Me.Label17)
        Me.Controls.Add(Me.LAT)
        Me.Cursor = System.Windows.Forms.Cursors.Arrow
        Me.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MinimumSize = New System.Drawing.Size(590, 232)
        Me.Name = "WORKinfo"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.Manual
        Me.Text = "New QSO"
        CType(Me.RAMcounter, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.CPUcounter, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DatLog2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BindingSourceft8RecordADD, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

    Friend WithEvents BindDataGridViewTextBoxColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DatetDataGridViewTextBoxColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents IdDataGridViewTextBoxColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents CallDataGridViewTextBoxColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents NameDataGridViewTextBoxColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents manager As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents mode As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents band As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn1 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn2 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn3 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn4 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents GRIDSQUARE As System.Windows.Forms.TextBox
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents Lqslmgr As System.Windows.Forms.TextBox
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Lcqzone As System.Windows.Forms.TextBox
    Friend WithEvents Label13 As System.Windows.Forms.Label
    Friend WithEvents Label14 As System.Windows.Forms.Label
    Friend WithEvents Liota As System.Windows.Forms.TextBox
    Friend WithEvents Label15 As System.Windows.Forms.Label
    Friend WithEvents LON As System.Windows.Forms.TextBox
    Friend WithEvents Label16 As System.Windows.Forms.Label
    Friend WithEvents Lituzone As System.Windows.Forms.TextBox
    Friend WithEvents LAT As System.Windows.Forms.TextBox
    Friend WithEvents Label17 As System.Windows.Forms.Label
    Friend WithEvents country As System.Windows.Forms.TextBox
    Friend WithEvents Label19 As System.Windows.Forms.Label
    Friend WithEvents CallDataGridViewTextBoxColumn1 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents FullnameDataGridViewTextBoxColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents BandDataGridViewTextBoxColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents ModeDataGridViewTextBoxColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents PFX As System.Windows.Forms.TextBox
    Friend WithEvents Qso_id As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn6 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Timer1 As System.Windows.Forms.Timer
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents dxcc As System.Windows.Forms.TextBox
    Friend WithEvents Label12 As System.Windows.Forms.Label
    Friend WithEvents Timer3 As System.Windows.Forms.Timer
    Friend WithEvents ProgressBarX1 As System.Windows.Forms.ProgressBar
    Friend WithEvents ProgressBarX2 As System.Windows.Forms.ProgressBar
    Friend WithEvents Label18 As System.Windows.Forms.Label
    Friend WithEvents cpuperfor As System.Windows.Forms.Label
    Friend WithEvents ramperf As System.Windows.Forms.Label
    Friend WithEvents RAMcounter As System.Diagnostics.PerformanceCounter
    Friend WithEvents CPUcounter As System.Diagnostics.PerformanceCounter
    Friend WithEvents prfxinfo As System.Windows.Forms.TextBox
    Friend WithEvents Continent As System.Windows.Forms.TextBox
    Friend WithEvents Label21 As System.Windows.Forms.Label
    Public WithEvents Label63 As System.Windows.Forms.Label
    Friend WithEvents Label20 As System.Windows.Forms.Label
    Friend WithEvents Text1 As System.Windows.Forms.TextBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents BearingT As System.Windows.Forms.TextBox
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents DistanceT As System.Windows.Forms.TextBox
    Friend WithEvents Timer2 As System.Windows.Forms.Timer
    Friend WithEvents PictureBox1 As System.Windows.Forms.PictureBox
    Public WithEvents btnWavRecStart As System.Windows.Forms.Button
    Public WithEvents Button1 As System.Windows.Forms.Button
    Friend WithEvents DatLog2 As PelneNor.DatLog2
    Friend WithEvents BindingSourceft8RecordADD As System.Windows.Forms.BindingSource
    Public WithEvents Button3 As System.Windows.Forms.Button
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents Timer4 As System.Windows.Forms.Timer
    Friend WithEvents Timer5 As System.Windows.Forms.Timer
    Friend WithEvents Timer6 As System.Windows.Forms.Timer
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents Label10 As System.Windows.Forms.Label
End Class
