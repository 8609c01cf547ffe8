<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class BKChoose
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(BKChoose))
        Me.chkPSK = New System.Windows.Forms.CheckBox()
        Me.chkRTTY = New System.Windows.Forms.CheckBox()
        Me.chkCW = New System.Windows.Forms.CheckBox()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.ContextMenuStrip1 = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.PSK31ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.PSK63ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.PSK125ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ContextMenuStrip1.SuspendLayout()
        Me.SuspendLayout()
        '
        'chkPSK
        '
        Me.chkPSK.Appearance = System.Windows.Forms.Appearance.Button
        Me.chkPSK.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.chkPSK.Location = New System.Drawing.Point(91, 25)
        Me.chkPSK.Name = "chkPSK"
        Me.chkPSK.Size = New System.Drawing.Size(63, 19)
        Me.chkPSK.TabIndex = 227
        Me.chkPSK.Text = "PSK"
        Me.chkPSK.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'chkRTTY
        '
        Me.chkRTTY.Appearance = System.Windows.Forms.Appearance.Button
        Me.chkRTTY.FlatAppearance.BorderSize = 5
        Me.chkRTTY.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.chkRTTY.Location = New System.Drawing.Point(12, 25)
        Me.chkRTTY.Name = "chkRTTY"
        Me.chkRTTY.Size = New System.Drawing.Size(63, 19)
        Me.chkRTTY.TabIndex = 226
        Me.chkRTTY.Text = "RTTY"
        Me.chkRTTY.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'chkCW
        '
        Me.chkCW.Appearance = System.Windows.Forms.Appearance.Button
        Me.chkCW.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.chkCW.Location = New System.Drawing.Point(170, 25)
        Me.chkCW.Name = "chkCW"
        Me.chkCW.Size = New System.Drawing.Size(63, 19)
        Me.chkCW.TabIndex = 228
        Me.chkCW.Text = "CW"
        Me.chkCW.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label1.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.Label1.Location = New System.Drawing.Point(57, 7)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(130, 15)
        Me.Label1.TabIndex = 229
        Me.Label1.Text = "Choose the Digital Modes"
        '
        'ContextMenuStrip1
        '
        Me.ContextMenuStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.PSK31ToolStripMenuItem, Me.PSK63ToolStripMenuItem, Me.PSK125ToolStripMenuItem})
        Me.ContextMenuStrip1.Name = "ContextMenuStrip1"
        Me.ContextMenuStrip1.Size = New System.Drawing.Size(181, 92)
        '
        'PSK31ToolStripMenuItem
        '
        Me.PSK31ToolStripMenuItem.Name = "PSK31ToolStripMenuItem"
        Me.PSK31ToolStripMenuItem.Size = New System.Drawing.Size(112, 22)
        Me.PSK31ToolStripMenuItem.Text = "PSK31"
        '
        'PSK63ToolStripMenuItem
        '
        Me.PSK63ToolStripMenuItem.Name = "PSK63ToolStripMenuItem"
        Me.PSK63ToolStripMenuItem.Size = New System.Drawing.Size(112, 22)
        Me.PSK63ToolStripMenuItem.Text = "PSK63"
        '
        'PSK125ToolStripMenuItem
        '
        Me.PSK125ToolStripMenuItem.Name = "PSK125ToolStripMenuItem"
        Me.PSK125ToolStripMenuItem.Size = New System.Drawing.Size(112, 22)
        Me.PSK125ToolStripMenuItem.Text = "PSK125"
        '
        'BKChoose
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(240, 55)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.chkCW)
        Me.Controls.Add(Me.chkPSK)
        Me.Controls.Add(Me.chkRTTY)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.SizableToolWindow
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximumSize = New System.Drawing.Size(256, 94)
        Me.MinimumSize = New System.Drawing.Size(256, 94)
        Me.Name = "BKChoose"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Choose"
        Me.ContextMenuStrip1.ResumeLayout(False)
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents chkPSK As System.Windows.Forms.CheckBox
    Friend WithEvents chkRTTY As System.Windows.Forms.CheckBox
    Friend WithEvents chkCW As System.Windows.Forms.CheckBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents ContextMenuStrip1 As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents PSK31ToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents PSK63ToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents PSK125ToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
End Class
