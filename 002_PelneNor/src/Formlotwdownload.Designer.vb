<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Formlotwdownload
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Formlotwdownload))
        Me.Button2 = New System.Windows.Forms.Button()
        Me.lotwname = New System.Windows.Forms.TextBox()
        Me.lotwpas = New System.Windows.Forms.TextBox()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Timer1 = New System.Windows.Forms.Timer(Me.components)
        Me.ProgressBar1 = New System.Windows.Forms.ProgressBar()
        Me.lblAttach = New System.Windows.Forms.TextBox()
        Me.lotwde = New System.Windows.Forms.TextBox()
        Me.DataGridView1 = New System.Windows.Forms.DataGridView()
        Me.QsoidDataGridViewTextBoxColumn = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn1 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.QsodateDataGridViewTextBoxColumn = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.TimeonDataGridViewTextBoxColumn = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.BandsDataGridViewTextBoxColumn = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.ModesDataGridViewTextBoxColumn = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DxccDataGridViewTextBoxColumn = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.CqzDataGridViewTextBoxColumn = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.ItuzDataGridViewTextBoxColumn = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.CountryDataGridViewTextBoxColumn = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.GRIDSQUAREDataGridViewTextBoxColumn = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.PFXDataGridViewTextBoxColumn = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.FreqDataGridViewTextBoxColumn = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.LOTWRecordBindingSource = New System.Windows.Forms.BindingSource(Me.components)
        Me.DatLog = New DatLog2()
        Me.Button1 = New System.Windows.Forms.Button()
        Me.TextBox1 = New System.Windows.Forms.TextBox()
        Me.OpenFileDialog1 = New System.Windows.Forms.OpenFileDialog()
        Me.Label63 = New System.Windows.Forms.Label()
        Me.DataGridView2 = New System.Windows.Forms.DataGridView()
        Me.QsoidDataGridViewTextBoxColumn1 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn2 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.QsodateDataGridViewTextBoxColumn1 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.TimeonDataGridViewTextBoxColumn1 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.LOTWRADDYBindingSource = New System.Windows.Forms.BindingSource(Me.components)
        Me.Label4 = New System.Windows.Forms.Label()
        CType(Me.DataGridView1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LOTWRecordBindingSource, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DatLog, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DataGridView2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LOTWRADDYBindingSource, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'Button2
        '
        Me.Button2.Location = New System.Drawing.Point(17, 76)
        Me.Button2.Name = "Button2"
        Me.Button2.Size = New System.Drawing.Size(184, 44)
        Me.Button2.TabIndex = 0
        Me.Button2.Text = "Download"
        Me.Button2.UseVisualStyleBackColor = True
        '
        'lotwname
        '
        Me.lotwname.Location = New System.Drawing.Point(140, 20)
        Me.lotwname.Name = "lotwname"
        Me.lotwname.Size = New System.Drawing.Size(150, 20)
        Me.lotwname.TabIndex = 8
        '
        'lotwpas
        '
        Me.lotwpas.Location = New System.Drawing.Point(140, 89)
        Me.lotwpas.Name = "lotwpas"
        Me.lotwpas.PasswordChar = Global.Microsoft.VisualBasic.ChrW(42)
        Me.lotwpas.Size = New System.Drawing.Size(150, 20)
        Me.lotwpas.TabIndex = 9
        Me.lotwpas.Visible = False
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(10, 20)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(94, 13)
        Me.Label1.TabIndex = 10
        Me.Label1.Text = "Lotw Username"
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(14, 82)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(92, 13)
        Me.Label2.TabIndex = 11
        Me.Label2.Text = "Lotw Password"
        Me.Label2.Visible = False
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(10, 46)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(120, 13)
        Me.Label3.TabIndex = 12
        Me.Label3.Text = "Lotw last download "
        '
        'Timer1
        '
        Me.Timer1.Interval = 10
        '
        'ProgressBar1
        '
        Me.ProgressBar1.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.ProgressBar1.Location = New System.Drawing.Point(0, 459)
        Me.ProgressBar1.Name = "ProgressBar1"
        Me.ProgressBar1.Size = New System.Drawing.Size(604, 29)
        Me.ProgressBar1.TabIndex = 38
        Me.ProgressBar1.Value = 100
        '
        'lblAttach
        '
        Me.lblAttach.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblAttach.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblAttach.Location = New System.Drawing.Point(280, 141)
        Me.lblAttach.Name = "lblAttach"
        Me.lblAttach.Size = New System.Drawing.Size(10, 22)
        Me.lblAttach.TabIndex = 39
        Me.lblAttach.Visible = False
        '
        'lotwde
        '
        Me.lotwde.Location = New System.Drawing.Point(140, 46)
        Me.lotwde.Name = "lotwde"
        Me.lotwde.Size = New System.Drawing.Size(150, 20)
        Me.lotwde.TabIndex = 40
        '
        'DataGridView1
        '
        Me.DataGridView1.AllowUserToAddRows = False
        Me.DataGridView1.AllowUserToDeleteRows = False
        Me.DataGridView1.AutoGenerateColumns = False
        Me.DataGridView1.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.DataGridView1.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.QsoidDataGridViewTextBoxColumn, Me.DataGridViewTextBoxColumn1, Me.QsodateDataGridViewTextBoxColumn, Me.TimeonDataGridViewTextBoxColumn, Me.BandsDataGridViewTextBoxColumn, Me.ModesDataGridViewTextBoxColumn, Me.DxccDataGridViewTextBoxColumn, Me.CqzDataGridViewTextBoxColumn, Me.ItuzDataGridViewTextBoxColumn, Me.CountryDataGridViewTextBoxColumn, Me.GRIDSQUAREDataGridViewTextBoxColumn, Me.PFXDataGridViewTextBoxColumn, Me.FreqDataGridViewTextBoxColumn})
        Me.DataGridView1.DataSource = Me.LOTWRecordBindingSource
        Me.DataGridView1.Location = New System.Drawing.Point(0, 126)
        Me.DataGridView1.Name = "DataGridView1"
        Me.DataGridView1.ReadOnly = True
        Me.DataGridView1.RowHeadersVisible = False
        Me.DataGridView1.Size = New System.Drawing.Size(605, 333)
        Me.DataGridView1.TabIndex = 42
        '
        'QsoidDataGridViewTextBoxColumn
        '
        Me.QsoidDataGridViewTextBoxColumn.DataPropertyName = "Qso_id"
        Me.QsoidDataGridViewTextBoxColumn.HeaderText = "Qso_id"
        Me.QsoidDataGridViewTextBoxColumn.Name = "QsoidDataGridViewTextBoxColumn"
        Me.QsoidDataGridViewTextBoxColumn.ReadOnly = True
        Me.QsoidDataGridViewTextBoxColumn.Visible = False
        '
        'DataGridViewTextBoxColumn1
        '
        Me.DataGridViewTextBoxColumn1.DataPropertyName = "CALL"
        Me.DataGridViewTextBoxColumn1.HeaderText = "CALL"
        Me.DataGridViewTextBoxColumn1.Name = "DataGridViewTextBoxColumn1"
        Me.DataGridViewTextBoxColumn1.ReadOnly = True
        '
        'QsodateDataGridViewTextBoxColumn
        '
        Me.QsodateDataGridViewTextBoxColumn.DataPropertyName = "qso_date"
        Me.QsodateDataGridViewTextBoxColumn.HeaderText = "qso_date"
        Me.QsodateDataGridViewTextBoxColumn.Name = "QsodateDataGridViewTextBoxColumn"
        Me.QsodateDataGridViewTextBoxColumn.ReadOnly = True
        '
        'TimeonDataGridViewTextBoxColumn
        '
        Me.TimeonDataGridViewTextBoxColumn.DataPropertyName = "time_on"
        Me.TimeonDataGridViewTextBoxColumn.HeaderText = "time_on"
        Me.TimeonDataGridViewTextBoxColumn.Name = "TimeonDataGridViewTextBoxColumn"
        Me.TimeonDataGridViewTextBoxColumn.ReadOnly = True
        '
        'BandsDataGridViewTextBoxColumn
        '
        Me.BandsDataGridViewTextBoxColumn.DataPropertyName = "bands"
        Me.BandsDataGridViewTextBoxColumn.HeaderText = "bands"
        Me.BandsDataGridViewTextBoxColumn.Name = "BandsDataGridViewTextBoxColumn"
        Me.BandsDataGridViewTextBoxColumn.ReadOnly = True
        '
        'ModesDataGridViewTextBoxColumn
        '
        Me.ModesDataGridViewTextBoxColumn.DataPropertyName = "modes"
        Me.ModesDataGridViewTextBoxColumn.HeaderText = "modes"
        Me.ModesDataGridViewTextBoxColumn.Name = "ModesDataGridViewTextBoxColumn"
        Me.ModesDataGridViewTextBoxColumn.ReadOnly = True
        '
        'DxccDataGridViewTextBoxColumn
        '
        Me.DxccDataGridViewTextBoxColumn.DataPropertyName = "dxcc"
        Me.DxccDataGridViewTextBoxColumn.HeaderText = "dxcc"
        Me.DxccDataGridViewTextBoxColumn.Name = "DxccDataGridViewTextBoxColumn"
        Me.DxccDataGridViewTextBoxColumn.ReadOnly = True
        Me.DxccDataGridViewTextBoxColumn.Visible = False
        '
        'CqzDataGridViewTextBoxColumn
        '
        Me.CqzDataGridViewTextBoxColumn.DataPropertyName = "cqz"
        Me.CqzDataGridViewTextBoxColumn.HeaderText = "cqz"
        Me.CqzDataGridViewTextBoxColumn.Name = "CqzDataGridViewTextBoxColumn"
        Me.CqzDataGridViewTextBoxColumn.ReadOnly = True
        Me.CqzDataGridViewTextBoxColumn.Visible = False
        '
        'ItuzDataGridViewTextBoxColumn
        '
        Me.ItuzDataGridViewTextBoxColumn.DataPropertyName = "ituz"
        Me.ItuzDataGridViewTextBoxColumn.HeaderText = "ituz"
        Me.ItuzDataGridViewTextBoxColumn.Name = "ItuzDataGridViewTextBoxColumn"
        Me.ItuzDataGridViewTextBoxColumn.ReadOnly = True
        Me.ItuzDataGridViewTextBoxColumn.Visible = False
        '
        'CountryDataGridViewTextBoxColumn
        '
        Me.CountryDataGridViewTextBoxColumn.DataPropertyName = "country"
        Me.CountryDataGridViewTextBoxColumn.HeaderText = "country"
        Me.CountryDataGridViewTextBoxColumn.Name = "CountryDataGridViewTextBoxColumn"
        Me.CountryDataGridViewTextBoxColumn.ReadOnly = True
        Me.CountryDataGridViewTextBoxColumn.Visible = False
        '
        'GRIDSQUAREDataGridViewTextBoxColumn
        '
        Me.GRIDSQUAREDataGridViewTextBoxColumn.DataPropertyName = "GRIDSQUARE"
        Me.GRIDSQUAREDataGridViewTextBoxColumn.HeaderText = "GRIDSQUARE"
        Me.GRIDSQUAREDataGridViewTextBoxColumn.Name = "GRIDSQUAREDataGridViewTextBoxColumn"
        Me.GRIDSQUAREDataGridViewTextBoxColumn.ReadOnly = True
        '
        'PFXDataGridViewTextBoxColumn
        '
        Me.PFXDataGridViewTextBoxColumn.DataPropertyName = "PFX"
        Me.PFXDataGridViewTextBoxColumn.HeaderText = "PFX"
        Me.PFXDataGridViewTextBoxColumn.Name = "PFXDataGridViewTextBoxColumn"
        Me.PFXDataGridViewTextBoxColumn.ReadOnly = True
        Me.PFXDataGridViewTextBoxColumn.Visible = False
        '
        'FreqDataGridViewTextBoxColumn
        '
        Me.FreqDataGridViewTextBoxColumn.DataPropertyName = "freq"
        Me.FreqDataGridViewTextBoxColumn.HeaderText = "freq"
        Me.FreqDataGridViewTextBoxColumn.Name = "FreqDataGridViewTextBoxColumn"
        Me.FreqDataGridViewTextBoxColumn.ReadOnly = True
        Me.FreqDataGridViewTextBoxColumn.Visible = False
        '
        'LOTWRecordBindingSource
        '
        Me.LOTWRecordBindingSource.DataMember = "LOTWRecord"
        Me.LOTWRecordBindingSource.DataSource = Me.DatLog
        '
        'DatLog
        '
        Me.DatLog.DataSetName = "DatLog"
        Me.DatLog.SchemaSerializationMode = System.Data.SchemaSerializationMode.IncludeSchema
        '
        'Button1
        '
        Me.Button1.Location = New System.Drawing.Point(408, 76)
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New System.Drawing.Size(184, 44)
        Me.Button1.TabIndex = 43
        Me.Button1.Text = "Send to my log"
        Me.Button1.UseVisualStyleBackColor = True
        '
        'TextBox1
        '
        Me.TextBox1.Location = New System.Drawing.Point(651, 12)
        Me.TextBox1.Multiline = True
        Me.TextBox1.Name = "TextBox1"
        Me.TextBox1.Size = New System.Drawing.Size(424, 441)
        Me.TextBox1.TabIndex = 44
        Me.TextBox1.Visible = False
        '
        'OpenFileDialog1
        '
        Me.OpenFileDialog1.FileName = "OpenFileDialog"
        '
        'Label63
        '
        Me.Label63.AutoSize = True
        Me.Label63.Location = New System.Drawing.Point(370, 23)
        Me.Label63.Name = "Label63"
        Me.Label63.Size = New System.Drawing.Size(11, 13)
        Me.Label63.TabIndex = 49
        Me.Label63.Text = "."
        '
        'DataGridView2
        '
        Me.DataGridView2.AllowUserToAddRows = False
        Me.DataGridView2.AllowUserToDeleteRows = False
        Me.DataGridView2.AutoGenerateColumns = False
        Me.DataGridView2.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.DataGridView2.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.QsoidDataGridViewTextBoxColumn1, Me.DataGridViewTextBoxColumn2, Me.QsodateDataGridViewTextBoxColumn1, Me.TimeonDataGridViewTextBoxColumn1})
        Me.DataGridView2.DataSource = Me.LOTWRADDYBindingSource
        Me.DataGridView2.Location = New System.Drawing.Point(28, 241)
        Me.DataGridView2.Name = "DataGridView2"
        Me.DataGridView2.ReadOnly = True
        Me.DataGridView2.RowHeadersVisible = False
        Me.DataGridView2.Size = New System.Drawing.Size(62, 38)
        Me.DataGridView2.TabIndex = 50
        Me.DataGridView2.Visible = False
        '
        'QsoidDataGridViewTextBoxColumn1
        '
        Me.QsoidDataGridViewTextBoxColumn1.DataPropertyName = "Qso_id"
        Me.QsoidDataGridViewTextBoxColumn1.HeaderText = "Qso_id"
        Me.QsoidDataGridViewTextBoxColumn1.Name = "QsoidDataGridViewTextBoxColumn1"
        Me.QsoidDataGridViewTextBoxColumn1.ReadOnly = True
        '
        'DataGridViewTextBoxColumn2
        '
        Me.DataGridViewTextBoxColumn2.DataPropertyName = "CALL"
        Me.DataGridViewTextBoxColumn2.HeaderText = "CALL"
        Me.DataGridViewTextBoxColumn2.Name = "DataGridViewTextBoxColumn2"
        Me.DataGridViewTextBoxColumn2.ReadOnly = True
        '
        'QsodateDataGridViewTextBoxColumn1
        '
        Me.QsodateDataGridViewTextBoxColumn1.DataPropertyName = "qso_date"
        Me.QsodateDataGridViewTextBoxColumn1.HeaderText = "qso_date"
        Me.QsodateDataGridViewTextBoxColumn1.Name = "QsodateDataGridViewTextBoxColumn1"
        Me.QsodateDataGridViewTextBoxColumn1.ReadOnly = True
        '
        'TimeonDataGridViewTextBoxColumn1
        '
        Me.TimeonDataGridViewTextBoxColumn1.DataPropertyName = "time_on"
        Me.TimeonDataGridViewTextBoxColumn1.HeaderText = "time_on"
        Me.TimeonDataGridViewTextBoxColumn1.Name = "TimeonDataGridViewTextBoxColumn1"
        Me.TimeonDataGridViewTextBoxColumn1.ReadOnly = True
        '
        'LOTWRADDYBindingSource
        '
        Me.LOTWRADDYBindingSource.DataMember = "LOTWRADDY"
        Me.LOTWRADDYBindingSource.DataSource = Me.DatLog
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Location = New System.Drawing.Point(280, 83)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(0, 13)
        Me.Label4.TabIndex = 51
        '
        'Formlotwdownload
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(7.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(604, 488)
        Me.Controls.Add(Me.Label4)
        Me.Controls.Add(Me.DataGridView2)
        Me.Controls.Add(Me.Label63)
        Me.Controls.Add(Me.TextBox1)
        Me.Controls.Add(Me.Button1)
        Me.Controls.Add(Me.DataGridView1)
        Me.Controls.Add(Me.lotwde)
        Me.Controls.Add(Me.lblAttach)
        Me.Controls.Add(Me.ProgressBar1)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.lotwpas)
        Me.Controls.Add(Me.lotwname)
        Me.Controls.Add(Me.Button2)
        Me.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.MaximumSize = New System.Drawing.Size(620, 527)
        Me.MinimizeBox = False
        Me.MinimumSize = New System.Drawing.Size(620, 527)
        Me.Name = "Formlotwdownload"
        Me.Text = "Download Cfm QSO From LOTW"
        CType(Me.DataGridView1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LOTWRecordBindingSource, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DatLog, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DataGridView2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LOTWRADDYBindingSource, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

    Friend WithEvents Button2 As System.Windows.Forms.Button
    Friend WithEvents lotwname As System.Windows.Forms.TextBox
    Friend WithEvents lotwpas As System.Windows.Forms.TextBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Timer1 As System.Windows.Forms.Timer
    Friend WithEvents ProgressBar1 As System.Windows.Forms.ProgressBar
    Friend WithEvents lblAttach As System.Windows.Forms.TextBox
    Friend WithEvents DatLog As DatLog2
    Friend WithEvents DateNumberDataGridViewTextBoxColumn1 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents TimekDataGridViewTextBoxColumn1 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents LOTWRecordBindingSource As System.Windows.Forms.BindingSource
    Friend WithEvents lotwde As System.Windows.Forms.TextBox
    Friend WithEvents CALLDataGridViewTextBoxColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridView1 As System.Windows.Forms.DataGridView
    Friend WithEvents Button1 As System.Windows.Forms.Button
    Friend WithEvents TextBox1 As System.Windows.Forms.TextBox
    Friend WithEvents LOTWRADDYBindingSource As System.Windows.Forms.BindingSource
    Friend WithEvents OpenFileDialog1 As System.Windows.Forms.OpenFileDialog
    Friend WithEvents QsoidDataGridViewTextBoxColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn1 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents QsodateDataGridViewTextBoxColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents TimeonDataGridViewTextBoxColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents BandsDataGridViewTextBoxColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents ModesDataGridViewTextBoxColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DxccDataGridViewTextBoxColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents CqzDataGridViewTextBoxColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents ItuzDataGridViewTextBoxColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents CountryDataGridViewTextBoxColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents GRIDSQUAREDataGridViewTextBoxColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents PFXDataGridViewTextBoxColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents FreqDataGridViewTextBoxColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Label63 As System.Windows.Forms.Label
    Friend WithEvents DataGridView2 As System.Windows.Forms.DataGridView
    Friend WithEvents QsoidDataGridViewTextBoxColumn1 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn2 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents QsodateDataGridViewTextBoxColumn1 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents TimeonDataGridViewTextBoxColumn1 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Label4 As System.Windows.Forms.Label
End Class
