<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class BKPSKRTTY
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing Then
            If Not (components Is Nothing) Then
                components.Dispose()
            End If
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(BKPSKRTTY))
        Me.AFCLvl = New AxMMVARILib.AxXMMVView()
        Me.MMVARI = New AxMMVARILib.AxMMVARI()
        Me.TxWindow = New System.Windows.Forms.TextBox()
        Me.CBSpeed = New System.Windows.Forms.ComboBox()
        Me.BtnCW = New AxMMVARILib.AxXMMVBtn()
        Me.HSW = New System.Windows.Forms.HScrollBar()
        Me.BtnAFC = New AxMMVARILib.AxXMMVBtn()
        Me.CBTX = New System.Windows.Forms.ComboBox()
        Me.CBRX = New System.Windows.Forms.ComboBox()
        Me.RxWindow = New System.Windows.Forms.TextBox()
        Me.XMMVView = New AxMMVARILib.AxXMMVView()
        Me.XMMVLvl = New AxMMVARILib.AxXMMVLvl()
        Me.BtnTX = New AxMMVARILib.AxXMMVBtn()
        Me.CBMode = New System.Windows.Forms.ComboBox()
        Me.BtnNET = New AxMMVARILib.AxXMMVBtn()
        Me.BtnTXOFF = New AxMMVARILib.AxXMMVBtn()
        Me.LLang = New System.Windows.Forms.Label()
        Me.LTiming = New System.Windows.Forms.Label()
        Me.Label = New System.Windows.Forms.Label()
        Me.MainMenu1 = New System.Windows.Forms.MainMenu(Me.components)
        Me.MnuPopup = New System.Windows.Forms.MenuItem()
        Me.MnuSetNotch = New System.Windows.Forms.MenuItem()
        Me.MnuDelAllNotches = New System.Windows.Forms.MenuItem()
        Me.MnuS1 = New System.Windows.Forms.MenuItem()
        Me.MnuTxCarrier = New System.Windows.Forms.MenuItem()
        Me.AxXMMVBtn1F = New AxMMVARILib.AxXMMVBtn()
        Me.AxXMMVBtn2 = New AxMMVARILib.AxXMMVBtn()
        Me.AxXMMVBtn3 = New AxMMVARILib.AxXMMVBtn()
        Me.AxXMMVBtn4 = New AxMMVARILib.AxXMMVBtn()
        Me.AxXMMVBtn5 = New AxMMVARILib.AxXMMVBtn()
        Me.AxXMMVBtn6 = New AxMMVARILib.AxXMMVBtn()
        Me.AxXMMVBtn7 = New AxMMVARILib.AxXMMVBtn()
        Me.AxXMMVBtn8 = New AxMMVARILib.AxXMMVBtn()
        Me.AxXMMVBtn9 = New AxMMVARILib.AxXMMVBtn()
        Me.AxXMMVBtn10 = New AxMMVARILib.AxXMMVBtn()
        Me.AxXMMVBtn11 = New AxMMVARILib.AxXMMVBtn()
        Me.AxXMMVBtn12 = New AxMMVARILib.AxXMMVBtn()
        Me.ContextMenuStrip1 = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.CallSignToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ExchangeToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.Timer1 = New System.Windows.Forms.Timer(Me.components)
        Me.Checkauto = New System.Windows.Forms.CheckBox()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        CType(Me.AFCLvl, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.MMVARI, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BtnCW, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BtnAFC, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.XMMVView, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.XMMVLvl, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BtnTX, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BtnNET, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BtnTXOFF, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.AxXMMVBtn1F, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.AxXMMVBtn2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.AxXMMVBtn3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.AxXMMVBtn4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.AxXMMVBtn5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.AxXMMVBtn6, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.AxXMMVBtn7, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.AxXMMVBtn8, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.AxXMMVBtn9, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.AxXMMVBtn10, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.AxXMMVBtn11, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.AxXMMVBtn12, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.ContextMenuStrip1.SuspendLayout()
        Me.SuspendLayout()
        '
        'AFCLvl
        '
        Me.AFCLvl.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.AFCLvl.Enabled = True
        Me.AFCLvl.Location = New System.Drawing.Point(179, 78)
        Me.AFCLvl.Name = "AFCLvl"
        Me.AFCLvl.OcxState = CType(resources.GetObject("AFCLvl.OcxState"), System.Windows.Forms.AxHost.State)
        Me.AFCLvl.Size = New System.Drawing.Size(68, 33)
        Me.AFCLvl.TabIndex = 26
        '
        'MMVARI
        '
        Me.MMVARI.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.MMVARI.Enabled = True
        Me.MMVARI.Location = New System.Drawing.Point(140, 84)
        Me.MMVARI.Name = "MMVARI"
        Me.MMVARI.OcxState = CType(resources.GetObject("MMVARI.OcxState"), System.Windows.Forms.AxHost.State)
        Me.MMVARI.Size = New System.Drawing.Size(33, 20)
        Me.MMVARI.TabIndex = 0
        Me.MMVARI.Visible = False
        '
        'TxWindow
        '
        Me.TxWindow.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TxWindow.BackColor = System.Drawing.SystemColors.Window
        Me.TxWindow.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxWindow.ForeColor = System.Drawing.SystemColors.WindowText
        Me.TxWindow.Location = New System.Drawing.Point(0, 265)
        Me.TxWindow.Multiline = True
        Me.TxWindow.Name = "TxWindow"
        Me.TxWindow.Size = New System.Drawing.Size(658, 58)
        Me.TxWindow.TabIndex = 1
        '
        'CBSpeed
        '
        Me.CBSpeed.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.CBSpeed.BackColor = System.Drawing.SystemColors.Window
        Me.CBSpeed.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CBSpeed.ForeColor = System.Drawing.SystemColors.WindowText
        Me.CBSpeed.Items.AddRange(New Object() {"15.625", "31.25", "45.45", "62.5", "125.0", "250.0"})
        Me.CBSpeed.Location = New System.Drawing.Point(111, 53)
        Me.CBSpeed.Name = "CBSpeed"
        Me.CBSpeed.Size = New System.Drawing.Size(70, 21)
        Me.CBSpeed.TabIndex = 23
        '
        'BtnCW
        '
        Me.BtnCW.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.BtnCW.Enabled = True
        Me.BtnCW.Location = New System.Drawing.Point(0, 67)
        Me.BtnCW.Name = "BtnCW"
        Me.BtnCW.OcxState = CType(resources.GetObject("BtnCW.OcxState"), System.Windows.Forms.AxHost.State)
        Me.BtnCW.Size = New System.Drawing.Size(109, 19)
        Me.BtnCW.TabIndex = 18
        '
        'HSW
        '
        Me.HSW.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.HSW.LargeChange = 1000
        Me.HSW.Location = New System.Drawing.Point(194, 116)
        Me.HSW.Maximum = 3000
        Me.HSW.Minimum = 1000
        Me.HSW.Name = "HSW"
        Me.HSW.Size = New System.Drawing.Size(55, 25)
        Me.HSW.SmallChange = 1000
        Me.HSW.TabIndex = 17
        Me.HSW.TabStop = True
        Me.HSW.Value = 3000
        '
        'BtnAFC
        '
        Me.BtnAFC.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.BtnAFC.Enabled = True
        Me.BtnAFC.Location = New System.Drawing.Point(182, 4)
        Me.BtnAFC.Name = "BtnAFC"
        Me.BtnAFC.OcxState = CType(resources.GetObject("BtnAFC.OcxState"), System.Windows.Forms.AxHost.State)
        Me.BtnAFC.Size = New System.Drawing.Size(65, 33)
        Me.BtnAFC.TabIndex = 14
        '
        'CBTX
        '
        Me.CBTX.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.CBTX.BackColor = System.Drawing.SystemColors.Window
        Me.CBTX.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CBTX.ForeColor = System.Drawing.SystemColors.WindowText
        Me.CBTX.Items.AddRange(New Object() {"1200", "1500", "1750", "2000"})
        Me.CBTX.Location = New System.Drawing.Point(111, 28)
        Me.CBTX.Name = "CBTX"
        Me.CBTX.Size = New System.Drawing.Size(70, 21)
        Me.CBTX.TabIndex = 13
        '
        'CBRX
        '
        Me.CBRX.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.CBRX.BackColor = System.Drawing.SystemColors.Window
        Me.CBRX.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CBRX.ForeColor = System.Drawing.SystemColors.WindowText
        Me.CBRX.Items.AddRange(New Object() {"1200", "1500", "1750", "2000"})
        Me.CBRX.Location = New System.Drawing.Point(111, 4)
        Me.CBRX.Name = "CBRX"
        Me.CBRX.Size = New System.Drawing.Size(70, 21)
        Me.CBRX.TabIndex = 12
        '
        'RxWindow
        '
        Me.RxWindow.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.RxWindow.BackColor = System.Drawing.SystemColors.Window
        Me.RxWindow.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.RxWindow.ForeColor = System.Drawing.SystemColors.WindowText
        Me.RxWindow.Location = New System.Drawing.Point(0, 144)
        Me.RxWindow.Multiline = True
        Me.RxWindow.Name = "RxWindow"
        Me.RxWindow.Size = New System.Drawing.Size(656, 115)
        Me.RxWindow.TabIndex = 11
        '
        'XMMVView
        '
        Me.XMMVView.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.XMMVView.Enabled = True
        Me.XMMVView.Location = New System.Drawing.Point(273, 4)
        Me.XMMVView.Name = "XMMVView"
        Me.XMMVView.OcxState = CType(resources.GetObject("XMMVView.OcxState"), System.Windows.Forms.AxHost.State)
        Me.XMMVView.Size = New System.Drawing.Size(385, 123)
        Me.XMMVView.TabIndex = 7
        '
        'XMMVLvl
        '
        Me.XMMVLvl.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.XMMVLvl.Enabled = True
        Me.XMMVLvl.Location = New System.Drawing.Point(253, 4)
        Me.XMMVLvl.Name = "XMMVLvl"
        Me.XMMVLvl.OcxState = CType(resources.GetObject("XMMVLvl.OcxState"), System.Windows.Forms.AxHost.State)
        Me.XMMVLvl.Size = New System.Drawing.Size(20, 121)
        Me.XMMVLvl.TabIndex = 5
        '
        'BtnTX
        '
        Me.BtnTX.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.BtnTX.Enabled = True
        Me.BtnTX.Location = New System.Drawing.Point(0, 4)
        Me.BtnTX.Name = "BtnTX"
        Me.BtnTX.OcxState = CType(resources.GetObject("BtnTX.OcxState"), System.Windows.Forms.AxHost.State)
        Me.BtnTX.Size = New System.Drawing.Size(109, 25)
        Me.BtnTX.TabIndex = 4
        '
        'CBMode
        '
        Me.CBMode.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.CBMode.BackColor = System.Drawing.SystemColors.Window
        Me.CBMode.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.CBMode.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CBMode.ForeColor = System.Drawing.SystemColors.WindowText
        Me.CBMode.Location = New System.Drawing.Point(0, 100)
        Me.CBMode.Name = "CBMode"
        Me.CBMode.Size = New System.Drawing.Size(70, 21)
        Me.CBMode.TabIndex = 2
        '
        'BtnNET
        '
        Me.BtnNET.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.BtnNET.Enabled = True
        Me.BtnNET.Location = New System.Drawing.Point(182, 41)
        Me.BtnNET.Name = "BtnNET"
        Me.BtnNET.OcxState = CType(resources.GetObject("BtnNET.OcxState"), System.Windows.Forms.AxHost.State)
        Me.BtnNET.Size = New System.Drawing.Size(67, 33)
        Me.BtnNET.TabIndex = 15
        '
        'BtnTXOFF
        '
        Me.BtnTXOFF.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.BtnTXOFF.Enabled = True
        Me.BtnTXOFF.Location = New System.Drawing.Point(0, 37)
        Me.BtnTXOFF.Name = "BtnTXOFF"
        Me.BtnTXOFF.OcxState = CType(resources.GetObject("BtnTXOFF.OcxState"), System.Windows.Forms.AxHost.State)
        Me.BtnTXOFF.Size = New System.Drawing.Size(109, 20)
        Me.BtnTXOFF.TabIndex = 16
        '
        'LLang
        '
        Me.LLang.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.LLang.BackColor = System.Drawing.SystemColors.Control
        Me.LLang.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LLang.ForeColor = System.Drawing.SystemColors.ControlText
        Me.LLang.Location = New System.Drawing.Point(78, 94)
        Me.LLang.Name = "LLang"
        Me.LLang.Size = New System.Drawing.Size(56, 28)
        Me.LLang.TabIndex = 25
        Me.LLang.Text = "Label1"
        '
        'LTiming
        '
        Me.LTiming.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.LTiming.BackColor = System.Drawing.SystemColors.Control
        Me.LTiming.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LTiming.ForeColor = System.Drawing.SystemColors.ControlText
        Me.LTiming.Location = New System.Drawing.Point(131, 122)
        Me.LTiming.Name = "LTiming"
        Me.LTiming.Size = New System.Drawing.Size(60, 36)
        Me.LTiming.TabIndex = 6
        Me.LTiming.Text = "Label1"
        '
        'Label
        '
        Me.Label.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label.BackColor = System.Drawing.SystemColors.Control
        Me.Label.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label.Location = New System.Drawing.Point(78, 122)
        Me.Label.Name = "Label"
        Me.Label.Size = New System.Drawing.Size(50, 26)
        Me.Label.TabIndex = 3
        Me.Label.Text = "Label1"
        '
        'MainMenu1
        '
        Me.MainMenu1.MenuItems.AddRange(New System.Windows.Forms.MenuItem() {Me.MnuPopup})
        '
        'MnuPopup
        '
        Me.MnuPopup.Index = 0
        Me.MnuPopup.MenuItems.AddRange(New System.Windows.Forms.MenuItem() {Me.MnuSetNotch, Me.MnuDelAllNotches, Me.MnuS1, Me.MnuTxCarrier})
        Me.MnuPopup.Text = "Popup"
        Me.MnuPopup.Visible = False
        '
        'MnuSetNotch
        '
        Me.MnuSetNotch.Index = 0
        Me.MnuSetNotch.Text = "&Set notch on here"
        '
        'MnuDelAllNotches
        '
        Me.MnuDelAllNotches.Index = 1
        Me.MnuDelAllNotches.Text = "&Delete all notches"
        '
        'MnuS1
        '
        Me.MnuS1.Index = 2
        Me.MnuS1.Text = "-"
        '
        'MnuTxCarrier
        '
        Me.MnuTxCarrier.Index = 3
        Me.MnuTxCarrier.Text = "Set &TX Carrier on here"
        '
        'AxXMMVBtn1F
        '
        Me.AxXMMVBtn1F.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.AxXMMVBtn1F.Enabled = True
        Me.AxXMMVBtn1F.Location = New System.Drawing.Point(71, 329)
        Me.AxXMMVBtn1F.Name = "AxXMMVBtn1F"
        Me.AxXMMVBtn1F.OcxState = CType(resources.GetObject("AxXMMVBtn1F.OcxState"), System.Windows.Forms.AxHost.State)
        Me.AxXMMVBtn1F.Size = New System.Drawing.Size(70, 33)
        Me.AxXMMVBtn1F.TabIndex = 27
        '
        'AxXMMVBtn2
        '
        Me.AxXMMVBtn2.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.AxXMMVBtn2.Enabled = True
        Me.AxXMMVBtn2.Location = New System.Drawing.Point(71, 369)
        Me.AxXMMVBtn2.Name = "AxXMMVBtn2"
        Me.AxXMMVBtn2.OcxState = CType(resources.GetObject("AxXMMVBtn2.OcxState"), System.Windows.Forms.AxHost.State)
        Me.AxXMMVBtn2.Size = New System.Drawing.Size(70, 33)
        Me.AxXMMVBtn2.TabIndex = 28
        '
        'AxXMMVBtn3
        '
        Me.AxXMMVBtn3.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.AxXMMVBtn3.Enabled = True
        Me.AxXMMVBtn3.Location = New System.Drawing.Point(161, 329)
        Me.AxXMMVBtn3.Name = "AxXMMVBtn3"
        Me.AxXMMVBtn3.OcxState = CType(resources.GetObject("AxXMMVBtn3.OcxState"), System.Windows.Forms.AxHost.State)
        Me.AxXMMVBtn3.Size = New System.Drawing.Size(70, 33)
        Me.AxXMMVBtn3.TabIndex = 29
        '
        'AxXMMVBtn4
        '
        Me.AxXMMVBtn4.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.AxXMMVBtn4.Enabled = True
        Me.AxXMMVBtn4.Location = New System.Drawing.Point(161, 369)
        Me.AxXMMVBtn4.Name = "AxXMMVBtn4"
        Me.AxXMMVBtn4.OcxState = CType(resources.GetObject("AxXMMVBtn4.OcxState"), System.Windows.Forms.AxHost.State)
        Me.AxXMMVBtn4.Size = New System.Drawing.Size(70, 33)
        Me.AxXMMVBtn4.TabIndex = 30
        '
        'AxXMMVBtn5
        '
        Me.AxXMMVBtn5.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.AxXMMVBtn5.Enabled = True
        Me.AxXMMVBtn5.Location = New System.Drawing.Point(261, 329)
        Me.AxXMMVBtn5.Name = "AxXMMVBtn5"
        Me.AxXMMVBtn5.OcxState = CType(resources.GetObject("AxXMMVBtn5.OcxState"), System.Windows.Forms.AxHost.State)
        Me.AxXMMVBtn5.Size = New System.Drawing.Size(70, 33)
        Me.AxXMMVBtn5.TabIndex = 31
        '
        'AxXMMVBtn6
        '
        Me.AxXMMVBtn6.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.AxXMMVBtn6.Enabled = True
        Me.AxXMMVBtn6.Location = New System.Drawing.Point(261, 369)
        Me.AxXMMVBtn6.Name = "AxXMMVBtn6"
        Me.AxXMMVBtn6.OcxState = CType(resources.GetObject("AxXMMVBtn6.OcxState"), System.Windows.Forms.AxHost.State)
        Me.AxXMMVBtn6.Size = New System.Drawing.Size(70, 33)
        Me.AxXMMVBtn6.TabIndex = 32
        '
        'AxXMMVBtn7
        '
        Me.AxXMMVBtn7.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.AxXMMVBtn7.Enabled = True
        Me.AxXMMVBtn7.Location = New System.Drawing.Point(361, 329)
        Me.AxXMMVBtn7.Name = "AxXMMVBtn7"
        Me.AxXMMVBtn7.OcxState = CType(resources.GetObject("AxXMMVBtn7.OcxState"), System.Windows.Forms.AxHost.State)
        Me.AxXMMVBtn7.Size = New System.Drawing.Size(70, 33)
        Me.AxXMMVBtn7.TabIndex = 33
        '
        'AxXMMVBtn8
        '
        Me.AxXMMVBtn8.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.AxXMMVBtn8.Enabled = True
        Me.AxXMMVBtn8.Location = New System.Drawing.Point(361, 369)
        Me.AxXMMVBtn8.Name = "AxXMMVBtn8"
        Me.AxXMMVBtn8.OcxState = CType(resources.GetObject("AxXMMVBtn8.OcxState"), System.Windows.Forms.AxHost.State)
        Me.AxXMMVBtn8.Size = New System.Drawing.Size(70, 33)
        Me.AxXMMVBtn8.TabIndex = 34
        '
        'AxXMMVBtn9
        '
        Me.AxXMMVBtn9.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.AxXMMVBtn9.Enabled = True
        Me.AxXMMVBtn9.Location = New System.Drawing.Point(461, 329)
        Me.AxXMMVBtn9.Name = "AxXMMVBtn9"
        Me.AxXMMVBtn9.OcxState = CType(resources.GetObject("AxXMMVBtn9.OcxState"), System.Windows.Forms.AxHost.State)
        Me.AxXMMVBtn9.Size = New System.Drawing.Size(70, 33)
        Me.AxXMMVBtn9.TabIndex = 35
        '
        'AxXMMVBtn10
        '
        Me.AxXMMVBtn10.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.AxXMMVBtn10.Enabled = True
        Me.AxXMMVBtn10.Location = New System.Drawing.Point(461, 369)
        Me.AxXMMVBtn10.Name = "AxXMMVBtn10"
        Me.AxXMMVBtn10.OcxState = CType(resources.GetObject("AxXMMVBtn10.OcxState"), System.Windows.Forms.AxHost.State)
        Me.AxXMMVBtn10.Size = New System.Drawing.Size(70, 33)
        Me.AxXMMVBtn10.TabIndex = 36
        '
        'AxXMMVBtn11
        '
        Me.AxXMMVBtn11.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.AxXMMVBtn11.Enabled = True
        Me.AxXMMVBtn11.Location = New System.Drawing.Point(561, 329)
        Me.AxXMMVBtn11.Name = "AxXMMVBtn11"
        Me.AxXMMVBtn11.OcxState = CType(resources.GetObject("AxXMMVBtn11.OcxState"), System.Windows.Forms.AxHost.State)
        Me.AxXMMVBtn11.Size = New System.Drawing.Size(70, 33)
        Me.AxXMMVBtn11.TabIndex = 37
        '
        'AxXMMVBtn12
        '
        Me.AxXMMVBtn12.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.AxXMMVBtn12.Enabled = True
        Me.AxXMMVBtn12.Location = New System.Drawing.Point(561, 369)
        Me.AxXMMVBtn12.Name = "AxXMMVBtn12"
        Me.AxXMMVBtn12.OcxState = CType(resources.GetObject("AxXMMVBtn12.OcxState"), System.Windows.Forms.AxHost.State)
        Me.AxXMMVBtn12.Size = New System.Drawing.Size(70, 33)
        Me.AxXMMVBtn12.TabIndex = 38
        '
        'ContextMenuStrip1
        '
        Me.ContextMenuStrip1.ImageScalingSize = New System.Drawing.Size(20, 20)
        Me.ContextMenuStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.CallSignToolStripMenuItem, Me.ExchangeToolStripMenuItem})
        Me.ContextMenuStrip1.Name = "ContextMenuStrip1"
        Me.ContextMenuStrip1.Size = New System.Drawing.Size(125, 48)
        '
        'CallSignToolStripMenuItem
        '
        Me.CallSignToolStripMenuItem.Name = "CallSignToolStripMenuItem"
        Me.CallSignToolStripMenuItem.Size = New System.Drawing.Size(124, 22)
        Me.CallSignToolStripMenuItem.Text = "CallSign"
        '
        'ExchangeToolStripMenuItem
        '
        Me.ExchangeToolStripMenuItem.Name = "ExchangeToolStripMenuItem"
        Me.ExchangeToolStripMenuItem.Size = New System.Drawing.Size(124, 22)
        Me.ExchangeToolStripMenuItem.Text = "Exchange"
        '
        'Checkauto
        '
        Me.Checkauto.AutoSize = True
        Me.Checkauto.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Bold)
        Me.Checkauto.Location = New System.Drawing.Point(12, 358)
        Me.Checkauto.Name = "Checkauto"
        Me.Checkauto.Size = New System.Drawing.Size(33, 18)
        Me.Checkauto.TabIndex = 205
        Me.Checkauto.Text = "Y"
        Me.Checkauto.UseVisualStyleBackColor = True
        Me.Checkauto.Visible = False
        '
        'Label1
        '
        Me.Label1.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label1.BackColor = System.Drawing.SystemColors.Control
        Me.Label1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label1.Location = New System.Drawing.Point(9, 333)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(50, 26)
        Me.Label1.TabIndex = 206
        Me.Label1.Text = "AutoCQ"
        Me.Label1.Visible = False
        '
        'Label2
        '
        Me.Label2.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label2.BackColor = System.Drawing.SystemColors.Control
        Me.Label2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label2.Location = New System.Drawing.Point(9, 384)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(50, 26)
        Me.Label2.TabIndex = 207
        Me.Label2.Text = "AutoCQ"
        Me.Label2.Visible = False
        '
        'BKPSKRTTY
        '
        Me.BackColor = System.Drawing.SystemColors.Control
        Me.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.ClientSize = New System.Drawing.Size(659, 419)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.Checkauto)
        Me.Controls.Add(Me.AxXMMVBtn12)
        Me.Controls.Add(Me.AxXMMVBtn11)
        Me.Controls.Add(Me.AxXMMVBtn10)
        Me.Controls.Add(Me.AxXMMVBtn9)
        Me.Controls.Add(Me.AxXMMVBtn8)
        Me.Controls.Add(Me.AxXMMVBtn7)
        Me.Controls.Add(Me.AxXMMVBtn6)
        Me.Controls.Add(Me.AxXMMVBtn5)
        Me.Controls.Add(Me.AxXMMVBtn4)
        Me.Controls.Add(Me.AxXMMVBtn3)
        Me.Controls.Add(Me.AxXMMVBtn2)
        Me.Controls.Add(Me.AxXMMVBtn1F)
        Me.Controls.Add(Me.AFCLvl)
        Me.Controls.Add(Me.MMVARI)
        Me.Controls.Add(Me.TxWindow)
        Me.Controls.Add(Me.CBSpeed)
        Me.Controls.Add(Me.BtnCW)
        Me.Controls.Add(Me.HSW)
        Me.Controls.Add(Me.BtnAFC)
        Me.Controls.Add(Me.CBTX)
        Me.Controls.Add(Me.CBRX)
        Me.Controls.Add(Me.RxWindow)
        Me.Controls.Add(Me.XMMVView)
        Me.Controls.Add(Me.XMMVLvl)
        Me.Controls.Add(Me.BtnTX)
        Me.Controls.Add(Me.CBMode)
        Me.Controls.Add(Me.BtnNET)
        Me.Controls.Add(Me.BtnTXOFF)
        Me.Controls.Add(Me.LLang)
        Me.Controls.Add(Me.LTiming)
        Me.Controls.Add(Me.Label)
        Me.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximumSize = New System.Drawing.Size(675, 458)
        Me.MinimumSize = New System.Drawing.Size(675, 458)
        Me.Name = "BKPSKRTTY"
        CType(Me.AFCLvl, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.MMVARI, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BtnCW, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BtnAFC, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.XMMVView, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.XMMVLvl, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BtnTX, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BtnNET, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BtnTXOFF, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.AxXMMVBtn1F, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.AxXMMVBtn2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.AxXMMVBtn3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.AxXMMVBtn4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.AxXMMVBtn5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.AxXMMVBtn6, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.AxXMMVBtn7, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.AxXMMVBtn8, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.AxXMMVBtn9, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.AxXMMVBtn10, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.AxXMMVBtn11, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.AxXMMVBtn12, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ContextMenuStrip1.ResumeLayout(False)
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents AFCLvl As AxMMVARILib.AxXMMVView
    Friend WithEvents MMVARI As AxMMVARILib.AxMMVARI
    Friend WithEvents TxWindow As System.Windows.Forms.TextBox
    Friend WithEvents CBSpeed As System.Windows.Forms.ComboBox
    Friend WithEvents BtnCW As AxMMVARILib.AxXMMVBtn
    Friend WithEvents HSW As System.Windows.Forms.HScrollBar
    Friend WithEvents BtnAFC As AxMMVARILib.AxXMMVBtn
    Friend WithEvents CBTX As System.Windows.Forms.ComboBox
    Friend WithEvents CBRX As System.Windows.Forms.ComboBox
    Friend WithEvents RxWindow As System.Windows.Forms.TextBox
    Friend WithEvents XMMVView As AxMMVARILib.AxXMMVView
    Friend WithEvents XMMVLvl As AxMMVARILib.AxXMMVLvl
    Friend WithEvents BtnTX As AxMMVARILib.AxXMMVBtn
    Friend WithEvents CBMode As System.Windows.Forms.ComboBox
    Friend WithEvents BtnNET As AxMMVARILib.AxXMMVBtn
    Friend WithEvents BtnTXOFF As AxMMVARILib.AxXMMVBtn
    Friend WithEvents LLang As System.Windows.Forms.Label
    Friend WithEvents LTiming As System.Windows.Forms.Label
    Friend WithEvents Label As System.Windows.Forms.Label
    Friend WithEvents MainMenu1 As System.Windows.Forms.MainMenu
    Friend WithEvents MnuPopup As System.Windows.Forms.MenuItem
    Friend WithEvents MnuSetNotch As System.Windows.Forms.MenuItem
    Friend WithEvents MnuDelAllNotches As System.Windows.Forms.MenuItem
    Friend WithEvents MnuS1 As System.Windows.Forms.MenuItem
    Friend WithEvents AxXMMVBtn1F As AxMMVARILib.AxXMMVBtn
    Friend WithEvents AxXMMVBtn2 As AxMMVARILib.AxXMMVBtn
    Friend WithEvents AxXMMVBtn3 As AxMMVARILib.AxXMMVBtn
    Friend WithEvents AxXMMVBtn4 As AxMMVARILib.AxXMMVBtn
    Friend WithEvents AxXMMVBtn5 As AxMMVARILib.AxXMMVBtn
    Friend WithEvents AxXMMVBtn6 As AxMMVARILib.AxXMMVBtn
    Friend WithEvents AxXMMVBtn7 As AxMMVARILib.AxXMMVBtn
    Friend WithEvents AxXMMVBtn8 As AxMMVARILib.AxXMMVBtn
    Friend WithEvents AxXMMVBtn9 As AxMMVARILib.AxXMMVBtn
    Friend WithEvents AxXMMVBtn10 As AxMMVARILib.AxXMMVBtn
    Friend WithEvents AxXMMVBtn11 As AxMMVARILib.AxXMMVBtn
    Friend WithEvents AxXMMVBtn12 As AxMMVARILib.AxXMMVBtn
    Friend WithEvents ContextMenuStrip1 As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents CallSignToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ExchangeToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents Timer1 As System.Windows.Forms.Timer
    Friend WithEvents Checkauto As System.Windows.Forms.CheckBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents MnuTxCarrier As System.Windows.Forms.MenuItem
End Class
