<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class fontsize_DXclust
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(fontsize_DXclust))
        Me.Label9 = New System.Windows.Forms.Label()
        Me.fontsizecb = New System.Windows.Forms.ComboBox()
        Me.SuspendLayout()
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.Location = New System.Drawing.Point(59, 19)
        Me.Label9.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(51, 13)
        Me.Label9.TabIndex = 205
        Me.Label9.Text = "Font Size"
        '
        'fontsizecb
        '
        Me.fontsizecb.FormattingEnabled = True
        Me.fontsizecb.Location = New System.Drawing.Point(43, 34)
        Me.fontsizecb.Name = "fontsizecb"
        Me.fontsizecb.Size = New System.Drawing.Size(86, 21)
        Me.fontsizecb.TabIndex = 204
        Me.fontsizecb.Text = "Font Size"
        '
        'fontsize_DXclust
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(172, 75)
        Me.Controls.Add(Me.Label9)
        Me.Controls.Add(Me.fontsizecb)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximumSize = New System.Drawing.Size(188, 114)
        Me.MinimumSize = New System.Drawing.Size(188, 114)
        Me.Name = "fontsize_DXclust"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "font size"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents fontsizecb As System.Windows.Forms.ComboBox
End Class
