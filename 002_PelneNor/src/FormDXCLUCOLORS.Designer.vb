<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FormDXCLUCOLORS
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FormDXCLUCOLORS))
        Me.Panel27 = New System.Windows.Forms.Panel()
        Me.ComboBox9 = New System.Windows.Forms.ComboBox()
        Me.Label119 = New System.Windows.Forms.Label()
        Me.Label118 = New System.Windows.Forms.Label()
        Me.Panel26 = New System.Windows.Forms.Panel()
        Me.ComboBox8 = New System.Windows.Forms.ComboBox()
        Me.Label117 = New System.Windows.Forms.Label()
        Me.Panel22 = New System.Windows.Forms.Panel()
        Me.Panel23 = New System.Windows.Forms.Panel()
        Me.Panel24 = New System.Windows.Forms.Panel()
        Me.Panel25 = New System.Windows.Forms.Panel()
        Me.ComboBox5 = New System.Windows.Forms.ComboBox()
        Me.ComboBox6 = New System.Windows.Forms.ComboBox()
        Me.ComboBox7 = New System.Windows.Forms.ComboBox()
        Me.cmbboxClr = New System.Windows.Forms.ComboBox()
        Me.Label102 = New System.Windows.Forms.Label()
        Me.Label104 = New System.Windows.Forms.Label()
        Me.Label101 = New System.Windows.Forms.Label()
        Me.Label59 = New System.Windows.Forms.Label()
        Me.SuspendLayout()
        '
        'Panel27
        '
        Me.Panel27.Location = New System.Drawing.Point(153, 240)
        Me.Panel27.Name = "Panel27"
        Me.Panel27.Size = New System.Drawing.Size(23, 23)
        Me.Panel27.TabIndex = 224
        '
        'ComboBox9
        '
        Me.ComboBox9.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.ComboBox9.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBox9.DropDownWidth = 240
        Me.ComboBox9.FormattingEnabled = True
        Me.ComboBox9.ItemHeight = 20
        Me.ComboBox9.Location = New System.Drawing.Point(207, 240)
        Me.ComboBox9.Name = "ComboBox9"
        Me.ComboBox9.Size = New System.Drawing.Size(162, 26)
        Me.ComboBox9.TabIndex = 223
        '
        'Label119
        '
        Me.Label119.BackColor = System.Drawing.SystemColors.Control
        Me.Label119.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Bold)
        Me.Label119.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label119.Location = New System.Drawing.Point(12, 240)
        Me.Label119.Name = "Label119"
        Me.Label119.Size = New System.Drawing.Size(79, 23)
        Me.Label119.TabIndex = 222
        Me.Label119.Text = "DX Watch"
        Me.Label119.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'Label118
        '
        Me.Label118.BackColor = System.Drawing.SystemColors.Control
        Me.Label118.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Bold)
        Me.Label118.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label118.Location = New System.Drawing.Point(12, 116)
        Me.Label118.Name = "Label118"
        Me.Label118.Size = New System.Drawing.Size(63, 23)
        Me.Label118.TabIndex = 221
        Me.Label118.Text = "Your call"
        Me.Label118.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'Panel26
        '
        Me.Panel26.Location = New System.Drawing.Point(153, 116)
        Me.Panel26.Name = "Panel26"
        Me.Panel26.Size = New System.Drawing.Size(23, 23)
        Me.Panel26.TabIndex = 220
        '
        'ComboBox8
        '
        Me.ComboBox8.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.ComboBox8.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBox8.DropDownWidth = 240
        Me.ComboBox8.FormattingEnabled = True
        Me.ComboBox8.ItemHeight = 20
        Me.ComboBox8.Location = New System.Drawing.Point(207, 116)
        Me.ComboBox8.Name = "ComboBox8"
        Me.ComboBox8.Size = New System.Drawing.Size(162, 26)
        Me.ComboBox8.TabIndex = 219
        '
        'Label117
        '
        Me.Label117.AutoSize = True
        Me.Label117.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Bold)
        Me.Label117.Location = New System.Drawing.Point(112, 9)
        Me.Label117.Name = "Label117"
        Me.Label117.Size = New System.Drawing.Size(149, 14)
        Me.Label117.TabIndex = 218
        Me.Label117.Text = "Cluster highlight colors"
        '
        'Panel22
        '
        Me.Panel22.Location = New System.Drawing.Point(153, 200)
        Me.Panel22.Name = "Panel22"
        Me.Panel22.Size = New System.Drawing.Size(23, 23)
        Me.Panel22.TabIndex = 217
        '
        'Panel23
        '
        Me.Panel23.Location = New System.Drawing.Point(153, 160)
        Me.Panel23.Name = "Panel23"
        Me.Panel23.Size = New System.Drawing.Size(23, 23)
        Me.Panel23.TabIndex = 216
        '
        'Panel24
        '
        Me.Panel24.Location = New System.Drawing.Point(153, 76)
        Me.Panel24.Name = "Panel24"
        Me.Panel24.Size = New System.Drawing.Size(23, 23)
        Me.Panel24.TabIndex = 215
        '
        'Panel25
        '
        Me.Panel25.Location = New System.Drawing.Point(153, 36)
        Me.Panel25.Name = "Panel25"
        Me.Panel25.Size = New System.Drawing.Size(23, 23)
        Me.Panel25.TabIndex = 214
        '
        'ComboBox5
        '
        Me.ComboBox5.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.ComboBox5.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBox5.DropDownWidth = 240
        Me.ComboBox5.FormattingEnabled = True
        Me.ComboBox5.ItemHeight = 20
        Me.ComboBox5.Location = New System.Drawing.Point(207, 200)
        Me.ComboBox5.Name = "ComboBox5"
        Me.ComboBox5.Size = New System.Drawing.Size(162, 26)
        Me.ComboBox5.TabIndex = 213
        '
        'ComboBox6
        '
        Me.ComboBox6.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.ComboBox6.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBox6.DropDownWidth = 240
        Me.ComboBox6.FormattingEnabled = True
        Me.ComboBox6.ItemHeight = 20
        Me.ComboBox6.Location = New System.Drawing.Point(207, 160)
        Me.ComboBox6.Name = "ComboBox6"
        Me.ComboBox6.Size = New System.Drawing.Size(162, 26)
        Me.ComboBox6.TabIndex = 212
        '
        'ComboBox7
        '
        Me.ComboBox7.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.ComboBox7.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBox7.DropDownWidth = 240
        Me.ComboBox7.FormattingEnabled = True
        Me.ComboBox7.ItemHeight = 20
        Me.ComboBox7.Location = New System.Drawing.Point(207, 76)
        Me.ComboBox7.Name = "ComboBox7"
        Me.ComboBox7.Size = New System.Drawing.Size(162, 26)
        Me.ComboBox7.TabIndex = 211
        '
        'cmbboxClr
        '
        Me.cmbboxClr.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.cmbboxClr.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbboxClr.DropDownWidth = 240
        Me.cmbboxClr.FormattingEnabled = True
        Me.cmbboxClr.ItemHeight = 20
        Me.cmbboxClr.Location = New System.Drawing.Point(207, 36)
        Me.cmbboxClr.Name = "cmbboxClr"
        Me.cmbboxClr.Size = New System.Drawing.Size(162, 26)
        Me.cmbboxClr.TabIndex = 210
        '
        'Label102
        '
        Me.Label102.BackColor = System.Drawing.SystemColors.Control
        Me.Label102.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Bold)
        Me.Label102.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label102.Location = New System.Drawing.Point(12, 78)
        Me.Label102.Name = "Label102"
        Me.Label102.Size = New System.Drawing.Size(121, 21)
        Me.Label102.TabIndex = 209
        Me.Label102.Text = "NEW Mode - Band"
        Me.Label102.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'Label104
        '
        Me.Label104.BackColor = System.Drawing.SystemColors.Control
        Me.Label104.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Bold)
        Me.Label104.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label104.Location = New System.Drawing.Point(12, 36)
        Me.Label104.Name = "Label104"
        Me.Label104.Size = New System.Drawing.Size(79, 23)
        Me.Label104.TabIndex = 208
        Me.Label104.Text = "NEW Mode"
        Me.Label104.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'Label101
        '
        Me.Label101.BackColor = System.Drawing.SystemColors.Control
        Me.Label101.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Bold)
        Me.Label101.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label101.Location = New System.Drawing.Point(12, 194)
        Me.Label101.Name = "Label101"
        Me.Label101.Size = New System.Drawing.Size(80, 29)
        Me.Label101.TabIndex = 207
        Me.Label101.Text = "NEW Band"
        Me.Label101.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'Label59
        '
        Me.Label59.BackColor = System.Drawing.SystemColors.Control
        Me.Label59.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Bold)
        Me.Label59.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label59.Location = New System.Drawing.Point(12, 160)
        Me.Label59.Name = "Label59"
        Me.Label59.Size = New System.Drawing.Size(102, 21)
        Me.Label59.TabIndex = 206
        Me.Label59.Text = "NEW Country"
        Me.Label59.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'FormDXCLUCOLORS
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(381, 280)
        Me.Controls.Add(Me.Panel27)
        Me.Controls.Add(Me.ComboBox9)
        Me.Controls.Add(Me.Label119)
        Me.Controls.Add(Me.Label118)
        Me.Controls.Add(Me.Panel26)
        Me.Controls.Add(Me.ComboBox8)
        Me.Controls.Add(Me.Label117)
        Me.Controls.Add(Me.Panel22)
        Me.Controls.Add(Me.Panel23)
        Me.Controls.Add(Me.Panel24)
        Me.Controls.Add(Me.Panel25)
        Me.Controls.Add(Me.ComboBox5)
        Me.Controls.Add(Me.ComboBox6)
        Me.Controls.Add(Me.ComboBox7)
        Me.Controls.Add(Me.cmbboxClr)
        Me.Controls.Add(Me.Label102)
        Me.Controls.Add(Me.Label104)
        Me.Controls.Add(Me.Label101)
        Me.Controls.Add(Me.Label59)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximumSize = New System.Drawing.Size(397, 319)
        Me.MinimumSize = New System.Drawing.Size(397, 319)
        Me.Name = "FormDXCLUCOLORS"
        Me.Text = "Cluster highlight colors"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Private WithEvents Panel27 As System.Windows.Forms.Panel
    Private WithEvents ComboBox9 As System.Windows.Forms.ComboBox
    Friend WithEvents Label119 As System.Windows.Forms.Label
    Friend WithEvents Label118 As System.Windows.Forms.Label
    Private WithEvents Panel26 As System.Windows.Forms.Panel
    Private WithEvents ComboBox8 As System.Windows.Forms.ComboBox
    Friend WithEvents Label117 As System.Windows.Forms.Label
    Private WithEvents Panel22 As System.Windows.Forms.Panel
    Private WithEvents Panel23 As System.Windows.Forms.Panel
    Private WithEvents Panel24 As System.Windows.Forms.Panel
    Private WithEvents Panel25 As System.Windows.Forms.Panel
    Private WithEvents ComboBox5 As System.Windows.Forms.ComboBox
    Private WithEvents ComboBox6 As System.Windows.Forms.ComboBox
    Private WithEvents ComboBox7 As System.Windows.Forms.ComboBox
    Private WithEvents cmbboxClr As System.Windows.Forms.ComboBox
    Friend WithEvents Label102 As System.Windows.Forms.Label
    Friend WithEvents Label104 As System.Windows.Forms.Label
    Friend WithEvents Label101 As System.Windows.Forms.Label
    Friend WithEvents Label59 As System.Windows.Forms.Label
End Class
