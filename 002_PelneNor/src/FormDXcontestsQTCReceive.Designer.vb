<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FormDXcontestsQTCReceive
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
    Dim DataGridViewCellStyle1 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
    Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FormDXcontestsQTCReceive))
    Me.GroupBox1 = New System.Windows.Forms.GroupBox()
    Me.DataGridView1 = New System.Windows.Forms.DataGridView()
    Me.Column1 = New System.Windows.Forms.DataGridViewTextBoxColumn()
    Me.Column2 = New System.Windows.Forms.DataGridViewTextBoxColumn()
    Me.Column3 = New System.Windows.Forms.DataGridViewTextBoxColumn()
    Me.Column4 = New System.Windows.Forms.DataGridViewButtonColumn()
    Me.Timer1 = New System.Windows.Forms.Timer(Me.components)
    Me.Label5 = New System.Windows.Forms.Label()
    Me.Label4 = New System.Windows.Forms.Label()
    Me.Label3 = New System.Windows.Forms.Label()
    Me.gBox1 = New System.Windows.Forms.TextBox()
    Me.Label1 = New System.Windows.Forms.Label()
    Me.Button11 = New System.Windows.Forms.Button()
    Me.Button12 = New System.Windows.Forms.Button()
    Me.time_on = New System.Windows.Forms.TextBox()
    Me.GroupBox1.SuspendLayout()
    CType(Me.DataGridView1, System.ComponentModel.ISupportInitialize).BeginInit()
    Me.SuspendLayout()
    '
    'GroupBox1
    '
    Me.GroupBox1.Controls.Add(Me.DataGridView1)
    Me.GroupBox1.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
    Me.GroupBox1.Location = New System.Drawing.Point(8, 54)
    Me.GroupBox1.Name = "GroupBox1"
    Me.GroupBox1.Size = New System.Drawing.Size(430, 318)
    Me.GroupBox1.TabIndex = 47
    Me.GroupBox1.TabStop = False
    Me.GroupBox1.Text = "QTC Receive"
    '
    'DataGridView1
    '
    Me.DataGridView1.AllowUserToAddRows = False
    Me.DataGridView1.AllowUserToDeleteRows = False
    Me.DataGridView1.AllowUserToOrderColumns = True
    Me.DataGridView1.BackgroundColor = System.Drawing.SystemColors.Control
    Me.DataGridView1.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
    Me.DataGridView1.ColumnHeadersVisible = False
    Me.DataGridView1.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.Column1, Me.Column2, Me.Column3, Me.Column4})
    Me.DataGridView1.Cursor = System.Windows.Forms.Cursors.Default
    Me.DataGridView1.EnableHeadersVisualStyles = False
    Me.DataGridView1.Location = New System.Drawing.Point(5, 19)
    Me.DataGridView1.Margin = New System.Windows.Forms.Padding(2)
    Me.DataGridView1.Name = "DataGridView1"
    Me.DataGridView1.RightToLeft = System.Windows.Forms.RightToLeft.No
    Me.DataGridView1.RowHeadersBorderStyle = System.Windows.Forms.DataGridViewHeaderBorderStyle.Sunken
    Me.DataGridView1.RowHeadersVisible = False
    Me.DataGridView1.RowTemplate.Height = 24
    Me.DataGridView1.Size = New System.Drawing.Size(408, 282)
    Me.DataGridView1.TabIndex = 62
    '
    'Column1
    '
    Me.Column1.HeaderText = "Column1"
    Me.Column1.Name = "Column1"
    '
    'Column2
    '
    Me.Column2.HeaderText = "Column2"
    Me.Column2.Name = "Column2"
    '
    'Column3
    '
    Me.Column3.HeaderText = "Column3"
    Me.Column3.Name = "Column3"
    '
    'Column4
    '
    Me.Column4.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.None
    DataGridViewCellStyle1.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
    DataGridViewCellStyle1.NullValue = "Add"
    Me.Column4.DefaultCellStyle = DataGridViewCellStyle1
    Me.Column4.HeaderText = "Add"
    Me.Column4.Name = "Column4"
    Me.Column4.Text = "Add"
    Me.Column4.ToolTipText = "Add"
    '
    'Timer1
    '
    Me.Timer1.Interval = 1000
    '
    'Label5
    '
    Me.Label5.AutoSize = True
    Me.Label5.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
    Me.Label5.Location = New System.Drawing.Point(249, 20)
    Me.Label5.Name = "Label5"
    Me.Label5.Size = New System.Drawing.Size(0, 13)
    Me.Label5.TabIndex = 55
    '
    'Label4
    '
    Me.Label4.AutoSize = True
    Me.Label4.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
    Me.Label4.Location = New System.Drawing.Point(226, 20)
    Me.Label4.Name = "Label4"
    Me.Label4.Size = New System.Drawing.Size(17, 13)
    Me.Label4.TabIndex = 54
    Me.Label4.Text = "--"
    '
    'Label3
    '
    Me.Label3.AutoSize = True
    Me.Label3.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
    Me.Label3.Location = New System.Drawing.Point(174, 20)
    Me.Label3.Name = "Label3"
    Me.Label3.Size = New System.Drawing.Size(48, 13)
    Me.Label3.TabIndex = 53
    Me.Label3.Text = "Station"
    '
    'gBox1
    '
    Me.gBox1.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
    Me.gBox1.Location = New System.Drawing.Point(64, 20)
    Me.gBox1.Name = "gBox1"
    Me.gBox1.Size = New System.Drawing.Size(78, 21)
    Me.gBox1.TabIndex = 0
    Me.gBox1.Text = "0/0"
    '
    'Label1
    '
    Me.Label1.AutoSize = True
    Me.Label1.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
    Me.Label1.Location = New System.Drawing.Point(16, 20)
    Me.Label1.Name = "Label1"
    Me.Label1.Size = New System.Drawing.Size(44, 13)
    Me.Label1.TabIndex = 49
    Me.Label1.Text = "QTC Nr"
    '
    'Button11
    '
    Me.Button11.Location = New System.Drawing.Point(64, 400)
    Me.Button11.Name = "Button11"
    Me.Button11.Size = New System.Drawing.Size(149, 23)
    Me.Button11.TabIndex = 2
    Me.Button11.Text = "  Close"
    Me.Button11.UseVisualStyleBackColor = True
    '
    'Button12
    '
    Me.Button12.BackColor = System.Drawing.Color.LightSalmon
    Me.Button12.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
    Me.Button12.Location = New System.Drawing.Point(309, 18)
    Me.Button12.Name = "Button12"
    Me.Button12.Size = New System.Drawing.Size(70, 23)
    Me.Button12.TabIndex = 1
    Me.Button12.Text = "Cfm"
    Me.Button12.UseVisualStyleBackColor = False
    '
    'time_on
    '
    Me.time_on.Anchor = System.Windows.Forms.AnchorStyles.Left
    Me.time_on.BackColor = System.Drawing.SystemColors.Info
    Me.time_on.Enabled = False
    Me.time_on.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
    Me.time_on.Location = New System.Drawing.Point(309, 390)
    Me.time_on.Margin = New System.Windows.Forms.Padding(2)
    Me.time_on.Name = "time_on"
    Me.time_on.Size = New System.Drawing.Size(71, 22)
    Me.time_on.TabIndex = 61
    Me.time_on.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
    '
    'FormDXcontestsQTCReceive
    '
    Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
    Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
    Me.ClientSize = New System.Drawing.Size(446, 442)
    Me.ControlBox = False
    Me.Controls.Add(Me.time_on)
    Me.Controls.Add(Me.Button12)
    Me.Controls.Add(Me.GroupBox1)
    Me.Controls.Add(Me.Label5)
    Me.Controls.Add(Me.Label4)
    Me.Controls.Add(Me.Label3)
    Me.Controls.Add(Me.gBox1)
    Me.Controls.Add(Me.Label1)
    Me.Controls.Add(Me.Button11)
    Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
    Me.MaximumSize = New System.Drawing.Size(462, 481)
    Me.MinimumSize = New System.Drawing.Size(462, 481)
    Me.Name = "FormDXcontestsQTCReceive"
    Me.Text = "QTC Receive"
    Me.GroupBox1.ResumeLayout(False)
    CType(Me.DataGridView1, System.ComponentModel.ISupportInitialize).EndInit()
    Me.ResumeLayout(False)
    Me.PerformLayout()

  End Sub
  Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
  Friend WithEvents Timer1 As System.Windows.Forms.Timer
  Friend WithEvents Label5 As System.Windows.Forms.Label
  Friend WithEvents Label4 As System.Windows.Forms.Label
  Friend WithEvents Label3 As System.Windows.Forms.Label
  Friend WithEvents gBox1 As System.Windows.Forms.TextBox
  Friend WithEvents Label1 As System.Windows.Forms.Label
  Friend WithEvents Button11 As System.Windows.Forms.Button
  Friend WithEvents Button12 As System.Windows.Forms.Button
  Friend WithEvents time_on As System.Windows.Forms.TextBox
  Friend WithEvents DataGridView1 As System.Windows.Forms.DataGridView
  Friend WithEvents Column1 As System.Windows.Forms.DataGridViewTextBoxColumn
  Friend WithEvents Column2 As System.Windows.Forms.DataGridViewTextBoxColumn
  Friend WithEvents Column3 As System.Windows.Forms.DataGridViewTextBoxColumn
  Friend WithEvents Column4 As System.Windows.Forms.DataGridViewButtonColumn
End Class
