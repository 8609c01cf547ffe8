<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class infobkPedit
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(infobkPedit))
        Me.calls = New System.Windows.Forms.TextBox()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.time_on = New System.Windows.Forms.TextBox()
        Me.Label16 = New System.Windows.Forms.Label()
        Me.qso_date = New System.Windows.Forms.TextBox()
        Me.Label17 = New System.Windows.Forms.Label()
        Me.rst_sent = New System.Windows.Forms.TextBox()
        Me.rst_rcvd = New System.Windows.Forms.TextBox()
        Me.freq = New System.Windows.Forms.TextBox()
        Me.lotw_qsl_sent = New System.Windows.Forms.TextBox()
        Me.eqsl_qsl_rcvd = New System.Windows.Forms.TextBox()
        Me.eqsl_qsl_sent = New System.Windows.Forms.TextBox()
        Me.lotw_qsl_rcvd = New System.Windows.Forms.TextBox()
        Me.Qso_id = New System.Windows.Forms.TextBox()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.qsl_sent = New System.Windows.Forms.TextBox()
        Me.qsl_rcvd = New System.Windows.Forms.TextBox()
        Me.cmdRemove = New System.Windows.Forms.Button()
        Me.cmdEdit = New System.Windows.Forms.Button()
        Me.cmdClose = New System.Windows.Forms.Button()
        Me.bands = New System.Windows.Forms.ComboBox()
        Me.modes = New System.Windows.Forms.ComboBox()
        Me.GroupBox1.SuspendLayout()
        Me.SuspendLayout()
        '
        'calls
        '
        Me.calls.BackColor = System.Drawing.SystemColors.Info
        Me.calls.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.calls.Location = New System.Drawing.Point(8, 40)
        Me.calls.Name = "calls"
        Me.calls.Size = New System.Drawing.Size(118, 20)
        Me.calls.TabIndex = 0
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.Location = New System.Drawing.Point(11, 25)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(55, 13)
        Me.Label1.TabIndex = 3
        Me.Label1.Text = "Call sign"
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.Location = New System.Drawing.Point(326, 25)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(44, 13)
        Me.Label3.TabIndex = 3
        Me.Label3.Text = "Modes"
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label4.Location = New System.Drawing.Point(408, 24)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(36, 13)
        Me.Label4.TabIndex = 3
        Me.Label4.Text = "Band"
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label5.Location = New System.Drawing.Point(11, 70)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(60, 13)
        Me.Label5.TabIndex = 7
        Me.Label5.Text = "RST sent"
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label6.Location = New System.Drawing.Point(106, 70)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(61, 13)
        Me.Label6.TabIndex = 9
        Me.Label6.Text = "RST rcvd"
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label8.Location = New System.Drawing.Point(198, 70)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(79, 13)
        Me.Label8.TabIndex = 28
        Me.Label8.Text = "Freq ( MHZ )"
        '
        'time_on
        '
        Me.time_on.BackColor = System.Drawing.SystemColors.Info
        Me.time_on.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.time_on.Location = New System.Drawing.Point(249, 40)
        Me.time_on.Name = "time_on"
        Me.time_on.Size = New System.Drawing.Size(67, 20)
        Me.time_on.TabIndex = 8
        '
        'Label16
        '
        Me.Label16.AutoSize = True
        Me.Label16.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label16.Location = New System.Drawing.Point(253, 25)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(63, 13)
        Me.Label16.TabIndex = 48
        Me.Label16.Text = "Time UTC"
        '
        'qso_date
        '
        Me.qso_date.BackColor = System.Drawing.SystemColors.Info
        Me.qso_date.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.qso_date.Location = New System.Drawing.Point(132, 40)
        Me.qso_date.Name = "qso_date"
        Me.qso_date.Size = New System.Drawing.Size(111, 20)
        Me.qso_date.TabIndex = 7
        Me.qso_date.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label17
        '
        Me.Label17.AutoSize = True
        Me.Label17.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label17.Location = New System.Drawing.Point(135, 25)
        Me.Label17.Name = "Label17"
        Me.Label17.Size = New System.Drawing.Size(34, 13)
        Me.Label17.TabIndex = 50
        Me.Label17.Text = "Date"
        '
        'rst_sent
        '
        Me.rst_sent.AutoCompleteCustomSource.AddRange(New String() {"59", "599", "-5"})
        Me.rst_sent.BackColor = System.Drawing.SystemColors.Info
        Me.rst_sent.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.rst_sent.Location = New System.Drawing.Point(8, 85)
        Me.rst_sent.Name = "rst_sent"
        Me.rst_sent.Size = New System.Drawing.Size(86, 20)
        Me.rst_sent.TabIndex = 16
        Me.rst_sent.Tag = "59"
        '
        'rst_rcvd
        '
        Me.rst_rcvd.AutoCompleteCustomSource.AddRange(New String() {"59", "599", "-5"})
        Me.rst_rcvd.BackColor = System.Drawing.SystemColors.Info
        Me.rst_rcvd.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.rst_rcvd.Location = New System.Drawing.Point(103, 85)
        Me.rst_rcvd.Name = "rst_rcvd"
        Me.rst_rcvd.Size = New System.Drawing.Size(86, 20)
        Me.rst_rcvd.TabIndex = 17
        Me.rst_rcvd.Tag = "59"
        '
        'freq
        '
        Me.freq.BackColor = System.Drawing.SystemColors.Info
        Me.freq.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.freq.Location = New System.Drawing.Point(195, 85)
        Me.freq.Name = "freq"
        Me.freq.Size = New System.Drawing.Size(287, 20)
        Me.freq.TabIndex = 20
        '
        'lotw_qsl_sent
        '
        Me.lotw_qsl_sent.Location = New System.Drawing.Point(484, 363)
        Me.lotw_qsl_sent.Name = "lotw_qsl_sent"
        Me.lotw_qsl_sent.Size = New System.Drawing.Size(10, 20)
        Me.lotw_qsl_sent.TabIndex = 60
        Me.lotw_qsl_sent.Visible = False
        '
        'eqsl_qsl_rcvd
        '
        Me.eqsl_qsl_rcvd.Location = New System.Drawing.Point(45, 344)
        Me.eqsl_qsl_rcvd.Name = "eqsl_qsl_rcvd"
        Me.eqsl_qsl_rcvd.Size = New System.Drawing.Size(10, 20)
        Me.eqsl_qsl_rcvd.TabIndex = 65
        Me.eqsl_qsl_rcvd.Visible = False
        '
        'eqsl_qsl_sent
        '
        Me.eqsl_qsl_sent.Location = New System.Drawing.Point(73, 421)
        Me.eqsl_qsl_sent.Name = "eqsl_qsl_sent"
        Me.eqsl_qsl_sent.Size = New System.Drawing.Size(10, 20)
        Me.eqsl_qsl_sent.TabIndex = 66
        Me.eqsl_qsl_sent.Visible = False
        '
        'lotw_qsl_rcvd
        '
        Me.lotw_qsl_rcvd.Location = New System.Drawing.Point(500, 403)
        Me.lotw_qsl_rcvd.Name = "lotw_qsl_rcvd"
        Me.lotw_qsl_rcvd.Size = New System.Drawing.Size(10, 20)
        Me.lotw_qsl_rcvd.TabIndex = 67
        Me.lotw_qsl_rcvd.Visible = False
        '
        'Qso_id
        '
        Me.Qso_id.BackColor = System.Drawing.SystemColors.Info
        Me.Qso_id.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.Qso_id.Location = New System.Drawing.Point(322, 111)
        Me.Qso_id.Name = "Qso_id"
        Me.Qso_id.Size = New System.Drawing.Size(79, 20)
        Me.Qso_id.TabIndex = 77
        Me.Qso_id.Visible = False
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.qsl_sent)
        Me.GroupBox1.Controls.Add(Me.lotw_qsl_rcvd)
        Me.GroupBox1.Controls.Add(Me.eqsl_qsl_sent)
        Me.GroupBox1.Controls.Add(Me.eqsl_qsl_rcvd)
        Me.GroupBox1.Controls.Add(Me.Qso_id)
        Me.GroupBox1.Controls.Add(Me.qsl_rcvd)
        Me.GroupBox1.Controls.Add(Me.lotw_qsl_sent)
        Me.GroupBox1.Controls.Add(Me.freq)
        Me.GroupBox1.Controls.Add(Me.rst_rcvd)
        Me.GroupBox1.Controls.Add(Me.rst_sent)
        Me.GroupBox1.Controls.Add(Me.Label17)
        Me.GroupBox1.Controls.Add(Me.qso_date)
        Me.GroupBox1.Controls.Add(Me.Label16)
        Me.GroupBox1.Controls.Add(Me.time_on)
        Me.GroupBox1.Controls.Add(Me.Label8)
        Me.GroupBox1.Controls.Add(Me.Label6)
        Me.GroupBox1.Controls.Add(Me.Label5)
        Me.GroupBox1.Controls.Add(Me.Label4)
        Me.GroupBox1.Controls.Add(Me.Label3)
        Me.GroupBox1.Controls.Add(Me.Label1)
        Me.GroupBox1.Controls.Add(Me.calls)
        Me.GroupBox1.Dock = System.Windows.Forms.DockStyle.Top
        Me.GroupBox1.Location = New System.Drawing.Point(0, 0)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(500, 135)
        Me.GroupBox1.TabIndex = 13
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "QSO"
        '
        'qsl_sent
        '
        Me.qsl_sent.BackColor = System.Drawing.SystemColors.Info
        Me.qsl_sent.Location = New System.Drawing.Point(529, 318)
        Me.qsl_sent.Name = "qsl_sent"
        Me.qsl_sent.Size = New System.Drawing.Size(10, 20)
        Me.qsl_sent.TabIndex = 82
        Me.qsl_sent.Visible = False
        '
        'qsl_rcvd
        '
        Me.qsl_rcvd.Location = New System.Drawing.Point(515, 363)
        Me.qsl_rcvd.Name = "qsl_rcvd"
        Me.qsl_rcvd.Size = New System.Drawing.Size(10, 20)
        Me.qsl_rcvd.TabIndex = 63
        Me.qsl_rcvd.Visible = False
        '
        'cmdRemove
        '
        Me.cmdRemove.Location = New System.Drawing.Point(224, 141)
        Me.cmdRemove.Name = "cmdRemove"
        Me.cmdRemove.Size = New System.Drawing.Size(87, 23)
        Me.cmdRemove.TabIndex = 1
        Me.cmdRemove.Text = "Remove"
        Me.cmdRemove.UseVisualStyleBackColor = True
        '
        'cmdEdit
        '
        Me.cmdEdit.Location = New System.Drawing.Point(124, 141)
        Me.cmdEdit.Name = "cmdEdit"
        Me.cmdEdit.Size = New System.Drawing.Size(87, 23)
        Me.cmdEdit.TabIndex = 0
        Me.cmdEdit.Text = "Edit"
        Me.cmdEdit.UseVisualStyleBackColor = True
        '
        'cmdClose
        '
        Me.cmdClose.Location = New System.Drawing.Point(323, 141)
        Me.cmdClose.Name = "cmdClose"
        Me.cmdClose.Size = New System.Drawing.Size(87, 23)
        Me.cmdClose.TabIndex = 2
        Me.cmdClose.Text = "E&xit"
        Me.cmdClose.UseVisualStyleBackColor = True
        '
        'bands
        '
        Me.bands.BackColor = System.Drawing.SystemColors.Info
        Me.bands.FormattingEnabled = True
        Me.bands.Location = New System.Drawing.Point(404, 40)
        Me.bands.Name = "bands"
        Me.bands.Size = New System.Drawing.Size(78, 21)
        Me.bands.TabIndex = 15
        '
        'modes
        '
        Me.modes.BackColor = System.Drawing.SystemColors.Info
        Me.modes.FormattingEnabled = True
        Me.modes.Location = New System.Drawing.Point(322, 40)
        Me.modes.Name = "modes"
        Me.modes.Size = New System.Drawing.Size(79, 21)
        Me.modes.TabIndex = 14
        '
        'infobkPedit
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(7.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(500, 172)
        Me.Controls.Add(Me.bands)
        Me.Controls.Add(Me.modes)
        Me.Controls.Add(Me.cmdRemove)
        Me.Controls.Add(Me.GroupBox1)
        Me.Controls.Add(Me.cmdEdit)
        Me.Controls.Add(Me.cmdClose)
        Me.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximumSize = New System.Drawing.Size(516, 211)
        Me.MinimumSize = New System.Drawing.Size(516, 211)
        Me.Name = "infobkPedit"
        Me.Text = "Edit Log"
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents calls As System.Windows.Forms.TextBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents time_on As System.Windows.Forms.TextBox
    Friend WithEvents Label16 As System.Windows.Forms.Label
    Friend WithEvents qso_date As System.Windows.Forms.TextBox
    Friend WithEvents Label17 As System.Windows.Forms.Label
    Friend WithEvents rst_sent As System.Windows.Forms.TextBox
    Friend WithEvents rst_rcvd As System.Windows.Forms.TextBox
    Friend WithEvents freq As System.Windows.Forms.TextBox
    Friend WithEvents lotw_qsl_sent As System.Windows.Forms.TextBox
    Friend WithEvents eqsl_qsl_rcvd As System.Windows.Forms.TextBox
    Friend WithEvents eqsl_qsl_sent As System.Windows.Forms.TextBox
    Friend WithEvents lotw_qsl_rcvd As System.Windows.Forms.TextBox
    Friend WithEvents Qso_id As System.Windows.Forms.TextBox
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents cmdRemove As System.Windows.Forms.Button
    Friend WithEvents cmdEdit As System.Windows.Forms.Button
    Friend WithEvents cmdClose As System.Windows.Forms.Button
    Friend WithEvents qsl_sent As System.Windows.Forms.TextBox
    Friend WithEvents qsl_rcvd As System.Windows.Forms.TextBox
    Friend WithEvents bands As System.Windows.Forms.ComboBox
    Friend WithEvents modes As System.Windows.Forms.ComboBox
End Class
