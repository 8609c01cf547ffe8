<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FrmDXspot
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FrmDXspot))
        Me.DXcomment = New System.Windows.Forms.TextBox
        Me.Label3 = New System.Windows.Forms.Label
        Me.Label2 = New System.Windows.Forms.Label
        Me.Label1 = New System.Windows.Forms.Label
        Me.DXspotOK = New System.Windows.Forms.Button
        Me.DXspotCancel = New System.Windows.Forms.Button
        Me.DXstation = New System.Windows.Forms.TextBox
        Me.DXfreq = New System.Windows.Forms.TextBox
        Me.SuspendLayout()
        '
        'DXcomment
        '
        Me.DXcomment.BackColor = System.Drawing.SystemColors.Window
        Me.DXcomment.ForeColor = System.Drawing.SystemColors.WindowText
        Me.DXcomment.Location = New System.Drawing.Point(37, 89)
        Me.DXcomment.Name = "DXcomment"
        Me.DXcomment.Size = New System.Drawing.Size(292, 20)
        Me.DXcomment.TabIndex = 2
        '
        'Label3
        '
        Me.Label3.BackColor = System.Drawing.SystemColors.Control
        Me.Label3.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label3.Location = New System.Drawing.Point(37, 73)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(284, 17)
        Me.Label3.TabIndex = 10
        Me.Label3.Text = "Comment"
        '
        'Label2
        '
        Me.Label2.BackColor = System.Drawing.SystemColors.Control
        Me.Label2.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label2.Location = New System.Drawing.Point(184, 16)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(98, 17)
        Me.Label2.TabIndex = 9
        Me.Label2.Text = "DX Frequency (KHz)"
        '
        'Label1
        '
        Me.Label1.BackColor = System.Drawing.SystemColors.Control
        Me.Label1.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label1.Location = New System.Drawing.Point(37, 16)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(82, 17)
        Me.Label1.TabIndex = 8
        Me.Label1.Text = "DX Station"
        '
        'DXspotOK
        '
        Me.DXspotOK.Location = New System.Drawing.Point(37, 132)
        Me.DXspotOK.Name = "DXspotOK"
        Me.DXspotOK.Size = New System.Drawing.Size(124, 39)
        Me.DXspotOK.TabIndex = 11
        Me.DXspotOK.Text = "Send DX Spot"
        Me.DXspotOK.UseVisualStyleBackColor = True
        '
        'DXspotCancel
        '
        Me.DXspotCancel.Location = New System.Drawing.Point(205, 132)
        Me.DXspotCancel.Name = "DXspotCancel"
        Me.DXspotCancel.Size = New System.Drawing.Size(124, 39)
        Me.DXspotCancel.TabIndex = 12
        Me.DXspotCancel.Text = "Cancel"
        Me.DXspotCancel.UseVisualStyleBackColor = True
        '
        'DXstation
        '
        Me.DXstation.Location = New System.Drawing.Point(37, 36)
        Me.DXstation.Name = "DXstation"
        Me.DXstation.Size = New System.Drawing.Size(135, 20)
        Me.DXstation.TabIndex = 13
        '
        'DXfreq
        '
        Me.DXfreq.Location = New System.Drawing.Point(187, 36)
        Me.DXfreq.Name = "DXfreq"
        Me.DXfreq.Size = New System.Drawing.Size(142, 20)
        Me.DXfreq.TabIndex = 14
        '
        'frmDXspot
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(350, 207)
        Me.Controls.Add(Me.DXfreq)
        Me.Controls.Add(Me.DXstation)
        Me.Controls.Add(Me.DXspotCancel)
        Me.Controls.Add(Me.DXspotOK)
        Me.Controls.Add(Me.DXcomment)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.Label1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.MaximumSize = New System.Drawing.Size(366, 246)
        Me.MinimizeBox = False
        Me.MinimumSize = New System.Drawing.Size(366, 246)
        Me.Name = "frmDXspot"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Send Dx Spot"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents DXcomment As System.Windows.Forms.TextBox
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents DXspotOK As System.Windows.Forms.Button
    Friend WithEvents DXspotCancel As System.Windows.Forms.Button
    Friend WithEvents DXstation As System.Windows.Forms.TextBox
    Friend WithEvents DXfreq As System.Windows.Forms.TextBox
End Class
