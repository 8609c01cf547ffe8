<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class BKCWMacro6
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(BKCWMacro6))
        Me.Macro1 = New System.Windows.Forms.TextBox()
        Me.Macrof1 = New System.Windows.Forms.TextBox()
        Me.Macrob1 = New System.Windows.Forms.Button()
        Me.Macro1b2 = New System.Windows.Forms.Button()
        Me.TextBox1 = New System.Windows.Forms.TextBox()
        Me.TextBox2 = New System.Windows.Forms.TextBox()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.lblHisSPCSectionOrCountry = New System.Windows.Forms.Label()
        Me.lblOtherStationsCall = New System.Windows.Forms.Label()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.lblMyCallSign = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.SuspendLayout()
        '
        'Macro1
        '
        Me.Macro1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Macro1.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.Macro1.Enabled = False
        Me.Macro1.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Macro1.Location = New System.Drawing.Point(1, 10)
        Me.Macro1.Multiline = True
        Me.Macro1.Name = "Macro1"
        Me.Macro1.Size = New System.Drawing.Size(66, 32)
        Me.Macro1.TabIndex = 0
        Me.Macro1.Text = "F6"
        Me.Macro1.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Macrof1
        '
        Me.Macrof1.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.Macrof1.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Macrof1.Location = New System.Drawing.Point(70, 10)
        Me.Macrof1.Multiline = True
        Me.Macrof1.Name = "Macrof1"
        Me.Macrof1.Size = New System.Drawing.Size(467, 32)
        Me.Macrof1.TabIndex = 1
        '
        'Macrob1
        '
        Me.Macrob1.Location = New System.Drawing.Point(2, 92)
        Me.Macrob1.Name = "Macrob1"
        Me.Macrob1.Size = New System.Drawing.Size(177, 23)
        Me.Macrob1.TabIndex = 2
        Me.Macrob1.Text = "Save"
        Me.Macrob1.UseVisualStyleBackColor = True
        '
        'Macro1b2
        '
        Me.Macro1b2.Location = New System.Drawing.Point(384, 92)
        Me.Macro1b2.Name = "Macro1b2"
        Me.Macro1b2.Size = New System.Drawing.Size(157, 23)
        Me.Macro1b2.TabIndex = 3
        Me.Macro1b2.Text = "Cancel"
        Me.Macro1b2.UseVisualStyleBackColor = True
        '
        'TextBox1
        '
        Me.TextBox1.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.TextBox1.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBox1.Location = New System.Drawing.Point(70, 50)
        Me.TextBox1.Multiline = True
        Me.TextBox1.Name = "TextBox1"
        Me.TextBox1.Size = New System.Drawing.Size(467, 32)
        Me.TextBox1.TabIndex = 5
        '
        'TextBox2
        '
        Me.TextBox2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TextBox2.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.TextBox2.Enabled = False
        Me.TextBox2.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBox2.Location = New System.Drawing.Point(1, 50)
        Me.TextBox2.Multiline = True
        Me.TextBox2.Name = "TextBox2"
        Me.TextBox2.Size = New System.Drawing.Size(66, 32)
        Me.TextBox2.TabIndex = 4
        Me.TextBox2.Text = "CTRL + F6"
        Me.TextBox2.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.BackColor = System.Drawing.SystemColors.Control
        Me.Label2.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label2.Location = New System.Drawing.Point(338, 117)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(198, 16)
        Me.Label2.TabIndex = 59
        Me.Label2.Text = "@ = Contest Exchange Sent"
        '
        'lblHisSPCSectionOrCountry
        '
        Me.lblHisSPCSectionOrCountry.AutoSize = True
        Me.lblHisSPCSectionOrCountry.BackColor = System.Drawing.SystemColors.Control
        Me.lblHisSPCSectionOrCountry.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblHisSPCSectionOrCountry.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblHisSPCSectionOrCountry.Location = New System.Drawing.Point(114, 141)
        Me.lblHisSPCSectionOrCountry.Name = "lblHisSPCSectionOrCountry"
        Me.lblHisSPCSectionOrCountry.Size = New System.Drawing.Size(176, 16)
        Me.lblHisSPCSectionOrCountry.TabIndex = 58
        Me.lblHisSPCSectionOrCountry.Text = "* = Other Station's Name"
        '
        'lblOtherStationsCall
        '
        Me.lblOtherStationsCall.AutoSize = True
        Me.lblOtherStationsCall.BackColor = System.Drawing.SystemColors.Control
        Me.lblOtherStationsCall.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblOtherStationsCall.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblOtherStationsCall.Location = New System.Drawing.Point(112, 117)
        Me.lblOtherStationsCall.Name = "lblOtherStationsCall"
        Me.lblOtherStationsCall.Size = New System.Drawing.Size(199, 16)
        Me.lblOtherStationsCall.TabIndex = 57
        Me.lblOtherStationsCall.Text = "$ = Other Station's Call Sign"
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.BackColor = System.Drawing.SystemColors.Control
        Me.Label1.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label1.Location = New System.Drawing.Point(4, 141)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(88, 16)
        Me.Label1.TabIndex = 56
        Me.Label1.Text = "# = My QTH"
        '
        'lblMyCallSign
        '
        Me.lblMyCallSign.BackColor = System.Drawing.SystemColors.Control
        Me.lblMyCallSign.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblMyCallSign.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblMyCallSign.Location = New System.Drawing.Point(4, 117)
        Me.lblMyCallSign.Name = "lblMyCallSign"
        Me.lblMyCallSign.Size = New System.Drawing.Size(105, 14)
        Me.lblMyCallSign.TabIndex = 55
        Me.lblMyCallSign.Text = "! = My Call Sign"
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.BackColor = System.Drawing.SystemColors.Control
        Me.Label3.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label3.Location = New System.Drawing.Point(1, 161)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(102, 16)
        Me.Label3.TabIndex = 61
        Me.Label3.Text = "% = My Name"
        '
        'BKCWMacro6
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(553, 181)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.lblHisSPCSectionOrCountry)
        Me.Controls.Add(Me.lblOtherStationsCall)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.lblMyCallSign)
        Me.Controls.Add(Me.TextBox1)
        Me.Controls.Add(Me.TextBox2)
        Me.Controls.Add(Me.Macro1b2)
        Me.Controls.Add(Me.Macrob1)
        Me.Controls.Add(Me.Macrof1)
        Me.Controls.Add(Me.Macro1)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximumSize = New System.Drawing.Size(569, 220)
        Me.MinimumSize = New System.Drawing.Size(569, 220)
        Me.Name = "BKCWMacro6"
        Me.Text = "BK CW Macro"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents Macro1 As System.Windows.Forms.TextBox
    Friend WithEvents Macrof1 As System.Windows.Forms.TextBox
    Friend WithEvents Macrob1 As System.Windows.Forms.Button
    Friend WithEvents Macro1b2 As System.Windows.Forms.Button
    Friend WithEvents TextBox1 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox2 As System.Windows.Forms.TextBox
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents lblHisSPCSectionOrCountry As System.Windows.Forms.Label
    Friend WithEvents lblOtherStationsCall As System.Windows.Forms.Label
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents lblMyCallSign As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
End Class
