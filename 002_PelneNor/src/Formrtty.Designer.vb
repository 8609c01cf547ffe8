<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Formrtty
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Formrtty))
        Me.XMMR = New AxXMMTLib.AxXMMR()
        Me.Textrtty = New System.Windows.Forms.TextBox()
        Me.AxXMMBtn1 = New AxXMMTLib.AxXMMBtn()
        Me.AxXMMBtn2 = New AxXMMTLib.AxXMMBtn()
        Me.AxXMMBtn3 = New AxXMMTLib.AxXMMBtn()
        Me.AxXMMBtn4 = New AxXMMTLib.AxXMMBtn()
        Me.AxXMMBtn5 = New AxXMMTLib.AxXMMBtn()
        Me.AxXMMBtn6 = New AxXMMTLib.AxXMMBtn()
        Me.AxXMMBtn7 = New AxXMMTLib.AxXMMBtn()
        Me.AxXMMBtn8 = New AxXMMTLib.AxXMMBtn()
        Me.AxXMMBtn9 = New AxXMMTLib.AxXMMBtn()
        Me.AxXMMBtn10 = New AxXMMTLib.AxXMMBtn()
        Me.AxXMMBtn11 = New AxXMMTLib.AxXMMBtn()
        Me.AxXMMBtn12 = New AxXMMTLib.AxXMMBtn()
        Me.LStatus = New System.Windows.Forms.Label()
        Me.ContextMenuStrip1 = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.CallSignToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ExchangeToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        CType(Me.XMMR, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.AxXMMBtn1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.AxXMMBtn2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.AxXMMBtn3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.AxXMMBtn4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.AxXMMBtn5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.AxXMMBtn6, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.AxXMMBtn7, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.AxXMMBtn8, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.AxXMMBtn9, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.AxXMMBtn10, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.AxXMMBtn11, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.AxXMMBtn12, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.ContextMenuStrip1.SuspendLayout()
        Me.SuspendLayout()
        '
        'XMMR
        '
        Me.XMMR.Enabled = True
        Me.XMMR.Location = New System.Drawing.Point(0, 29)
        Me.XMMR.Name = "XMMR"
        Me.XMMR.OcxState = CType(resources.GetObject("XMMR.OcxState"), System.Windows.Forms.AxHost.State)
        Me.XMMR.Size = New System.Drawing.Size(30, 26)
        Me.XMMR.TabIndex = 26
        Me.XMMR.Visible = False
        '
        'Textrtty
        '
        Me.Textrtty.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right, System.Windows.Forms.AnchorStyles)
        Me.Textrtty.BackColor = System.Drawing.SystemColors.Window
        Me.Textrtty.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold)
        Me.Textrtty.ForeColor = System.Drawing.SystemColors.WindowText
        Me.Textrtty.Location = New System.Drawing.Point(0, 95)
        Me.Textrtty.Multiline = True
        Me.Textrtty.Name = "Textrtty"
        Me.Textrtty.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.Textrtty.Size = New System.Drawing.Size(622, 154)
        Me.Textrtty.TabIndex = 27
        '
        'AxXMMBtn1
        '
        Me.AxXMMBtn1.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right, System.Windows.Forms.AnchorStyles)
        Me.AxXMMBtn1.Enabled = True
        Me.AxXMMBtn1.Location = New System.Drawing.Point(25, 12)
        Me.AxXMMBtn1.Name = "AxXMMBtn1"
        Me.AxXMMBtn1.OcxState = CType(resources.GetObject("AxXMMBtn1.OcxState"), System.Windows.Forms.AxHost.State)
        Me.AxXMMBtn1.Size = New System.Drawing.Size(70, 33)
        Me.AxXMMBtn1.TabIndex = 28
        '
        'AxXMMBtn2
        '
        Me.AxXMMBtn2.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right, System.Windows.Forms.AnchorStyles)
        Me.AxXMMBtn2.Enabled = True
        Me.AxXMMBtn2.Location = New System.Drawing.Point(25, 47)
        Me.AxXMMBtn2.Name = "AxXMMBtn2"
        Me.AxXMMBtn2.OcxState = CType(resources.GetObject("AxXMMBtn2.OcxState"), System.Windows.Forms.AxHost.State)
        Me.AxXMMBtn2.Size = New System.Drawing.Size(70, 33)
        Me.AxXMMBtn2.TabIndex = 29
        '
        'AxXMMBtn3
        '
        Me.AxXMMBtn3.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right, System.Windows.Forms.AnchorStyles)
        Me.AxXMMBtn3.Enabled = True
        Me.AxXMMBtn3.Location = New System.Drawing.Point(124, 12)
        Me.AxXMMBtn3.Name = "AxXMMBtn3"
        Me.AxXMMBtn3.OcxState = CType(resources.GetObject("AxXMMBtn3.OcxState"), System.Windows.Forms.AxHost.State)
        Me.AxXMMBtn3.Size = New System.Drawing.Size(70, 33)
        Me.AxXMMBtn3.TabIndex = 30
        '
        'AxXMMBtn4
        '
        Me.AxXMMBtn4.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right, System.Windows.Forms.AnchorStyles)
        Me.AxXMMBtn4.Enabled = True
        Me.AxXMMBtn4.Location = New System.Drawing.Point(124, 47)
        Me.AxXMMBtn4.Name = "AxXMMBtn4"
        Me.AxXMMBtn4.OcxState = CType(resources.GetObject("AxXMMBtn4.OcxState"), System.Windows.Forms.AxHost.State)
        Me.AxXMMBtn4.Size = New System.Drawing.Size(70, 33)
        Me.AxXMMBtn4.TabIndex = 31
        '
        'AxXMMBtn5
        '
        Me.AxXMMBtn5.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right, System.Windows.Forms.AnchorStyles)
        Me.AxXMMBtn5.Enabled = True
        Me.AxXMMBtn5.Location = New System.Drawing.Point(226, 12)
        Me.AxXMMBtn5.Name = "AxXMMBtn5"
        Me.AxXMMBtn5.OcxState = CType(resources.GetObject("AxXMMBtn5.OcxState"), System.Windows.Forms.AxHost.State)
        Me.AxXMMBtn5.Size = New System.Drawing.Size(70, 33)
        Me.AxXMMBtn5.TabIndex = 32
        '
        'AxXMMBtn6
        '
        Me.AxXMMBtn6.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right, System.Windows.Forms.AnchorStyles)
        Me.AxXMMBtn6.Enabled = True
        Me.AxXMMBtn6.Location = New System.Drawing.Point(226, 47)
        Me.AxXMMBtn6.Name = "AxXMMBtn6"
        Me.AxXMMBtn6.OcxState = CType(resources.GetObject("AxXMMBtn6.OcxState"), System.Windows.Forms.AxHost.State)
        Me.AxXMMBtn6.Size = New System.Drawing.Size(70, 33)
        Me.AxXMMBtn6.TabIndex = 33
        '
        'AxXMMBtn7
        '
        Me.AxXMMBtn7.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right, System.Windows.Forms.AnchorStyles)
        Me.AxXMMBtn7.Enabled = True
        Me.AxXMMBtn7.Location = New System.Drawing.Point(325, 12)
        Me.AxXMMBtn7.Name = "AxXMMBtn7"
        Me.AxXMMBtn7.OcxState = CType(resources.GetObject("AxXMMBtn7.OcxState"), System.Windows.Forms.AxHost.State)
        Me.AxXMMBtn7.Size = New System.Drawing.Size(70, 33)
        Me.AxXMMBtn7.TabIndex = 34
        '
        'AxXMMBtn8
        '
        Me.AxXMMBtn8.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right, System.Windows.Forms.AnchorStyles)
        Me.AxXMMBtn8.Enabled = True
        Me.AxXMMBtn8.Location = New System.Drawing.Point(325, 47)
        Me.AxXMMBtn8.Name = "AxXMMBtn8"
        Me.AxXMMBtn8.OcxState = CType(resources.GetObject("AxXMMBtn8.OcxState"), System.Windows.Forms.AxHost.State)
        Me.AxXMMBtn8.Size = New System.Drawing.Size(70, 33)
        Me.AxXMMBtn8.TabIndex = 35
        '
        'AxXMMBtn9
        '
        Me.AxXMMBtn9.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right, System.Windows.Forms.AnchorStyles)
        Me.AxXMMBtn9.Enabled = True
        Me.AxXMMBtn9.Location = New System.Drawing.Point(424, 12)
        Me.AxXMMBtn9.Name = "AxXMMBtn9"
        Me.AxXMMBtn9.OcxState = CType(resources.GetObject("AxXMMBtn9.OcxState"), System.Windows.Forms.AxHost.State)
        Me.AxXMMBtn9.Size = New System.Drawing.Size(70, 33)
        Me.AxXMMBtn9.TabIndex = 36
        '
        'AxXMMBtn10
        '
        Me.AxXMMBtn10.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right, System.Windows.Forms.AnchorStyles)
        Me.AxXMMBtn10.Enabled = True
        Me.AxXMMBtn10.Location = New System.Drawing.Point(424, 47)
        Me.AxXMMBtn10.Name = "AxXMMBtn10"
        Me.AxXMMBtn10.OcxState = CType(resources.GetObject("AxXMMBtn10.OcxState"), System.Windows.Forms.AxHost.State)
        Me.AxXMMBtn10.Size = New System.Drawing.Size(70, 33)
        Me.AxXMMBtn10.TabIndex = 37
        '
        'AxXMMBtn11
        '
        Me.AxXMMBtn11.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right, System.Windows.Forms.AnchorStyles)
        Me.AxXMMBtn11.Enabled = True
        Me.AxXMMBtn11.Location = New System.Drawing.Point(523, 12)
        Me.AxXMMBtn11.Name = "AxXMMBtn11"
        Me.AxXMMBtn11.OcxState = CType(resources.GetObject("AxXMMBtn11.OcxState"), System.Windows.Forms.AxHost.State)
        Me.AxXMMBtn11.Size = New System.Drawing.Size(70, 33)
        Me.AxXMMBtn11.TabIndex = 38
        '
        'AxXMMBtn12
        '
        Me.AxXMMBtn12.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right, System.Windows.Forms.AnchorStyles)
        Me.AxXMMBtn12.Enabled = True
        Me.AxXMMBtn12.Location = New System.Drawing.Point(523, 47)
        Me.AxXMMBtn12.Name = "AxXMMBtn12"
        Me.AxXMMBtn12.OcxState = CType(resources.GetObject("AxXMMBtn12.OcxState"), System.Windows.Forms.AxHost.State)
        Me.AxXMMBtn12.Size = New System.Drawing.Size(70, 33)
        Me.AxXMMBtn12.TabIndex = 39
        '
        'LStatus
        '
        Me.LStatus.AutoSize = True
        Me.LStatus.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.LStatus.Location = New System.Drawing.Point(281, 95)
        Me.LStatus.Name = "LStatus"
        Me.LStatus.Size = New System.Drawing.Size(39, 13)
        Me.LStatus.TabIndex = 40
        Me.LStatus.Text = "Label1"
        Me.LStatus.Visible = False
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
        'Formrtty
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(623, 245)
        Me.Controls.Add(Me.LStatus)
        Me.Controls.Add(Me.AxXMMBtn12)
        Me.Controls.Add(Me.AxXMMBtn11)
        Me.Controls.Add(Me.AxXMMBtn10)
        Me.Controls.Add(Me.AxXMMBtn9)
        Me.Controls.Add(Me.AxXMMBtn8)
        Me.Controls.Add(Me.AxXMMBtn7)
        Me.Controls.Add(Me.AxXMMBtn6)
        Me.Controls.Add(Me.AxXMMBtn5)
        Me.Controls.Add(Me.AxXMMBtn4)
        Me.Controls.Add(Me.AxXMMBtn3)
        Me.Controls.Add(Me.AxXMMBtn2)
        Me.Controls.Add(Me.AxXMMBtn1)
        Me.Controls.Add(Me.Textrtty)
        Me.Controls.Add(Me.XMMR)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximumSize = New System.Drawing.Size(639, 284)
        Me.MinimumSize = New System.Drawing.Size(639, 284)
        Me.Name = "Formrtty"
        Me.Text = "PELNENOR RTTY"
        CType(Me.XMMR, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.AxXMMBtn1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.AxXMMBtn2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.AxXMMBtn3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.AxXMMBtn4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.AxXMMBtn5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.AxXMMBtn6, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.AxXMMBtn7, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.AxXMMBtn8, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.AxXMMBtn9, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.AxXMMBtn10, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.AxXMMBtn11, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.AxXMMBtn12, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ContextMenuStrip1.ResumeLayout(False)
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents XMMR As AxXMMTLib.AxXMMR
    Friend WithEvents Textrtty As System.Windows.Forms.TextBox
    Friend WithEvents AxXMMBtn1 As AxXMMTLib.AxXMMBtn
    Friend WithEvents AxXMMBtn2 As AxXMMTLib.AxXMMBtn
    Friend WithEvents AxXMMBtn3 As AxXMMTLib.AxXMMBtn
    Friend WithEvents AxXMMBtn4 As AxXMMTLib.AxXMMBtn
    Friend WithEvents AxXMMBtn5 As AxXMMTLib.AxXMMBtn
    Friend WithEvents AxXMMBtn6 As AxXMMTLib.AxXMMBtn
    Friend WithEvents AxXMMBtn7 As AxXMMTLib.AxXMMBtn
    Friend WithEvents AxXMMBtn8 As AxXMMTLib.AxXMMBtn
    Friend WithEvents AxXMMBtn9 As AxXMMTLib.AxXMMBtn
    Friend WithEvents AxXMMBtn10 As AxXMMTLib.AxXMMBtn
    Friend WithEvents AxXMMBtn11 As AxXMMTLib.AxXMMBtn
    Friend WithEvents AxXMMBtn12 As AxXMMTLib.AxXMMBtn
    Friend WithEvents LStatus As System.Windows.Forms.Label
    Friend WithEvents ContextMenuStrip1 As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents CallSignToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ExchangeToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
End Class
