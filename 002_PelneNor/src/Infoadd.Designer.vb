<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Infoadd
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Infoadd))
        Me.calls = New System.Windows.Forms.TextBox()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.Lfullname = New System.Windows.Forms.TextBox()
        Me.qth = New System.Windows.Forms.TextBox()
        Me.GRIDSQUARE = New System.Windows.Forms.TextBox()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.Lqslmgr = New System.Windows.Forms.TextBox()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.Lituzone = New System.Windows.Forms.TextBox()
        Me.Label13 = New System.Windows.Forms.Label()
        Me.Label12 = New System.Windows.Forms.Label()
        Me.Lcqzone = New System.Windows.Forms.TextBox()
        Me.Label14 = New System.Windows.Forms.Label()
        Me.Label15 = New System.Windows.Forms.Label()
        Me.country = New System.Windows.Forms.TextBox()
        Me.time_on = New System.Windows.Forms.TextBox()
        Me.Label16 = New System.Windows.Forms.Label()
        Me.qso_date = New System.Windows.Forms.TextBox()
        Me.Label17 = New System.Windows.Forms.Label()
        Me.rst_sent = New System.Windows.Forms.TextBox()
        Me.rst_rcvd = New System.Windows.Forms.TextBox()
        Me.freq = New System.Windows.Forms.TextBox()
        Me.station_callsign = New System.Windows.Forms.TextBox()
        Me.dxcc = New System.Windows.Forms.TextBox()
        Me.Label19 = New System.Windows.Forms.Label()
        Me.lotw_qsl_sent = New System.Windows.Forms.TextBox()
        Me.qsl_rcvd = New System.Windows.Forms.TextBox()
        Me.eqsl_qsl_rcvd = New System.Windows.Forms.TextBox()
        Me.eqsl_qsl_sent = New System.Windows.Forms.TextBox()
        Me.lotw_qsl_rcvd = New System.Windows.Forms.TextBox()
        Me.LAT = New System.Windows.Forms.TextBox()
        Me.LON = New System.Windows.Forms.TextBox()
        Me.Label20 = New System.Windows.Forms.Label()
        Me.Label21 = New System.Windows.Forms.Label()
        Me.Liota = New System.Windows.Forms.TextBox()
        Me.PFX = New System.Windows.Forms.TextBox()
        Me.Label23 = New System.Windows.Forms.Label()
        Me.qsl_print = New System.Windows.Forms.TextBox()
        Me.Qso_id = New System.Windows.Forms.TextBox()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.Label35 = New System.Windows.Forms.Label()
        Me.Continent = New System.Windows.Forms.TextBox()
        Me.ListBox7 = New System.Windows.Forms.ListBox()
        Me.ListBox6 = New System.Windows.Forms.ListBox()
        Me.ListBox5 = New System.Windows.Forms.ListBox()
        Me.ListBox4 = New System.Windows.Forms.ListBox()
        Me.ListBox3 = New System.Windows.Forms.ListBox()
        Me.ListBox2 = New System.Windows.Forms.ListBox()
        Me.ListBox1 = New System.Windows.Forms.ListBox()
        Me.bands = New System.Windows.Forms.ComboBox()
        Me.modes = New System.Windows.Forms.ComboBox()
        Me.nameop = New System.Windows.Forms.TextBox()
        Me.operato = New System.Windows.Forms.TextBox()
        Me.bk_qsl_sent = New System.Windows.Forms.TextBox()
        Me.Label29 = New System.Windows.Forms.Label()
        Me.state = New System.Windows.Forms.TextBox()
        Me.qsl_sent_date = New System.Windows.Forms.TextBox()
        Me.qsl_sent = New System.Windows.Forms.TextBox()
        Me.cmdClose = New System.Windows.Forms.Button()
        Me.cmdAdd = New System.Windows.Forms.Button()
        Me.GroupBox1.SuspendLayout()
        Me.SuspendLayout()
        '
        'calls
        '
        Me.calls.BackColor = System.Drawing.SystemColors.Info
        Me.calls.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.calls.Location = New System.Drawing.Point(8, 40)
        Me.calls.Name = "calls"
        Me.calls.Size = New System.Drawing.Size(178, 20)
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
        Me.Label3.Location = New System.Drawing.Point(200, 65)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(44, 13)
        Me.Label3.TabIndex = 3
        Me.Label3.Text = "Modes"
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label4.Location = New System.Drawing.Point(328, 65)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(36, 13)
        Me.Label4.TabIndex = 3
        Me.Label4.Text = "Band"
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label5.Location = New System.Drawing.Point(628, 65)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(60, 13)
        Me.Label5.TabIndex = 7
        Me.Label5.Text = "RST sent"
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label6.Location = New System.Drawing.Point(697, 65)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(61, 13)
        Me.Label6.TabIndex = 9
        Me.Label6.Text = "RST rcvd"
        '
        'Lfullname
        '
        Me.Lfullname.BackColor = System.Drawing.SystemColors.Info
        Me.Lfullname.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.Lfullname.Location = New System.Drawing.Point(8, 80)
        Me.Lfullname.Name = "Lfullname"
        Me.Lfullname.Size = New System.Drawing.Size(178, 20)
        Me.Lfullname.TabIndex = 8
        '
        'qth
        '
        Me.qth.BackColor = System.Drawing.SystemColors.Info
        Me.qth.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.qth.Location = New System.Drawing.Point(8, 120)
        Me.qth.Name = "qth"
        Me.qth.Size = New System.Drawing.Size(178, 20)
        Me.qth.TabIndex = 15
        '
        'GRIDSQUARE
        '
        Me.GRIDSQUARE.BackColor = System.Drawing.SystemColors.Info
        Me.GRIDSQUARE.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.GRIDSQUARE.Location = New System.Drawing.Point(189, 120)
        Me.GRIDSQUARE.Name = "GRIDSQUARE"
        Me.GRIDSQUARE.Size = New System.Drawing.Size(186, 20)
        Me.GRIDSQUARE.TabIndex = 16
        '
        'Label11
        '
        Me.Label11.AutoSize = True
        Me.Label11.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label11.Location = New System.Drawing.Point(11, 65)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(39, 13)
        Me.Label11.TabIndex = 19
        Me.Label11.Text = "Name"
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label10.Location = New System.Drawing.Point(11, 105)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(70, 13)
        Me.Label10.TabIndex = 18
        Me.Label10.Text = "City ( QTH)"
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label9.Location = New System.Drawing.Point(192, 105)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(74, 13)
        Me.Label9.TabIndex = 17
        Me.Label9.Text = "Grid Square"
        '
        'Lqslmgr
        '
        Me.Lqslmgr.BackColor = System.Drawing.SystemColors.Info
        Me.Lqslmgr.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.Lqslmgr.Location = New System.Drawing.Point(778, 80)
        Me.Lqslmgr.Name = "Lqslmgr"
        Me.Lqslmgr.Size = New System.Drawing.Size(173, 20)
        Me.Lqslmgr.TabIndex = 14
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.Location = New System.Drawing.Point(781, 65)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(56, 13)
        Me.Label2.TabIndex = 22
        Me.Label2.Text = "Manager"
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label8.Location = New System.Drawing.Point(433, 65)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(79, 13)
        Me.Label8.TabIndex = 28
        Me.Label8.Text = "Freq ( MHZ )"
        '
        'Lituzone
        '
        Me.Lituzone.BackColor = System.Drawing.SystemColors.Info
        Me.Lituzone.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.Lituzone.Location = New System.Drawing.Point(518, 120)
        Me.Lituzone.Name = "Lituzone"
        Me.Lituzone.Size = New System.Drawing.Size(127, 20)
        Me.Lituzone.TabIndex = 18
        '
        'Label13
        '
        Me.Label13.AutoSize = True
        Me.Label13.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label13.Location = New System.Drawing.Point(522, 105)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(61, 13)
        Me.Label13.TabIndex = 38
        Me.Label13.Text = "ITU Zone"
        '
        'Label12
        '
        Me.Label12.AutoSize = True
        Me.Label12.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label12.Location = New System.Drawing.Point(384, 105)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(57, 13)
        Me.Label12.TabIndex = 39
        Me.Label12.Text = "CQ Zone"
        '
        'Lcqzone
        '
        Me.Lcqzone.BackColor = System.Drawing.SystemColors.Info
        Me.Lcqzone.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.Lcqzone.Location = New System.Drawing.Point(381, 120)
        Me.Lcqzone.Name = "Lcqzone"
        Me.Lcqzone.Size = New System.Drawing.Size(131, 20)
        Me.Lcqzone.TabIndex = 17
        '
        'Label14
        '
        Me.Label14.AutoSize = True
        Me.Label14.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label14.Location = New System.Drawing.Point(655, 105)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(36, 13)
        Me.Label14.TabIndex = 42
        Me.Label14.Text = "IOTA"
        '
        'Label15
        '
        Me.Label15.AutoSize = True
        Me.Label15.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label15.Location = New System.Drawing.Point(373, 25)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(50, 13)
        Me.Label15.TabIndex = 45
        Me.Label15.Text = "Country"
        '
        'country
        '
        Me.country.BackColor = System.Drawing.SystemColors.Info
        Me.country.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.country.Location = New System.Drawing.Point(365, 40)
        Me.country.Name = "country"
        Me.country.Size = New System.Drawing.Size(280, 20)
        Me.country.TabIndex = 3
        '
        'time_on
        '
        Me.time_on.BackColor = System.Drawing.SystemColors.Info
        Me.time_on.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.time_on.Location = New System.Drawing.Point(293, 40)
        Me.time_on.Name = "time_on"
        Me.time_on.Size = New System.Drawing.Size(66, 20)
        Me.time_on.TabIndex = 2
        Me.time_on.Text = "12:00"
        '
        'Label16
        '
        Me.Label16.AutoSize = True
        Me.Label16.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label16.Location = New System.Drawing.Point(301, 25)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(63, 13)
        Me.Label16.TabIndex = 48
        Me.Label16.Text = "Time UTC"
        '
        'qso_date
        '
        Me.qso_date.BackColor = System.Drawing.SystemColors.Info
        Me.qso_date.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.qso_date.Location = New System.Drawing.Point(192, 40)
        Me.qso_date.Name = "qso_date"
        Me.qso_date.Size = New System.Drawing.Size(95, 20)
        Me.qso_date.TabIndex = 1
        '
        'Label17
        '
        Me.Label17.AutoSize = True
        Me.Label17.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label17.Location = New System.Drawing.Point(200, 25)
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
        Me.rst_sent.Location = New System.Drawing.Point(624, 81)
        Me.rst_sent.Name = "rst_sent"
        Me.rst_sent.Size = New System.Drawing.Size(62, 20)
        Me.rst_sent.TabIndex = 12
        Me.rst_sent.Tag = "59"
        Me.rst_sent.Text = "59"
        '
        'rst_rcvd
        '
        Me.rst_rcvd.AutoCompleteCustomSource.AddRange(New String() {"59", "599", "-5"})
        Me.rst_rcvd.BackColor = System.Drawing.SystemColors.Info
        Me.rst_rcvd.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.rst_rcvd.Location = New System.Drawing.Point(693, 80)
        Me.rst_rcvd.Name = "rst_rcvd"
        Me.rst_rcvd.Size = New System.Drawing.Size(79, 20)
        Me.rst_rcvd.TabIndex = 13
        Me.rst_rcvd.Tag = ""
        Me.rst_rcvd.Text = "59"
        '
        'freq
        '
        Me.freq.BackColor = System.Drawing.SystemColors.Info
        Me.freq.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.freq.Location = New System.Drawing.Point(429, 80)
        Me.freq.Name = "freq"
        Me.freq.Size = New System.Drawing.Size(189, 20)
        Me.freq.TabIndex = 11
        Me.freq.Text = "14.200.000"
        '
        'station_callsign
        '
        Me.station_callsign.BackColor = System.Drawing.SystemColors.Info
        Me.station_callsign.Location = New System.Drawing.Point(453, 450)
        Me.station_callsign.Name = "station_callsign"
        Me.station_callsign.Size = New System.Drawing.Size(10, 20)
        Me.station_callsign.TabIndex = 17
        Me.station_callsign.Visible = False
        '
        'dxcc
        '
        Me.dxcc.BackColor = System.Drawing.SystemColors.Info
        Me.dxcc.Location = New System.Drawing.Point(741, 120)
        Me.dxcc.Name = "dxcc"
        Me.dxcc.Size = New System.Drawing.Size(66, 20)
        Me.dxcc.TabIndex = 20
        '
        'Label19
        '
        Me.Label19.AutoSize = True
        Me.Label19.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label19.Location = New System.Drawing.Point(745, 105)
        Me.Label19.Name = "Label19"
        Me.Label19.Size = New System.Drawing.Size(36, 13)
        Me.Label19.TabIndex = 59
        Me.Label19.Text = "Dxcc"
        '
        'lotw_qsl_sent
        '
        Me.lotw_qsl_sent.Location = New System.Drawing.Point(657, 447)
        Me.lotw_qsl_sent.Name = "lotw_qsl_sent"
        Me.lotw_qsl_sent.Size = New System.Drawing.Size(11, 20)
        Me.lotw_qsl_sent.TabIndex = 60
        Me.lotw_qsl_sent.Visible = False
        '
        'qsl_rcvd
        '
        Me.qsl_rcvd.Location = New System.Drawing.Point(463, 453)
        Me.qsl_rcvd.Name = "qsl_rcvd"
        Me.qsl_rcvd.Size = New System.Drawing.Size(11, 20)
        Me.qsl_rcvd.TabIndex = 63
        Me.qsl_rcvd.Visible = False
        '
        'eqsl_qsl_rcvd
        '
        Me.eqsl_qsl_rcvd.Location = New System.Drawing.Point(502, 447)
        Me.eqsl_qsl_rcvd.Name = "eqsl_qsl_rcvd"
        Me.eqsl_qsl_rcvd.Size = New System.Drawing.Size(11, 20)
        Me.eqsl_qsl_rcvd.TabIndex = 65
        Me.eqsl_qsl_rcvd.Visible = False
        '
        'eqsl_qsl_sent
        '
        Me.eqsl_qsl_sent.Location = New System.Drawing.Point(579, 453)
        Me.eqsl_qsl_sent.Name = "eqsl_qsl_sent"
        Me.eqsl_qsl_sent.Size = New System.Drawing.Size(12, 20)
        Me.eqsl_qsl_sent.TabIndex = 66
        Me.eqsl_qsl_sent.Visible = False
        '
        'lotw_qsl_rcvd
        '
        Me.lotw_qsl_rcvd.Location = New System.Drawing.Point(540, 447)
        Me.lotw_qsl_rcvd.Name = "lotw_qsl_rcvd"
        Me.lotw_qsl_rcvd.Size = New System.Drawing.Size(11, 20)
        Me.lotw_qsl_rcvd.TabIndex = 67
        Me.lotw_qsl_rcvd.Visible = False
        '
        'LAT
        '
        Me.LAT.BackColor = System.Drawing.SystemColors.Info
        Me.LAT.Location = New System.Drawing.Point(867, 40)
        Me.LAT.Name = "LAT"
        Me.LAT.Size = New System.Drawing.Size(84, 20)
        Me.LAT.TabIndex = 7
        '
        'LON
        '
        Me.LON.BackColor = System.Drawing.SystemColors.Info
        Me.LON.Location = New System.Drawing.Point(778, 40)
        Me.LON.Name = "LON"
        Me.LON.Size = New System.Drawing.Size(83, 20)
        Me.LON.TabIndex = 6
        '
        'Label20
        '
        Me.Label20.AutoSize = True
        Me.Label20.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label20.Location = New System.Drawing.Point(871, 25)
        Me.Label20.Name = "Label20"
        Me.Label20.Size = New System.Drawing.Size(53, 13)
        Me.Label20.TabIndex = 70
        Me.Label20.Text = "Latitude"
        '
        'Label21
        '
        Me.Label21.AutoSize = True
        Me.Label21.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label21.Location = New System.Drawing.Point(782, 25)
        Me.Label21.Name = "Label21"
        Me.Label21.Size = New System.Drawing.Size(63, 13)
        Me.Label21.TabIndex = 71
        Me.Label21.Text = "Longitude"
        '
        'Liota
        '
        Me.Liota.BackColor = System.Drawing.SystemColors.Info
        Me.Liota.Location = New System.Drawing.Point(651, 120)
        Me.Liota.Name = "Liota"
        Me.Liota.Size = New System.Drawing.Size(84, 20)
        Me.Liota.TabIndex = 19
        '
        'PFX
        '
        Me.PFX.BackColor = System.Drawing.SystemColors.Info
        Me.PFX.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.PFX.Location = New System.Drawing.Point(722, 40)
        Me.PFX.Name = "PFX"
        Me.PFX.Size = New System.Drawing.Size(50, 20)
        Me.PFX.TabIndex = 5
        '
        'Label23
        '
        Me.Label23.AutoSize = True
        Me.Label23.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label23.Location = New System.Drawing.Point(725, 25)
        Me.Label23.Name = "Label23"
        Me.Label23.Size = New System.Drawing.Size(30, 13)
        Me.Label23.TabIndex = 76
        Me.Label23.Text = "PFX"
        '
        'qsl_print
        '
        Me.qsl_print.BackColor = System.Drawing.SystemColors.Info
        Me.qsl_print.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.qsl_print.Location = New System.Drawing.Point(413, 450)
        Me.qsl_print.Name = "qsl_print"
        Me.qsl_print.Size = New System.Drawing.Size(10, 20)
        Me.qsl_print.TabIndex = 13
        Me.qsl_print.Visible = False
        '
        'Qso_id
        '
        Me.Qso_id.BackColor = System.Drawing.SystemColors.Info
        Me.Qso_id.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.Qso_id.Location = New System.Drawing.Point(442, 453)
        Me.Qso_id.Name = "Qso_id"
        Me.Qso_id.Size = New System.Drawing.Size(11, 20)
        Me.Qso_id.TabIndex = 77
        Me.Qso_id.Visible = False
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.Label35)
        Me.GroupBox1.Controls.Add(Me.Continent)
        Me.GroupBox1.Controls.Add(Me.ListBox7)
        Me.GroupBox1.Controls.Add(Me.ListBox6)
        Me.GroupBox1.Controls.Add(Me.ListBox5)
        Me.GroupBox1.Controls.Add(Me.ListBox4)
        Me.GroupBox1.Controls.Add(Me.ListBox3)
        Me.GroupBox1.Controls.Add(Me.ListBox2)
        Me.GroupBox1.Controls.Add(Me.ListBox1)
        Me.GroupBox1.Controls.Add(Me.bands)
        Me.GroupBox1.Controls.Add(Me.modes)
        Me.GroupBox1.Controls.Add(Me.nameop)
        Me.GroupBox1.Controls.Add(Me.operato)
        Me.GroupBox1.Controls.Add(Me.bk_qsl_sent)
        Me.GroupBox1.Controls.Add(Me.Label29)
        Me.GroupBox1.Controls.Add(Me.state)
        Me.GroupBox1.Controls.Add(Me.qsl_sent_date)
        Me.GroupBox1.Controls.Add(Me.qsl_sent)
        Me.GroupBox1.Controls.Add(Me.Qso_id)
        Me.GroupBox1.Controls.Add(Me.qsl_print)
        Me.GroupBox1.Controls.Add(Me.Label23)
        Me.GroupBox1.Controls.Add(Me.PFX)
        Me.GroupBox1.Controls.Add(Me.Liota)
        Me.GroupBox1.Controls.Add(Me.Label21)
        Me.GroupBox1.Controls.Add(Me.Label20)
        Me.GroupBox1.Controls.Add(Me.LON)
        Me.GroupBox1.Controls.Add(Me.LAT)
        Me.GroupBox1.Controls.Add(Me.lotw_qsl_rcvd)
        Me.GroupBox1.Controls.Add(Me.eqsl_qsl_sent)
        Me.GroupBox1.Controls.Add(Me.eqsl_qsl_rcvd)
        Me.GroupBox1.Controls.Add(Me.qsl_rcvd)
        Me.GroupBox1.Controls.Add(Me.lotw_qsl_sent)
        Me.GroupBox1.Controls.Add(Me.Label19)
        Me.GroupBox1.Controls.Add(Me.dxcc)
        Me.GroupBox1.Controls.Add(Me.station_callsign)
        Me.GroupBox1.Controls.Add(Me.freq)
        Me.GroupBox1.Controls.Add(Me.rst_rcvd)
        Me.GroupBox1.Controls.Add(Me.rst_sent)
        Me.GroupBox1.Controls.Add(Me.Label17)
        Me.GroupBox1.Controls.Add(Me.qso_date)
        Me.GroupBox1.Controls.Add(Me.Label16)
        Me.GroupBox1.Controls.Add(Me.time_on)
        Me.GroupBox1.Controls.Add(Me.country)
        Me.GroupBox1.Controls.Add(Me.Label15)
        Me.GroupBox1.Controls.Add(Me.Label14)
        Me.GroupBox1.Controls.Add(Me.Lcqzone)
        Me.GroupBox1.Controls.Add(Me.Label12)
        Me.GroupBox1.Controls.Add(Me.Label13)
        Me.GroupBox1.Controls.Add(Me.Lituzone)
        Me.GroupBox1.Controls.Add(Me.Label8)
        Me.GroupBox1.Controls.Add(Me.Label2)
        Me.GroupBox1.Controls.Add(Me.Lqslmgr)
        Me.GroupBox1.Controls.Add(Me.Label9)
        Me.GroupBox1.Controls.Add(Me.Label10)
        Me.GroupBox1.Controls.Add(Me.Label11)
        Me.GroupBox1.Controls.Add(Me.GRIDSQUARE)
        Me.GroupBox1.Controls.Add(Me.qth)
        Me.GroupBox1.Controls.Add(Me.Lfullname)
        Me.GroupBox1.Controls.Add(Me.Label6)
        Me.GroupBox1.Controls.Add(Me.Label5)
        Me.GroupBox1.Controls.Add(Me.Label4)
        Me.GroupBox1.Controls.Add(Me.Label3)
        Me.GroupBox1.Controls.Add(Me.Label1)
        Me.GroupBox1.Controls.Add(Me.calls)
        Me.GroupBox1.Dock = System.Windows.Forms.DockStyle.Top
        Me.GroupBox1.Location = New System.Drawing.Point(0, 0)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(964, 163)
        Me.GroupBox1.TabIndex = 13
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "QSO"
        '
        'Label35
        '
        Me.Label35.AutoSize = True
        Me.Label35.Location = New System.Drawing.Point(655, 25)
        Me.Label35.Name = "Label35"
        Me.Label35.Size = New System.Drawing.Size(61, 13)
        Me.Label35.TabIndex = 126
        Me.Label35.Text = "Continent"
        '
        'Continent
        '
        Me.Continent.BackColor = System.Drawing.SystemColors.Info
        Me.Continent.Location = New System.Drawing.Point(651, 40)
        Me.Continent.Name = "Continent"
        Me.Continent.Size = New System.Drawing.Size(65, 20)
        Me.Continent.TabIndex = 4
        '
        'ListBox7
        '
        Me.ListBox7.FormattingEnabled = True
        Me.ListBox7.Location = New System.Drawing.Point(514, 447)
        Me.ListBox7.Name = "ListBox7"
        Me.ListBox7.Size = New System.Drawing.Size(44, 17)
        Me.ListBox7.TabIndex = 124
        Me.ListBox7.Visible = False
        '
        'ListBox6
        '
        Me.ListBox6.FormattingEnabled = True
        Me.ListBox6.Location = New System.Drawing.Point(469, 447)
        Me.ListBox6.Name = "ListBox6"
        Me.ListBox6.Size = New System.Drawing.Size(44, 17)
        Me.ListBox6.TabIndex = 123
        Me.ListBox6.Visible = False
        '
        'ListBox5
        '
        Me.ListBox5.FormattingEnabled = True
        Me.ListBox5.Location = New System.Drawing.Point(559, 456)
        Me.ListBox5.Name = "ListBox5"
        Me.ListBox5.Size = New System.Drawing.Size(44, 17)
        Me.ListBox5.TabIndex = 122
        Me.ListBox5.Visible = False
        '
        'ListBox4
        '
        Me.ListBox4.FormattingEnabled = True
        Me.ListBox4.Location = New System.Drawing.Point(694, 447)
        Me.ListBox4.Name = "ListBox4"
        Me.ListBox4.Size = New System.Drawing.Size(44, 17)
        Me.ListBox4.TabIndex = 121
        Me.ListBox4.Visible = False
        '
        'ListBox3
        '
        Me.ListBox3.FormattingEnabled = True
        Me.ListBox3.Location = New System.Drawing.Point(604, 450)
        Me.ListBox3.Name = "ListBox3"
        Me.ListBox3.Size = New System.Drawing.Size(44, 17)
        Me.ListBox3.TabIndex = 120
        Me.ListBox3.Visible = False
        '
        'ListBox2
        '
        Me.ListBox2.FormattingEnabled = True
        Me.ListBox2.Location = New System.Drawing.Point(540, 450)
        Me.ListBox2.Name = "ListBox2"
        Me.ListBox2.Size = New System.Drawing.Size(44, 17)
        Me.ListBox2.TabIndex = 119
        Me.ListBox2.Visible = False
        '
        'ListBox1
        '
        Me.ListBox1.FormattingEnabled = True
        Me.ListBox1.Location = New System.Drawing.Point(514, 463)
        Me.ListBox1.Name = "ListBox1"
        Me.ListBox1.Size = New System.Drawing.Size(11, 4)
        Me.ListBox1.TabIndex = 118
        Me.ListBox1.Visible = False
        '
        'bands
        '
        Me.bands.BackColor = System.Drawing.SystemColors.Info
        Me.bands.FormattingEnabled = True
        Me.bands.Location = New System.Drawing.Point(308, 80)
        Me.bands.Name = "bands"
        Me.bands.Size = New System.Drawing.Size(115, 21)
        Me.bands.TabIndex = 10
        '
        'modes
        '
        Me.modes.BackColor = System.Drawing.SystemColors.Info
        Me.modes.FormattingEnabled = True
        Me.modes.Location = New System.Drawing.Point(189, 80)
        Me.modes.Name = "modes"
        Me.modes.Size = New System.Drawing.Size(115, 21)
        Me.modes.TabIndex = 9
        '
        'nameop
        '
        Me.nameop.Location = New System.Drawing.Point(423, 453)
        Me.nameop.Name = "nameop"
        Me.nameop.Size = New System.Drawing.Size(11, 20)
        Me.nameop.TabIndex = 97
        Me.nameop.Visible = False
        '
        'operato
        '
        Me.operato.Location = New System.Drawing.Point(766, 447)
        Me.operato.Name = "operato"
        Me.operato.Size = New System.Drawing.Size(11, 20)
        Me.operato.TabIndex = 96
        Me.operato.Visible = False
        '
        'bk_qsl_sent
        '
        Me.bk_qsl_sent.Location = New System.Drawing.Point(741, 450)
        Me.bk_qsl_sent.Name = "bk_qsl_sent"
        Me.bk_qsl_sent.Size = New System.Drawing.Size(11, 20)
        Me.bk_qsl_sent.TabIndex = 95
        Me.bk_qsl_sent.Visible = False
        '
        'Label29
        '
        Me.Label29.AutoSize = True
        Me.Label29.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label29.Location = New System.Drawing.Point(816, 105)
        Me.Label29.Name = "Label29"
        Me.Label29.Size = New System.Drawing.Size(37, 13)
        Me.Label29.TabIndex = 89
        Me.Label29.Text = "State"
        '
        'state
        '
        Me.state.BackColor = System.Drawing.SystemColors.Info
        Me.state.Location = New System.Drawing.Point(813, 120)
        Me.state.Name = "state"
        Me.state.Size = New System.Drawing.Size(138, 20)
        Me.state.TabIndex = 21
        '
        'qsl_sent_date
        '
        Me.qsl_sent_date.BackColor = System.Drawing.SystemColors.Info
        Me.qsl_sent_date.Location = New System.Drawing.Point(675, 447)
        Me.qsl_sent_date.Name = "qsl_sent_date"
        Me.qsl_sent_date.Size = New System.Drawing.Size(11, 20)
        Me.qsl_sent_date.TabIndex = 84
        Me.qsl_sent_date.Visible = False
        '
        'qsl_sent
        '
        Me.qsl_sent.BackColor = System.Drawing.SystemColors.Info
        Me.qsl_sent.Location = New System.Drawing.Point(444, 456)
        Me.qsl_sent.Name = "qsl_sent"
        Me.qsl_sent.Size = New System.Drawing.Size(11, 20)
        Me.qsl_sent.TabIndex = 82
        Me.qsl_sent.Visible = False
        '
        'cmdClose
        '
        Me.cmdClose.Location = New System.Drawing.Point(496, 169)
        Me.cmdClose.Name = "cmdClose"
        Me.cmdClose.Size = New System.Drawing.Size(87, 23)
        Me.cmdClose.TabIndex = 1
        Me.cmdClose.Text = "E&xit"
        Me.cmdClose.UseVisualStyleBackColor = True
        '
        'cmdAdd
        '
        Me.cmdAdd.Location = New System.Drawing.Point(381, 169)
        Me.cmdAdd.Name = "cmdAdd"
        Me.cmdAdd.Size = New System.Drawing.Size(87, 23)
        Me.cmdAdd.TabIndex = 0
        Me.cmdAdd.Text = "Add"
        Me.cmdAdd.UseVisualStyleBackColor = True
        '
        'Infoadd
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(7.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(964, 199)
        Me.Controls.Add(Me.cmdAdd)
        Me.Controls.Add(Me.GroupBox1)
        Me.Controls.Add(Me.cmdClose)
        Me.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.MaximumSize = New System.Drawing.Size(980, 238)
        Me.MinimizeBox = False
        Me.MinimumSize = New System.Drawing.Size(980, 238)
        Me.Name = "Infoadd"
        Me.Text = "Add New "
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
    Friend WithEvents Lfullname As System.Windows.Forms.TextBox
    Friend WithEvents qth As System.Windows.Forms.TextBox
    Friend WithEvents GRIDSQUARE As System.Windows.Forms.TextBox
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents Lqslmgr As System.Windows.Forms.TextBox
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents Lituzone As System.Windows.Forms.TextBox
    Friend WithEvents Label13 As System.Windows.Forms.Label
    Friend WithEvents Label12 As System.Windows.Forms.Label
    Friend WithEvents Lcqzone As System.Windows.Forms.TextBox
    Friend WithEvents Label14 As System.Windows.Forms.Label
    Friend WithEvents Label15 As System.Windows.Forms.Label
    Friend WithEvents country As System.Windows.Forms.TextBox
    Friend WithEvents time_on As System.Windows.Forms.TextBox
    Friend WithEvents Label16 As System.Windows.Forms.Label
    Friend WithEvents qso_date As System.Windows.Forms.TextBox
    Friend WithEvents Label17 As System.Windows.Forms.Label
    Friend WithEvents rst_sent As System.Windows.Forms.TextBox
    Friend WithEvents rst_rcvd As System.Windows.Forms.TextBox
    Friend WithEvents freq As System.Windows.Forms.TextBox
    Friend WithEvents station_callsign As System.Windows.Forms.TextBox
    Friend WithEvents dxcc As System.Windows.Forms.TextBox
    Friend WithEvents Label19 As System.Windows.Forms.Label
    Friend WithEvents lotw_qsl_sent As System.Windows.Forms.TextBox
    Friend WithEvents qsl_rcvd As System.Windows.Forms.TextBox
    Friend WithEvents eqsl_qsl_rcvd As System.Windows.Forms.TextBox
    Friend WithEvents eqsl_qsl_sent As System.Windows.Forms.TextBox
    Friend WithEvents lotw_qsl_rcvd As System.Windows.Forms.TextBox
    Friend WithEvents LAT As System.Windows.Forms.TextBox
    Friend WithEvents LON As System.Windows.Forms.TextBox
    Friend WithEvents Label20 As System.Windows.Forms.Label
    Friend WithEvents Label21 As System.Windows.Forms.Label
    Friend WithEvents Liota As System.Windows.Forms.TextBox
    Friend WithEvents PFX As System.Windows.Forms.TextBox
    Friend WithEvents Label23 As System.Windows.Forms.Label
    Friend WithEvents qsl_print As System.Windows.Forms.TextBox
    Friend WithEvents Qso_id As System.Windows.Forms.TextBox
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents qsl_sent As System.Windows.Forms.TextBox
    Friend WithEvents Label29 As System.Windows.Forms.Label
    Friend WithEvents state As System.Windows.Forms.TextBox
    Friend WithEvents qsl_sent_date As System.Windows.Forms.TextBox
    Friend WithEvents cmdClose As System.Windows.Forms.Button
    Friend WithEvents cmdAdd As System.Windows.Forms.Button
    Friend WithEvents bk_qsl_sent As System.Windows.Forms.TextBox
    Friend WithEvents operato As System.Windows.Forms.TextBox
    Friend WithEvents nameop As System.Windows.Forms.TextBox
    Friend WithEvents modes As System.Windows.Forms.ComboBox
    Friend WithEvents bands As System.Windows.Forms.ComboBox
    Friend WithEvents ListBox6 As System.Windows.Forms.ListBox
    Friend WithEvents ListBox5 As System.Windows.Forms.ListBox
    Friend WithEvents ListBox4 As System.Windows.Forms.ListBox
    Friend WithEvents ListBox3 As System.Windows.Forms.ListBox
    Friend WithEvents ListBox2 As System.Windows.Forms.ListBox
    Friend WithEvents ListBox1 As System.Windows.Forms.ListBox
    Friend WithEvents ListBox7 As System.Windows.Forms.ListBox
    Friend WithEvents Label35 As System.Windows.Forms.Label
    Friend WithEvents Continent As System.Windows.Forms.TextBox
End Class
