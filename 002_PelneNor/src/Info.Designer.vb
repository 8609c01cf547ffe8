<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Class Info
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()>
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
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Info))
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
        Me.Label15 = New System.Windows.Forms.Label()
        Me.country = New System.Windows.Forms.TextBox()
        Me.time_on = New System.Windows.Forms.TextBox()
        Me.Label16 = New System.Windows.Forms.Label()
        Me.qso_date = New System.Windows.Forms.TextBox()
        Me.Label17 = New System.Windows.Forms.Label()
        Me.modes = New System.Windows.Forms.TextBox()
        Me.bands = New System.Windows.Forms.TextBox()
        Me.rst_sent = New System.Windows.Forms.TextBox()
        Me.rst_rcvd = New System.Windows.Forms.TextBox()
        Me.freq = New System.Windows.Forms.TextBox()
        Me.station_callsign = New System.Windows.Forms.TextBox()
        Me.dxcc = New System.Windows.Forms.TextBox()
        Me.Label19 = New System.Windows.Forms.Label()
        Me.lotw_qsl_sent = New System.Windows.Forms.TextBox()
        Me.eqsl_qsl_rcvd = New System.Windows.Forms.TextBox()
        Me.eqsl_qsl_sent = New System.Windows.Forms.TextBox()
        Me.lotw_qsl_rcvd = New System.Windows.Forms.TextBox()
        Me.LAT = New System.Windows.Forms.TextBox()
        Me.LON = New System.Windows.Forms.TextBox()
        Me.Label20 = New System.Windows.Forms.Label()
        Me.Label21 = New System.Windows.Forms.Label()
        Me.PFX = New System.Windows.Forms.TextBox()
        Me.Label23 = New System.Windows.Forms.Label()
        Me.qsl_print = New System.Windows.Forms.TextBox()
        Me.Qso_id = New System.Windows.Forms.TextBox()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.CheckBox11 = New System.Windows.Forms.CheckBox()
        Me.CheckBox12 = New System.Windows.Forms.CheckBox()
        Me.CheckBox9 = New System.Windows.Forms.CheckBox()
        Me.CheckBox10 = New System.Windows.Forms.CheckBox()
        Me.CheckBox7 = New System.Windows.Forms.CheckBox()
        Me.CheckBox8 = New System.Windows.Forms.CheckBox()
        Me.CheckBox5 = New System.Windows.Forms.CheckBox()
        Me.CheckBox6 = New System.Windows.Forms.CheckBox()
        Me.CheckBox3 = New System.Windows.Forms.CheckBox()
        Me.CheckBox4 = New System.Windows.Forms.CheckBox()
        Me.CheckBox2 = New System.Windows.Forms.CheckBox()
        Me.CheckBox1 = New System.Windows.Forms.CheckBox()
        Me.Label36 = New System.Windows.Forms.Label()
        Me.Continent = New System.Windows.Forms.TextBox()
        Me.Label34 = New System.Windows.Forms.Label()
        Me.Label33 = New System.Windows.Forms.Label()
        Me.Label32 = New System.Windows.Forms.Label()
        Me.Label31 = New System.Windows.Forms.Label()
        Me.Label30 = New System.Windows.Forms.Label()
        Me.Label29 = New System.Windows.Forms.Label()
        Me.state = New System.Windows.Forms.TextBox()
        Me.Label28 = New System.Windows.Forms.Label()
        Me.iota = New System.Windows.Forms.TextBox()
        Me.Label27 = New System.Windows.Forms.Label()
        Me.qsl_sent_date = New System.Windows.Forms.TextBox()
        Me.Label26 = New System.Windows.Forms.Label()
        Me.qsl_sent = New System.Windows.Forms.TextBox()
        Me.qsl_rcvd = New System.Windows.Forms.TextBox()
        Me.bk_qsl_sent = New System.Windows.Forms.TextBox()
        Me.cmdRemove = New System.Windows.Forms.Button()
        Me.cmdEdit = New System.Windows.Forms.Button()
        Me.cmdClose = New System.Windows.Forms.Button()
        Me.submode = New System.Windows.Forms.TextBox()
        Me.Label7 = New System.Windows.Forms.Label()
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
        Me.Label3.Location = New System.Drawing.Point(197, 125)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(44, 13)
        Me.Label3.TabIndex = 3
        Me.Label3.Text = "Modes"
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label4.Location = New System.Drawing.Point(381, 125)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(36, 13)
        Me.Label4.TabIndex = 3
        Me.Label4.Text = "Band"
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label5.Location = New System.Drawing.Point(8, 125)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(60, 13)
        Me.Label5.TabIndex = 7
        Me.Label5.Text = "RST sent"
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label6.Location = New System.Drawing.Point(103, 125)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(61, 13)
        Me.Label6.TabIndex = 9
        Me.Label6.Text = "RST rcvd"
        '
        'Lfullname
        '
        Me.Lfullname.BackColor = System.Drawing.SystemColors.Info
        Me.Lfullname.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.Lfullname.Location = New System.Drawing.Point(132, 40)
        Me.Lfullname.Name = "Lfullname"
        Me.Lfullname.Size = New System.Drawing.Size(178, 20)
        Me.Lfullname.TabIndex = 1
        '
        'qth
        '
        Me.qth.BackColor = System.Drawing.SystemColors.Info
        Me.qth.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.qth.Location = New System.Drawing.Point(316, 40)
        Me.qth.Name = "qth"
        Me.qth.Size = New System.Drawing.Size(178, 20)
        Me.qth.TabIndex = 2
        '
        'GRIDSQUARE
        '
        Me.GRIDSQUARE.BackColor = System.Drawing.SystemColors.Info
        Me.GRIDSQUARE.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.GRIDSQUARE.Location = New System.Drawing.Point(583, 90)
        Me.GRIDSQUARE.Name = "GRIDSQUARE"
        Me.GRIDSQUARE.Size = New System.Drawing.Size(137, 20)
        Me.GRIDSQUARE.TabIndex = 13
        '
        'Label11
        '
        Me.Label11.AutoSize = True
        Me.Label11.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label11.Location = New System.Drawing.Point(136, 25)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(39, 13)
        Me.Label11.TabIndex = 19
        Me.Label11.Text = "Name"
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label10.Location = New System.Drawing.Point(319, 25)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(70, 13)
        Me.Label10.TabIndex = 18
        Me.Label10.Text = "City ( QTH)"
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label9.Location = New System.Drawing.Point(586, 75)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(74, 13)
        Me.Label9.TabIndex = 17
        Me.Label9.Text = "Grid Square"
        '
        'Lqslmgr
        '
        Me.Lqslmgr.BackColor = System.Drawing.SystemColors.Info
        Me.Lqslmgr.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.Lqslmgr.Location = New System.Drawing.Point(755, 140)
        Me.Lqslmgr.Name = "Lqslmgr"
        Me.Lqslmgr.Size = New System.Drawing.Size(216, 20)
        Me.Lqslmgr.TabIndex = 21
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.Location = New System.Drawing.Point(758, 125)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(84, 13)
        Me.Label2.TabIndex = 22
        Me.Label2.Text = "QSL Manager"
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label8.Location = New System.Drawing.Point(564, 125)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(79, 13)
        Me.Label8.TabIndex = 28
        Me.Label8.Text = "Freq ( MHZ )"
        '
        'Lituzone
        '
        Me.Lituzone.BackColor = System.Drawing.SystemColors.Info
        Me.Lituzone.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.Lituzone.Location = New System.Drawing.Point(283, 91)
        Me.Lituzone.Name = "Lituzone"
        Me.Lituzone.Size = New System.Drawing.Size(80, 20)
        Me.Lituzone.TabIndex = 10
        '
        'Label13
        '
        Me.Label13.AutoSize = True
        Me.Label13.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label13.Location = New System.Drawing.Point(293, 75)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(61, 13)
        Me.Label13.TabIndex = 38
        Me.Label13.Text = "ITU Zone"
        '
        'Label12
        '
        Me.Label12.AutoSize = True
        Me.Label12.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label12.Location = New System.Drawing.Point(201, 75)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(57, 13)
        Me.Label12.TabIndex = 39
        Me.Label12.Text = "CQ Zone"
        '
        'Lcqzone
        '
        Me.Lcqzone.BackColor = System.Drawing.SystemColors.Info
        Me.Lcqzone.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.Lcqzone.Location = New System.Drawing.Point(198, 90)
        Me.Lcqzone.Name = "Lcqzone"
        Me.Lcqzone.Size = New System.Drawing.Size(80, 20)
        Me.Lcqzone.TabIndex = 9
        '
        'Label15
        '
        Me.Label15.AutoSize = True
        Me.Label15.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label15.Location = New System.Drawing.Point(503, 25)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(50, 13)
        Me.Label15.TabIndex = 45
        Me.Label15.Text = "Country"
        '
        'country
        '
        Me.country.BackColor = System.Drawing.SystemColors.Info
        Me.country.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.country.Location = New System.Drawing.Point(500, 40)
        Me.country.Name = "country"
        Me.country.Size = New System.Drawing.Size(280, 20)
        Me.country.TabIndex = 3
        '
        'time_on
        '
        Me.time_on.BackColor = System.Drawing.SystemColors.Info
        Me.time_on.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.time_on.Location = New System.Drawing.Point(125, 90)
        Me.time_on.Name = "time_on"
        Me.time_on.Size = New System.Drawing.Size(67, 20)
        Me.time_on.TabIndex = 8
        '
        'Label16
        '
        Me.Label16.AutoSize = True
        Me.Label16.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label16.Location = New System.Drawing.Point(129, 75)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(63, 13)
        Me.Label16.TabIndex = 48
        Me.Label16.Text = "Time UTC"
        '
        'qso_date
        '
        Me.qso_date.BackColor = System.Drawing.SystemColors.Info
        Me.qso_date.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.qso_date.Location = New System.Drawing.Point(8, 90)
        Me.qso_date.Name = "qso_date"
        Me.qso_date.Size = New System.Drawing.Size(111, 20)
        Me.qso_date.TabIndex = 7
        Me.qso_date.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label17
        '
        Me.Label17.AutoSize = True
        Me.Label17.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label17.Location = New System.Drawing.Point(11, 75)
        Me.Label17.Name = "Label17"
        Me.Label17.Size = New System.Drawing.Size(34, 13)
        Me.Label17.TabIndex = 50
        Me.Label17.Text = "Date"
        '
        'modes
        '
        Me.modes.BackColor = System.Drawing.SystemColors.Info
        Me.modes.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.modes.Location = New System.Drawing.Point(193, 140)
        Me.modes.Name = "modes"
        Me.modes.Size = New System.Drawing.Size(97, 20)
        Me.modes.TabIndex = 18
        '
        'bands
        '
        Me.bands.AutoCompleteCustomSource.AddRange(New String() {"ssb"})
        Me.bands.BackColor = System.Drawing.SystemColors.Info
        Me.bands.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.bands.Location = New System.Drawing.Point(377, 141)
        Me.bands.Name = "bands"
        Me.bands.Size = New System.Drawing.Size(178, 20)
        Me.bands.TabIndex = 19
        Me.bands.Tag = ""
        '
        'rst_sent
        '
        Me.rst_sent.AutoCompleteCustomSource.AddRange(New String() {"59", "599", "-5"})
        Me.rst_sent.BackColor = System.Drawing.SystemColors.Info
        Me.rst_sent.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.rst_sent.Location = New System.Drawing.Point(5, 140)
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
        Me.rst_rcvd.Location = New System.Drawing.Point(100, 140)
        Me.rst_rcvd.Name = "rst_rcvd"
        Me.rst_rcvd.Size = New System.Drawing.Size(86, 20)
        Me.rst_rcvd.TabIndex = 17
        Me.rst_rcvd.Tag = "59"
        '
        'freq
        '
        Me.freq.BackColor = System.Drawing.SystemColors.Info
        Me.freq.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.freq.Location = New System.Drawing.Point(561, 140)
        Me.freq.Name = "freq"
        Me.freq.Size = New System.Drawing.Size(189, 20)
        Me.freq.TabIndex = 20
        '
        'station_callsign
        '
        Me.station_callsign.BackColor = System.Drawing.SystemColors.Info
        Me.station_callsign.Location = New System.Drawing.Point(157, 479)
        Me.station_callsign.Name = "station_callsign"
        Me.station_callsign.Size = New System.Drawing.Size(11, 20)
        Me.station_callsign.TabIndex = 17
        Me.station_callsign.Visible = False
        '
        'dxcc
        '
        Me.dxcc.BackColor = System.Drawing.SystemColors.Info
        Me.dxcc.Location = New System.Drawing.Point(855, 40)
        Me.dxcc.Name = "dxcc"
        Me.dxcc.Size = New System.Drawing.Size(46, 20)
        Me.dxcc.TabIndex = 5
        '
        'Label19
        '
        Me.Label19.AutoSize = True
        Me.Label19.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label19.Location = New System.Drawing.Point(859, 25)
        Me.Label19.Name = "Label19"
        Me.Label19.Size = New System.Drawing.Size(36, 13)
        Me.Label19.TabIndex = 59
        Me.Label19.Text = "Dxcc"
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
        'LAT
        '
        Me.LAT.BackColor = System.Drawing.SystemColors.Info
        Me.LAT.Location = New System.Drawing.Point(369, 90)
        Me.LAT.Name = "LAT"
        Me.LAT.Size = New System.Drawing.Size(101, 20)
        Me.LAT.TabIndex = 11
        '
        'LON
        '
        Me.LON.BackColor = System.Drawing.SystemColors.Info
        Me.LON.Location = New System.Drawing.Point(476, 90)
        Me.LON.Name = "LON"
        Me.LON.Size = New System.Drawing.Size(101, 20)
        Me.LON.TabIndex = 12
        '
        'Label20
        '
        Me.Label20.AutoSize = True
        Me.Label20.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label20.Location = New System.Drawing.Point(372, 75)
        Me.Label20.Name = "Label20"
        Me.Label20.Size = New System.Drawing.Size(53, 13)
        Me.Label20.TabIndex = 70
        Me.Label20.Text = "Latitude"
        '
        'Label21
        '
        Me.Label21.AutoSize = True
        Me.Label21.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label21.Location = New System.Drawing.Point(480, 75)
        Me.Label21.Name = "Label21"
        Me.Label21.Size = New System.Drawing.Size(63, 13)
        Me.Label21.TabIndex = 71
        Me.Label21.Text = "Longitude"
        '
        'PFX
        '
        Me.PFX.BackColor = System.Drawing.SystemColors.Info
        Me.PFX.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.PFX.Location = New System.Drawing.Point(907, 40)
        Me.PFX.Name = "PFX"
        Me.PFX.Size = New System.Drawing.Size(64, 20)
        Me.PFX.TabIndex = 6
        '
        'Label23
        '
        Me.Label23.AutoSize = True
        Me.Label23.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label23.Location = New System.Drawing.Point(911, 25)
        Me.Label23.Name = "Label23"
        Me.Label23.Size = New System.Drawing.Size(30, 13)
        Me.Label23.TabIndex = 76
        Me.Label23.Text = "PFX"
        '
        'qsl_print
        '
        Me.qsl_print.BackColor = System.Drawing.SystemColors.Info
        Me.qsl_print.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.qsl_print.Location = New System.Drawing.Point(168, 479)
        Me.qsl_print.Name = "qsl_print"
        Me.qsl_print.Size = New System.Drawing.Size(11, 20)
        Me.qsl_print.TabIndex = 13
        Me.qsl_print.Visible = False
        '
        'Qso_id
        '
        Me.Qso_id.BackColor = System.Drawing.SystemColors.Info
        Me.Qso_id.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.Qso_id.Location = New System.Drawing.Point(168, 254)
        Me.Qso_id.Name = "Qso_id"
        Me.Qso_id.Size = New System.Drawing.Size(79, 20)
        Me.Qso_id.TabIndex = 77
        Me.Qso_id.Visible = False
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.submode)
        Me.GroupBox1.Controls.Add(Me.Label7)
        Me.GroupBox1.Controls.Add(Me.CheckBox11)
        Me.GroupBox1.Controls.Add(Me.CheckBox12)
        Me.GroupBox1.Controls.Add(Me.CheckBox9)
        Me.GroupBox1.Controls.Add(Me.CheckBox10)
        Me.GroupBox1.Controls.Add(Me.CheckBox7)
        Me.GroupBox1.Controls.Add(Me.CheckBox8)
        Me.GroupBox1.Controls.Add(Me.CheckBox5)
        Me.GroupBox1.Controls.Add(Me.CheckBox6)
        Me.GroupBox1.Controls.Add(Me.CheckBox3)
        Me.GroupBox1.Controls.Add(Me.CheckBox4)
        Me.GroupBox1.Controls.Add(Me.CheckBox2)
        Me.GroupBox1.Controls.Add(Me.CheckBox1)
        Me.GroupBox1.Controls.Add(Me.Label36)
        Me.GroupBox1.Controls.Add(Me.Continent)
        Me.GroupBox1.Controls.Add(Me.Label34)
        Me.GroupBox1.Controls.Add(Me.Label33)
        Me.GroupBox1.Controls.Add(Me.Label32)
        Me.GroupBox1.Controls.Add(Me.Label31)
        Me.GroupBox1.Controls.Add(Me.Label30)
        Me.GroupBox1.Controls.Add(Me.Label29)
        Me.GroupBox1.Controls.Add(Me.state)
        Me.GroupBox1.Controls.Add(Me.Label28)
        Me.GroupBox1.Controls.Add(Me.iota)
        Me.GroupBox1.Controls.Add(Me.Label27)
        Me.GroupBox1.Controls.Add(Me.qsl_sent_date)
        Me.GroupBox1.Controls.Add(Me.Label26)
        Me.GroupBox1.Controls.Add(Me.qsl_sent)
        Me.GroupBox1.Controls.Add(Me.Label23)
        Me.GroupBox1.Controls.Add(Me.PFX)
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
        Me.GroupBox1.Controls.Add(Me.freq)
        Me.GroupBox1.Controls.Add(Me.rst_rcvd)
        Me.GroupBox1.Controls.Add(Me.rst_sent)
        Me.GroupBox1.Controls.Add(Me.bands)
        Me.GroupBox1.Controls.Add(Me.modes)
        Me.GroupBox1.Controls.Add(Me.Label17)
        Me.GroupBox1.Controls.Add(Me.qso_date)
        Me.GroupBox1.Controls.Add(Me.Label16)
        Me.GroupBox1.Controls.Add(Me.time_on)
        Me.GroupBox1.Controls.Add(Me.country)
        Me.GroupBox1.Controls.Add(Me.Label15)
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
        Me.GroupBox1.Size = New System.Drawing.Size(1001, 245)
        Me.GroupBox1.TabIndex = 13
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "QSO"
        '
        'CheckBox11
        '
        Me.CheckBox11.AutoSize = True
        Me.CheckBox11.Location = New System.Drawing.Point(714, 200)
        Me.CheckBox11.Name = "CheckBox11"
        Me.CheckBox11.Size = New System.Drawing.Size(35, 17)
        Me.CheckBox11.TabIndex = 140
        Me.CheckBox11.Text = "N"
        Me.CheckBox11.UseVisualStyleBackColor = True
        '
        'CheckBox12
        '
        Me.CheckBox12.AutoSize = True
        Me.CheckBox12.Location = New System.Drawing.Point(678, 200)
        Me.CheckBox12.Name = "CheckBox12"
        Me.CheckBox12.Size = New System.Drawing.Size(34, 17)
        Me.CheckBox12.TabIndex = 139
        Me.CheckBox12.Text = "Y"
        Me.CheckBox12.UseVisualStyleBackColor = True
        '
        'CheckBox9
        '
        Me.CheckBox9.AutoSize = True
        Me.CheckBox9.Location = New System.Drawing.Point(593, 200)
        Me.CheckBox9.Name = "CheckBox9"
        Me.CheckBox9.Size = New System.Drawing.Size(35, 17)
        Me.CheckBox9.TabIndex = 138
        Me.CheckBox9.Text = "N"
        Me.CheckBox9.UseVisualStyleBackColor = True
        '
        'CheckBox10
        '
        Me.CheckBox10.AutoSize = True
        Me.CheckBox10.Location = New System.Drawing.Point(557, 200)
        Me.CheckBox10.Name = "CheckBox10"
        Me.CheckBox10.Size = New System.Drawing.Size(34, 17)
        Me.CheckBox10.TabIndex = 137
        Me.CheckBox10.Text = "Y"
        Me.CheckBox10.UseVisualStyleBackColor = True
        '
        'CheckBox7
        '
        Me.CheckBox7.AutoSize = True
        Me.CheckBox7.Location = New System.Drawing.Point(473, 200)
        Me.CheckBox7.Name = "CheckBox7"
        Me.CheckBox7.Size = New System.Drawing.Size(35, 17)
        Me.CheckBox7.TabIndex = 136
        Me.CheckBox7.Text = "N"
        Me.CheckBox7.UseVisualStyleBackColor = True
        '
        'CheckBox8
        '
        Me.CheckBox8.AutoSize = True
        Me.CheckBox8.Location = New System.Drawing.Point(437, 200)
        Me.CheckBox8.Name = "CheckBox8"
        Me.CheckBox8.Size = New System.Drawing.Size(34, 17)
        Me.CheckBox8.TabIndex = 135
        Me.CheckBox8.Text = "Y"
        Me.CheckBox8.UseVisualStyleBackColor = True
        '
        'CheckBox5
        '
        Me.CheckBox5.AutoSize = True
        Me.CheckBox5.Location = New System.Drawing.Point(352, 200)
        Me.CheckBox5.Name = "CheckBox5"
        Me.CheckBox5.Size = New System.Drawing.Size(35, 17)
        Me.CheckBox5.TabIndex = 134
        Me.CheckBox5.Text = "N"
        Me.CheckBox5.UseVisualStyleBackColor = True
        '
        'CheckBox6
        '
        Me.CheckBox6.AutoSize = True
        Me.CheckBox6.Location = New System.Drawing.Point(316, 200)
        Me.CheckBox6.Name = "CheckBox6"
        Me.CheckBox6.Size = New System.Drawing.Size(34, 17)
        Me.CheckBox6.TabIndex = 133
        Me.CheckBox6.Text = "Y"
        Me.CheckBox6.UseVisualStyleBackColor = True
        '
        'CheckBox3
        '
        Me.CheckBox3.AutoSize = True
        Me.CheckBox3.Location = New System.Drawing.Point(249, 201)
        Me.CheckBox3.Name = "CheckBox3"
        Me.CheckBox3.Size = New System.Drawing.Size(35, 17)
        Me.CheckBox3.TabIndex = 132
        Me.CheckBox3.Text = "N"
        Me.CheckBox3.UseVisualStyleBackColor = True
        '
        'CheckBox4
        '
        Me.CheckBox4.AutoSize = True
        Me.CheckBox4.Location = New System.Drawing.Point(213, 201)
        Me.CheckBox4.Name = "CheckBox4"
        Me.CheckBox4.Size = New System.Drawing.Size(34, 17)
        Me.CheckBox4.TabIndex = 131
        Me.CheckBox4.Text = "Y"
        Me.CheckBox4.UseVisualStyleBackColor = True
        '
        'CheckBox2
        '
        Me.CheckBox2.AutoSize = True
        Me.CheckBox2.Location = New System.Drawing.Point(44, 200)
        Me.CheckBox2.Name = "CheckBox2"
        Me.CheckBox2.Size = New System.Drawing.Size(35, 17)
        Me.CheckBox2.TabIndex = 130
        Me.CheckBox2.Text = "N"
        Me.CheckBox2.UseVisualStyleBackColor = True
        '
        'CheckBox1
        '
        Me.CheckBox1.AutoSize = True
        Me.CheckBox1.Location = New System.Drawing.Point(8, 200)
        Me.CheckBox1.Name = "CheckBox1"
        Me.CheckBox1.Size = New System.Drawing.Size(34, 17)
        Me.CheckBox1.TabIndex = 129
        Me.CheckBox1.Text = "Y"
        Me.CheckBox1.UseVisualStyleBackColor = True
        '
        'Label36
        '
        Me.Label36.AutoSize = True
        Me.Label36.Location = New System.Drawing.Point(789, 25)
        Me.Label36.Name = "Label36"
        Me.Label36.Size = New System.Drawing.Size(61, 13)
        Me.Label36.TabIndex = 128
        Me.Label36.Text = "Continent"
        '
        'Continent
        '
        Me.Continent.BackColor = System.Drawing.SystemColors.Info
        Me.Continent.Location = New System.Drawing.Point(786, 40)
        Me.Continent.Name = "Continent"
        Me.Continent.Size = New System.Drawing.Size(64, 20)
        Me.Continent.TabIndex = 4
        '
        'Label34
        '
        Me.Label34.AutoSize = True
        Me.Label34.Location = New System.Drawing.Point(426, 184)
        Me.Label34.Name = "Label34"
        Me.Label34.Size = New System.Drawing.Size(101, 13)
        Me.Label34.TabIndex = 94
        Me.Label34.Text = "LOTW QSL Sent"
        '
        'Label33
        '
        Me.Label33.AutoSize = True
        Me.Label33.Location = New System.Drawing.Point(547, 184)
        Me.Label33.Name = "Label33"
        Me.Label33.Size = New System.Drawing.Size(101, 13)
        Me.Label33.TabIndex = 93
        Me.Label33.Text = "EQSL QSL Rcvd"
        '
        'Label32
        '
        Me.Label32.AutoSize = True
        Me.Label32.Location = New System.Drawing.Point(216, 184)
        Me.Label32.Name = "Label32"
        Me.Label32.Size = New System.Drawing.Size(65, 13)
        Me.Label32.TabIndex = 92
        Me.Label32.Text = "QSL Rcvd"
        '
        'Label31
        '
        Me.Label31.AutoSize = True
        Me.Label31.Location = New System.Drawing.Point(304, 184)
        Me.Label31.Name = "Label31"
        Me.Label31.Size = New System.Drawing.Size(105, 13)
        Me.Label31.TabIndex = 91
        Me.Label31.Text = "LOTW QSL Rcvd"
        '
        'Label30
        '
        Me.Label30.AutoSize = True
        Me.Label30.Location = New System.Drawing.Point(666, 184)
        Me.Label30.Name = "Label30"
        Me.Label30.Size = New System.Drawing.Size(97, 13)
        Me.Label30.TabIndex = 90
        Me.Label30.Text = "EQSL QSL Sent"
        '
        'Label29
        '
        Me.Label29.AutoSize = True
        Me.Label29.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label29.Location = New System.Drawing.Point(836, 75)
        Me.Label29.Name = "Label29"
        Me.Label29.Size = New System.Drawing.Size(35, 13)
        Me.Label29.TabIndex = 89
        Me.Label29.Text = "state"
        '
        'state
        '
        Me.state.BackColor = System.Drawing.SystemColors.Info
        Me.state.Location = New System.Drawing.Point(833, 90)
        Me.state.Name = "state"
        Me.state.Size = New System.Drawing.Size(138, 20)
        Me.state.TabIndex = 15
        '
        'Label28
        '
        Me.Label28.AutoSize = True
        Me.Label28.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label28.Location = New System.Drawing.Point(729, 75)
        Me.Label28.Name = "Label28"
        Me.Label28.Size = New System.Drawing.Size(28, 13)
        Me.Label28.TabIndex = 87
        Me.Label28.Text = "iota"
        '
        'iota
        '
        Me.iota.BackColor = System.Drawing.SystemColors.Info
        Me.iota.Location = New System.Drawing.Point(726, 90)
        Me.iota.Name = "iota"
        Me.iota.Size = New System.Drawing.Size(101, 20)
        Me.iota.TabIndex = 14
        '
        'Label27
        '
        Me.Label27.AutoSize = True
        Me.Label27.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label27.Location = New System.Drawing.Point(103, 184)
        Me.Label27.Name = "Label27"
        Me.Label27.Size = New System.Drawing.Size(86, 13)
        Me.Label27.TabIndex = 85
        Me.Label27.Text = "qsl_sent_date"
        '
        'qsl_sent_date
        '
        Me.qsl_sent_date.BackColor = System.Drawing.SystemColors.Info
        Me.qsl_sent_date.Location = New System.Drawing.Point(96, 200)
        Me.qsl_sent_date.Name = "qsl_sent_date"
        Me.qsl_sent_date.Size = New System.Drawing.Size(101, 20)
        Me.qsl_sent_date.TabIndex = 24
        '
        'Label26
        '
        Me.Label26.AutoSize = True
        Me.Label26.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label26.Location = New System.Drawing.Point(11, 184)
        Me.Label26.Name = "Label26"
        Me.Label26.Size = New System.Drawing.Size(61, 13)
        Me.Label26.TabIndex = 83
        Me.Label26.Text = "QSL Sent"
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
        'bk_qsl_sent
        '
        Me.bk_qsl_sent.Location = New System.Drawing.Point(127, 479)
        Me.bk_qsl_sent.Name = "bk_qsl_sent"
        Me.bk_qsl_sent.Size = New System.Drawing.Size(11, 20)
        Me.bk_qsl_sent.TabIndex = 95
        Me.bk_qsl_sent.Visible = False
        '
        'cmdRemove
        '
        Me.cmdRemove.Location = New System.Drawing.Point(469, 251)
        Me.cmdRemove.Name = "cmdRemove"
        Me.cmdRemove.Size = New System.Drawing.Size(87, 23)
        Me.cmdRemove.TabIndex = 1
        Me.cmdRemove.Text = "Remove"
        Me.cmdRemove.UseVisualStyleBackColor = True
        '
        'cmdEdit
        '
        Me.cmdEdit.Location = New System.Drawing.Point(369, 251)
        Me.cmdEdit.Name = "cmdEdit"
        Me.cmdEdit.Size = New System.Drawing.Size(87, 23)
        Me.cmdEdit.TabIndex = 0
        Me.cmdEdit.Text = "Edit"
        Me.cmdEdit.UseVisualStyleBackColor = True
        '
        'cmdClose
        '
        Me.cmdClose.Location = New System.Drawing.Point(568, 251)
        Me.cmdClose.Name = "cmdClose"
        Me.cmdClose.Size = New System.Drawing.Size(87, 23)
        Me.cmdClose.TabIndex = 2
        Me.cmdClose.Text = "E&xit"
        Me.cmdClose.UseVisualStyleBackColor = True
        '
        'submode
        '
        Me.submode.BackColor = System.Drawing.SystemColors.Info
        Me.submode.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.submode.Location = New System.Drawing.Point(296, 141)
        Me.submode.Name = "submode"
        Me.submode.Size = New System.Drawing.Size(74, 20)
        Me.submode.TabIndex = 142
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label7.Location = New System.Drawing.Point(300, 125)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(64, 13)
        Me.Label7.TabIndex = 141
        Me.Label7.Text = "Sub Mode"
        '
        'Info
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(7.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(1001, 288)
        Me.Controls.Add(Me.cmdRemove)
        Me.Controls.Add(Me.GroupBox1)
        Me.Controls.Add(Me.cmdEdit)
        Me.Controls.Add(Me.bk_qsl_sent)
        Me.Controls.Add(Me.cmdClose)
        Me.Controls.Add(Me.Qso_id)
        Me.Controls.Add(Me.station_callsign)
        Me.Controls.Add(Me.qsl_print)
        Me.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.MaximumSize = New System.Drawing.Size(1017, 327)
        Me.MinimizeBox = False
        Me.MinimumSize = New System.Drawing.Size(1017, 327)
        Me.Name = "Info"
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

    Friend WithEvents calls As TextBox
    Friend WithEvents Label1 As Label
    Friend WithEvents Label3 As Label
    Friend WithEvents Label4 As Label
    Friend WithEvents Label5 As Label
    Friend WithEvents Label6 As Label
    Friend WithEvents Lfullname As TextBox
    Friend WithEvents qth As TextBox
    Friend WithEvents GRIDSQUARE As TextBox
    Friend WithEvents Label11 As Label
    Friend WithEvents Label10 As Label
    Friend WithEvents Label9 As Label
    Friend WithEvents Lqslmgr As TextBox
    Friend WithEvents Label2 As Label
    Friend WithEvents Label8 As Label
    Friend WithEvents Lituzone As TextBox
    Friend WithEvents Label13 As Label
    Friend WithEvents Label12 As Label
    Friend WithEvents Lcqzone As TextBox
    Friend WithEvents Label15 As Label
    Friend WithEvents country As TextBox
    Friend WithEvents time_on As TextBox
    Friend WithEvents Label16 As Label
    Friend WithEvents qso_date As TextBox
    Friend WithEvents Label17 As Label
    Friend WithEvents modes As TextBox
    Friend WithEvents bands As TextBox
    Friend WithEvents rst_sent As TextBox
    Friend WithEvents rst_rcvd As TextBox
    Friend WithEvents freq As TextBox
    Friend WithEvents station_callsign As TextBox
    Friend WithEvents dxcc As TextBox
    Friend WithEvents Label19 As Label
    Friend WithEvents lotw_qsl_sent As TextBox
    Friend WithEvents eqsl_qsl_rcvd As TextBox
    Friend WithEvents eqsl_qsl_sent As TextBox
    Friend WithEvents lotw_qsl_rcvd As TextBox
    Friend WithEvents LAT As TextBox
    Friend WithEvents LON As TextBox
    Friend WithEvents Label20 As Label
    Friend WithEvents Label21 As Label
    Friend WithEvents PFX As TextBox
    Friend WithEvents Label23 As Label
    Friend WithEvents qsl_print As TextBox
    Friend WithEvents Qso_id As TextBox
    Friend WithEvents GroupBox1 As GroupBox
    Friend WithEvents Label26 As Label
    Friend WithEvents Label29 As Label
    Friend WithEvents state As TextBox
    Friend WithEvents Label28 As Label
    Friend WithEvents iota As TextBox
    Friend WithEvents Label27 As Label
    Friend WithEvents qsl_sent_date As TextBox
    Friend WithEvents Label34 As Label
    Friend WithEvents Label33 As Label
    Friend WithEvents Label32 As Label
    Friend WithEvents Label31 As Label
    Friend WithEvents Label30 As Label
    Friend WithEvents cmdRemove As Button
    Friend WithEvents cmdEdit As Button
    Friend WithEvents cmdClose As Button
    Friend WithEvents bk_qsl_sent As TextBox
    Friend WithEvents Label36 As Label
    Friend WithEvents Continent As TextBox
    Friend WithEvents qsl_sent As TextBox
    Friend WithEvents qsl_rcvd As TextBox
    Friend WithEvents CheckBox3 As CheckBox
    Friend WithEvents CheckBox4 As CheckBox
    Friend WithEvents CheckBox2 As CheckBox
    Friend WithEvents CheckBox1 As CheckBox
    Friend WithEvents CheckBox11 As CheckBox
    Friend WithEvents CheckBox12 As CheckBox
    Friend WithEvents CheckBox9 As CheckBox
    Friend WithEvents CheckBox10 As CheckBox
    Friend WithEvents CheckBox7 As CheckBox
    Friend WithEvents CheckBox8 As CheckBox
    Friend WithEvents CheckBox5 As CheckBox
    Friend WithEvents CheckBox6 As CheckBox
    Friend WithEvents submode As TextBox
    Friend WithEvents Label7 As Label
End Class
