<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class OPControls
    Inherits System.Windows.Forms.Form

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

    Private components As System.ComponentModel.IContainer

    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.opemail = New System.Windows.Forms.TextBox()
        Me.Button32 = New System.Windows.Forms.Button()
        Me.SuspendLayout()
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(12, 15)
        Me.Label1.Name = "Label1"
        Me.Label1.TabIndex = 0
        Me.Label1.Text = "E-mail"
        '
        'opemail
        '
        Me.opemail.Location = New System.Drawing.Point(70, 12)
        Me.opemail.Name = "opemail"
        Me.opemail.Size = New System.Drawing.Size(278, 20)
        Me.opemail.TabIndex = 1
        '
        'Button32
        '
        Me.Button32.Location = New System.Drawing.Point(273, 44)
        Me.Button32.Name = "Button32"
        Me.Button32.Size = New System.Drawing.Size(75, 24)
        Me.Button32.TabIndex = 2
        Me.Button32.Text = "OK"
        Me.Button32.UseVisualStyleBackColor = True
        '
        'OPControls
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(360, 80)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.opemail)
        Me.Controls.Add(Me.Button32)
        Me.Name = "OPControls"
        Me.Text = "Station"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents opemail As System.Windows.Forms.TextBox
    Friend WithEvents Button32 As System.Windows.Forms.Button
End Class
