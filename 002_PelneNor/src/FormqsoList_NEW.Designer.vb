<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FormqsoList_NEW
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FormqsoList_NEW))
        Me.country = New System.Windows.Forms.ColumnHeader()
        Me.lst1 = New System.Windows.Forms.ListView()
        Me.Id = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.FirstCall = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.qso_date = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.timek = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.bands = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.modes = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.Lfullname = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.dxcc = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.cqz = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ituz = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.rst_sent = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.rst_rcvd = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.lotw_qsl_sent = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.lotw_qsl_rcvd = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.eqsl_qsl_sent = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.eqsl_qsl_rcvd = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.qsl_sent = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.qsl_rcvd = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.qsl_sent_date = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.qsl_print = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.qth = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.LAT = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.LON = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.GRIDSQUARE = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.Lqslmgr = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.PFX = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.freq = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.iota = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.state = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.submode = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.lbl_start = New System.Windows.Forms.Label()
        Me.Label13 = New System.Windows.Forms.Label()
        Me.btn_last = New System.Windows.Forms.Button()
        Me.btn_first = New System.Windows.Forms.Button()
        Me.btn_next = New System.Windows.Forms.Button()
        Me.btn_prev = New System.Windows.Forms.Button()
        Me.Label16 = New System.Windows.Forms.Label()
        Me.OPCallSignbk = New System.Windows.Forms.TextBox()
        Me.Label17 = New System.Windows.Forms.Label()
        Me.BEdit = New System.Windows.Forms.Button()
        Me.BDelete = New System.Windows.Forms.Button()
        Me.BSearch = New System.Windows.Forms.Button()
        Me.BRefresh = New System.Windows.Forms.Button()
        Me.Endd = New System.Windows.Forms.TextBox()
        Me.Label15 = New System.Windows.Forms.Label()
        Me.Startd = New System.Windows.Forms.TextBox()
        Me.Label18 = New System.Windows.Forms.Label()
        Me.ComboBox2 = New System.Windows.Forms.ComboBox()
        Me.qso_date2 = New System.Windows.Forms.TextBox()
        Me.ComboBox1 = New System.Windows.Forms.ComboBox()
        Me.Button1 = New System.Windows.Forms.Button()
        Me.Button2 = New System.Windows.Forms.Button()
        Me.Label19 = New System.Windows.Forms.Label()
        Me.Button3 = New System.Windows.Forms.Button()
        Me.c = New System.Windows.Forms.ComboBox()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.SuspendLayout()
        '
        'country
        '
        Me.country.Text = "Country"
        Me.country.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.country.Width = 350
        '
        'lst1
        '
        Me.lst1.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.Id, Me.FirstCall, Me.qso_date, Me.timek, Me.bands, Me.modes, Me.Lfullname, Me.country, Me.dxcc, Me.cqz, Me.ituz, Me.rst_sent, Me.rst_rcvd, Me.lotw_qsl_sent, Me.lotw_qsl_rcvd, Me.eqsl_qsl_sent, Me.eqsl_qsl_rcvd, Me.qsl_sent, Me.qsl_rcvd, Me.qsl_sent_date, Me.qsl_print, Me.qth, Me.LAT, Me.LON, Me.GRIDSQUARE, Me.Lqslmgr, Me.PFX, Me.freq, Me.iota, Me.state, Me.submode})
        Me.lst1.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lst1.FullRowSelect = True
        Me.lst1.GridLines = True
        Me.lst1.HideSelection = False
        Me.lst1.LabelEdit = True
        Me.lst1.Location = New System.Drawing.Point(118, 5)
        Me.lst1.Name = "lst1"
        Me.lst1.Size = New System.Drawing.Size(870, 322)
        Me.lst1.TabIndex = 1
        Me.lst1.UseCompatibleStateImageBehavior = False
        Me.lst1.View = System.Windows.Forms.View.Details
        '
        'Id
        '
        Me.Id.Text = " #"
        Me.Id.Width = 0
        '
        'FirstCall
        '
        Me.FirstCall.Text = "Call"
        Me.FirstCall.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.FirstCall.Width = 150
        '
        'qso_date
        '
        Me.qso_date.Text = "date"
        Me.qso_date.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.qso_date.Width = 150
        '
        'timek
        '
        Me.timek.Text = "UTC"
        Me.timek.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.timek.Width = 50
        '
        'bands
        '
        Me.bands.Text = "band"
        Me.bands.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.bands.Width = 50
        '
        'modes
        '
        Me.modes.Text = "mode"
        Me.modes.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.modes.Width = 50
        '
        'Lfullname
        '
        Me.Lfullname.Text = "Name"
        Me.Lfullname.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.Lfullname.Width = 200
        '
        'dxcc
        '
        Me.dxcc.Text = ""
        Me.dxcc.Width = 0
        '
        'cqz
        '
        Me.cqz.Text = ""
        Me.cqz.Width = 0
        '
        'ituz
        '
        Me.ituz.Text = ""
        Me.ituz.Width = 0
        '
        'rst_sent
        '
        Me.rst_sent.Text = ""
        Me.rst_sent.Width = 0
        '
        'rst_rcvd
        '
        Me.rst_rcvd.Text = ""
        Me.rst_rcvd.Width = 0
        '
        'lotw_qsl_sent
        '
        Me.lotw_qsl_sent.Text = ""
        Me.lotw_qsl_sent.Width = 0
        '
        'lotw_qsl_rcvd
        '
        Me.lotw_qsl_rcvd.Text = ""
        Me.lotw_qsl_rcvd.Width = 0
        '
        'eqsl_qsl_sent
        '
        Me.eqsl_qsl_sent.Text = ""
        Me.eqsl_qsl_sent.Width = 0
        '
        'eqsl_qsl_rcvd
        '
        Me.eqsl_qsl_rcvd.Text = ""
        Me.eqsl_qsl_rcvd.Width = 0
        '
        'qsl_sent
        '
        Me.qsl_sent.Text = ""
        Me.qsl_sent.Width = 0
        '
        'qsl_rcvd
        '
        Me.qsl_rcvd.Text = ""
        Me.qsl_rcvd.Width = 0
        '
        'qsl_sent_date
        '
        Me.qsl_sent_date.Text = ""
        Me.qsl_sent_date.Width = 0
        '
        'qsl_print
        '
        Me.qsl_print.Text = ""
        Me.qsl_print.Width = 0
        '
        'qth
        '
        Me.qth.Text = ""
        Me.qth.Width = 0
        '
        'LAT
        '
        Me.LAT.Text = ""
        Me.LAT.Width = 0
        '
        'LON
        '
        Me.LON.Text = ""
        Me.LON.Width = 0
        '
        'GRIDSQUARE
        '
        Me.GRIDSQUARE.Text = ""
        Me.GRIDSQUARE.Width = 0
        '
        'Lqslmgr
        '
        Me.Lqslmgr.Text = ""
        Me.Lqslmgr.Width = 0
        '
        'PFX
        '
        Me.PFX.Text = ""
        Me.PFX.Width = 0
        '
        'freq
        '
        Me.freq.Text = ""
        Me.freq.Width = 0
        '
        'iota
        '
        Me.iota.Text = ""
        Me.iota.Width = 0
        '
        'state
        '
        Me.state.Text = ""
        Me.state.Width = 0
        '
        'submode
        '
        Me.submode.Text = "Sub Mode"
        '
        'lbl_start
        '
        Me.lbl_start.AutoSize = True
        Me.lbl_start.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Bold)
        Me.lbl_start.Location = New System.Drawing.Point(178, 330)
        Me.lbl_start.Name = "lbl_start"
        Me.lbl_start.Size = New System.Drawing.Size(14, 13)
        Me.lbl_start.TabIndex = 52
        Me.lbl_start.Text = "0"
        '
        'Label13
        '
        Me.Label13.AutoSize = True
        Me.Label13.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Bold)
        Me.Label13.Location = New System.Drawing.Point(357, 330)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(14, 13)
        Me.Label13.TabIndex = 51
        Me.Label13.Text = "0"
        '
        'btn_last
        '
        Me.btn_last.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Bold)
        Me.btn_last.Location = New System.Drawing.Point(372, 400)
        Me.btn_last.Name = "btn_last"
        Me.btn_last.Size = New System.Drawing.Size(63, 43)
        Me.btn_last.TabIndex = 56
        Me.btn_last.Text = "Last"
        Me.btn_last.UseVisualStyleBackColor = True
        '
        'btn_first
        '
        Me.btn_first.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Bold)
        Me.btn_first.Location = New System.Drawing.Point(118, 400)
        Me.btn_first.Name = "btn_first"
        Me.btn_first.Size = New System.Drawing.Size(63, 43)
        Me.btn_first.TabIndex = 55
        Me.btn_first.Text = "First"
        Me.btn_first.UseVisualStyleBackColor = True
        '
        'btn_next
        '
        Me.btn_next.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Bold)
        Me.btn_next.Location = New System.Drawing.Point(289, 400)
        Me.btn_next.Name = "btn_next"
        Me.btn_next.Size = New System.Drawing.Size(63, 43)
        Me.btn_next.TabIndex = 54
        Me.btn_next.Text = "Next"
        Me.btn_next.UseVisualStyleBackColor = True
        '
        'btn_prev
        '
        Me.btn_prev.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Bold)
        Me.btn_prev.Location = New System.Drawing.Point(195, 400)
        Me.btn_prev.Name = "btn_prev"
        Me.btn_prev.Size = New System.Drawing.Size(69, 43)
        Me.btn_prev.TabIndex = 53
        Me.btn_prev.Text = "Previous"
        Me.btn_prev.UseVisualStyleBackColor = True
        '
        'Label16
        '
        Me.Label16.AutoSize = True
        Me.Label16.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Bold)
        Me.Label16.Location = New System.Drawing.Point(529, 330)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(50, 13)
        Me.Label16.TabIndex = 240
        Me.Label16.Text = "Callsign"
        '
        'OPCallSignbk
        '
        Me.OPCallSignbk.Location = New System.Drawing.Point(505, 349)
        Me.OPCallSignbk.Name = "OPCallSignbk"
        Me.OPCallSignbk.Size = New System.Drawing.Size(100, 20)
        Me.OPCallSignbk.TabIndex = 239
        '
        'Label17
        '
        Me.Label17.AutoSize = True
        Me.Label17.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Bold)
        Me.Label17.Location = New System.Drawing.Point(457, 350)
        Me.Label17.Name = "Label17"
        Me.Label17.Size = New System.Drawing.Size(50, 13)
        Me.Label17.TabIndex = 238
        Me.Label17.Text = "Callsign"
        '
        'BEdit
        '
        Me.BEdit.BackColor = System.Drawing.SystemColors.ControlDarkDark
        Me.BEdit.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.BEdit.Font = New System.Drawing.Font("Calibri", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BEdit.ForeColor = System.Drawing.SystemColors.ControlText
        Me.BEdit.Image = CType(resources.GetObject("BEdit.Image"), System.Drawing.Image)
        Me.BEdit.Location = New System.Drawing.Point(118, 350)
        Me.BEdit.Margin = New System.Windows.Forms.Padding(6, 5, 6, 5)
        Me.BEdit.Name = "BEdit"
        Me.BEdit.Size = New System.Drawing.Size(146, 43)
        Me.BEdit.TabIndex = 244
        Me.BEdit.Text = "Edit:"
        Me.BEdit.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.BEdit.TextImageRelation = System.Windows.Forms.TextImageRelation.TextBeforeImage
        Me.BEdit.UseVisualStyleBackColor = True
        '
        'BDelete
        '
        Me.BDelete.BackColor = System.Drawing.SystemColors.ControlDarkDark
        Me.BDelete.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.BDelete.Font = New System.Drawing.Font("Calibri", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BDelete.ForeColor = System.Drawing.SystemColors.ControlText
        Me.BDelete.Image = CType(resources.GetObject("BDelete.Image"), System.Drawing.Image)
        Me.BDelete.Location = New System.Drawing.Point(289, 350)
        Me.BDelete.Margin = New System.Windows.Forms.Padding(6, 5, 6, 5)
        Me.BDelete.Name = "BDelete"
        Me.BDelete.Size = New System.Drawing.Size(146, 43)
        Me.BDelete.TabIndex = 246
        Me.BDelete.Text = "Delete:"
        Me.BDelete.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.BDelete.TextImageRelation = System.Windows.Forms.TextImageRelation.TextBeforeImage
        Me.BDelete.UseVisualStyleBackColor = True
        '
        'BSearch
        '
        Me.BSearch.BackColor = System.Drawing.SystemColors.ControlDarkDark
        Me.BSearch.Font = New System.Drawing.Font("Calibri", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BSearch.ForeColor = System.Drawing.SystemColors.ControlText
        Me.BSearch.Image = CType(resources.GetObject("BSearch.Image"), System.Drawing.Image)
        Me.BSearch.Location = New System.Drawing.Point(506, 400)
        Me.BSearch.Margin = New System.Windows.Forms.Padding(6, 5, 6, 5)
        Me.BSearch.Name = "BSearch"
        Me.BSearch.Size = New System.Drawing.Size(87, 43)
        Me.BSearch.TabIndex = 247
        Me.BSearch.Text = "Search:"
        Me.BSearch.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.BSearch.TextImageRelation = System.Windows.Forms.TextImageRelation.TextBeforeImage
        Me.BSearch.UseVisualStyleBackColor = True
        '
        'BRefresh
        '
        Me.BRefresh.BackColor = System.Drawing.SystemColors.ControlDarkDark
        Me.BRefresh.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.BRefresh.Font = New System.Drawing.Font("Calibri", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BRefresh.ForeColor = System.Drawing.SystemColors.ControlText
        Me.BRefresh.Image = CType(resources.GetObject("BRefresh.Image"), System.Drawing.Image)
        Me.BRefresh.Location = New System.Drawing.Point(842, 400)
        Me.BRefresh.Margin = New System.Windows.Forms.Padding(6, 5, 6, 5)
        Me.BRefresh.Name = "BRefresh"
        Me.BRefresh.Size = New System.Drawing.Size(141, 43)
        Me.BRefresh.TabIndex = 245
        Me.BRefresh.Text = "Refresh:"
        Me.BRefresh.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.BRefresh.TextImageRelation = System.Windows.Forms.TextImageRelation.TextBeforeImage
        Me.BRefresh.UseVisualStyleBackColor = True
        '
        'Endd
        '
        Me.Endd.Location = New System.Drawing.Point(733, 374)
        Me.Endd.Name = "Endd"
        Me.Endd.Size = New System.Drawing.Size(100, 20)
        Me.Endd.TabIndex = 259
        '
        'Label15
        '
        Me.Label15.AutoSize = True
        Me.Label15.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Bold)
        Me.Label15.Location = New System.Drawing.Point(730, 330)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(118, 13)
        Me.Label15.TabIndex = 258
        Me.Label15.Text = "Between Two Dates"
        '
        'Startd
        '
        Me.Startd.Location = New System.Drawing.Point(733, 349)
        Me.Startd.Name = "Startd"
        Me.Startd.Size = New System.Drawing.Size(100, 20)
        Me.Startd.TabIndex = 256
        '
        'Label18
        '
        Me.Label18.AutoSize = True
        Me.Label18.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Bold)
        Me.Label18.Location = New System.Drawing.Point(652, 330)
        Me.Label18.Name = "Label18"
        Me.Label18.Size = New System.Drawing.Size(34, 13)
        Me.Label18.TabIndex = 255
        Me.Label18.Text = "Date"
        '
        'ComboBox2
        '
        Me.ComboBox2.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Bold)
        Me.ComboBox2.Location = New System.Drawing.Point(618, 374)
        Me.ComboBox2.Name = "ComboBox2"
        Me.ComboBox2.Size = New System.Drawing.Size(100, 21)
        Me.ComboBox2.TabIndex = 252
        Me.ComboBox2.Text = "-Select-"
        '
        'qso_date2
        '
        Me.qso_date2.Enabled = False
        Me.qso_date2.Location = New System.Drawing.Point(618, 349)
        Me.qso_date2.Name = "qso_date2"
        Me.qso_date2.Size = New System.Drawing.Size(100, 20)
        Me.qso_date2.TabIndex = 253
        '
        'ComboBox1
        '
        Me.ComboBox1.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Bold)
        Me.ComboBox1.Location = New System.Drawing.Point(505, 374)
        Me.ComboBox1.Name = "ComboBox1"
        Me.ComboBox1.Size = New System.Drawing.Size(100, 21)
        Me.ComboBox1.TabIndex = 248
        Me.ComboBox1.Text = "-Select-"
        '
        'Button1
        '
        Me.Button1.BackColor = System.Drawing.SystemColors.ControlDarkDark
        Me.Button1.Font = New System.Drawing.Font("Calibri", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button1.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Button1.Image = CType(resources.GetObject("Button1.Image"), System.Drawing.Image)
        Me.Button1.Location = New System.Drawing.Point(618, 400)
        Me.Button1.Margin = New System.Windows.Forms.Padding(6, 5, 6, 5)
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New System.Drawing.Size(87, 43)
        Me.Button1.TabIndex = 260
        Me.Button1.Text = "Search:"
        Me.Button1.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.Button1.TextImageRelation = System.Windows.Forms.TextImageRelation.TextBeforeImage
        Me.Button1.UseVisualStyleBackColor = True
        '
        'Button2
        '
        Me.Button2.BackColor = System.Drawing.SystemColors.ControlDarkDark
        Me.Button2.Font = New System.Drawing.Font("Calibri", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button2.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Button2.Image = CType(resources.GetObject("Button2.Image"), System.Drawing.Image)
        Me.Button2.Location = New System.Drawing.Point(733, 400)
        Me.Button2.Margin = New System.Windows.Forms.Padding(6, 5, 6, 5)
        Me.Button2.Name = "Button2"
        Me.Button2.Size = New System.Drawing.Size(87, 43)
        Me.Button2.TabIndex = 261
        Me.Button2.Text = "Search:"
        Me.Button2.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.Button2.TextImageRelation = System.Windows.Forms.TextImageRelation.TextBeforeImage
        Me.Button2.UseVisualStyleBackColor = True
        '
        'Label19
        '
        Me.Label19.AutoSize = True
        Me.Label19.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Bold)
        Me.Label19.Location = New System.Drawing.Point(458, 377)
        Me.Label19.Name = "Label19"
        Me.Label19.Size = New System.Drawing.Size(42, 13)
        Me.Label19.TabIndex = 262
        Me.Label19.Text = "Match"
        '
        'Button3
        '
        Me.Button3.BackColor = System.Drawing.SystemColors.ControlDarkDark
        Me.Button3.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.Button3.Font = New System.Drawing.Font("Calibri", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button3.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Button3.Image = CType(resources.GetObject("Button3.Image"), System.Drawing.Image)
        Me.Button3.Location = New System.Drawing.Point(842, 350)
        Me.Button3.Margin = New System.Windows.Forms.Padding(6, 5, 6, 5)
        Me.Button3.Name = "Button3"
        Me.Button3.Size = New System.Drawing.Size(141, 43)
        Me.Button3.TabIndex = 263
        Me.Button3.Text = "Add New QSO"
        Me.Button3.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.Button3.TextImageRelation = System.Windows.Forms.TextImageRelation.TextBeforeImage
        Me.Button3.UseVisualStyleBackColor = True
        '
        'c
        '
        Me.c.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Bold)
        Me.c.FormattingEnabled = True
        Me.c.Items.AddRange(New Object() {"1980", "1981", "1982", "1983", "1984", "1985", "1986", "1987", "1988", "1989", "1990", "1991", "1992", "1993", "1994", "1995", "1996", "1997", "1998", "1999", "2000", "2001", "2002", "2003", "2004", "2005", "2006", "2007", "2008", "2009", "2010", "2011", "2012", "2013", "2014", "2015", "2016", "2017", "2018", "2019", "2020", "2021", "2022", "2023"})
        Me.c.Location = New System.Drawing.Point(12, 26)
        Me.c.Name = "c"
        Me.c.Size = New System.Drawing.Size(102, 21)
        Me.c.TabIndex = 265
        Me.c.Text = "-Select-"
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Bold)
        Me.Label1.Location = New System.Drawing.Point(38, 9)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(33, 13)
        Me.Label1.TabIndex = 266
        Me.Label1.Text = "Year"
        '
        'FormqsoList_NEW
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(992, 475)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.c)
        Me.Controls.Add(Me.Button3)
        Me.Controls.Add(Me.Label19)
        Me.Controls.Add(Me.Button2)
        Me.Controls.Add(Me.Button1)
        Me.Controls.Add(Me.Endd)
        Me.Controls.Add(Me.Label15)
        Me.Controls.Add(Me.Startd)
        Me.Controls.Add(Me.Label18)
        Me.Controls.Add(Me.ComboBox2)
        Me.Controls.Add(Me.qso_date2)
        Me.Controls.Add(Me.ComboBox1)
        Me.Controls.Add(Me.BEdit)
        Me.Controls.Add(Me.BDelete)
        Me.Controls.Add(Me.BSearch)
        Me.Controls.Add(Me.BRefresh)
        Me.Controls.Add(Me.Label16)
        Me.Controls.Add(Me.OPCallSignbk)
        Me.Controls.Add(Me.Label17)
        Me.Controls.Add(Me.btn_last)
        Me.Controls.Add(Me.btn_first)
        Me.Controls.Add(Me.btn_next)
        Me.Controls.Add(Me.btn_prev)
        Me.Controls.Add(Me.lbl_start)
        Me.Controls.Add(Me.Label13)
        Me.Controls.Add(Me.lst1)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.MaximumSize = New System.Drawing.Size(1008, 514)
        Me.MinimizeBox = False
        Me.MinimumSize = New System.Drawing.Size(1008, 514)
        Me.Name = "FormqsoList_NEW"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "My Logbook"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents lst1 As System.Windows.Forms.ListView
    Friend WithEvents FirstCall As System.Windows.Forms.ColumnHeader
    Friend WithEvents qso_date As System.Windows.Forms.ColumnHeader
    Friend WithEvents timek As System.Windows.Forms.ColumnHeader
    Friend WithEvents modes As System.Windows.Forms.ColumnHeader
    Friend WithEvents Lfullname As System.Windows.Forms.ColumnHeader
    Friend WithEvents bands As System.Windows.Forms.ColumnHeader
    Friend WithEvents lbl_start As System.Windows.Forms.Label
    Friend WithEvents Label13 As System.Windows.Forms.Label
    Friend WithEvents btn_last As System.Windows.Forms.Button
    Friend WithEvents btn_first As System.Windows.Forms.Button
    Friend WithEvents btn_next As System.Windows.Forms.Button
    Friend WithEvents btn_prev As System.Windows.Forms.Button
    Friend WithEvents Id As System.Windows.Forms.ColumnHeader
    Friend WithEvents Label16 As System.Windows.Forms.Label
    Friend WithEvents OPCallSignbk As System.Windows.Forms.TextBox
    Friend WithEvents Label17 As System.Windows.Forms.Label
    Friend WithEvents BEdit As System.Windows.Forms.Button
    Friend WithEvents BDelete As System.Windows.Forms.Button
    Friend WithEvents BSearch As System.Windows.Forms.Button
    Friend WithEvents BRefresh As System.Windows.Forms.Button
    Friend WithEvents Endd As System.Windows.Forms.TextBox
    Friend WithEvents Label15 As System.Windows.Forms.Label
    Friend WithEvents Startd As System.Windows.Forms.TextBox
    Friend WithEvents Label18 As System.Windows.Forms.Label
    Friend WithEvents ComboBox2 As System.Windows.Forms.ComboBox
    Friend WithEvents qso_date2 As System.Windows.Forms.TextBox
    Friend WithEvents ComboBox1 As System.Windows.Forms.ComboBox
    Friend WithEvents Button1 As System.Windows.Forms.Button
    Friend WithEvents Button2 As System.Windows.Forms.Button
    Friend WithEvents Label19 As System.Windows.Forms.Label
    Friend WithEvents Button3 As System.Windows.Forms.Button
    Friend WithEvents c As System.Windows.Forms.ComboBox
    Friend WithEvents dxcc As System.Windows.Forms.ColumnHeader
    Friend WithEvents cqz As System.Windows.Forms.ColumnHeader
    Friend WithEvents ituz As System.Windows.Forms.ColumnHeader
    Friend WithEvents rst_sent As System.Windows.Forms.ColumnHeader
    Friend WithEvents rst_rcvd As System.Windows.Forms.ColumnHeader
    Friend WithEvents lotw_qsl_sent As System.Windows.Forms.ColumnHeader
    Friend WithEvents lotw_qsl_rcvd As System.Windows.Forms.ColumnHeader
    Friend WithEvents eqsl_qsl_sent As System.Windows.Forms.ColumnHeader
    Friend WithEvents eqsl_qsl_rcvd As System.Windows.Forms.ColumnHeader
    Friend WithEvents qsl_sent As System.Windows.Forms.ColumnHeader
    Friend WithEvents qsl_rcvd As System.Windows.Forms.ColumnHeader
    Friend WithEvents qsl_sent_date As System.Windows.Forms.ColumnHeader
    Friend WithEvents qsl_print As System.Windows.Forms.ColumnHeader
    Friend WithEvents qth As System.Windows.Forms.ColumnHeader
    Friend WithEvents LAT As System.Windows.Forms.ColumnHeader
    Friend WithEvents LON As System.Windows.Forms.ColumnHeader
    Friend WithEvents GRIDSQUARE As System.Windows.Forms.ColumnHeader
    Friend WithEvents Lqslmgr As System.Windows.Forms.ColumnHeader
    Friend WithEvents PFX As System.Windows.Forms.ColumnHeader
    Friend WithEvents freq As System.Windows.Forms.ColumnHeader
    Friend WithEvents iota As System.Windows.Forms.ColumnHeader
    Friend WithEvents state As System.Windows.Forms.ColumnHeader
    Friend WithEvents country As System.Windows.Forms.ColumnHeader
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents submode As System.Windows.Forms.ColumnHeader
End Class
