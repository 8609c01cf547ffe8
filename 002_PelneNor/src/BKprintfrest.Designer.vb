<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class BKprintfrest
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(BKprintfrest))
        Me.DataGridView1 = New System.Windows.Forms.DataGridView()
        Me.IdDataGridViewTextBoxColumn = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.QsoidDataGridViewTextBoxColumn = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.SwlDataGridViewTextBoxColumn = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.OmcallDataGridViewTextBoxColumn = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.MycallDataGridViewTextBoxColumn = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.QsodateDataGridViewTextBoxColumn = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.TimeutcDataGridViewTextBoxColumn = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.BandsDataGridViewTextBoxColumn = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.ModesDataGridViewTextBoxColumn = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.RstsentDataGridViewTextBoxColumn = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.PSETNXDataGridViewTextBoxColumn = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.BKprintBindingSource = New System.Windows.Forms.BindingSource(Me.components)
        Me.BindingSource1 = New System.Windows.Forms.BindingSource(Me.components)
        Me.QsoDataSet1 = New QsoDataSet()
        Me.BtbDisplay = New System.Windows.Forms.Button()
        Me.calls = New System.Windows.Forms.TextBox()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.swl = New System.Windows.Forms.TextBox()
        Me.qslrcv = New System.Windows.Forms.Button()
        Me.goprint = New System.Windows.Forms.Button()
        Me.qslsend = New System.Windows.Forms.Button()
        Me.esitqso = New System.Windows.Forms.Button()
        Me.addqso = New System.Windows.Forms.Button()
        Me.exitx = New System.Windows.Forms.Button()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.GroupBox2 = New System.Windows.Forms.GroupBox()
        Me.Button4 = New System.Windows.Forms.Button()
        Me.NUD_BorderSize = New System.Windows.Forms.NumericUpDown()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.NUD_BorderRadius = New System.Windows.Forms.NumericUpDown()
        Me.Label16 = New System.Windows.Forms.Label()
        Me.leftx = New System.Windows.Forms.NumericUpDown()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.GroupBox5 = New System.Windows.Forms.GroupBox()
        Me.Button3 = New System.Windows.Forms.Button()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.NUD_NumberOfStickersColumns = New System.Windows.Forms.NumericUpDown()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.lbl_TitleBackColor = New System.Windows.Forms.Label()
        Me.NUD_NumberOfRowsPerSticker = New System.Windows.Forms.NumericUpDown()
        Me.NUD_TheSpaceBetweenStickers = New System.Windows.Forms.NumericUpDown()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.Label12 = New System.Windows.Forms.Label()
        Me.GroupBox3 = New System.Windows.Forms.GroupBox()
        Me.Label15 = New System.Windows.Forms.Label()
        Me.Label13 = New System.Windows.Forms.Label()
        Me.Label14 = New System.Windows.Forms.Label()
        Me.Btn_TitleFont = New System.Windows.Forms.Button()
        Me.GroupBox4 = New System.Windows.Forms.GroupBox()
        Me.Label24 = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.RightX = New System.Windows.Forms.NumericUpDown()
        Me.topx = New System.Windows.Forms.NumericUpDown()
        Me.qso_date = New System.Windows.Forms.TextBox()
        Me.BottomX = New System.Windows.Forms.NumericUpDown()
        Me.Label22 = New System.Windows.Forms.Label()
        Me.Button5 = New System.Windows.Forms.Button()
        Me.NUD_StickerWidth = New System.Windows.Forms.NumericUpDown()
        Me.Label23 = New System.Windows.Forms.Label()
        Me.NUD_StickerHeight = New System.Windows.Forms.NumericUpDown()
        Me.Label19 = New System.Windows.Forms.Label()
        Me.Label18 = New System.Windows.Forms.Label()
        Me.Btn_StickerFont = New System.Windows.Forms.Button()
        Me.Label17 = New System.Windows.Forms.Label()
        Me.Label20 = New System.Windows.Forms.Label()
        Me.Label21 = New System.Windows.Forms.Label()
        Me.StickerFontDialog = New System.Windows.Forms.FontDialog()
        Me.PrintDocument1 = New System.Drawing.Printing.PrintDocument()
        Me.PrintDialog1 = New System.Windows.Forms.PrintDialog()
        Me.PrintPreviewDialog1 = New System.Windows.Forms.PrintPreviewDialog()
        Me.PageSetupDialog1 = New System.Windows.Forms.PageSetupDialog()
        Me.ColorDialog1 = New System.Windows.Forms.ColorDialog()
        Me.TitleFontDialog = New System.Windows.Forms.FontDialog()
        Me.DataGridView2 = New System.Windows.Forms.DataGridView()
        Me.Removep = New System.Windows.Forms.Button()
        Me.Check10mssb = New System.Windows.Forms.CheckBox()
        Me.CheckBox1 = New System.Windows.Forms.CheckBox()
        Me.CheckBox2 = New System.Windows.Forms.CheckBox()
        Me.Button1 = New System.Windows.Forms.Button()
        Me.TBox_TitleFont = New System.Windows.Forms.TextBox()
        Me.lbl_TitleTextColor = New System.Windows.Forms.Label()
        Me.lbl_StickerBackColor = New System.Windows.Forms.Label()
        Me.lbl_BorderColor = New System.Windows.Forms.Label()
        Me.TBox_StickerFont = New System.Windows.Forms.TextBox()
        Me.lbl_StickerTextColor = New System.Windows.Forms.Label()
        CType(Me.DataGridView1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BKprintBindingSource, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BindingSource1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.QsoDataSet1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox2.SuspendLayout()
        CType(Me.NUD_BorderSize, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NUD_BorderRadius, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.leftx, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox5.SuspendLayout()
        CType(Me.NUD_NumberOfStickersColumns, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NUD_NumberOfRowsPerSticker, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NUD_TheSpaceBetweenStickers, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox3.SuspendLayout()
        Me.GroupBox4.SuspendLayout()
        CType(Me.RightX, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.topx, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BottomX, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NUD_StickerWidth, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NUD_StickerHeight, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DataGridView2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'DataGridView1
        '
        Me.DataGridView1.AllowUserToAddRows = False
        Me.DataGridView1.AllowUserToDeleteRows = False
        Me.DataGridView1.AllowUserToOrderColumns = True
        Me.DataGridView1.AllowUserToResizeColumns = False
        Me.DataGridView1.AllowUserToResizeRows = False
        Me.DataGridView1.AutoGenerateColumns = False
        Me.DataGridView1.BackgroundColor = System.Drawing.SystemColors.Control
        Me.DataGridView1.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.DataGridView1.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.IdDataGridViewTextBoxColumn, Me.QsoidDataGridViewTextBoxColumn, Me.SwlDataGridViewTextBoxColumn, Me.OmcallDataGridViewTextBoxColumn, Me.MycallDataGridViewTextBoxColumn, Me.QsodateDataGridViewTextBoxColumn, Me.TimeutcDataGridViewTextBoxColumn, Me.BandsDataGridViewTextBoxColumn, Me.ModesDataGridViewTextBoxColumn, Me.RstsentDataGridViewTextBoxColumn, Me.PSETNXDataGridViewTextBoxColumn})
        Me.DataGridView1.DataSource = Me.BKprintBindingSource
        Me.DataGridView1.EnableHeadersVisualStyles = False
        Me.DataGridView1.Location = New System.Drawing.Point(626, 54)
        Me.DataGridView1.Name = "DataGridView1"
        Me.DataGridView1.RowHeadersVisible = False
        Me.DataGridView1.Size = New System.Drawing.Size(204, 322)
        Me.DataGridView1.TabIndex = 1
        '
        'IdDataGridViewTextBoxColumn
        '
        Me.IdDataGridViewTextBoxColumn.DataPropertyName = "id"
        Me.IdDataGridViewTextBoxColumn.HeaderText = "id"
        Me.IdDataGridViewTextBoxColumn.Name = "IdDataGridViewTextBoxColumn"
        Me.IdDataGridViewTextBoxColumn.ReadOnly = True
        Me.IdDataGridViewTextBoxColumn.Visible = False
        '
        'QsoidDataGridViewTextBoxColumn
        '
        Me.QsoidDataGridViewTextBoxColumn.DataPropertyName = "Qso_id"
        Me.QsoidDataGridViewTextBoxColumn.HeaderText = "Qso_id"
        Me.QsoidDataGridViewTextBoxColumn.Name = "QsoidDataGridViewTextBoxColumn"
        Me.QsoidDataGridViewTextBoxColumn.Visible = False
        '
        'SwlDataGridViewTextBoxColumn
        '
        Me.SwlDataGridViewTextBoxColumn.DataPropertyName = "swl"
        Me.SwlDataGridViewTextBoxColumn.HeaderText = "swl"
        Me.SwlDataGridViewTextBoxColumn.Name = "SwlDataGridViewTextBoxColumn"
        Me.SwlDataGridViewTextBoxColumn.Visible = False
        '
        'OmcallDataGridViewTextBoxColumn
        '
        Me.OmcallDataGridViewTextBoxColumn.DataPropertyName = "omcall"
        Me.OmcallDataGridViewTextBoxColumn.HeaderText = "Callsign"
        Me.OmcallDataGridViewTextBoxColumn.Name = "OmcallDataGridViewTextBoxColumn"
        '
        'MycallDataGridViewTextBoxColumn
        '
        Me.MycallDataGridViewTextBoxColumn.DataPropertyName = "mycall"
        Me.MycallDataGridViewTextBoxColumn.HeaderText = "mycall"
        Me.MycallDataGridViewTextBoxColumn.Name = "MycallDataGridViewTextBoxColumn"
        Me.MycallDataGridViewTextBoxColumn.Visible = False
        '
        'QsodateDataGridViewTextBoxColumn
        '
        Me.QsodateDataGridViewTextBoxColumn.DataPropertyName = "qso_date"
        Me.QsodateDataGridViewTextBoxColumn.HeaderText = "qso_date"
        Me.QsodateDataGridViewTextBoxColumn.Name = "QsodateDataGridViewTextBoxColumn"
        Me.QsodateDataGridViewTextBoxColumn.Visible = False
        '
        'TimeutcDataGridViewTextBoxColumn
        '
        Me.TimeutcDataGridViewTextBoxColumn.DataPropertyName = "timeutc"
        Me.TimeutcDataGridViewTextBoxColumn.HeaderText = "timeutc"
        Me.TimeutcDataGridViewTextBoxColumn.Name = "TimeutcDataGridViewTextBoxColumn"
        Me.TimeutcDataGridViewTextBoxColumn.Visible = False
        '
        'BandsDataGridViewTextBoxColumn
        '
        Me.BandsDataGridViewTextBoxColumn.DataPropertyName = "bands"
        Me.BandsDataGridViewTextBoxColumn.HeaderText = "bands"
        Me.BandsDataGridViewTextBoxColumn.Name = "BandsDataGridViewTextBoxColumn"
        Me.BandsDataGridViewTextBoxColumn.Visible = False
        '
        'ModesDataGridViewTextBoxColumn
        '
        Me.ModesDataGridViewTextBoxColumn.DataPropertyName = "modes"
        Me.ModesDataGridViewTextBoxColumn.HeaderText = "modes"
        Me.ModesDataGridViewTextBoxColumn.Name = "ModesDataGridViewTextBoxColumn"
        Me.ModesDataGridViewTextBoxColumn.Visible = False
        '
        'RstsentDataGridViewTextBoxColumn
        '
        Me.RstsentDataGridViewTextBoxColumn.DataPropertyName = "rst_sent"
        Me.RstsentDataGridViewTextBoxColumn.HeaderText = "rst_sent"
        Me.RstsentDataGridViewTextBoxColumn.Name = "RstsentDataGridViewTextBoxColumn"
        Me.RstsentDataGridViewTextBoxColumn.Visible = False
        '
        'PSETNXDataGridViewTextBoxColumn
        '
        Me.PSETNXDataGridViewTextBoxColumn.DataPropertyName = "PSETNX"
        Me.PSETNXDataGridViewTextBoxColumn.HeaderText = "PSETNX"
        Me.PSETNXDataGridViewTextBoxColumn.Name = "PSETNXDataGridViewTextBoxColumn"
        Me.PSETNXDataGridViewTextBoxColumn.Visible = False
        '
        'BKprintBindingSource
        '
        Me.BKprintBindingSource.DataMember = "BKprint"
        Me.BKprintBindingSource.DataSource = Me.QsoDataSet1
        '
        'BindingSource1
        '
        Me.BindingSource1.DataSource = Me.QsoDataSet1
        Me.BindingSource1.Position = 0
        '
        'QsoDataSet1
        '
        Me.QsoDataSet1.DataSetName = "qsoDataSet"
        Me.QsoDataSet1.SchemaSerializationMode = System.Data.SchemaSerializationMode.IncludeSchema
        '
        'BtbDisplay
        '
        Me.BtbDisplay.Location = New System.Drawing.Point(361, 210)
        Me.BtbDisplay.Name = "BtbDisplay"
        Me.BtbDisplay.Size = New System.Drawing.Size(109, 23)
        Me.BtbDisplay.TabIndex = 2
        Me.BtbDisplay.Text = "Add to print list"
        Me.BtbDisplay.UseVisualStyleBackColor = True
        '
        'calls
        '
        Me.calls.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.calls.Location = New System.Drawing.Point(80, 12)
        Me.calls.Name = "calls"
        Me.calls.Size = New System.Drawing.Size(211, 20)
        Me.calls.TabIndex = 3
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(127, 39)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(13, 13)
        Me.Label1.TabIndex = 4
        Me.Label1.Text = "0"
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(21, 15)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(43, 13)
        Me.Label2.TabIndex = 5
        Me.Label2.Text = "Callsign"
        '
        'swl
        '
        Me.swl.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.swl.Location = New System.Drawing.Point(619, 12)
        Me.swl.Name = "swl"
        Me.swl.Size = New System.Drawing.Size(211, 20)
        Me.swl.TabIndex = 6
        Me.swl.Visible = False
        '
        'qslrcv
        '
        Me.qslrcv.Location = New System.Drawing.Point(255, 210)
        Me.qslrcv.Name = "qslrcv"
        Me.qslrcv.Size = New System.Drawing.Size(100, 23)
        Me.qslrcv.TabIndex = 8
        Me.qslrcv.Text = "QSL received"
        Me.qslrcv.UseVisualStyleBackColor = True
        '
        'goprint
        '
        Me.goprint.Location = New System.Drawing.Point(372, 320)
        Me.goprint.Name = "goprint"
        Me.goprint.Size = New System.Drawing.Size(164, 36)
        Me.goprint.TabIndex = 9
        Me.goprint.Text = "Print"
        Me.goprint.UseVisualStyleBackColor = True
        '
        'qslsend
        '
        Me.qslsend.Location = New System.Drawing.Point(174, 210)
        Me.qslsend.Name = "qslsend"
        Me.qslsend.Size = New System.Drawing.Size(75, 23)
        Me.qslsend.TabIndex = 10
        Me.qslsend.Text = "QSL Send"
        Me.qslsend.UseVisualStyleBackColor = True
        '
        'esitqso
        '
        Me.esitqso.Location = New System.Drawing.Point(93, 210)
        Me.esitqso.Name = "esitqso"
        Me.esitqso.Size = New System.Drawing.Size(75, 23)
        Me.esitqso.TabIndex = 11
        Me.esitqso.Text = "Edit QSO"
        Me.esitqso.UseVisualStyleBackColor = True
        '
        'addqso
        '
        Me.addqso.Location = New System.Drawing.Point(12, 210)
        Me.addqso.Name = "addqso"
        Me.addqso.Size = New System.Drawing.Size(75, 23)
        Me.addqso.TabIndex = 12
        Me.addqso.Text = "Add QSO"
        Me.addqso.UseVisualStyleBackColor = True
        '
        'exitx
        '
        Me.exitx.Location = New System.Drawing.Point(12, 320)
        Me.exitx.Name = "exitx"
        Me.exitx.Size = New System.Drawing.Size(164, 36)
        Me.exitx.TabIndex = 13
        Me.exitx.Text = "Exit"
        Me.exitx.UseVisualStyleBackColor = True
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Location = New System.Drawing.Point(542, 340)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(54, 13)
        Me.Label4.TabIndex = 14
        Me.Label4.Text = "QSO Print"
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Location = New System.Drawing.Point(77, 39)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(39, 13)
        Me.Label5.TabIndex = 15
        Me.Label5.Text = "QSO N"
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Location = New System.Drawing.Point(602, 340)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(13, 13)
        Me.Label6.TabIndex = 16
        Me.Label6.Text = "0"
        '
        'GroupBox2
        '
        Me.GroupBox2.Controls.Add(Me.Button4)
        Me.GroupBox2.Controls.Add(Me.NUD_BorderSize)
        Me.GroupBox2.Controls.Add(Me.Label10)
        Me.GroupBox2.Controls.Add(Me.NUD_BorderRadius)
        Me.GroupBox2.Controls.Add(Me.Label16)
        Me.GroupBox2.Font = New System.Drawing.Font("Tahoma", 9.0!)
        Me.GroupBox2.Location = New System.Drawing.Point(12, 267)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(17, 20)
        Me.GroupBox2.TabIndex = 125
        Me.GroupBox2.TabStop = False
        Me.GroupBox2.Text = "Border :"
        Me.GroupBox2.Visible = False
        '
        'Button4
        '
        Me.Button4.Location = New System.Drawing.Point(25, 130)
        Me.Button4.Name = "Button4"
        Me.Button4.Size = New System.Drawing.Size(75, 23)
        Me.Button4.TabIndex = 138
        Me.Button4.Text = "Save"
        Me.Button4.UseVisualStyleBackColor = True
        '
        'NUD_BorderSize
        '
        Me.NUD_BorderSize.Location = New System.Drawing.Point(62, 16)
        Me.NUD_BorderSize.Maximum = New Decimal(New Integer() {15, 0, 0, 0})
        Me.NUD_BorderSize.Minimum = New Decimal(New Integer() {1, 0, 0, 0})
        Me.NUD_BorderSize.Name = "NUD_BorderSize"
        Me.NUD_BorderSize.Size = New System.Drawing.Size(50, 22)
        Me.NUD_BorderSize.TabIndex = 127
        Me.NUD_BorderSize.Value = New Decimal(New Integer() {1, 0, 0, 0})
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.Location = New System.Drawing.Point(20, 16)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(36, 14)
        Me.Label10.TabIndex = 126
        Me.Label10.Text = "Size :"
        '
        'NUD_BorderRadius
        '
        Me.NUD_BorderRadius.Location = New System.Drawing.Point(62, 41)
        Me.NUD_BorderRadius.Minimum = New Decimal(New Integer() {1, 0, 0, 0})
        Me.NUD_BorderRadius.Name = "NUD_BorderRadius"
        Me.NUD_BorderRadius.Size = New System.Drawing.Size(50, 22)
        Me.NUD_BorderRadius.TabIndex = 125
        Me.NUD_BorderRadius.Value = New Decimal(New Integer() {1, 0, 0, 0})
        '
        'Label16
        '
        Me.Label16.AutoSize = True
        Me.Label16.Location = New System.Drawing.Point(6, 41)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(49, 14)
        Me.Label16.TabIndex = 124
        Me.Label16.Text = "Radius :"
        '
        'leftx
        '
        Me.leftx.DecimalPlaces = 1
        Me.leftx.Font = New System.Drawing.Font("Tahoma", 9.0!)
        Me.leftx.Increment = New Decimal(New Integer() {5, 0, 0, 0})
        Me.leftx.Location = New System.Drawing.Point(63, 98)
        Me.leftx.Maximum = New Decimal(New Integer() {1000, 0, 0, 0})
        Me.leftx.Name = "leftx"
        Me.leftx.Size = New System.Drawing.Size(82, 22)
        Me.leftx.TabIndex = 144
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label9.Location = New System.Drawing.Point(929, 432)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(42, 14)
        Me.Label9.TabIndex = 111
        Me.Label9.Text = "Color :"
        Me.Label9.Visible = False
        '
        'GroupBox5
        '
        Me.GroupBox5.Controls.Add(Me.Button3)
        Me.GroupBox5.Controls.Add(Me.Label7)
        Me.GroupBox5.Controls.Add(Me.NUD_NumberOfStickersColumns)
        Me.GroupBox5.Controls.Add(Me.Label8)
        Me.GroupBox5.Controls.Add(Me.lbl_TitleBackColor)
        Me.GroupBox5.Controls.Add(Me.NUD_NumberOfRowsPerSticker)
        Me.GroupBox5.Controls.Add(Me.NUD_TheSpaceBetweenStickers)
        Me.GroupBox5.Controls.Add(Me.Label11)
        Me.GroupBox5.Controls.Add(Me.Label12)
        Me.GroupBox5.Location = New System.Drawing.Point(887, 510)
        Me.GroupBox5.Name = "GroupBox5"
        Me.GroupBox5.Size = New System.Drawing.Size(485, 157)
        Me.GroupBox5.TabIndex = 126
        Me.GroupBox5.TabStop = False
        Me.GroupBox5.Text = "Page Setting :"
        '
        'Button3
        '
        Me.Button3.Location = New System.Drawing.Point(61, 130)
        Me.Button3.Name = "Button3"
        Me.Button3.Size = New System.Drawing.Size(75, 23)
        Me.Button3.TabIndex = 137
        Me.Button3.Text = "Save"
        Me.Button3.UseVisualStyleBackColor = True
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label7.Location = New System.Drawing.Point(17, 31)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(64, 14)
        Me.Label7.TabIndex = 118
        Me.Label7.Text = "Per Page :"
        '
        'NUD_NumberOfStickersColumns
        '
        Me.NUD_NumberOfStickersColumns.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.NUD_NumberOfStickersColumns.Location = New System.Drawing.Point(113, 29)
        Me.NUD_NumberOfStickersColumns.Maximum = New Decimal(New Integer() {10, 0, 0, 0})
        Me.NUD_NumberOfStickersColumns.Minimum = New Decimal(New Integer() {1, 0, 0, 0})
        Me.NUD_NumberOfStickersColumns.Name = "NUD_NumberOfStickersColumns"
        Me.NUD_NumberOfStickersColumns.Size = New System.Drawing.Size(55, 22)
        Me.NUD_NumberOfStickersColumns.TabIndex = 117
        Me.NUD_NumberOfStickersColumns.Value = New Decimal(New Integer() {1, 0, 0, 0})
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label8.Location = New System.Drawing.Point(16, 59)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(92, 14)
        Me.Label8.TabIndex = 116
        Me.Label8.Text = "Number QSOs :"
        '
        'lbl_TitleBackColor
        '
        Me.lbl_TitleBackColor.BackColor = My.MySettings.Default.lbl_TitleBackColor
        Me.lbl_TitleBackColor.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lbl_TitleBackColor.Cursor = System.Windows.Forms.Cursors.Hand
        Me.lbl_TitleBackColor.DataBindings.Add(New System.Windows.Forms.Binding("BackColor", My.MySettings.Default, "lbl_TitleBackColor", True, System.Windows.Forms.DataSourceUpdateMode.OnPropertyChanged))
        Me.lbl_TitleBackColor.Location = New System.Drawing.Point(224, 81)
        Me.lbl_TitleBackColor.Margin = New System.Windows.Forms.Padding(3)
        Me.lbl_TitleBackColor.Name = "lbl_TitleBackColor"
        Me.lbl_TitleBackColor.Size = New System.Drawing.Size(97, 20)
        Me.lbl_TitleBackColor.TabIndex = 121
        '
        'NUD_NumberOfRowsPerSticker
        '
        Me.NUD_NumberOfRowsPerSticker.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.NUD_NumberOfRowsPerSticker.Location = New System.Drawing.Point(113, 57)
        Me.NUD_NumberOfRowsPerSticker.Minimum = New Decimal(New Integer() {1, 0, 0, 0})
        Me.NUD_NumberOfRowsPerSticker.Name = "NUD_NumberOfRowsPerSticker"
        Me.NUD_NumberOfRowsPerSticker.Size = New System.Drawing.Size(55, 22)
        Me.NUD_NumberOfRowsPerSticker.TabIndex = 115
        Me.NUD_NumberOfRowsPerSticker.Value = New Decimal(New Integer() {1, 0, 0, 0})
        '
        'NUD_TheSpaceBetweenStickers
        '
        Me.NUD_TheSpaceBetweenStickers.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.NUD_TheSpaceBetweenStickers.Location = New System.Drawing.Point(113, 85)
        Me.NUD_TheSpaceBetweenStickers.Name = "NUD_TheSpaceBetweenStickers"
        Me.NUD_TheSpaceBetweenStickers.Size = New System.Drawing.Size(55, 22)
        Me.NUD_TheSpaceBetweenStickers.TabIndex = 110
        Me.NUD_TheSpaceBetweenStickers.Value = New Decimal(New Integer() {1, 0, 0, 0})
        '
        'Label11
        '
        Me.Label11.AutoSize = True
        Me.Label11.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label11.Location = New System.Drawing.Point(174, 87)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(31, 14)
        Me.Label11.TabIndex = 111
        Me.Label11.Text = "Pixel"
        '
        'Label12
        '
        Me.Label12.AutoSize = True
        Me.Label12.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label12.Location = New System.Drawing.Point(13, 87)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(48, 14)
        Me.Label12.TabIndex = 111
        Me.Label12.Text = "Space :"
        '
        'GroupBox3
        '
        Me.GroupBox3.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.GroupBox3.Controls.Add(Me.Label15)
        Me.GroupBox3.Controls.Add(Me.Label13)
        Me.GroupBox3.Controls.Add(Me.Label14)
        Me.GroupBox3.Font = New System.Drawing.Font("Tahoma", 9.0!)
        Me.GroupBox3.Location = New System.Drawing.Point(1046, 265)
        Me.GroupBox3.Name = "GroupBox3"
        Me.GroupBox3.Size = New System.Drawing.Size(0, 99)
        Me.GroupBox3.TabIndex = 127
        Me.GroupBox3.TabStop = False
        Me.GroupBox3.Text = "Title : "
        Me.GroupBox3.Visible = False
        '
        'Label15
        '
        Me.Label15.AutoSize = True
        Me.Label15.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label15.Location = New System.Drawing.Point(54, 75)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(40, 14)
        Me.Label15.TabIndex = 111
        Me.Label15.Text = "Font :"
        Me.Label15.Visible = False
        '
        'Label13
        '
        Me.Label13.AutoSize = True
        Me.Label13.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label13.Location = New System.Drawing.Point(22, 22)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(72, 14)
        Me.Label13.TabIndex = 111
        Me.Label13.Text = "Text Color :"
        Me.Label13.Visible = False
        '
        'Label14
        '
        Me.Label14.AutoSize = True
        Me.Label14.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label14.Location = New System.Drawing.Point(23, 48)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(71, 14)
        Me.Label14.TabIndex = 111
        Me.Label14.Text = "Back Color :"
        Me.Label14.Visible = False
        '
        'Btn_TitleFont
        '
        Me.Btn_TitleFont.Location = New System.Drawing.Point(1020, 415)
        Me.Btn_TitleFont.Name = "Btn_TitleFont"
        Me.Btn_TitleFont.Size = New System.Drawing.Size(30, 23)
        Me.Btn_TitleFont.TabIndex = 123
        Me.Btn_TitleFont.Text = "..."
        Me.Btn_TitleFont.UseVisualStyleBackColor = True
        Me.Btn_TitleFont.Visible = False
        '
        'GroupBox4
        '
        Me.GroupBox4.Controls.Add(Me.Label24)
        Me.GroupBox4.Controls.Add(Me.Label3)
        Me.GroupBox4.Controls.Add(Me.RightX)
        Me.GroupBox4.Controls.Add(Me.leftx)
        Me.GroupBox4.Controls.Add(Me.topx)
        Me.GroupBox4.Controls.Add(Me.qso_date)
        Me.GroupBox4.Controls.Add(Me.BottomX)
        Me.GroupBox4.Controls.Add(Me.Label22)
        Me.GroupBox4.Controls.Add(Me.Button5)
        Me.GroupBox4.Controls.Add(Me.NUD_StickerWidth)
        Me.GroupBox4.Controls.Add(Me.Label23)
        Me.GroupBox4.Controls.Add(Me.NUD_StickerHeight)
        Me.GroupBox4.Controls.Add(Me.Label19)
        Me.GroupBox4.Location = New System.Drawing.Point(932, 54)
        Me.GroupBox4.Name = "GroupBox4"
        Me.GroupBox4.Size = New System.Drawing.Size(356, 158)
        Me.GroupBox4.TabIndex = 128
        Me.GroupBox4.TabStop = False
        Me.GroupBox4.Text = "Sticker :"
        '
        'Label24
        '
        Me.Label24.AutoSize = True
        Me.Label24.Location = New System.Drawing.Point(158, 98)
        Me.Label24.Name = "Label24"
        Me.Label24.Size = New System.Drawing.Size(39, 13)
        Me.Label24.TabIndex = 148
        Me.Label24.Text = "Right :"
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(158, 67)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(48, 13)
        Me.Label3.TabIndex = 147
        Me.Label3.Text = "Bottom :"
        '
        'RightX
        '
        Me.RightX.DecimalPlaces = 1
        Me.RightX.Font = New System.Drawing.Font("Tahoma", 9.0!)
        Me.RightX.Increment = New Decimal(New Integer() {5, 0, 0, 0})
        Me.RightX.Location = New System.Drawing.Point(210, 98)
        Me.RightX.Maximum = New Decimal(New Integer() {1000, 0, 0, 0})
        Me.RightX.Name = "RightX"
        Me.RightX.Size = New System.Drawing.Size(54, 22)
        Me.RightX.TabIndex = 146
        '
        'topx
        '
        Me.topx.DecimalPlaces = 1
        Me.topx.Font = New System.Drawing.Font("Tahoma", 9.0!)
        Me.topx.Increment = New Decimal(New Integer() {5, 0, 0, 0})
        Me.topx.Location = New System.Drawing.Point(63, 66)
        Me.topx.Maximum = New Decimal(New Integer() {1000, 0, 0, 0})
        Me.topx.Name = "topx"
        Me.topx.Size = New System.Drawing.Size(82, 22)
        Me.topx.TabIndex = 110
        '
        'qso_date
        '
        Me.qso_date.Location = New System.Drawing.Point(162, 15)
        Me.qso_date.Margin = New System.Windows.Forms.Padding(2)
        Me.qso_date.Name = "qso_date"
        Me.qso_date.Size = New System.Drawing.Size(76, 20)
        Me.qso_date.TabIndex = 138
        Me.qso_date.Visible = False
        '
        'BottomX
        '
        Me.BottomX.DecimalPlaces = 1
        Me.BottomX.Font = New System.Drawing.Font("Tahoma", 9.0!)
        Me.BottomX.Increment = New Decimal(New Integer() {5, 0, 0, 0})
        Me.BottomX.Location = New System.Drawing.Point(210, 66)
        Me.BottomX.Maximum = New Decimal(New Integer() {1000, 0, 0, 0})
        Me.BottomX.Name = "BottomX"
        Me.BottomX.Size = New System.Drawing.Size(54, 22)
        Me.BottomX.TabIndex = 145
        '
        'Label22
        '
        Me.Label22.AutoSize = True
        Me.Label22.Location = New System.Drawing.Point(5, 65)
        Me.Label22.Name = "Label22"
        Me.Label22.Size = New System.Drawing.Size(32, 13)
        Me.Label22.TabIndex = 141
        Me.Label22.Text = "Top :"
        '
        'Button5
        '
        Me.Button5.Location = New System.Drawing.Point(53, 130)
        Me.Button5.Name = "Button5"
        Me.Button5.Size = New System.Drawing.Size(75, 23)
        Me.Button5.TabIndex = 139
        Me.Button5.Text = "Save"
        Me.Button5.UseVisualStyleBackColor = True
        '
        'NUD_StickerWidth
        '
        Me.NUD_StickerWidth.DecimalPlaces = 1
        Me.NUD_StickerWidth.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.NUD_StickerWidth.Increment = New Decimal(New Integer() {5, 0, 0, 0})
        Me.NUD_StickerWidth.Location = New System.Drawing.Point(63, 16)
        Me.NUD_StickerWidth.Maximum = New Decimal(New Integer() {1000, 0, 0, 0})
        Me.NUD_StickerWidth.Minimum = New Decimal(New Integer() {10, 0, 0, 0})
        Me.NUD_StickerWidth.Name = "NUD_StickerWidth"
        Me.NUD_StickerWidth.Size = New System.Drawing.Size(82, 22)
        Me.NUD_StickerWidth.TabIndex = 110
        Me.NUD_StickerWidth.Value = New Decimal(New Integer() {10, 0, 0, 0})
        '
        'Label23
        '
        Me.Label23.AutoSize = True
        Me.Label23.Location = New System.Drawing.Point(5, 98)
        Me.Label23.Name = "Label23"
        Me.Label23.Size = New System.Drawing.Size(33, 13)
        Me.Label23.TabIndex = 139
        Me.Label23.Text = "Left :"
        '
        'NUD_StickerHeight
        '
        Me.NUD_StickerHeight.DecimalPlaces = 1
        Me.NUD_StickerHeight.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.NUD_StickerHeight.Increment = New Decimal(New Integer() {5, 0, 0, 0})
        Me.NUD_StickerHeight.Location = New System.Drawing.Point(63, 41)
        Me.NUD_StickerHeight.Maximum = New Decimal(New Integer() {1000, 0, 0, 0})
        Me.NUD_StickerHeight.Minimum = New Decimal(New Integer() {10, 0, 0, 0})
        Me.NUD_StickerHeight.Name = "NUD_StickerHeight"
        Me.NUD_StickerHeight.Size = New System.Drawing.Size(82, 22)
        Me.NUD_StickerHeight.TabIndex = 110
        Me.NUD_StickerHeight.Value = New Decimal(New Integer() {10, 0, 0, 0})
        '
        'Label19
        '
        Me.Label19.AutoSize = True
        Me.Label19.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label19.Location = New System.Drawing.Point(5, 41)
        Me.Label19.Name = "Label19"
        Me.Label19.Size = New System.Drawing.Size(51, 14)
        Me.Label19.TabIndex = 111
        Me.Label19.Text = "Hieght :"
        '
        'Label18
        '
        Me.Label18.AutoSize = True
        Me.Label18.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label18.Location = New System.Drawing.Point(1108, 484)
        Me.Label18.Name = "Label18"
        Me.Label18.Size = New System.Drawing.Size(48, 14)
        Me.Label18.TabIndex = 111
        Me.Label18.Text = "Width :"
        '
        'Btn_StickerFont
        '
        Me.Btn_StickerFont.Location = New System.Drawing.Point(860, 563)
        Me.Btn_StickerFont.Name = "Btn_StickerFont"
        Me.Btn_StickerFont.Size = New System.Drawing.Size(30, 23)
        Me.Btn_StickerFont.TabIndex = 123
        Me.Btn_StickerFont.Text = "..."
        Me.Btn_StickerFont.UseVisualStyleBackColor = True
        Me.Btn_StickerFont.Visible = False
        '
        'Label17
        '
        Me.Label17.AutoSize = True
        Me.Label17.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label17.Location = New System.Drawing.Point(795, 419)
        Me.Label17.Name = "Label17"
        Me.Label17.Size = New System.Drawing.Size(40, 14)
        Me.Label17.TabIndex = 111
        Me.Label17.Text = "Font :"
        Me.Label17.Visible = False
        '
        'Label20
        '
        Me.Label20.AutoSize = True
        Me.Label20.Cursor = System.Windows.Forms.Cursors.UpArrow
        Me.Label20.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label20.Location = New System.Drawing.Point(763, 225)
        Me.Label20.Name = "Label20"
        Me.Label20.Size = New System.Drawing.Size(72, 14)
        Me.Label20.TabIndex = 111
        Me.Label20.Text = "Text Color :"
        Me.Label20.Visible = False
        '
        'Label21
        '
        Me.Label21.AutoSize = True
        Me.Label21.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label21.Location = New System.Drawing.Point(969, 265)
        Me.Label21.Name = "Label21"
        Me.Label21.Size = New System.Drawing.Size(71, 14)
        Me.Label21.TabIndex = 111
        Me.Label21.Text = "Back Color :"
        Me.Label21.Visible = False
        '
        'PrintDocument1
        '
        '
        'PrintDialog1
        '
        Me.PrintDialog1.AllowSelection = True
        Me.PrintDialog1.AllowSomePages = True
        Me.PrintDialog1.Document = Me.PrintDocument1
        Me.PrintDialog1.UseEXDialog = True
        '
        'PrintPreviewDialog1
        '
        Me.PrintPreviewDialog1.AutoScrollMargin = New System.Drawing.Size(0, 0)
        Me.PrintPreviewDialog1.AutoScrollMinSize = New System.Drawing.Size(0, 0)
        Me.PrintPreviewDialog1.ClientSize = New System.Drawing.Size(400, 300)
        Me.PrintPreviewDialog1.Document = Me.PrintDocument1
        Me.PrintPreviewDialog1.Enabled = True
        Me.PrintPreviewDialog1.Icon = CType(resources.GetObject("PrintPreviewDialog1.Icon"), System.Drawing.Icon)
        Me.PrintPreviewDialog1.Name = "PrintPreviewDialog1"
        Me.PrintPreviewDialog1.UseAntiAlias = True
        Me.PrintPreviewDialog1.Visible = False
        '
        'PageSetupDialog1
        '
        Me.PageSetupDialog1.Document = Me.PrintDocument1
        Me.PageSetupDialog1.EnableMetric = True
        Me.PageSetupDialog1.MinMargins = New System.Drawing.Printing.Margins(1, 1, 1, 771)
        '
        'TitleFontDialog
        '
        Me.TitleFontDialog.Color = System.Drawing.Color.Blue
        '
        'DataGridView2
        '
        Me.DataGridView2.AllowUserToAddRows = False
        Me.DataGridView2.AllowUserToDeleteRows = False
        Me.DataGridView2.AllowUserToOrderColumns = True
        Me.DataGridView2.AllowUserToResizeColumns = False
        Me.DataGridView2.AllowUserToResizeRows = False
        Me.DataGridView2.BackgroundColor = System.Drawing.SystemColors.Control
        Me.DataGridView2.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.DataGridView2.Location = New System.Drawing.Point(12, 54)
        Me.DataGridView2.Margin = New System.Windows.Forms.Padding(2)
        Me.DataGridView2.Name = "DataGridView2"
        Me.DataGridView2.RowHeadersVisible = False
        Me.DataGridView2.RowTemplate.Height = 24
        Me.DataGridView2.Size = New System.Drawing.Size(612, 150)
        Me.DataGridView2.TabIndex = 136
        '
        'Removep
        '
        Me.Removep.Location = New System.Drawing.Point(476, 210)
        Me.Removep.Name = "Removep"
        Me.Removep.Size = New System.Drawing.Size(109, 23)
        Me.Removep.TabIndex = 137
        Me.Removep.Text = "Remove from print list"
        Me.Removep.UseVisualStyleBackColor = True
        '
        'Check10mssb
        '
        Me.Check10mssb.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Check10mssb.AutoSize = True
        Me.Check10mssb.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Check10mssb.Location = New System.Drawing.Point(555, 12)
        Me.Check10mssb.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.Check10mssb.Name = "Check10mssb"
        Me.Check10mssb.Size = New System.Drawing.Size(55, 19)
        Me.Check10mssb.TabIndex = 139
        Me.Check10mssb.Text = "SWL"
        Me.Check10mssb.UseVisualStyleBackColor = True
        Me.Check10mssb.Visible = False
        '
        'CheckBox1
        '
        Me.CheckBox1.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.CheckBox1.AutoSize = True
        Me.CheckBox1.Checked = True
        Me.CheckBox1.CheckState = System.Windows.Forms.CheckState.Checked
        Me.CheckBox1.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CheckBox1.Location = New System.Drawing.Point(394, 12)
        Me.CheckBox1.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.CheckBox1.Name = "CheckBox1"
        Me.CheckBox1.Size = New System.Drawing.Size(84, 19)
        Me.CheckBox1.TabIndex = 140
        Me.CheckBox1.Text = "TNX QSL"
        Me.CheckBox1.UseVisualStyleBackColor = True
        '
        'CheckBox2
        '
        Me.CheckBox2.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.CheckBox2.AutoSize = True
        Me.CheckBox2.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CheckBox2.Location = New System.Drawing.Point(296, 12)
        Me.CheckBox2.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.CheckBox2.Name = "CheckBox2"
        Me.CheckBox2.Size = New System.Drawing.Size(84, 19)
        Me.CheckBox2.TabIndex = 141
        Me.CheckBox2.Text = "PSE QSL"
        Me.CheckBox2.UseVisualStyleBackColor = True
        '
        'Button1
        '
        Me.Button1.Location = New System.Drawing.Point(12, 254)
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New System.Drawing.Size(238, 48)
        Me.Button1.TabIndex = 142
        Me.Button1.Text = "QSL received And Add to print list"
        Me.Button1.UseVisualStyleBackColor = True
        '
        'TBox_TitleFont
        '
        Me.TBox_TitleFont.DataBindings.Add(New System.Windows.Forms.Binding("Text", My.MySettings.Default, "TBox_TitleFont", True, System.Windows.Forms.DataSourceUpdateMode.OnPropertyChanged))
        Me.TBox_TitleFont.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TBox_TitleFont.Location = New System.Drawing.Point(877, 387)
        Me.TBox_TitleFont.Name = "TBox_TitleFont"
        Me.TBox_TitleFont.ReadOnly = True
        Me.TBox_TitleFont.Size = New System.Drawing.Size(75, 22)
        Me.TBox_TitleFont.TabIndex = 122
        Me.TBox_TitleFont.Text = My.MySettings.Default.TBox_TitleFont
        Me.TBox_TitleFont.Visible = False
        '
        'lbl_TitleTextColor
        '
        Me.lbl_TitleTextColor.BackColor = My.MySettings.Default.lbl_TitleTextColor
        Me.lbl_TitleTextColor.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lbl_TitleTextColor.Cursor = System.Windows.Forms.Cursors.Hand
        Me.lbl_TitleTextColor.DataBindings.Add(New System.Windows.Forms.Binding("BackColor", My.MySettings.Default, "lbl_TitleTextColor", True, System.Windows.Forms.DataSourceUpdateMode.OnPropertyChanged))
        Me.lbl_TitleTextColor.Location = New System.Drawing.Point(1046, 370)
        Me.lbl_TitleTextColor.Margin = New System.Windows.Forms.Padding(3)
        Me.lbl_TitleTextColor.Name = "lbl_TitleTextColor"
        Me.lbl_TitleTextColor.Size = New System.Drawing.Size(97, 20)
        Me.lbl_TitleTextColor.TabIndex = 121
        Me.lbl_TitleTextColor.Visible = False
        '
        'lbl_StickerBackColor
        '
        Me.lbl_StickerBackColor.BackColor = My.MySettings.Default.lbl_StickerBackColor
        Me.lbl_StickerBackColor.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lbl_StickerBackColor.Cursor = System.Windows.Forms.Cursors.Hand
        Me.lbl_StickerBackColor.DataBindings.Add(New System.Windows.Forms.Binding("BackColor", My.MySettings.Default, "lbl_StickerBackColor", True, System.Windows.Forms.DataSourceUpdateMode.OnPropertyChanged))
        Me.lbl_StickerBackColor.Location = New System.Drawing.Point(896, 466)
        Me.lbl_StickerBackColor.Margin = New System.Windows.Forms.Padding(3)
        Me.lbl_StickerBackColor.Name = "lbl_StickerBackColor"
        Me.lbl_StickerBackColor.Size = New System.Drawing.Size(97, 20)
        Me.lbl_StickerBackColor.TabIndex = 121
        '
        'lbl_BorderColor
        '
        Me.lbl_BorderColor.BackColor = My.MySettings.Default.lbl_BorderColor
        Me.lbl_BorderColor.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lbl_BorderColor.Cursor = System.Windows.Forms.Cursors.Hand
        Me.lbl_BorderColor.DataBindings.Add(New System.Windows.Forms.Binding("BackColor", My.MySettings.Default, "lbl_BorderColor", True, System.Windows.Forms.DataSourceUpdateMode.OnPropertyChanged))
        Me.lbl_BorderColor.Location = New System.Drawing.Point(1046, 444)
        Me.lbl_BorderColor.Margin = New System.Windows.Forms.Padding(3)
        Me.lbl_BorderColor.Name = "lbl_BorderColor"
        Me.lbl_BorderColor.Size = New System.Drawing.Size(70, 20)
        Me.lbl_BorderColor.TabIndex = 121
        Me.lbl_BorderColor.Visible = False
        '
        'TBox_StickerFont
        '
        Me.TBox_StickerFont.DataBindings.Add(New System.Windows.Forms.Binding("Text", My.MySettings.Default, "TBox_StickerFont", True, System.Windows.Forms.DataSourceUpdateMode.OnPropertyChanged))
        Me.TBox_StickerFont.Font = New System.Drawing.Font("Tahoma", 8.0!)
        Me.TBox_StickerFont.Location = New System.Drawing.Point(796, 224)
        Me.TBox_StickerFont.Name = "TBox_StickerFont"
        Me.TBox_StickerFont.ReadOnly = True
        Me.TBox_StickerFont.Size = New System.Drawing.Size(24, 20)
        Me.TBox_StickerFont.TabIndex = 122
        Me.TBox_StickerFont.Text = My.MySettings.Default.TBox_StickerFont
        Me.TBox_StickerFont.Visible = False
        '
        'lbl_StickerTextColor
        '
        Me.lbl_StickerTextColor.BackColor = My.MySettings.Default.lbl_StickerTextColor
        Me.lbl_StickerTextColor.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lbl_StickerTextColor.Cursor = System.Windows.Forms.Cursors.Hand
        Me.lbl_StickerTextColor.DataBindings.Add(New System.Windows.Forms.Binding("BackColor", My.MySettings.Default, "lbl_StickerTextColor", True, System.Windows.Forms.DataSourceUpdateMode.OnPropertyChanged))
        Me.lbl_StickerTextColor.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lbl_StickerTextColor.Location = New System.Drawing.Point(1073, 226)
        Me.lbl_StickerTextColor.Margin = New System.Windows.Forms.Padding(3)
        Me.lbl_StickerTextColor.Name = "lbl_StickerTextColor"
        Me.lbl_StickerTextColor.Size = New System.Drawing.Size(97, 20)
        Me.lbl_StickerTextColor.TabIndex = 121
        Me.lbl_StickerTextColor.Visible = False
        '
        'BKprintfrest
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(833, 385)
        Me.Controls.Add(Me.TBox_TitleFont)
        Me.Controls.Add(Me.Btn_TitleFont)
        Me.Controls.Add(Me.Button1)
        Me.Controls.Add(Me.CheckBox2)
        Me.Controls.Add(Me.lbl_TitleTextColor)
        Me.Controls.Add(Me.CheckBox1)
        Me.Controls.Add(Me.Check10mssb)
        Me.Controls.Add(Me.Removep)
        Me.Controls.Add(Me.Btn_StickerFont)
        Me.Controls.Add(Me.lbl_StickerBackColor)
        Me.Controls.Add(Me.DataGridView2)
        Me.Controls.Add(Me.Label18)
        Me.Controls.Add(Me.Label17)
        Me.Controls.Add(Me.lbl_BorderColor)
        Me.Controls.Add(Me.TBox_StickerFont)
        Me.Controls.Add(Me.Label9)
        Me.Controls.Add(Me.DataGridView1)
        Me.Controls.Add(Me.lbl_StickerTextColor)
        Me.Controls.Add(Me.GroupBox3)
        Me.Controls.Add(Me.Label21)
        Me.Controls.Add(Me.Label20)
        Me.Controls.Add(Me.GroupBox4)
        Me.Controls.Add(Me.GroupBox2)
        Me.Controls.Add(Me.GroupBox5)
        Me.Controls.Add(Me.Label6)
        Me.Controls.Add(Me.Label5)
        Me.Controls.Add(Me.Label4)
        Me.Controls.Add(Me.exitx)
        Me.Controls.Add(Me.addqso)
        Me.Controls.Add(Me.esitqso)
        Me.Controls.Add(Me.qslsend)
        Me.Controls.Add(Me.goprint)
        Me.Controls.Add(Me.qslrcv)
        Me.Controls.Add(Me.swl)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.calls)
        Me.Controls.Add(Me.BtbDisplay)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximumSize = New System.Drawing.Size(849, 424)
        Me.MinimumSize = New System.Drawing.Size(849, 424)
        Me.Name = "BKprintfrest"
        Me.Text = "BK printing label"
        CType(Me.DataGridView1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BKprintBindingSource, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BindingSource1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.QsoDataSet1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox2.ResumeLayout(False)
        Me.GroupBox2.PerformLayout()
        CType(Me.NUD_BorderSize, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.NUD_BorderRadius, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.leftx, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox5.ResumeLayout(False)
        Me.GroupBox5.PerformLayout()
        CType(Me.NUD_NumberOfStickersColumns, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.NUD_NumberOfRowsPerSticker, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.NUD_TheSpaceBetweenStickers, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox3.ResumeLayout(False)
        Me.GroupBox3.PerformLayout()
        Me.GroupBox4.ResumeLayout(False)
        Me.GroupBox4.PerformLayout()
        CType(Me.RightX, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.topx, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BottomX, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.NUD_StickerWidth, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.NUD_StickerHeight, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DataGridView2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents DataGridView1 As System.Windows.Forms.DataGridView
    Friend WithEvents BtbDisplay As System.Windows.Forms.Button
    Friend WithEvents calls As System.Windows.Forms.TextBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents swl As System.Windows.Forms.TextBox
    Friend WithEvents qslrcv As System.Windows.Forms.Button
    Friend WithEvents goprint As System.Windows.Forms.Button
    Friend WithEvents qslsend As System.Windows.Forms.Button
    Friend WithEvents esitqso As System.Windows.Forms.Button
    Friend WithEvents addqso As System.Windows.Forms.Button
    Friend WithEvents exitx As System.Windows.Forms.Button
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox
    Friend WithEvents NUD_BorderSize As System.Windows.Forms.NumericUpDown
    Friend WithEvents lbl_BorderColor As System.Windows.Forms.Label
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents NUD_BorderRadius As System.Windows.Forms.NumericUpDown
    Friend WithEvents Label16 As System.Windows.Forms.Label
    Friend WithEvents GroupBox5 As System.Windows.Forms.GroupBox
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents NUD_NumberOfStickersColumns As System.Windows.Forms.NumericUpDown
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents NUD_NumberOfRowsPerSticker As System.Windows.Forms.NumericUpDown
    Friend WithEvents NUD_TheSpaceBetweenStickers As System.Windows.Forms.NumericUpDown
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents Label12 As System.Windows.Forms.Label
    Friend WithEvents GroupBox3 As System.Windows.Forms.GroupBox
    Friend WithEvents Btn_TitleFont As System.Windows.Forms.Button
    Friend WithEvents TBox_TitleFont As System.Windows.Forms.TextBox
    Friend WithEvents lbl_TitleBackColor As System.Windows.Forms.Label
    Friend WithEvents Label15 As System.Windows.Forms.Label
    Friend WithEvents Label13 As System.Windows.Forms.Label
    Friend WithEvents Label14 As System.Windows.Forms.Label
    Friend WithEvents lbl_TitleTextColor As System.Windows.Forms.Label
    Friend WithEvents GroupBox4 As System.Windows.Forms.GroupBox
    Friend WithEvents Btn_StickerFont As System.Windows.Forms.Button
    Friend WithEvents NUD_StickerWidth As System.Windows.Forms.NumericUpDown
    Friend WithEvents TBox_StickerFont As System.Windows.Forms.TextBox
    Friend WithEvents NUD_StickerHeight As System.Windows.Forms.NumericUpDown
    Friend WithEvents Label17 As System.Windows.Forms.Label
    Friend WithEvents lbl_StickerTextColor As System.Windows.Forms.Label
    Friend WithEvents Label18 As System.Windows.Forms.Label
    Friend WithEvents lbl_StickerBackColor As System.Windows.Forms.Label
    Friend WithEvents Label19 As System.Windows.Forms.Label
    Friend WithEvents Label20 As System.Windows.Forms.Label
    Friend WithEvents Label21 As System.Windows.Forms.Label
    Friend WithEvents StickerFontDialog As System.Windows.Forms.FontDialog
    Friend WithEvents PrintDocument1 As System.Drawing.Printing.PrintDocument
    Friend WithEvents PrintDialog1 As System.Windows.Forms.PrintDialog
    Friend WithEvents PrintPreviewDialog1 As System.Windows.Forms.PrintPreviewDialog
    Friend WithEvents ColorDialog1 As System.Windows.Forms.ColorDialog
    Friend WithEvents TitleFontDialog As System.Windows.Forms.FontDialog
    Friend WithEvents BindingSource1 As System.Windows.Forms.BindingSource
    Friend WithEvents QsoDataSet1 As QsoDataSet
    Friend WithEvents RstrcvdDataGridViewTextBoxColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridView2 As System.Windows.Forms.DataGridView
    Friend WithEvents Button4 As System.Windows.Forms.Button
    Friend WithEvents Button3 As System.Windows.Forms.Button
    Friend WithEvents Button5 As System.Windows.Forms.Button
    Public WithEvents PageSetupDialog1 As System.Windows.Forms.PageSetupDialog
    Friend WithEvents Label22 As System.Windows.Forms.Label
    Friend WithEvents Label23 As System.Windows.Forms.Label
    Friend WithEvents Removep As Button
    Friend WithEvents qso_date As TextBox
    Friend WithEvents Check10mssb As CheckBox
    Friend WithEvents CheckBox1 As CheckBox
    Friend WithEvents CheckBox2 As CheckBox
    Friend WithEvents leftx As NumericUpDown
    Friend WithEvents BottomX As NumericUpDown
    Friend WithEvents topx As NumericUpDown
    Friend WithEvents RightX As NumericUpDown
    Friend WithEvents Label24 As Label
    Friend WithEvents Label3 As Label
    Friend WithEvents BKprintBindingSource As BindingSource
    Friend WithEvents Button1 As Button
    Friend WithEvents IdDataGridViewTextBoxColumn As DataGridViewTextBoxColumn
    Friend WithEvents QsoidDataGridViewTextBoxColumn As DataGridViewTextBoxColumn
    Friend WithEvents SwlDataGridViewTextBoxColumn As DataGridViewTextBoxColumn
    Friend WithEvents OmcallDataGridViewTextBoxColumn As DataGridViewTextBoxColumn
    Friend WithEvents MycallDataGridViewTextBoxColumn As DataGridViewTextBoxColumn
    Friend WithEvents QsodateDataGridViewTextBoxColumn As DataGridViewTextBoxColumn
    Friend WithEvents TimeutcDataGridViewTextBoxColumn As DataGridViewTextBoxColumn
    Friend WithEvents BandsDataGridViewTextBoxColumn As DataGridViewTextBoxColumn
    Friend WithEvents ModesDataGridViewTextBoxColumn As DataGridViewTextBoxColumn
    Friend WithEvents RstsentDataGridViewTextBoxColumn As DataGridViewTextBoxColumn
    Friend WithEvents PSETNXDataGridViewTextBoxColumn As DataGridViewTextBoxColumn
End Class
