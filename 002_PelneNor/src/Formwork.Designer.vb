Partial Class Formwork
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.calls = New System.Windows.Forms.TextBox()
        Me.Label20 = New System.Windows.Forms.Label()
        Me.Lfullname = New System.Windows.Forms.TextBox()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.rst_sent = New System.Windows.Forms.TextBox()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.rst_rcvd = New System.Windows.Forms.TextBox()
        Me.qrz = New System.Windows.Forms.Button()
        Me.Button2 = New System.Windows.Forms.Button()
        Me.Button4 = New System.Windows.Forms.Button()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.time_on = New System.Windows.Forms.TextBox()
        Me.Label12 = New System.Windows.Forms.Label()
        Me.qso_date = New System.Windows.Forms.TextBox()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.NumericUpDown1 = New System.Windows.Forms.NumericUpDown()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.bands = New System.Windows.Forms.ComboBox()
        Me.Label13 = New System.Windows.Forms.Label()
        Me.ComboBox1 = New System.Windows.Forms.ComboBox()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.qth = New System.Windows.Forms.TextBox()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.state = New System.Windows.Forms.TextBox()
        Me.fontsizecb = New System.Windows.Forms.ComboBox()
        Me.RadioButton1 = New System.Windows.Forms.RadioButton()
        Me.RadioButton2 = New System.Windows.Forms.RadioButton()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Label14 = New System.Windows.Forms.Label()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.frequp = New System.Windows.Forms.TextBox()
        Me.Button3 = New System.Windows.Forms.Button()
        Me.Button5 = New System.Windows.Forms.Button()
        Me.LinkLabel1 = New System.Windows.Forms.LinkLabel()
        Me.Label19 = New System.Windows.Forms.Label()
        Me.Label15 = New System.Windows.Forms.Label()
        Me.Label16 = New System.Windows.Forms.Label()
        Me.Button7 = New System.Windows.Forms.Button()
        Me.lblDisplay = New System.Windows.Forms.Label()
        Me.Label17 = New System.Windows.Forms.Label()
        Me.Label18 = New System.Windows.Forms.Label()
        Me.LKey = New System.Windows.Forms.Label()
        Me.modeup = New System.Windows.Forms.TextBox()
        Me.Button1 = New System.Windows.Forms.Button()
        Me.TextBox1 = New System.Windows.Forms.TextBox()
        Me.Timer1 = New System.Windows.Forms.Timer(Me.components)
        Me.Timer2 = New System.Windows.Forms.Timer(Me.components)
        Me.Timer3 = New System.Windows.Forms.Timer(Me.components)
        Me.Timer8 = New System.Windows.Forms.Timer(Me.components)
        Me.Bg1contest = New System.ComponentModel.BackgroundWorker()
        Me.BackgroundWorker1 = New System.ComponentModel.BackgroundWorker()
        Me.BackgroundWorker2 = New System.ComponentModel.BackgroundWorker()
        Me.BackgroundWorker3 = New System.ComponentModel.BackgroundWorker()
        Me.BackgroundWorker4 = New System.ComponentModel.BackgroundWorker()
        Me.BackgroundWorker5 = New System.ComponentModel.BackgroundWorker()
        Me.BackgroundWorker6 = New System.ComponentModel.BackgroundWorker()
        Me.DataGridViewTextBoxColumn6 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.CallDataGridViewTextBoxColumn = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.NameDataGridViewTextBoxColumn = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.manager = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.mode = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.band = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn1 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn2 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn3 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.IdDataGridViewTextBoxColumn = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn4 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Qso_id = New System.Windows.Forms.DataGridViewTextBoxColumn()
        CType(Me.NumericUpDown1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'first row: call, name, reports, buttons
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(8, 6)
        Me.Label1.Name = "Label1"
        Me.Label1.Text = "Call Sign"
        Me.calls.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.SuggestAppend
        Me.calls.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.CustomSource
        Me.calls.BackColor = System.Drawing.SystemColors.Info
        Me.calls.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.calls.Font = New System.Drawing.Font("Microsoft Sans Serif", 16.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.calls.Location = New System.Drawing.Point(8, 22)
        Me.calls.Name = "calls"
        Me.calls.Size = New System.Drawing.Size(170, 32)
        Me.calls.TabIndex = 0
        Me.Label20.AutoSize = True
        Me.Label20.Location = New System.Drawing.Point(184, 6)
        Me.Label20.Name = "Label20"
        Me.Label20.Text = "Name"
        Me.Lfullname.BackColor = System.Drawing.SystemColors.Info
        Me.Lfullname.Font = New System.Drawing.Font("Microsoft Sans Serif", 16.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Lfullname.Location = New System.Drawing.Point(184, 22)
        Me.Lfullname.Name = "Lfullname"
        Me.Lfullname.Size = New System.Drawing.Size(200, 32)
        Me.Lfullname.TabIndex = 1
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(390, 6)
        Me.Label2.Name = "Label2"
        Me.Label2.Text = "RST S"
        Me.rst_sent.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.SuggestAppend
        Me.rst_sent.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.CustomSource
        Me.rst_sent.BackColor = System.Drawing.SystemColors.Info
        Me.rst_sent.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.rst_sent.Location = New System.Drawing.Point(390, 28)
        Me.rst_sent.Name = "rst_sent"
        Me.rst_sent.Size = New System.Drawing.Size(50, 20)
        Me.rst_sent.TabIndex = 2
        Me.rst_sent.Text = "59"
        Me.Label6.AutoSize = True
        Me.Label6.Location = New System.Drawing.Point(446, 6)
        Me.Label6.Name = "Label6"
        Me.Label6.Text = "RST R"
        Me.rst_rcvd.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.SuggestAppend
        Me.rst_rcvd.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.CustomSource
        Me.rst_rcvd.BackColor = System.Drawing.SystemColors.Info
        Me.rst_rcvd.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.rst_rcvd.Location = New System.Drawing.Point(446, 28)
        Me.rst_rcvd.Name = "rst_rcvd"
        Me.rst_rcvd.Size = New System.Drawing.Size(50, 20)
        Me.rst_rcvd.TabIndex = 3
        Me.rst_rcvd.Text = "59"
        Me.Button2.Location = New System.Drawing.Point(502, 26)
        Me.Button2.Name = "Button2"
        Me.Button2.Size = New System.Drawing.Size(80, 24)
        Me.Button2.TabIndex = 4
        Me.Button2.Text = "Save"
        Me.Button2.UseVisualStyleBackColor = True
        Me.Button4.Location = New System.Drawing.Point(588, 26)
        Me.Button4.Name = "Button4"
        Me.Button4.Size = New System.Drawing.Size(75, 24)
        Me.Button4.TabIndex = 5
        Me.Button4.Text = "Clear"
        Me.Button4.UseVisualStyleBackColor = True
        Me.qrz.Location = New System.Drawing.Point(669, 26)
        Me.qrz.Name = "qrz"
        Me.qrz.Size = New System.Drawing.Size(78, 24)
        Me.qrz.TabIndex = 6
        Me.qrz.Text = "QRZ.com"
        Me.qrz.UseVisualStyleBackColor = True
        '
        'second row: time, date, frequency, band, mode, QTH, state, font size
        '
        Me.Label4.AutoSize = True
        Me.Label4.Location = New System.Drawing.Point(8, 60)
        Me.Label4.Name = "Label4"
        Me.Label4.Text = "UTC"
        Me.time_on.BackColor = System.Drawing.SystemColors.Info
        Me.time_on.Location = New System.Drawing.Point(8, 76)
        Me.time_on.Name = "time_on"
        Me.time_on.Size = New System.Drawing.Size(50, 20)
        Me.time_on.TabIndex = 7
        Me.Label12.AutoSize = True
        Me.Label12.Location = New System.Drawing.Point(64, 60)
        Me.Label12.Name = "Label12"
        Me.Label12.Text = "Date"
        Me.qso_date.BackColor = System.Drawing.SystemColors.Info
        Me.qso_date.Location = New System.Drawing.Point(64, 76)
        Me.qso_date.Name = "qso_date"
        Me.qso_date.Size = New System.Drawing.Size(80, 20)
        Me.qso_date.TabIndex = 8
        Me.Label5.AutoSize = True
        Me.Label5.Location = New System.Drawing.Point(150, 60)
        Me.Label5.Name = "Label5"
        Me.Label5.Text = "Frequency"
        Me.NumericUpDown1.BackColor = System.Drawing.SystemColors.Info
        Me.NumericUpDown1.Increment = New Decimal(New Integer() {1000, 0, 0, 0})
        Me.NumericUpDown1.Location = New System.Drawing.Point(150, 76)
        Me.NumericUpDown1.Maximum = New Decimal(New Integer() {-1844967296, 0, 0, 0})
        Me.NumericUpDown1.Name = "NumericUpDown1"
        Me.NumericUpDown1.Size = New System.Drawing.Size(100, 20)
        Me.NumericUpDown1.TabIndex = 9
        Me.NumericUpDown1.Tag = ""
        Me.Label9.AutoSize = True
        Me.Label9.Location = New System.Drawing.Point(256, 60)
        Me.Label9.Name = "Label9"
        Me.Label9.Text = "Band"
        Me.bands.BackColor = System.Drawing.SystemColors.Info
        Me.bands.FormattingEnabled = True
        Me.bands.Location = New System.Drawing.Point(256, 76)
        Me.bands.Name = "bands"
        Me.bands.Size = New System.Drawing.Size(70, 21)
        Me.bands.TabIndex = 10
        Me.Label13.AutoSize = True
        Me.Label13.Location = New System.Drawing.Point(332, 60)
        Me.Label13.Name = "Label13"
        Me.Label13.Text = "Mode"
        Me.ComboBox1.BackColor = System.Drawing.SystemColors.Info
        Me.ComboBox1.FormattingEnabled = True
        Me.ComboBox1.Location = New System.Drawing.Point(332, 76)
        Me.ComboBox1.Name = "ComboBox1"
        Me.ComboBox1.Size = New System.Drawing.Size(90, 21)
        Me.ComboBox1.TabIndex = 11
        Me.Label11.AutoSize = True
        Me.Label11.Location = New System.Drawing.Point(428, 60)
        Me.Label11.Name = "Label11"
        Me.Label11.Text = "QTH"
        Me.qth.BackColor = System.Drawing.SystemColors.Info
        Me.qth.Location = New System.Drawing.Point(428, 76)
        Me.qth.Name = "qth"
        Me.qth.Size = New System.Drawing.Size(150, 20)
        Me.qth.TabIndex = 12
        Me.Label10.AutoSize = True
        Me.Label10.Location = New System.Drawing.Point(584, 60)
        Me.Label10.Name = "Label10"
        Me.Label10.Text = "State"
        Me.state.BackColor = System.Drawing.SystemColors.Info
        Me.state.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.state.Location = New System.Drawing.Point(584, 76)
        Me.state.Name = "state"
        Me.state.Size = New System.Drawing.Size(50, 20)
        Me.state.TabIndex = 13
        Me.fontsizecb.FormattingEnabled = True
        Me.fontsizecb.Location = New System.Drawing.Point(647, 76)
        Me.fontsizecb.Name = "fontsizecb"
        Me.fontsizecb.Size = New System.Drawing.Size(100, 21)
        Me.fontsizecb.TabIndex = 14
        '
        'third row: rig, spot, callbook, DXCC
        '
        Me.RadioButton1.Location = New System.Drawing.Point(8, 108)
        Me.RadioButton1.Name = "RadioButton1"
        Me.RadioButton1.Size = New System.Drawing.Size(60, 17)
        Me.RadioButton1.TabIndex = 15
        Me.RadioButton1.TabStop = True
        Me.RadioButton1.Text = "Rig 1"
        Me.RadioButton1.UseVisualStyleBackColor = True
        Me.RadioButton2.Location = New System.Drawing.Point(72, 108)
        Me.RadioButton2.Name = "RadioButton2"
        Me.RadioButton2.Size = New System.Drawing.Size(60, 17)
        Me.RadioButton2.TabIndex = 16
        Me.RadioButton2.TabStop = True
        Me.RadioButton2.Text = "Rig 2"
        Me.RadioButton2.UseVisualStyleBackColor = True
        Me.Label3.AutoSize = True
        Me.Label3.ForeColor = System.Drawing.Color.Maroon
        Me.Label3.Location = New System.Drawing.Point(136, 110)
        Me.Label3.Name = "Label3"
        Me.Label14.AutoSize = True
        Me.Label14.Location = New System.Drawing.Point(190, 110)
        Me.Label14.Name = "Label14"
        Me.Label14.Text = "TX :"
        Me.Label8.AutoSize = True
        Me.Label8.ForeColor = System.Drawing.Color.Maroon
        Me.Label8.Location = New System.Drawing.Point(220, 110)
        Me.Label8.Name = "Label8"
        Me.Label7.AutoSize = True
        Me.Label7.Location = New System.Drawing.Point(300, 110)
        Me.Label7.Name = "Label7"
        Me.Label7.Text = "Set Freq"
        Me.frequp.Location = New System.Drawing.Point(360, 107)
        Me.frequp.Name = "frequp"
        Me.frequp.Size = New System.Drawing.Size(90, 20)
        Me.frequp.TabIndex = 17
        Me.Button3.Location = New System.Drawing.Point(460, 105)
        Me.Button3.Name = "Button3"
        Me.Button3.Size = New System.Drawing.Size(75, 24)
        Me.Button3.TabIndex = 18
        Me.Button3.Text = "DX Spot"
        Me.Button3.UseVisualStyleBackColor = True
        Me.Button5.Location = New System.Drawing.Point(541, 105)
        Me.Button5.Name = "Button5"
        Me.Button5.Size = New System.Drawing.Size(80, 24)
        Me.Button5.TabIndex = 19
        Me.Button5.Text = "Callbook"
        Me.Button5.UseVisualStyleBackColor = True
        Me.LinkLabel1.AutoSize = True
        Me.LinkLabel1.Location = New System.Drawing.Point(630, 110)
        Me.LinkLabel1.Name = "LinkLabel1"
        Me.LinkLabel1.TabIndex = 20
        Me.LinkLabel1.TabStop = True
        Me.LinkLabel1.Text = "DXCC W"
        '
        'fourth row: eQSL / LoTW status, QSO counter
        '
        Me.Label19.AutoSize = True
        Me.Label19.ForeColor = System.Drawing.Color.Maroon
        Me.Label19.Location = New System.Drawing.Point(8, 144)
        Me.Label19.Name = "Label19"
        Me.Label15.AutoSize = True
        Me.Label15.ForeColor = System.Drawing.Color.Maroon
        Me.Label15.Location = New System.Drawing.Point(130, 144)
        Me.Label15.Name = "Label15"
        Me.Label16.AutoSize = True
        Me.Label16.ForeColor = System.Drawing.Color.Maroon
        Me.Label16.Location = New System.Drawing.Point(220, 144)
        Me.Label16.Name = "Label16"
        Me.Button7.Location = New System.Drawing.Point(588, 139)
        Me.Button7.Name = "Button7"
        Me.Button7.Size = New System.Drawing.Size(75, 24)
        Me.Button7.TabIndex = 21
        Me.Button7.Text = "New Log"
        Me.Button7.UseVisualStyleBackColor = True
        Me.lblDisplay.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblDisplay.ForeColor = System.Drawing.Color.Maroon
        Me.lblDisplay.Location = New System.Drawing.Point(669, 141)
        Me.lblDisplay.Name = "lblDisplay"
        Me.lblDisplay.Size = New System.Drawing.Size(78, 20)
        Me.lblDisplay.Text = "0"
        Me.lblDisplay.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'hidden: callbook session keys and unused fields
        '
        Me.Label17.Name = "Label17"
        Me.Label17.Visible = False
        Me.Label18.Name = "Label18"
        Me.Label18.Visible = False
        Me.LKey.Name = "LKey"
        Me.LKey.Visible = False
        Me.modeup.Name = "modeup"
        Me.modeup.Visible = False
        Me.Button1.Name = "Button1"
        Me.Button1.Visible = False
        Me.TextBox1.Name = "TextBox1"
        Me.TextBox1.Visible = False
        '
        'Timer1
        '
        Me.Timer1.Enabled = True
        Me.Timer1.Interval = 1000
        '
        'grid columns (no grid on this form)
        '
        Me.DataGridViewTextBoxColumn6.DataPropertyName = "bands"
        Me.DataGridViewTextBoxColumn6.Name = "DataGridViewTextBoxColumn6"
        Me.CallDataGridViewTextBoxColumn.DataPropertyName = "Call"
        Me.CallDataGridViewTextBoxColumn.Name = "CallDataGridViewTextBoxColumn"
        Me.NameDataGridViewTextBoxColumn.DataPropertyName = "name"
        Me.NameDataGridViewTextBoxColumn.Name = "NameDataGridViewTextBoxColumn"
        Me.manager.DataPropertyName = "manager"
        Me.manager.Name = "manager"
        Me.mode.DataPropertyName = "mode"
        Me.mode.Name = "mode"
        Me.band.DataPropertyName = "band"
        Me.band.Name = "band"
        Me.DataGridViewTextBoxColumn1.DataPropertyName = "Call"
        Me.DataGridViewTextBoxColumn1.Name = "DataGridViewTextBoxColumn1"
        Me.DataGridViewTextBoxColumn1.ReadOnly = True
        Me.DataGridViewTextBoxColumn2.DataPropertyName = "name"
        Me.DataGridViewTextBoxColumn2.Name = "DataGridViewTextBoxColumn2"
        Me.DataGridViewTextBoxColumn2.ReadOnly = True
        Me.DataGridViewTextBoxColumn3.DataPropertyName = "mode"
        Me.DataGridViewTextBoxColumn3.Name = "DataGridViewTextBoxColumn3"
        Me.DataGridViewTextBoxColumn3.ReadOnly = True
        Me.IdDataGridViewTextBoxColumn.DataPropertyName = "id"
        Me.IdDataGridViewTextBoxColumn.Name = "IdDataGridViewTextBoxColumn"
        Me.DataGridViewTextBoxColumn4.DataPropertyName = "band"
        Me.DataGridViewTextBoxColumn4.Name = "DataGridViewTextBoxColumn4"
        Me.DataGridViewTextBoxColumn4.ReadOnly = True
        Me.Qso_id.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.Fill
        Me.Qso_id.DataPropertyName = "Qso_id"
        Me.Qso_id.Name = "Qso_id"
        '
        'Formwork
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(7.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(755, 176)
        Me.ControlBox = False
        Me.Controls.AddRange(New System.Windows.Forms.Control() {Me.Label1, Me.calls, Me.Label20, Me.Lfullname, Me.Label2, Me.rst_sent, Me.Label6, Me.rst_rcvd, Me.Button2, Me.Button4, Me.qrz, Me.Label4, Me.time_on, Me.Label12, Me.qso_date, Me.Label5, Me.NumericUpDown1, Me.Label9, Me.bands, Me.Label13, Me.ComboBox1, Me.Label11, Me.qth, Me.Label10, Me.state, Me.fontsizecb, Me.RadioButton1, Me.RadioButton2, Me.Label3, Me.Label14, Me.Label8, Me.Label7, Me.frequp, Me.Button3, Me.Button5, Me.LinkLabel1, Me.Label19, Me.Label15, Me.Label16, Me.Button7, Me.lblDisplay, Me.Label17, Me.Label18, Me.LKey, Me.modeup, Me.Button1, Me.TextBox1})
        Me.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.MinimumSize = New System.Drawing.Size(771, 215)
        Me.Name = "Formwork"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.Manual
        Me.Text = "Work"
        CType(Me.NumericUpDown1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

End Class
