<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Formeqsldown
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Formeqsldown))
        Me.eqslu = New System.Windows.Forms.TextBox()
        Me.eqslp = New System.Windows.Forms.TextBox()
        Me.eqsld = New System.Windows.Forms.TextBox()
        Me.eqslq = New System.Windows.Forms.TextBox()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.Timer1 = New System.Windows.Forms.Timer(Me.components)
        Me.ProgressBar1 = New System.Windows.Forms.ProgressBar()
        Me.DatLog = New PelneNor.DatLog2()
        Me.DataGridView1 = New System.Windows.Forms.DataGridView()
        Me.eqslRecordBindingSource = New System.Windows.Forms.BindingSource(Me.components)
        Me.lblAttach = New System.Windows.Forms.TextBox()
        Me.Panels1 = New System.Windows.Forms.Label()
        Me.Button1 = New System.Windows.Forms.Button()
        Me.Button2 = New System.Windows.Forms.Button()
        Me.eqslRADDY1BindingSource = New System.Windows.Forms.BindingSource(Me.components)
        Me.Label5 = New System.Windows.Forms.Label()
        Me.Label63 = New System.Windows.Forms.Label()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.DataGridViewTextBoxColumn1 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn2 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn3 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn4 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn5 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn6 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn7 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn8 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn9 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.QsoidDataGridViewTextBoxColumn = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.QsodateDataGridViewTextBoxColumn = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.TimeonDataGridViewTextBoxColumn = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.BandsDataGridViewTextBoxColumn = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.ModesDataGridViewTextBoxColumn = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.RSTSENTDataGridViewTextBoxColumn = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.RSTRCVDDataGridViewTextBoxColumn = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.GRIDSQUAREDataGridViewTextBoxColumn = New System.Windows.Forms.DataGridViewTextBoxColumn()
        CType(Me.DatLog, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DataGridView1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.eqslRecordBindingSource, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.eqslRADDY1BindingSource, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'eqslu
        '
        Me.eqslu.Location = New System.Drawing.Point(54, 30)
        Me.eqslu.Name = "eqslu"
        Me.eqslu.Size = New System.Drawing.Size(133, 20)
        Me.eqslu.TabIndex = 0
        '
        'eqslp
        '
        Me.eqslp.Location = New System.Drawing.Point(447, 173)
        Me.eqslp.Name = "eqslp"
        Me.eqslp.PasswordChar = Global.Microsoft.VisualBasic.ChrW(42)
        Me.eqslp.Size = New System.Drawing.Size(130, 20)
        Me.eqslp.TabIndex = 1
        Me.eqslp.Visible = False
        '
        'eqsld
        '
        Me.eqsld.Location = New System.Drawing.Point(447, 30)
        Me.eqsld.Name = "eqsld"
        Me.eqsld.Size = New System.Drawing.Size(130, 20)
        Me.eqsld.TabIndex = 3
        '
        'eqslq
        '
        Me.eqslq.Location = New System.Drawing.Point(54, 245)
        Me.eqslq.Name = "eqslq"
        Me.eqslq.Size = New System.Drawing.Size(133, 20)
        Me.eqslq.TabIndex = 2
        Me.eqslq.Visible = False
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(78, 10)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(86, 13)
        Me.Label1.TabIndex = 5
        Me.Label1.Text = "Login UserName"
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(484, 158)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(53, 13)
        Me.Label2.TabIndex = 6
        Me.Label2.Text = "Password"
        Me.Label2.Visible = False
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(105, 229)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(30, 13)
        Me.Label3.TabIndex = 7
        Me.Label3.Text = "QTH"
        Me.Label3.Visible = False
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Location = New System.Drawing.Point(470, 10)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(78, 13)
        Me.Label4.TabIndex = 8
        Me.Label4.Text = "Last Download"
        '
        'ProgressBar1
        '
        Me.ProgressBar1.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.ProgressBar1.Location = New System.Drawing.Point(0, 385)
        Me.ProgressBar1.Name = "ProgressBar1"
        Me.ProgressBar1.Size = New System.Drawing.Size(603, 23)
        Me.ProgressBar1.TabIndex = 38
        Me.ProgressBar1.Value = 100
        '
        'DatLog
        '
        Me.DatLog.DataSetName = "DatLog"
        Me.DatLog.SchemaSerializationMode = System.Data.SchemaSerializationMode.IncludeSchema
        '
        'DataGridView1
        '
        Me.DataGridView1.AllowUserToAddRows = False
        Me.DataGridView1.AllowUserToDeleteRows = False
        Me.DataGridView1.AutoGenerateColumns = False
        Me.DataGridView1.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.DataGridView1.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.DataGridViewTextBoxColumn1, Me.QsoidDataGridViewTextBoxColumn, Me.QsodateDataGridViewTextBoxColumn, Me.TimeonDataGridViewTextBoxColumn, Me.BandsDataGridViewTextBoxColumn, Me.ModesDataGridViewTextBoxColumn, Me.RSTSENTDataGridViewTextBoxColumn, Me.RSTRCVDDataGridViewTextBoxColumn, Me.GRIDSQUAREDataGridViewTextBoxColumn})
        Me.DataGridView1.DataSource = Me.eqslRecordBindingSource
        Me.DataGridView1.Location = New System.Drawing.Point(0, 120)
        Me.DataGridView1.Name = "DataGridView1"
        Me.DataGridView1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.DataGridView1.RowHeadersVisible = False
        Me.DataGridView1.Size = New System.Drawing.Size(602, 259)
        Me.DataGridView1.TabIndex = 39
        '
        'eqslRecordBindingSource
        '
        Me.eqslRecordBindingSource.DataMember = "eqslRecord"
        Me.eqslRecordBindingSource.DataSource = Me.DatLog
        '
        'lblAttach
        '
        Me.lblAttach.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblAttach.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblAttach.Location = New System.Drawing.Point(362, 6)
        Me.lblAttach.Name = "lblAttach"
        Me.lblAttach.Size = New System.Drawing.Size(28, 22)
        Me.lblAttach.TabIndex = 41
        Me.lblAttach.Visible = False
        '
        'Panels1
        '
        Me.Panels1.AutoSize = True
        Me.Panels1.Location = New System.Drawing.Point(225, 144)
        Me.Panels1.Name = "Panels1"
        Me.Panels1.Size = New System.Drawing.Size(0, 13)
        Me.Panels1.TabIndex = 44
        '
        'Button1
        '
        Me.Button1.Enabled = False
        Me.Button1.Location = New System.Drawing.Point(416, 70)
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New System.Drawing.Size(184, 44)
        Me.Button1.TabIndex = 46
        Me.Button1.Text = "Send to my log"
        Me.Button1.UseVisualStyleBackColor = True
        '
        'Button2
        '
        Me.Button2.Location = New System.Drawing.Point(29, 70)
        Me.Button2.Name = "Button2"
        Me.Button2.Size = New System.Drawing.Size(184, 44)
        Me.Button2.TabIndex = 45
        Me.Button2.Text = "Start Download"
        Me.Button2.UseVisualStyleBackColor = True
        '
        'eqslRADDY1BindingSource
        '
        Me.eqslRADDY1BindingSource.DataMember = "eqslRADDY1"
        Me.eqslRADDY1BindingSource.DataSource = Me.DatLog
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Location = New System.Drawing.Point(296, 86)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(0, 13)
        Me.Label5.TabIndex = 47
        '
        'Label63
        '
        Me.Label63.AutoSize = True
        Me.Label63.Location = New System.Drawing.Point(296, 25)
        Me.Label63.Name = "Label63"
        Me.Label63.Size = New System.Drawing.Size(10, 13)
        Me.Label63.TabIndex = 48
        Me.Label63.Text = "."
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Location = New System.Drawing.Point(299, 53)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(0, 13)
        Me.Label6.TabIndex = 49
        '
        'DataGridViewTextBoxColumn1
        '
        Me.DataGridViewTextBoxColumn1.DataPropertyName = "CALL"
        Me.DataGridViewTextBoxColumn1.HeaderText = "CALL"
        Me.DataGridViewTextBoxColumn1.Name = "DataGridViewTextBoxColumn1"
        Me.DataGridViewTextBoxColumn1.Visible = False
        '
        'DataGridViewTextBoxColumn2
        '
        Me.DataGridViewTextBoxColumn2.DataPropertyName = "CALL"
        Me.DataGridViewTextBoxColumn2.HeaderText = "CALL"
        Me.DataGridViewTextBoxColumn2.Name = "DataGridViewTextBoxColumn2"
        '
        'DataGridViewTextBoxColumn3
        '
        Me.DataGridViewTextBoxColumn3.DataPropertyName = "qso_date"
        Me.DataGridViewTextBoxColumn3.HeaderText = "qso_date"
        Me.DataGridViewTextBoxColumn3.Name = "DataGridViewTextBoxColumn3"
        '
        'DataGridViewTextBoxColumn4
        '
        Me.DataGridViewTextBoxColumn4.DataPropertyName = "time_on"
        Me.DataGridViewTextBoxColumn4.HeaderText = "time_on"
        Me.DataGridViewTextBoxColumn4.Name = "DataGridViewTextBoxColumn4"
        '
        'DataGridViewTextBoxColumn5
        '
        Me.DataGridViewTextBoxColumn5.DataPropertyName = "bands"
        Me.DataGridViewTextBoxColumn5.HeaderText = "bands"
        Me.DataGridViewTextBoxColumn5.Name = "DataGridViewTextBoxColumn5"
        '
        'DataGridViewTextBoxColumn6
        '
        Me.DataGridViewTextBoxColumn6.DataPropertyName = "modes"
        Me.DataGridViewTextBoxColumn6.HeaderText = "modes"
        Me.DataGridViewTextBoxColumn6.Name = "DataGridViewTextBoxColumn6"
        '
        'DataGridViewTextBoxColumn7
        '
        Me.DataGridViewTextBoxColumn7.DataPropertyName = "RST_SENT"
        Me.DataGridViewTextBoxColumn7.HeaderText = "RST_SENT"
        Me.DataGridViewTextBoxColumn7.Name = "DataGridViewTextBoxColumn7"
        Me.DataGridViewTextBoxColumn7.Visible = False
        '
        'DataGridViewTextBoxColumn8
        '
        Me.DataGridViewTextBoxColumn8.DataPropertyName = "RST_RCVD"
        Me.DataGridViewTextBoxColumn8.HeaderText = "RST_RCVD"
        Me.DataGridViewTextBoxColumn8.Name = "DataGridViewTextBoxColumn8"
        Me.DataGridViewTextBoxColumn8.Visible = False
        '
        'DataGridViewTextBoxColumn9
        '
        Me.DataGridViewTextBoxColumn9.DataPropertyName = "GRIDSQUARE"
        Me.DataGridViewTextBoxColumn9.HeaderText = "GRIDSQUARE"
        Me.DataGridViewTextBoxColumn9.Name = "DataGridViewTextBoxColumn9"
        '
        'QsoidDataGridViewTextBoxColumn
        '
        Me.QsoidDataGridViewTextBoxColumn.DataPropertyName = "Qso_id"
        Me.QsoidDataGridViewTextBoxColumn.HeaderText = "Qso_id"
        Me.QsoidDataGridViewTextBoxColumn.Name = "QsoidDataGridViewTextBoxColumn"
        Me.QsoidDataGridViewTextBoxColumn.Visible = False
        '
        'QsodateDataGridViewTextBoxColumn
        '
        Me.QsodateDataGridViewTextBoxColumn.DataPropertyName = "qso_date"
        Me.QsodateDataGridViewTextBoxColumn.HeaderText = "qso_date"
        Me.QsodateDataGridViewTextBoxColumn.Name = "QsodateDataGridViewTextBoxColumn"
        '
        'TimeonDataGridViewTextBoxColumn
        '
        Me.TimeonDataGridViewTextBoxColumn.DataPropertyName = "time_on"
        Me.TimeonDataGridViewTextBoxColumn.HeaderText = "time_on"
        Me.TimeonDataGridViewTextBoxColumn.Name = "TimeonDataGridViewTextBoxColumn"
        '
        'BandsDataGridViewTextBoxColumn
        '
        Me.BandsDataGridViewTextBoxColumn.DataPropertyName = "bands"
        Me.BandsDataGridViewTextBoxColumn.HeaderText = "bands"
        Me.BandsDataGridViewTextBoxColumn.Name = "BandsDataGridViewTextBoxColumn"
        '
        'ModesDataGridViewTextBoxColumn
        '
        Me.ModesDataGridViewTextBoxColumn.DataPropertyName = "modes"
        Me.ModesDataGridViewTextBoxColumn.HeaderText = "modes"
        Me.ModesDataGridViewTextBoxColumn.Name = "ModesDataGridViewTextBoxColumn"
        '
        'RSTSENTDataGridViewTextBoxColumn
        '
        Me.RSTSENTDataGridViewTextBoxColumn.DataPropertyName = "RST_SENT"
        Me.RSTSENTDataGridViewTextBoxColumn.HeaderText = "RST_SENT"
        Me.RSTSENTDataGridViewTextBoxColumn.Name = "RSTSENTDataGridViewTextBoxColumn"
        Me.RSTSENTDataGridViewTextBoxColumn.Visible = False
        '
        'RSTRCVDDataGridViewTextBoxColumn
        '
        Me.RSTRCVDDataGridViewTextBoxColumn.DataPropertyName = "RST_RCVD"
        Me.RSTRCVDDataGridViewTextBoxColumn.HeaderText = "RST_RCVD"
        Me.RSTRCVDDataGridViewTextBoxColumn.Name = "RSTRCVDDataGridViewTextBoxColumn"
        Me.RSTRCVDDataGridViewTextBoxColumn.Visible = False
        '
        'GRIDSQUAREDataGridViewTextBoxColumn
        '
        Me.GRIDSQUAREDataGridViewTextBoxColumn.DataPropertyName = "GRIDSQUARE"
        Me.GRIDSQUAREDataGridViewTextBoxColumn.HeaderText = "GRIDSQUARE"
        Me.GRIDSQUAREDataGridViewTextBoxColumn.Name = "GRIDSQUAREDataGridViewTextBoxColumn"
        '
        'Formeqsldown
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(603, 408)
        Me.Controls.Add(Me.Label6)
        Me.Controls.Add(Me.Label63)
        Me.Controls.Add(Me.Label5)
        Me.Controls.Add(Me.Button1)
        Me.Controls.Add(Me.Button2)
        Me.Controls.Add(Me.Panels1)
        Me.Controls.Add(Me.lblAttach)
        Me.Controls.Add(Me.DataGridView1)
        Me.Controls.Add(Me.ProgressBar1)
        Me.Controls.Add(Me.Label4)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.eqslq)
        Me.Controls.Add(Me.eqsld)
        Me.Controls.Add(Me.eqslp)
        Me.Controls.Add(Me.eqslu)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.MaximumSize = New System.Drawing.Size(619, 447)
        Me.MinimizeBox = False
        Me.MinimumSize = New System.Drawing.Size(619, 447)
        Me.Name = "Formeqsldown"
        Me.Text = "Downloads Qso From EQSL"
        CType(Me.DatLog, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DataGridView1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.eqslRecordBindingSource, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.eqslRADDY1BindingSource, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

    Friend WithEvents eqslu As System.Windows.Forms.TextBox
    Friend WithEvents eqslp As System.Windows.Forms.TextBox
    Friend WithEvents eqsld As System.Windows.Forms.TextBox
    Friend WithEvents eqslq As System.Windows.Forms.TextBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Timer1 As System.Windows.Forms.Timer
    Friend WithEvents ProgressBar1 As System.Windows.Forms.ProgressBar
    Friend WithEvents DatLog As PelneNor.DatLog2
    Friend WithEvents CALLDataGridViewTextBoxColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents lblAttach As System.Windows.Forms.TextBox
    Friend WithEvents Panels1 As System.Windows.Forms.Label
    Friend WithEvents eqslRecordBindingSource As System.Windows.Forms.BindingSource
    Friend WithEvents Button1 As System.Windows.Forms.Button
    Friend WithEvents Button2 As System.Windows.Forms.Button
    Friend WithEvents eqslRADDY1BindingSource As System.Windows.Forms.BindingSource
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents DataGridView1 As System.Windows.Forms.DataGridView
    Friend WithEvents QsoidDataGridViewTextBoxColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn1 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents QsodateDataGridViewTextBoxColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents TimeonDataGridViewTextBoxColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents BandsDataGridViewTextBoxColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents ModesDataGridViewTextBoxColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents RSTSENTDataGridViewTextBoxColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents RSTRCVDDataGridViewTextBoxColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents GRIDSQUAREDataGridViewTextBoxColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Label63 As System.Windows.Forms.Label
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents DataGridViewTextBoxColumn2 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn3 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn4 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn5 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn6 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn7 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn8 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn9 As System.Windows.Forms.DataGridViewTextBoxColumn
End Class
