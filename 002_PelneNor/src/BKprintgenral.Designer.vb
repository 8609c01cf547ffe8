<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class BKprintgenral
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(BKprintgenral))
        Dim DataGridViewCellStyle1 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Me.PrintDocument1 = New System.Drawing.Printing.PrintDocument()
        Me.PrintDialog1 = New System.Windows.Forms.PrintDialog()
        Me.PrintPreviewDialog1 = New System.Windows.Forms.PrintPreviewDialog()
        Me.PageSetupDialog1 = New System.Windows.Forms.PageSetupDialog()
        Me.PrintqsoBindingSource = New System.Windows.Forms.BindingSource(Me.components)
        Me.QsoDataSet1 = New QsoDataSet()
        Me.ColorDialog1 = New System.Windows.Forms.ColorDialog()
        Me.TitleFontDialog = New System.Windows.Forms.FontDialog()
        Me.StickerFontDialog = New System.Windows.Forms.FontDialog()
        Me.Button1 = New System.Windows.Forms.Button()
        Me.Button4 = New System.Windows.Forms.Button()
        Me.GroupBox5 = New System.Windows.Forms.GroupBox()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.NUD_NumberOfStickersColumns = New System.Windows.Forms.NumericUpDown()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.NUD_NumberOfRowsPerSticker = New System.Windows.Forms.NumericUpDown()
        Me.NUD_TheSpaceBetweenStickers = New System.Windows.Forms.NumericUpDown()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.GroupBox2 = New System.Windows.Forms.GroupBox()
        Me.NUD_BorderSize = New System.Windows.Forms.NumericUpDown()
        Me.lbl_BorderColor = New System.Windows.Forms.Label()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.NUD_BorderRadius = New System.Windows.Forms.NumericUpDown()
        Me.Label16 = New System.Windows.Forms.Label()
        Me.Button2 = New System.Windows.Forms.Button()
        Me.GroupBox4 = New System.Windows.Forms.GroupBox()
        Me.Label24 = New System.Windows.Forms.Label()
        Me.Label18 = New System.Windows.Forms.Label()
        Me.Label22 = New System.Windows.Forms.Label()
        Me.Label23 = New System.Windows.Forms.Label()
        Me.RightX = New System.Windows.Forms.NumericUpDown()
        Me.Btn_StickerFont = New System.Windows.Forms.Button()
        Me.leftx = New System.Windows.Forms.NumericUpDown()
        Me.topx = New System.Windows.Forms.NumericUpDown()
        Me.NUD_StickerWidth = New System.Windows.Forms.NumericUpDown()
        Me.BottomX = New System.Windows.Forms.NumericUpDown()
        Me.TBox_StickerFont = New System.Windows.Forms.TextBox()
        Me.NUD_StickerHeight = New System.Windows.Forms.NumericUpDown()
        Me.Label17 = New System.Windows.Forms.Label()
        Me.lbl_StickerTextColor = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.lbl_StickerBackColor = New System.Windows.Forms.Label()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.Label14 = New System.Windows.Forms.Label()
        Me.Label12 = New System.Windows.Forms.Label()
        Me.GroupBox3 = New System.Windows.Forms.GroupBox()
        Me.Btn_TitleFont = New System.Windows.Forms.Button()
        Me.TBox_TitleFont = New System.Windows.Forms.TextBox()
        Me.lbl_TitleBackColor = New System.Windows.Forms.Label()
        Me.Label15 = New System.Windows.Forms.Label()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.Label13 = New System.Windows.Forms.Label()
        Me.lbl_TitleTextColor = New System.Windows.Forms.Label()
        Me.GroupBox7 = New System.Windows.Forms.GroupBox()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.NUD_PreviewZoom = New System.Windows.Forms.NumericUpDown()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.NUD_PreviewPageNumber = New System.Windows.Forms.NumericUpDown()
        Me.Btn_TestOptions = New System.Windows.Forms.Button()
        Me.lbl_TotalPages = New System.Windows.Forms.Label()
        Me.Button3 = New System.Windows.Forms.Button()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.DataGridView1 = New System.Windows.Forms.DataGridView()
        Me.DataGridViewTextBoxColumn1 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.QsoidDataGridViewTextBoxColumn = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.SwlDataGridViewTextBoxColumn = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn2 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn3 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn4 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn5 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn6 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn7 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn8 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.PSETNXDataGridViewTextBoxColumn = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.lbl_Data_TotalRows = New System.Windows.Forms.Label()
        Me.GroupBox6 = New System.Windows.Forms.GroupBox()
        Me.Label19 = New System.Windows.Forms.Label()
        Me.PrintPreviewControl1 = New System.Windows.Forms.PrintPreviewControl()
        CType(Me.PrintqsoBindingSource, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.QsoDataSet1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox5.SuspendLayout()
        CType(Me.NUD_NumberOfStickersColumns, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NUD_NumberOfRowsPerSticker, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NUD_TheSpaceBetweenStickers, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox2.SuspendLayout()
        CType(Me.NUD_BorderSize, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NUD_BorderRadius, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox4.SuspendLayout()
        CType(Me.RightX, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.leftx, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.topx, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NUD_StickerWidth, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BottomX, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NUD_StickerHeight, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox3.SuspendLayout()
        Me.GroupBox7.SuspendLayout()
        CType(Me.NUD_PreviewZoom, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NUD_PreviewPageNumber, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox1.SuspendLayout()
        CType(Me.DataGridView1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox6.SuspendLayout()
        Me.SuspendLayout()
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
        '
        'PrintqsoBindingSource
        '
        Me.PrintqsoBindingSource.DataMember = "BKLprint"
        Me.PrintqsoBindingSource.DataSource = Me.QsoDataSet1
        '
        'QsoDataSet1
        '
        Me.QsoDataSet1.DataSetName = "qsoDataSet"
        Me.QsoDataSet1.SchemaSerializationMode = System.Data.SchemaSerializationMode.IncludeSchema
        '
        'Button1
        '
        Me.Button1.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Button1.Location = New System.Drawing.Point(337, 394)
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New System.Drawing.Size(77, 36)
        Me.Button1.TabIndex = 0
        Me.Button1.Text = "Preview"
        Me.Button1.UseVisualStyleBackColor = True
        '
        'Button4
        '
        Me.Button4.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Button4.Location = New System.Drawing.Point(421, 394)
        Me.Button4.Name = "Button4"
        Me.Button4.Size = New System.Drawing.Size(82, 36)
        Me.Button4.TabIndex = 114
        Me.Button4.Text = "Print"
        Me.Button4.UseVisualStyleBackColor = True
        '
        'GroupBox5
        '
        Me.GroupBox5.Controls.Add(Me.Label5)
        Me.GroupBox5.Controls.Add(Me.NUD_NumberOfStickersColumns)
        Me.GroupBox5.Controls.Add(Me.Label2)
        Me.GroupBox5.Controls.Add(Me.NUD_NumberOfRowsPerSticker)
        Me.GroupBox5.Controls.Add(Me.NUD_TheSpaceBetweenStickers)
        Me.GroupBox5.Controls.Add(Me.Label6)
        Me.GroupBox5.Controls.Add(Me.Label1)
        Me.GroupBox5.Location = New System.Drawing.Point(18, 210)
        Me.GroupBox5.Name = "GroupBox5"
        Me.GroupBox5.Size = New System.Drawing.Size(306, 122)
        Me.GroupBox5.TabIndex = 124
        Me.GroupBox5.TabStop = False
        Me.GroupBox5.Text = "Page Setting :"
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label5.Location = New System.Drawing.Point(17, 31)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(64, 14)
        Me.Label5.TabIndex = 118
        Me.Label5.Text = "Per Page :"
        '
        'NUD_NumberOfStickersColumns
        '
        Me.NUD_NumberOfStickersColumns.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.NUD_NumberOfStickersColumns.Location = New System.Drawing.Point(193, 29)
        Me.NUD_NumberOfStickersColumns.Maximum = New Decimal(New Integer() {1000000, 0, 0, 0})
        Me.NUD_NumberOfStickersColumns.Minimum = New Decimal(New Integer() {1, 0, 0, 0})
        Me.NUD_NumberOfStickersColumns.Name = "NUD_NumberOfStickersColumns"
        Me.NUD_NumberOfStickersColumns.Size = New System.Drawing.Size(55, 22)
        Me.NUD_NumberOfStickersColumns.TabIndex = 117
        Me.NUD_NumberOfStickersColumns.Value = New Decimal(New Integer() {1, 0, 0, 0})
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.Location = New System.Drawing.Point(16, 59)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(92, 14)
        Me.Label2.TabIndex = 116
        Me.Label2.Text = "Number QSOs :"
        '
        'NUD_NumberOfRowsPerSticker
        '
        Me.NUD_NumberOfRowsPerSticker.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.NUD_NumberOfRowsPerSticker.Location = New System.Drawing.Point(193, 57)
        Me.NUD_NumberOfRowsPerSticker.Maximum = New Decimal(New Integer() {100000, 0, 0, 0})
        Me.NUD_NumberOfRowsPerSticker.Minimum = New Decimal(New Integer() {1, 0, 0, 0})
        Me.NUD_NumberOfRowsPerSticker.Name = "NUD_NumberOfRowsPerSticker"
        Me.NUD_NumberOfRowsPerSticker.Size = New System.Drawing.Size(55, 22)
        Me.NUD_NumberOfRowsPerSticker.TabIndex = 115
        Me.NUD_NumberOfRowsPerSticker.Value = New Decimal(New Integer() {1, 0, 0, 0})
        '
        'NUD_TheSpaceBetweenStickers
        '
        Me.NUD_TheSpaceBetweenStickers.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.NUD_TheSpaceBetweenStickers.Location = New System.Drawing.Point(193, 85)
        Me.NUD_TheSpaceBetweenStickers.Maximum = New Decimal(New Integer() {100000, 0, 0, 0})
        Me.NUD_TheSpaceBetweenStickers.Name = "NUD_TheSpaceBetweenStickers"
        Me.NUD_TheSpaceBetweenStickers.Size = New System.Drawing.Size(89, 22)
        Me.NUD_TheSpaceBetweenStickers.TabIndex = 110
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label6.Location = New System.Drawing.Point(254, 87)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(31, 14)
        Me.Label6.TabIndex = 111
        Me.Label6.Text = "Pixel"
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.Location = New System.Drawing.Point(13, 87)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(48, 14)
        Me.Label1.TabIndex = 111
        Me.Label1.Text = "Space :"
        '
        'GroupBox2
        '
        Me.GroupBox2.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.GroupBox2.Controls.Add(Me.NUD_BorderSize)
        Me.GroupBox2.Controls.Add(Me.lbl_BorderColor)
        Me.GroupBox2.Controls.Add(Me.Label10)
        Me.GroupBox2.Controls.Add(Me.Label9)
        Me.GroupBox2.Controls.Add(Me.NUD_BorderRadius)
        Me.GroupBox2.Controls.Add(Me.Label16)
        Me.GroupBox2.Font = New System.Drawing.Font("Tahoma", 9.0!)
        Me.GroupBox2.Location = New System.Drawing.Point(341, 210)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(166, 117)
        Me.GroupBox2.TabIndex = 117
        Me.GroupBox2.TabStop = False
        Me.GroupBox2.Text = "Border :"
        '
        'NUD_BorderSize
        '
        Me.NUD_BorderSize.Location = New System.Drawing.Point(77, 21)
        Me.NUD_BorderSize.Maximum = New Decimal(New Integer() {150, 0, 0, 0})
        Me.NUD_BorderSize.Minimum = New Decimal(New Integer() {1, 0, 0, 0})
        Me.NUD_BorderSize.Name = "NUD_BorderSize"
        Me.NUD_BorderSize.Size = New System.Drawing.Size(70, 22)
        Me.NUD_BorderSize.TabIndex = 127
        Me.NUD_BorderSize.Value = New Decimal(New Integer() {1, 0, 0, 0})
        '
        'lbl_BorderColor
        '
        Me.lbl_BorderColor.BackColor = My.MySettings.Default.lbl_BorderColor
        Me.lbl_BorderColor.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lbl_BorderColor.Cursor = System.Windows.Forms.Cursors.Hand
        Me.lbl_BorderColor.DataBindings.Add(New System.Windows.Forms.Binding("BackColor", My.MySettings.Default, "lbl_BorderColor", True, System.Windows.Forms.DataSourceUpdateMode.OnPropertyChanged))
        Me.lbl_BorderColor.ForeColor = System.Drawing.Color.White
        Me.lbl_BorderColor.Location = New System.Drawing.Point(77, 75)
        Me.lbl_BorderColor.Margin = New System.Windows.Forms.Padding(3, 3, 3, 3)
        Me.lbl_BorderColor.Name = "lbl_BorderColor"
        Me.lbl_BorderColor.Size = New System.Drawing.Size(70, 20)
        Me.lbl_BorderColor.TabIndex = 121
        Me.lbl_BorderColor.Visible = False
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.Location = New System.Drawing.Point(35, 23)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(36, 14)
        Me.Label10.TabIndex = 126
        Me.Label10.Text = "Size :"
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label9.Location = New System.Drawing.Point(29, 76)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(42, 14)
        Me.Label9.TabIndex = 111
        Me.Label9.Text = "Color :"
        Me.Label9.Visible = False
        '
        'NUD_BorderRadius
        '
        Me.NUD_BorderRadius.Location = New System.Drawing.Point(77, 47)
        Me.NUD_BorderRadius.Maximum = New Decimal(New Integer() {100000, 0, 0, 0})
        Me.NUD_BorderRadius.Minimum = New Decimal(New Integer() {1, 0, 0, 0})
        Me.NUD_BorderRadius.Name = "NUD_BorderRadius"
        Me.NUD_BorderRadius.Size = New System.Drawing.Size(70, 22)
        Me.NUD_BorderRadius.TabIndex = 125
        Me.NUD_BorderRadius.Value = New Decimal(New Integer() {1, 0, 0, 0})
        '
        'Label16
        '
        Me.Label16.AutoSize = True
        Me.Label16.Location = New System.Drawing.Point(22, 49)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(49, 14)
        Me.Label16.TabIndex = 124
        Me.Label16.Text = "Radius :"
        '
        'Button2
        '
        Me.Button2.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Button2.Location = New System.Drawing.Point(163, 394)
        Me.Button2.Name = "Button2"
        Me.Button2.Size = New System.Drawing.Size(81, 36)
        Me.Button2.TabIndex = 114
        Me.Button2.Text = "Exit"
        Me.Button2.UseVisualStyleBackColor = True
        '
        'GroupBox4
        '
        Me.GroupBox4.Controls.Add(Me.Label24)
        Me.GroupBox4.Controls.Add(Me.Label18)
        Me.GroupBox4.Controls.Add(Me.Label22)
        Me.GroupBox4.Controls.Add(Me.Label23)
        Me.GroupBox4.Controls.Add(Me.RightX)
        Me.GroupBox4.Controls.Add(Me.Btn_StickerFont)
        Me.GroupBox4.Controls.Add(Me.leftx)
        Me.GroupBox4.Controls.Add(Me.topx)
        Me.GroupBox4.Controls.Add(Me.NUD_StickerWidth)
        Me.GroupBox4.Controls.Add(Me.BottomX)
        Me.GroupBox4.Controls.Add(Me.TBox_StickerFont)
        Me.GroupBox4.Controls.Add(Me.NUD_StickerHeight)
        Me.GroupBox4.Controls.Add(Me.Label17)
        Me.GroupBox4.Controls.Add(Me.lbl_StickerTextColor)
        Me.GroupBox4.Controls.Add(Me.Label3)
        Me.GroupBox4.Controls.Add(Me.lbl_StickerBackColor)
        Me.GroupBox4.Controls.Add(Me.Label4)
        Me.GroupBox4.Controls.Add(Me.Label14)
        Me.GroupBox4.Controls.Add(Me.Label12)
        Me.GroupBox4.Location = New System.Drawing.Point(18, 35)
        Me.GroupBox4.Name = "GroupBox4"
        Me.GroupBox4.Size = New System.Drawing.Size(489, 169)
        Me.GroupBox4.TabIndex = 119
        Me.GroupBox4.TabStop = False
        Me.GroupBox4.Text = "Sticker :"
        '
        'Label24
        '
        Me.Label24.AutoSize = True
        Me.Label24.Location = New System.Drawing.Point(187, 130)
        Me.Label24.Name = "Label24"
        Me.Label24.Size = New System.Drawing.Size(43, 14)
        Me.Label24.TabIndex = 154
        Me.Label24.Text = "Right :"
        '
        'Label18
        '
        Me.Label18.AutoSize = True
        Me.Label18.Location = New System.Drawing.Point(187, 99)
        Me.Label18.Name = "Label18"
        Me.Label18.Size = New System.Drawing.Size(56, 14)
        Me.Label18.TabIndex = 153
        Me.Label18.Text = "Bottom :"
        '
        'Label22
        '
        Me.Label22.AutoSize = True
        Me.Label22.Location = New System.Drawing.Point(34, 97)
        Me.Label22.Name = "Label22"
        Me.Label22.Size = New System.Drawing.Size(37, 14)
        Me.Label22.TabIndex = 152
        Me.Label22.Text = "Top :"
        '
        'Label23
        '
        Me.Label23.AutoSize = True
        Me.Label23.Location = New System.Drawing.Point(34, 130)
        Me.Label23.Name = "Label23"
        Me.Label23.Size = New System.Drawing.Size(37, 14)
        Me.Label23.TabIndex = 151
        Me.Label23.Text = "Left :"
        '
        'RightX
        '
        Me.RightX.DecimalPlaces = 1
        Me.RightX.Font = New System.Drawing.Font("Tahoma", 9.0!)
        Me.RightX.Increment = New Decimal(New Integer() {5, 0, 0, 0})
        Me.RightX.Location = New System.Drawing.Point(247, 124)
        Me.RightX.Maximum = New Decimal(New Integer() {10000000, 0, 0, 0})
        Me.RightX.Name = "RightX"
        Me.RightX.Size = New System.Drawing.Size(82, 22)
        Me.RightX.TabIndex = 150
        '
        'Btn_StickerFont
        '
        Me.Btn_StickerFont.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Btn_StickerFont.Location = New System.Drawing.Point(297, 42)
        Me.Btn_StickerFont.Name = "Btn_StickerFont"
        Me.Btn_StickerFont.Size = New System.Drawing.Size(10, 19)
        Me.Btn_StickerFont.TabIndex = 123
        Me.Btn_StickerFont.Text = "..."
        Me.Btn_StickerFont.UseVisualStyleBackColor = True
        Me.Btn_StickerFont.Visible = False
        '
        'leftx
        '
        Me.leftx.DecimalPlaces = 1
        Me.leftx.Font = New System.Drawing.Font("Tahoma", 9.0!)
        Me.leftx.Increment = New Decimal(New Integer() {5, 0, 0, 0})
        Me.leftx.Location = New System.Drawing.Point(100, 124)
        Me.leftx.Maximum = New Decimal(New Integer() {10000000, 0, 0, 0})
        Me.leftx.Name = "leftx"
        Me.leftx.Size = New System.Drawing.Size(82, 22)
        Me.leftx.TabIndex = 148
        '
        'topx
        '
        Me.topx.DecimalPlaces = 1
        Me.topx.Font = New System.Drawing.Font("Tahoma", 9.0!)
        Me.topx.Increment = New Decimal(New Integer() {5, 0, 0, 0})
        Me.topx.Location = New System.Drawing.Point(100, 92)
        Me.topx.Maximum = New Decimal(New Integer() {10000000, 0, 0, 0})
        Me.topx.Name = "topx"
        Me.topx.Size = New System.Drawing.Size(82, 22)
        Me.topx.TabIndex = 147
        '
        'NUD_StickerWidth
        '
        Me.NUD_StickerWidth.DecimalPlaces = 1
        Me.NUD_StickerWidth.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.NUD_StickerWidth.Location = New System.Drawing.Point(100, 24)
        Me.NUD_StickerWidth.Maximum = New Decimal(New Integer() {10000000, 0, 0, 0})
        Me.NUD_StickerWidth.Minimum = New Decimal(New Integer() {10, 0, 0, 0})
        Me.NUD_StickerWidth.Name = "NUD_StickerWidth"
        Me.NUD_StickerWidth.Size = New System.Drawing.Size(82, 22)
        Me.NUD_StickerWidth.TabIndex = 110
        Me.NUD_StickerWidth.Value = New Decimal(New Integer() {10, 0, 0, 0})
        '
        'BottomX
        '
        Me.BottomX.DecimalPlaces = 1
        Me.BottomX.Font = New System.Drawing.Font("Tahoma", 9.0!)
        Me.BottomX.Increment = New Decimal(New Integer() {5, 0, 0, 0})
        Me.BottomX.Location = New System.Drawing.Point(247, 92)
        Me.BottomX.Maximum = New Decimal(New Integer() {10000000, 0, 0, 0})
        Me.BottomX.Name = "BottomX"
        Me.BottomX.Size = New System.Drawing.Size(82, 22)
        Me.BottomX.TabIndex = 149
        '
        'TBox_StickerFont
        '
        Me.TBox_StickerFont.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TBox_StickerFont.DataBindings.Add(New System.Windows.Forms.Binding("Text", My.MySettings.Default, "TBox_TitleFont", True, System.Windows.Forms.DataSourceUpdateMode.OnPropertyChanged))
        Me.TBox_StickerFont.Font = New System.Drawing.Font("Tahoma", 8.0!)
        Me.TBox_StickerFont.Location = New System.Drawing.Point(259, 52)
        Me.TBox_StickerFont.Name = "TBox_StickerFont"
        Me.TBox_StickerFont.ReadOnly = True
        Me.TBox_StickerFont.Size = New System.Drawing.Size(10, 20)
        Me.TBox_StickerFont.TabIndex = 122
        Me.TBox_StickerFont.Text = My.MySettings.Default.TBox_TitleFont
        Me.TBox_StickerFont.Visible = False
        '
        'NUD_StickerHeight
        '
        Me.NUD_StickerHeight.DecimalPlaces = 1
        Me.NUD_StickerHeight.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.NUD_StickerHeight.Increment = New Decimal(New Integer() {5, 0, 0, 0})
        Me.NUD_StickerHeight.Location = New System.Drawing.Point(100, 52)
        Me.NUD_StickerHeight.Maximum = New Decimal(New Integer() {10000000, 0, 0, 0})
        Me.NUD_StickerHeight.Minimum = New Decimal(New Integer() {10, 0, 0, 0})
        Me.NUD_StickerHeight.Name = "NUD_StickerHeight"
        Me.NUD_StickerHeight.Size = New System.Drawing.Size(82, 22)
        Me.NUD_StickerHeight.TabIndex = 110
        Me.NUD_StickerHeight.Value = New Decimal(New Integer() {10, 0, 0, 0})
        '
        'Label17
        '
        Me.Label17.AutoSize = True
        Me.Label17.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label17.Location = New System.Drawing.Point(213, 68)
        Me.Label17.Name = "Label17"
        Me.Label17.Size = New System.Drawing.Size(40, 14)
        Me.Label17.TabIndex = 111
        Me.Label17.Text = "Font :"
        Me.Label17.Visible = False
        '
        'lbl_StickerTextColor
        '
        Me.lbl_StickerTextColor.BackColor = My.MySettings.Default.lbl_StickerTextColor
        Me.lbl_StickerTextColor.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lbl_StickerTextColor.Cursor = System.Windows.Forms.Cursors.Hand
        Me.lbl_StickerTextColor.DataBindings.Add(New System.Windows.Forms.Binding("BackColor", My.MySettings.Default, "lbl_StickerTextColor", True, System.Windows.Forms.DataSourceUpdateMode.OnPropertyChanged))
        Me.lbl_StickerTextColor.Location = New System.Drawing.Point(272, 16)
        Me.lbl_StickerTextColor.Margin = New System.Windows.Forms.Padding(3, 3, 3, 3)
        Me.lbl_StickerTextColor.Name = "lbl_StickerTextColor"
        Me.lbl_StickerTextColor.Size = New System.Drawing.Size(10, 12)
        Me.lbl_StickerTextColor.TabIndex = 121
        Me.lbl_StickerTextColor.Visible = False
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.Location = New System.Drawing.Point(46, 26)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(48, 14)
        Me.Label3.TabIndex = 111
        Me.Label3.Text = "Width :"
        '
        'lbl_StickerBackColor
        '
        Me.lbl_StickerBackColor.BackColor = My.MySettings.Default.lbl_StickerBackColor
        Me.lbl_StickerBackColor.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lbl_StickerBackColor.Cursor = System.Windows.Forms.Cursors.Hand
        Me.lbl_StickerBackColor.DataBindings.Add(New System.Windows.Forms.Binding("BackColor", My.MySettings.Default, "lbl_StickerBackColor", True, System.Windows.Forms.DataSourceUpdateMode.OnPropertyChanged))
        Me.lbl_StickerBackColor.Location = New System.Drawing.Point(272, 42)
        Me.lbl_StickerBackColor.Margin = New System.Windows.Forms.Padding(3, 3, 3, 3)
        Me.lbl_StickerBackColor.Name = "lbl_StickerBackColor"
        Me.lbl_StickerBackColor.Size = New System.Drawing.Size(10, 10)
        Me.lbl_StickerBackColor.TabIndex = 121
        Me.lbl_StickerBackColor.Visible = False
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label4.Location = New System.Drawing.Point(43, 54)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(51, 14)
        Me.Label4.TabIndex = 111
        Me.Label4.Text = "Hieght :"
        '
        'Label14
        '
        Me.Label14.AutoSize = True
        Me.Label14.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label14.Location = New System.Drawing.Point(203, 16)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(72, 14)
        Me.Label14.TabIndex = 111
        Me.Label14.Text = "Text Color :"
        Me.Label14.Visible = False
        '
        'Label12
        '
        Me.Label12.AutoSize = True
        Me.Label12.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label12.Location = New System.Drawing.Point(203, 42)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(71, 14)
        Me.Label12.TabIndex = 111
        Me.Label12.Text = "Back Color :"
        Me.Label12.Visible = False
        '
        'GroupBox3
        '
        Me.GroupBox3.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.GroupBox3.Controls.Add(Me.Btn_TitleFont)
        Me.GroupBox3.Controls.Add(Me.TBox_TitleFont)
        Me.GroupBox3.Controls.Add(Me.lbl_TitleBackColor)
        Me.GroupBox3.Controls.Add(Me.Label15)
        Me.GroupBox3.Controls.Add(Me.Label11)
        Me.GroupBox3.Controls.Add(Me.Label13)
        Me.GroupBox3.Controls.Add(Me.lbl_TitleTextColor)
        Me.GroupBox3.Font = New System.Drawing.Font("Tahoma", 9.0!)
        Me.GroupBox3.Location = New System.Drawing.Point(349, 381)
        Me.GroupBox3.Name = "GroupBox3"
        Me.GroupBox3.Size = New System.Drawing.Size(41, 24)
        Me.GroupBox3.TabIndex = 118
        Me.GroupBox3.TabStop = False
        Me.GroupBox3.Text = "Title : "
        Me.GroupBox3.Visible = False
        '
        'Btn_TitleFont
        '
        Me.Btn_TitleFont.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Btn_TitleFont.Location = New System.Drawing.Point(5, 71)
        Me.Btn_TitleFont.Name = "Btn_TitleFont"
        Me.Btn_TitleFont.Size = New System.Drawing.Size(30, 23)
        Me.Btn_TitleFont.TabIndex = 123
        Me.Btn_TitleFont.Text = "..."
        Me.Btn_TitleFont.UseVisualStyleBackColor = True
        '
        'TBox_TitleFont
        '
        Me.TBox_TitleFont.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TBox_TitleFont.DataBindings.Add(New System.Windows.Forms.Binding("Text", My.MySettings.Default, "TBox_TitleFont", True, System.Windows.Forms.DataSourceUpdateMode.OnPropertyChanged))
        Me.TBox_TitleFont.Font = New System.Drawing.Font("Tahoma", 8.0!)
        Me.TBox_TitleFont.Location = New System.Drawing.Point(100, 73)
        Me.TBox_TitleFont.Name = "TBox_TitleFont"
        Me.TBox_TitleFont.ReadOnly = True
        Me.TBox_TitleFont.Size = New System.Drawing.Size(7, 20)
        Me.TBox_TitleFont.TabIndex = 122
        Me.TBox_TitleFont.Text = My.MySettings.Default.TBox_TitleFont
        '
        'lbl_TitleBackColor
        '
        Me.lbl_TitleBackColor.BackColor = My.MySettings.Default.lbl_TitleBackColor
        Me.lbl_TitleBackColor.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lbl_TitleBackColor.Cursor = System.Windows.Forms.Cursors.Hand
        Me.lbl_TitleBackColor.DataBindings.Add(New System.Windows.Forms.Binding("BackColor", My.MySettings.Default, "lbl_TitleBackColor", True, System.Windows.Forms.DataSourceUpdateMode.OnPropertyChanged))
        Me.lbl_TitleBackColor.Location = New System.Drawing.Point(100, 47)
        Me.lbl_TitleBackColor.Margin = New System.Windows.Forms.Padding(3, 3, 3, 3)
        Me.lbl_TitleBackColor.Name = "lbl_TitleBackColor"
        Me.lbl_TitleBackColor.Size = New System.Drawing.Size(97, 20)
        Me.lbl_TitleBackColor.TabIndex = 121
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
        '
        'Label11
        '
        Me.Label11.AutoSize = True
        Me.Label11.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label11.Location = New System.Drawing.Point(22, 22)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(72, 14)
        Me.Label11.TabIndex = 111
        Me.Label11.Text = "Text Color :"
        '
        'Label13
        '
        Me.Label13.AutoSize = True
        Me.Label13.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label13.Location = New System.Drawing.Point(23, 48)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(71, 14)
        Me.Label13.TabIndex = 111
        Me.Label13.Text = "Back Color :"
        '
        'lbl_TitleTextColor
        '
        Me.lbl_TitleTextColor.BackColor = My.MySettings.Default.lbl_TitleTextColor
        Me.lbl_TitleTextColor.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lbl_TitleTextColor.Cursor = System.Windows.Forms.Cursors.Hand
        Me.lbl_TitleTextColor.DataBindings.Add(New System.Windows.Forms.Binding("BackColor", My.MySettings.Default, "lbl_TitleTextColor", True, System.Windows.Forms.DataSourceUpdateMode.OnPropertyChanged))
        Me.lbl_TitleTextColor.Location = New System.Drawing.Point(100, 21)
        Me.lbl_TitleTextColor.Margin = New System.Windows.Forms.Padding(3, 3, 3, 3)
        Me.lbl_TitleTextColor.Name = "lbl_TitleTextColor"
        Me.lbl_TitleTextColor.Size = New System.Drawing.Size(97, 20)
        Me.lbl_TitleTextColor.TabIndex = 121
        '
        'GroupBox7
        '
        Me.GroupBox7.Controls.Add(Me.Label8)
        Me.GroupBox7.Controls.Add(Me.NUD_PreviewZoom)
        Me.GroupBox7.Controls.Add(Me.Label7)
        Me.GroupBox7.Controls.Add(Me.NUD_PreviewPageNumber)
        Me.GroupBox7.Controls.Add(Me.Btn_TestOptions)
        Me.GroupBox7.Location = New System.Drawing.Point(18, 334)
        Me.GroupBox7.Name = "GroupBox7"
        Me.GroupBox7.Size = New System.Drawing.Size(489, 54)
        Me.GroupBox7.TabIndex = 125
        Me.GroupBox7.TabStop = False
        Me.GroupBox7.Text = "Print Preview Control :"
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label8.Location = New System.Drawing.Point(365, 20)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(46, 14)
        Me.Label8.TabIndex = 123
        Me.Label8.Text = "Zoom :"
        '
        'NUD_PreviewZoom
        '
        Me.NUD_PreviewZoom.DecimalPlaces = 2
        Me.NUD_PreviewZoom.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.NUD_PreviewZoom.Increment = New Decimal(New Integer() {1, 0, 0, 65536})
        Me.NUD_PreviewZoom.Location = New System.Drawing.Point(417, 18)
        Me.NUD_PreviewZoom.Maximum = New Decimal(New Integer() {5000, 0, 0, 0})
        Me.NUD_PreviewZoom.Minimum = New Decimal(New Integer() {1, 0, 0, 65536})
        Me.NUD_PreviewZoom.Name = "NUD_PreviewZoom"
        Me.NUD_PreviewZoom.Size = New System.Drawing.Size(53, 22)
        Me.NUD_PreviewZoom.TabIndex = 122
        Me.NUD_PreviewZoom.Value = New Decimal(New Integer() {90, 0, 0, 131072})
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label7.Location = New System.Drawing.Point(250, 20)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(42, 14)
        Me.Label7.TabIndex = 120
        Me.Label7.Text = "Page :"
        '
        'NUD_PreviewPageNumber
        '
        Me.NUD_PreviewPageNumber.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.NUD_PreviewPageNumber.Location = New System.Drawing.Point(298, 18)
        Me.NUD_PreviewPageNumber.Maximum = New Decimal(New Integer() {1000000, 0, 0, 0})
        Me.NUD_PreviewPageNumber.Minimum = New Decimal(New Integer() {1, 0, 0, 0})
        Me.NUD_PreviewPageNumber.Name = "NUD_PreviewPageNumber"
        Me.NUD_PreviewPageNumber.Size = New System.Drawing.Size(53, 22)
        Me.NUD_PreviewPageNumber.TabIndex = 119
        Me.NUD_PreviewPageNumber.Value = New Decimal(New Integer() {1, 0, 0, 0})
        '
        'Btn_TestOptions
        '
        Me.Btn_TestOptions.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.Btn_TestOptions.Location = New System.Drawing.Point(16, 18)
        Me.Btn_TestOptions.Name = "Btn_TestOptions"
        Me.Btn_TestOptions.Size = New System.Drawing.Size(93, 27)
        Me.Btn_TestOptions.TabIndex = 113
        Me.Btn_TestOptions.Text = "Preview Test"
        Me.Btn_TestOptions.UseVisualStyleBackColor = True
        '
        'lbl_TotalPages
        '
        Me.lbl_TotalPages.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.lbl_TotalPages.AutoSize = True
        Me.lbl_TotalPages.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Bold)
        Me.lbl_TotalPages.Location = New System.Drawing.Point(15, 403)
        Me.lbl_TotalPages.Name = "lbl_TotalPages"
        Me.lbl_TotalPages.Size = New System.Drawing.Size(98, 14)
        Me.lbl_TotalPages.TabIndex = 127
        Me.lbl_TotalPages.Tag = "Total Pages : "
        Me.lbl_TotalPages.Text = "Total Pages : 0"
        '
        'Button3
        '
        Me.Button3.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Button3.Location = New System.Drawing.Point(254, 394)
        Me.Button3.Name = "Button3"
        Me.Button3.Size = New System.Drawing.Size(77, 36)
        Me.Button3.TabIndex = 128
        Me.Button3.Text = "Save"
        Me.Button3.UseVisualStyleBackColor = True
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.Button3)
        Me.GroupBox1.Controls.Add(Me.lbl_TotalPages)
        Me.GroupBox1.Controls.Add(Me.GroupBox7)
        Me.GroupBox1.Controls.Add(Me.GroupBox4)
        Me.GroupBox1.Controls.Add(Me.GroupBox5)
        Me.GroupBox1.Controls.Add(Me.GroupBox2)
        Me.GroupBox1.Controls.Add(Me.GroupBox3)
        Me.GroupBox1.Controls.Add(Me.Button2)
        Me.GroupBox1.Controls.Add(Me.Button4)
        Me.GroupBox1.Controls.Add(Me.Button1)
        Me.GroupBox1.Font = New System.Drawing.Font("Tahoma", 9.0!)
        Me.GroupBox1.Location = New System.Drawing.Point(706, 298)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(520, 439)
        Me.GroupBox1.TabIndex = 116
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "Options :"
        '
        'DataGridView1
        '
        Me.DataGridView1.AllowUserToAddRows = False
        Me.DataGridView1.AllowUserToDeleteRows = False
        Me.DataGridView1.AllowUserToResizeColumns = False
        Me.DataGridView1.AllowUserToResizeRows = False
        DataGridViewCellStyle1.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.DataGridView1.AlternatingRowsDefaultCellStyle = DataGridViewCellStyle1
        Me.DataGridView1.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.DataGridView1.AutoGenerateColumns = False
        Me.DataGridView1.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.DisableResizing
        Me.DataGridView1.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.DataGridViewTextBoxColumn1, Me.QsoidDataGridViewTextBoxColumn, Me.SwlDataGridViewTextBoxColumn, Me.DataGridViewTextBoxColumn2, Me.DataGridViewTextBoxColumn3, Me.DataGridViewTextBoxColumn4, Me.DataGridViewTextBoxColumn5, Me.DataGridViewTextBoxColumn6, Me.DataGridViewTextBoxColumn7, Me.DataGridViewTextBoxColumn8, Me.PSETNXDataGridViewTextBoxColumn})
        Me.DataGridView1.DataSource = Me.PrintqsoBindingSource
        Me.DataGridView1.Location = New System.Drawing.Point(6, 19)
        Me.DataGridView1.MultiSelect = False
        Me.DataGridView1.Name = "DataGridView1"
        Me.DataGridView1.ReadOnly = True
        Me.DataGridView1.RowHeadersWidth = 25
        Me.DataGridView1.RowHeadersWidthSizeMode = System.Windows.Forms.DataGridViewRowHeadersWidthSizeMode.DisableResizing
        Me.DataGridView1.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.DataGridView1.Size = New System.Drawing.Size(497, 219)
        Me.DataGridView1.TabIndex = 115
        '
        'DataGridViewTextBoxColumn1
        '
        Me.DataGridViewTextBoxColumn1.DataPropertyName = "id"
        Me.DataGridViewTextBoxColumn1.HeaderText = "id"
        Me.DataGridViewTextBoxColumn1.Name = "DataGridViewTextBoxColumn1"
        Me.DataGridViewTextBoxColumn1.ReadOnly = True
        '
        'QsoidDataGridViewTextBoxColumn
        '
        Me.QsoidDataGridViewTextBoxColumn.DataPropertyName = "Qso_id"
        Me.QsoidDataGridViewTextBoxColumn.HeaderText = "Qso_id"
        Me.QsoidDataGridViewTextBoxColumn.Name = "QsoidDataGridViewTextBoxColumn"
        Me.QsoidDataGridViewTextBoxColumn.ReadOnly = True
        '
        'SwlDataGridViewTextBoxColumn
        '
        Me.SwlDataGridViewTextBoxColumn.DataPropertyName = "swl"
        Me.SwlDataGridViewTextBoxColumn.HeaderText = "swl"
        Me.SwlDataGridViewTextBoxColumn.Name = "SwlDataGridViewTextBoxColumn"
        Me.SwlDataGridViewTextBoxColumn.ReadOnly = True
        '
        'DataGridViewTextBoxColumn2
        '
        Me.DataGridViewTextBoxColumn2.DataPropertyName = "omcall"
        Me.DataGridViewTextBoxColumn2.HeaderText = "Callsign"
        Me.DataGridViewTextBoxColumn2.Name = "DataGridViewTextBoxColumn2"
        Me.DataGridViewTextBoxColumn2.ReadOnly = True
        '
        'DataGridViewTextBoxColumn3
        '
        Me.DataGridViewTextBoxColumn3.DataPropertyName = "mycall"
        Me.DataGridViewTextBoxColumn3.HeaderText = "mycall"
        Me.DataGridViewTextBoxColumn3.Name = "DataGridViewTextBoxColumn3"
        Me.DataGridViewTextBoxColumn3.ReadOnly = True
        '
        'DataGridViewTextBoxColumn4
        '
        Me.DataGridViewTextBoxColumn4.DataPropertyName = "qso_date"
        Me.DataGridViewTextBoxColumn4.HeaderText = "date"
        Me.DataGridViewTextBoxColumn4.Name = "DataGridViewTextBoxColumn4"
        Me.DataGridViewTextBoxColumn4.ReadOnly = True
        '
        'DataGridViewTextBoxColumn5
        '
        Me.DataGridViewTextBoxColumn5.DataPropertyName = "timeutc"
        Me.DataGridViewTextBoxColumn5.HeaderText = "UTC"
        Me.DataGridViewTextBoxColumn5.Name = "DataGridViewTextBoxColumn5"
        Me.DataGridViewTextBoxColumn5.ReadOnly = True
        '
        'DataGridViewTextBoxColumn6
        '
        Me.DataGridViewTextBoxColumn6.DataPropertyName = "bands"
        Me.DataGridViewTextBoxColumn6.HeaderText = "Band"
        Me.DataGridViewTextBoxColumn6.Name = "DataGridViewTextBoxColumn6"
        Me.DataGridViewTextBoxColumn6.ReadOnly = True
        '
        'DataGridViewTextBoxColumn7
        '
        Me.DataGridViewTextBoxColumn7.DataPropertyName = "modes"
        Me.DataGridViewTextBoxColumn7.HeaderText = "Mode"
        Me.DataGridViewTextBoxColumn7.Name = "DataGridViewTextBoxColumn7"
        Me.DataGridViewTextBoxColumn7.ReadOnly = True
        '
        'DataGridViewTextBoxColumn8
        '
        Me.DataGridViewTextBoxColumn8.DataPropertyName = "rst_sent"
        Me.DataGridViewTextBoxColumn8.HeaderText = "Rst Sent"
        Me.DataGridViewTextBoxColumn8.Name = "DataGridViewTextBoxColumn8"
        Me.DataGridViewTextBoxColumn8.ReadOnly = True
        '
        'PSETNXDataGridViewTextBoxColumn
        '
        Me.PSETNXDataGridViewTextBoxColumn.DataPropertyName = "PSETNX"
        Me.PSETNXDataGridViewTextBoxColumn.HeaderText = "PSETNX"
        Me.PSETNXDataGridViewTextBoxColumn.Name = "PSETNXDataGridViewTextBoxColumn"
        Me.PSETNXDataGridViewTextBoxColumn.ReadOnly = True
        '
        'lbl_Data_TotalRows
        '
        Me.lbl_Data_TotalRows.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.lbl_Data_TotalRows.AutoSize = True
        Me.lbl_Data_TotalRows.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Bold)
        Me.lbl_Data_TotalRows.Location = New System.Drawing.Point(15, 252)
        Me.lbl_Data_TotalRows.Name = "lbl_Data_TotalRows"
        Me.lbl_Data_TotalRows.Size = New System.Drawing.Size(96, 14)
        Me.lbl_Data_TotalRows.TabIndex = 126
        Me.lbl_Data_TotalRows.Tag = "Total Rows : "
        Me.lbl_Data_TotalRows.Text = "Total Rows : 0"
        '
        'GroupBox6
        '
        Me.GroupBox6.Controls.Add(Me.Label19)
        Me.GroupBox6.Controls.Add(Me.lbl_Data_TotalRows)
        Me.GroupBox6.Controls.Add(Me.DataGridView1)
        Me.GroupBox6.Location = New System.Drawing.Point(706, 12)
        Me.GroupBox6.Name = "GroupBox6"
        Me.GroupBox6.Size = New System.Drawing.Size(520, 280)
        Me.GroupBox6.TabIndex = 117
        Me.GroupBox6.TabStop = False
        Me.GroupBox6.Text = "Data :"
        '
        'Label19
        '
        Me.Label19.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.Label19.AutoSize = True
        Me.Label19.Font = New System.Drawing.Font("Tahoma", 10.2!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Underline), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label19.Location = New System.Drawing.Point(188, 252)
        Me.Label19.Name = "Label19"
        Me.Label19.Size = New System.Drawing.Size(190, 17)
        Me.Label19.TabIndex = 127
        Me.Label19.Tag = "This log is an example only"
        Me.Label19.Text = "This log is an example only"
        '
        'PrintPreviewControl1
        '
        Me.PrintPreviewControl1.AutoZoom = False
        Me.PrintPreviewControl1.Location = New System.Drawing.Point(12, 12)
        Me.PrintPreviewControl1.Name = "PrintPreviewControl1"
        Me.PrintPreviewControl1.Size = New System.Drawing.Size(683, 719)
        Me.PrintPreviewControl1.TabIndex = 112
        Me.PrintPreviewControl1.UseAntiAlias = True
        Me.PrintPreviewControl1.Zoom = 1.75R
        '
        'BKprintgenral
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(1237, 756)
        Me.Controls.Add(Me.GroupBox6)
        Me.Controls.Add(Me.GroupBox1)
        Me.Controls.Add(Me.PrintPreviewControl1)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximumSize = New System.Drawing.Size(1253, 795)
        Me.MinimumSize = New System.Drawing.Size(1253, 795)
        Me.Name = "BKprintgenral"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "BK printing label"
        Me.WindowState = System.Windows.Forms.FormWindowState.Maximized
        CType(Me.PrintqsoBindingSource, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.QsoDataSet1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox5.ResumeLayout(False)
        Me.GroupBox5.PerformLayout()
        CType(Me.NUD_NumberOfStickersColumns, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.NUD_NumberOfRowsPerSticker, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.NUD_TheSpaceBetweenStickers, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox2.ResumeLayout(False)
        Me.GroupBox2.PerformLayout()
        CType(Me.NUD_BorderSize, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.NUD_BorderRadius, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox4.ResumeLayout(False)
        Me.GroupBox4.PerformLayout()
        CType(Me.RightX, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.leftx, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.topx, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.NUD_StickerWidth, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BottomX, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.NUD_StickerHeight, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox3.ResumeLayout(False)
        Me.GroupBox3.PerformLayout()
        Me.GroupBox7.ResumeLayout(False)
        Me.GroupBox7.PerformLayout()
        CType(Me.NUD_PreviewZoom, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.NUD_PreviewPageNumber, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        CType(Me.DataGridView1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox6.ResumeLayout(False)
        Me.GroupBox6.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents PrintDocument1 As System.Drawing.Printing.PrintDocument
    Friend WithEvents PrintDialog1 As System.Windows.Forms.PrintDialog
    Friend WithEvents PrintPreviewDialog1 As System.Windows.Forms.PrintPreviewDialog
    Friend WithEvents PrintqsoBindingSource As System.Windows.Forms.BindingSource
    Private WithEvents PageSetupDialog1 As System.Windows.Forms.PageSetupDialog
    Friend WithEvents ColorDialog1 As System.Windows.Forms.ColorDialog
    Friend WithEvents TitleFontDialog As System.Windows.Forms.FontDialog
    Friend WithEvents StickerFontDialog As System.Windows.Forms.FontDialog
    Friend WithEvents IdDataGridViewTextBoxColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents OmcallDataGridViewTextBoxColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents MycallDataGridViewTextBoxColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents QsodateDataGridViewTextBoxColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents TimeutcDataGridViewTextBoxColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents BandsDataGridViewTextBoxColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents ModesDataGridViewTextBoxColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents RstsentDataGridViewTextBoxColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents QsoDataSet1 As QsoDataSet
    Friend WithEvents Button1 As System.Windows.Forms.Button
    Friend WithEvents Button4 As System.Windows.Forms.Button
    Friend WithEvents GroupBox5 As System.Windows.Forms.GroupBox
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents NUD_NumberOfStickersColumns As System.Windows.Forms.NumericUpDown
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents NUD_NumberOfRowsPerSticker As System.Windows.Forms.NumericUpDown
    Friend WithEvents NUD_TheSpaceBetweenStickers As System.Windows.Forms.NumericUpDown
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox
    Friend WithEvents NUD_BorderSize As System.Windows.Forms.NumericUpDown
    Friend WithEvents lbl_BorderColor As System.Windows.Forms.Label
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents NUD_BorderRadius As System.Windows.Forms.NumericUpDown
    Friend WithEvents Label16 As System.Windows.Forms.Label
    Friend WithEvents Button2 As System.Windows.Forms.Button
    Friend WithEvents GroupBox4 As System.Windows.Forms.GroupBox
    Friend WithEvents Label24 As System.Windows.Forms.Label
    Friend WithEvents Label18 As System.Windows.Forms.Label
    Friend WithEvents Label22 As System.Windows.Forms.Label
    Friend WithEvents Label23 As System.Windows.Forms.Label
    Friend WithEvents RightX As System.Windows.Forms.NumericUpDown
    Friend WithEvents Btn_StickerFont As System.Windows.Forms.Button
    Friend WithEvents leftx As System.Windows.Forms.NumericUpDown
    Friend WithEvents topx As System.Windows.Forms.NumericUpDown
    Friend WithEvents NUD_StickerWidth As System.Windows.Forms.NumericUpDown
    Friend WithEvents BottomX As System.Windows.Forms.NumericUpDown
    Friend WithEvents TBox_StickerFont As System.Windows.Forms.TextBox
    Friend WithEvents NUD_StickerHeight As System.Windows.Forms.NumericUpDown
    Friend WithEvents Label17 As System.Windows.Forms.Label
    Friend WithEvents lbl_StickerTextColor As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents lbl_StickerBackColor As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Label14 As System.Windows.Forms.Label
    Friend WithEvents Label12 As System.Windows.Forms.Label
    Friend WithEvents GroupBox3 As System.Windows.Forms.GroupBox
    Friend WithEvents Btn_TitleFont As System.Windows.Forms.Button
    Friend WithEvents TBox_TitleFont As System.Windows.Forms.TextBox
    Friend WithEvents lbl_TitleBackColor As System.Windows.Forms.Label
    Friend WithEvents Label15 As System.Windows.Forms.Label
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents Label13 As System.Windows.Forms.Label
    Friend WithEvents lbl_TitleTextColor As System.Windows.Forms.Label
    Friend WithEvents GroupBox7 As System.Windows.Forms.GroupBox
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents NUD_PreviewZoom As System.Windows.Forms.NumericUpDown
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents NUD_PreviewPageNumber As System.Windows.Forms.NumericUpDown
    Friend WithEvents Btn_TestOptions As System.Windows.Forms.Button
    Friend WithEvents lbl_TotalPages As System.Windows.Forms.Label
    Friend WithEvents Button3 As System.Windows.Forms.Button
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents DataGridView1 As System.Windows.Forms.DataGridView
    Friend WithEvents DataGridViewTextBoxColumn1 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents QsoidDataGridViewTextBoxColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents SwlDataGridViewTextBoxColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn2 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn3 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn4 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn5 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn6 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn7 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn8 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents PSETNXDataGridViewTextBoxColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents lbl_Data_TotalRows As System.Windows.Forms.Label
    Friend WithEvents GroupBox6 As System.Windows.Forms.GroupBox
    Friend WithEvents PrintPreviewControl1 As System.Windows.Forms.PrintPreviewControl
    Friend WithEvents Label19 As System.Windows.Forms.Label
End Class
