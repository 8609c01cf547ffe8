<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Class FormDXCONTESTQSOinfo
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
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FormDXCONTESTQSOinfo))
        Me.Timer1 = New System.Windows.Forms.Timer(Me.components)
        Me.lblSec = New System.Windows.Forms.Label()
        Me.lblMinute = New System.Windows.Forms.Label()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.country = New System.Windows.Forms.TextBox()
        Me.Continent = New System.Windows.Forms.TextBox()
        Me.Label21 = New System.Windows.Forms.Label()
        Me.dxcc = New System.Windows.Forms.TextBox()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.PFX = New System.Windows.Forms.TextBox()
        Me.Lcqzone = New System.Windows.Forms.TextBox()
        Me.Label13 = New System.Windows.Forms.Label()
        Me.Label14 = New System.Windows.Forms.Label()
        Me.Label19 = New System.Windows.Forms.Label()
        Me.Lituzone = New System.Windows.Forms.TextBox()
        Me.TextBox1 = New System.Windows.Forms.TextBox()
        Me.Timer12 = New System.Windows.Forms.Timer(Me.components)
        Me.Label6 = New System.Windows.Forms.Label()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.Timer2 = New System.Windows.Forms.Timer(Me.components)
        Me.MbProgressBar1 = New MBGlassStyleProgressBar.MBProgressBar()
        Me.MbProgressBar2 = New MBGlassStyleProgressBar.MBProgressBar()
        Me.Panel25 = New System.Windows.Forms.Panel()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.Panel2 = New System.Windows.Forms.Panel()
        Me.Panel3 = New System.Windows.Forms.Panel()
        Me.Panel4 = New System.Windows.Forms.Panel()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.Label12 = New System.Windows.Forms.Label()
        Me.Label15 = New System.Windows.Forms.Label()
        Me.Label16 = New System.Windows.Forms.Label()
        Me.Panel5 = New System.Windows.Forms.Panel()
        Me.Label18 = New System.Windows.Forms.Label()
        Me.Timer3 = New System.Windows.Forms.Timer(Me.components)
        Me.LON = New System.Windows.Forms.TextBox()
        Me.LAT = New System.Windows.Forms.TextBox()
        Me.Label20 = New System.Windows.Forms.Label()
        Me.SuspendLayout()
        '
        'Timer1
        '
        Me.Timer1.Enabled = True
        Me.Timer1.Interval = 1000
        '
        'lblSec
        '
        Me.lblSec.AutoSize = True
        Me.lblSec.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblSec.Location = New System.Drawing.Point(5, 103)
        Me.lblSec.Name = "lblSec"
        Me.lblSec.Size = New System.Drawing.Size(15, 16)
        Me.lblSec.TabIndex = 36
        Me.lblSec.Text = "0"
        '
        'lblMinute
        '
        Me.lblMinute.AutoSize = True
        Me.lblMinute.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblMinute.Location = New System.Drawing.Point(5, 47)
        Me.lblMinute.Name = "lblMinute"
        Me.lblMinute.Size = New System.Drawing.Size(15, 16)
        Me.lblMinute.TabIndex = 35
        Me.lblMinute.Text = "0"
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label9.Location = New System.Drawing.Point(1, 64)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(26, 14)
        Me.Label9.TabIndex = 34
        Me.Label9.Text = "|     |"
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label7.Location = New System.Drawing.Point(1, 8)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(26, 14)
        Me.Label7.TabIndex = 33
        Me.Label7.Text = "|     |"
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.Label3.Location = New System.Drawing.Point(26, 103)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(59, 16)
        Me.Label3.TabIndex = 32
        Me.Label3.Text = "Seconds"
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.Label2.Location = New System.Drawing.Point(26, 47)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(47, 16)
        Me.Label2.TabIndex = 31
        Me.Label2.Text = "Minute"
        '
        'country
        '
        Me.country.BackColor = System.Drawing.SystemColors.ControlLightLight
        Me.country.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.country.Enabled = False
        Me.country.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Bold)
        Me.country.ForeColor = System.Drawing.SystemColors.ActiveCaptionText
        Me.country.Location = New System.Drawing.Point(68, 165)
        Me.country.Name = "country"
        Me.country.Size = New System.Drawing.Size(144, 22)
        Me.country.TabIndex = 91
        '
        'Continent
        '
        Me.Continent.BackColor = System.Drawing.SystemColors.ControlLightLight
        Me.Continent.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Continent.Enabled = False
        Me.Continent.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Bold)
        Me.Continent.ForeColor = System.Drawing.SystemColors.ActiveCaptionText
        Me.Continent.HideSelection = False
        Me.Continent.Location = New System.Drawing.Point(68, 258)
        Me.Continent.Name = "Continent"
        Me.Continent.Size = New System.Drawing.Size(77, 22)
        Me.Continent.TabIndex = 92
        '
        'Label21
        '
        Me.Label21.AllowDrop = True
        Me.Label21.AutoSize = True
        Me.Label21.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.Label21.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Bold)
        Me.Label21.Location = New System.Drawing.Point(131, 199)
        Me.Label21.MinimumSize = New System.Drawing.Size(32, 13)
        Me.Label21.Name = "Label21"
        Me.Label21.Size = New System.Drawing.Size(32, 13)
        Me.Label21.TabIndex = 102
        Me.Label21.Text = "CQ Z"
        '
        'dxcc
        '
        Me.dxcc.BackColor = System.Drawing.SystemColors.ControlLightLight
        Me.dxcc.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.dxcc.Enabled = False
        Me.dxcc.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Bold)
        Me.dxcc.ForeColor = System.Drawing.SystemColors.ActiveCaptionText
        Me.dxcc.Location = New System.Drawing.Point(68, 195)
        Me.dxcc.Name = "dxcc"
        Me.dxcc.Size = New System.Drawing.Size(57, 22)
        Me.dxcc.TabIndex = 95
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Bold)
        Me.Label4.Location = New System.Drawing.Point(1, 230)
        Me.Label4.MinimumSize = New System.Drawing.Size(40, 13)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(40, 13)
        Me.Label4.TabIndex = 101
        Me.Label4.Text = "Prefix"
        '
        'Label1
        '
        Me.Label1.AllowDrop = True
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Bold)
        Me.Label1.Location = New System.Drawing.Point(1, 198)
        Me.Label1.MinimumSize = New System.Drawing.Size(36, 13)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(36, 13)
        Me.Label1.TabIndex = 100
        Me.Label1.Text = "DXCC"
        '
        'PFX
        '
        Me.PFX.BackColor = System.Drawing.SystemColors.ControlLightLight
        Me.PFX.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.PFX.Enabled = False
        Me.PFX.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Bold)
        Me.PFX.ForeColor = System.Drawing.SystemColors.ActiveCaptionText
        Me.PFX.Location = New System.Drawing.Point(68, 225)
        Me.PFX.Name = "PFX"
        Me.PFX.Size = New System.Drawing.Size(42, 22)
        Me.PFX.TabIndex = 96
        '
        'Lcqzone
        '
        Me.Lcqzone.BackColor = System.Drawing.SystemColors.ControlLightLight
        Me.Lcqzone.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Lcqzone.Enabled = False
        Me.Lcqzone.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Bold)
        Me.Lcqzone.ForeColor = System.Drawing.SystemColors.ActiveCaptionText
        Me.Lcqzone.HideSelection = False
        Me.Lcqzone.Location = New System.Drawing.Point(169, 195)
        Me.Lcqzone.Name = "Lcqzone"
        Me.Lcqzone.Size = New System.Drawing.Size(43, 22)
        Me.Lcqzone.TabIndex = 93
        '
        'Label13
        '
        Me.Label13.AllowDrop = True
        Me.Label13.AutoSize = True
        Me.Label13.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Label13.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Bold)
        Me.Label13.Location = New System.Drawing.Point(0, 262)
        Me.Label13.MinimumSize = New System.Drawing.Size(62, 13)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(62, 13)
        Me.Label13.TabIndex = 99
        Me.Label13.Text = "Continent"
        '
        'Label14
        '
        Me.Label14.AllowDrop = True
        Me.Label14.AutoSize = True
        Me.Label14.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.Label14.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Bold)
        Me.Label14.Location = New System.Drawing.Point(127, 229)
        Me.Label14.MinimumSize = New System.Drawing.Size(37, 13)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(37, 13)
        Me.Label14.TabIndex = 98
        Me.Label14.Text = "ITU Z"
        Me.Label14.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'Label19
        '
        Me.Label19.AllowDrop = True
        Me.Label19.AutoSize = True
        Me.Label19.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Bold)
        Me.Label19.Location = New System.Drawing.Point(1, 165)
        Me.Label19.MinimumSize = New System.Drawing.Size(52, 13)
        Me.Label19.Name = "Label19"
        Me.Label19.Size = New System.Drawing.Size(52, 13)
        Me.Label19.TabIndex = 97
        Me.Label19.Text = "Country"
        '
        'Lituzone
        '
        Me.Lituzone.AllowDrop = True
        Me.Lituzone.BackColor = System.Drawing.SystemColors.ControlLightLight
        Me.Lituzone.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Lituzone.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.Lituzone.Enabled = False
        Me.Lituzone.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Bold)
        Me.Lituzone.ForeColor = System.Drawing.SystemColors.ActiveCaptionText
        Me.Lituzone.Location = New System.Drawing.Point(169, 225)
        Me.Lituzone.Name = "Lituzone"
        Me.Lituzone.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Lituzone.Size = New System.Drawing.Size(43, 22)
        Me.Lituzone.TabIndex = 94
        '
        'TextBox1
        '
        Me.TextBox1.BackColor = System.Drawing.SystemColors.ControlLightLight
        Me.TextBox1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TextBox1.Enabled = False
        Me.TextBox1.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Bold)
        Me.TextBox1.ForeColor = System.Drawing.SystemColors.ActiveCaptionText
        Me.TextBox1.HideSelection = False
        Me.TextBox1.Location = New System.Drawing.Point(31, 430)
        Me.TextBox1.Name = "TextBox1"
        Me.TextBox1.Size = New System.Drawing.Size(10, 22)
        Me.TextBox1.TabIndex = 104
        '
        'Timer12
        '
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label6.Location = New System.Drawing.Point(5, 318)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(2, 15)
        Me.Label6.TabIndex = 105
        Me.Label6.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label5.Location = New System.Drawing.Point(5, 290)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(2, 15)
        Me.Label5.TabIndex = 106
        Me.Label5.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'Timer2
        '
        '
        'MbProgressBar1
        '
        Me.MbProgressBar1.Animate = True
        Me.MbProgressBar1.BackColor = System.Drawing.Color.Transparent
        Me.MbProgressBar1.BackgroundColor = System.Drawing.Color.FromArgb(CType(CType(201, Byte), Integer), CType(CType(201, Byte), Integer), CType(CType(201, Byte), Integer))
        Me.MbProgressBar1.Color = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.MbProgressBar1.GlowColor = System.Drawing.Color.FromArgb(CType(CType(150, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.MbProgressBar1.HighlightColor = System.Drawing.Color.White
        Me.MbProgressBar1.Location = New System.Drawing.Point(3, 23)
        Me.MbProgressBar1.Name = "MbProgressBar1"
        Me.MbProgressBar1.Size = New System.Drawing.Size(209, 21)
        Me.MbProgressBar1.TabIndex = 107
        '
        'MbProgressBar2
        '
        Me.MbProgressBar2.Animate = True
        Me.MbProgressBar2.BackColor = System.Drawing.Color.Transparent
        Me.MbProgressBar2.BackgroundColor = System.Drawing.Color.FromArgb(CType(CType(201, Byte), Integer), CType(CType(201, Byte), Integer), CType(CType(201, Byte), Integer))
        Me.MbProgressBar2.Color = System.Drawing.Color.LawnGreen
        Me.MbProgressBar2.GlowColor = System.Drawing.Color.FromArgb(CType(CType(150, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.MbProgressBar2.HighlightColor = System.Drawing.Color.White
        Me.MbProgressBar2.Location = New System.Drawing.Point(3, 79)
        Me.MbProgressBar2.Name = "MbProgressBar2"
        Me.MbProgressBar2.Size = New System.Drawing.Size(209, 21)
        Me.MbProgressBar2.TabIndex = 108
        '
        'Panel25
        '
        Me.Panel25.BackColor = System.Drawing.Color.Red
        Me.Panel25.Location = New System.Drawing.Point(28, 139)
        Me.Panel25.Name = "Panel25"
        Me.Panel25.Size = New System.Drawing.Size(23, 23)
        Me.Panel25.TabIndex = 215
        '
        'Panel1
        '
        Me.Panel1.BackColor = System.Drawing.Color.Blue
        Me.Panel1.Location = New System.Drawing.Point(57, 139)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(23, 23)
        Me.Panel1.TabIndex = 215
        '
        'Panel2
        '
        Me.Panel2.BackColor = System.Drawing.Color.Cyan
        Me.Panel2.Location = New System.Drawing.Point(86, 139)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(23, 23)
        Me.Panel2.TabIndex = 215
        '
        'Panel3
        '
        Me.Panel3.BackColor = System.Drawing.Color.Gray
        Me.Panel3.Location = New System.Drawing.Point(115, 139)
        Me.Panel3.Name = "Panel3"
        Me.Panel3.Size = New System.Drawing.Size(23, 23)
        Me.Panel3.TabIndex = 215
        '
        'Panel4
        '
        Me.Panel4.BackColor = System.Drawing.Color.Gold
        Me.Panel4.Location = New System.Drawing.Point(144, 139)
        Me.Panel4.Name = "Panel4"
        Me.Panel4.Size = New System.Drawing.Size(23, 23)
        Me.Panel4.TabIndex = 215
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.Location = New System.Drawing.Point(28, 123)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(23, 13)
        Me.Label8.TabIndex = 216
        Me.Label8.Text = "AS"
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.Location = New System.Drawing.Point(57, 123)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(24, 13)
        Me.Label10.TabIndex = 217
        Me.Label10.Text = "EU"
        '
        'Label11
        '
        Me.Label11.AutoSize = True
        Me.Label11.Location = New System.Drawing.Point(86, 123)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(24, 13)
        Me.Label11.TabIndex = 218
        Me.Label11.Text = "NA"
        '
        'Label12
        '
        Me.Label12.AutoSize = True
        Me.Label12.Location = New System.Drawing.Point(115, 123)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(23, 13)
        Me.Label12.TabIndex = 219
        Me.Label12.Text = "SA"
        '
        'Label15
        '
        Me.Label15.AutoSize = True
        Me.Label15.Location = New System.Drawing.Point(144, 123)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(22, 13)
        Me.Label15.TabIndex = 220
        Me.Label15.Text = "AF"
        '
        'Label16
        '
        Me.Label16.AutoSize = True
        Me.Label16.Location = New System.Drawing.Point(172, 123)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(24, 13)
        Me.Label16.TabIndex = 218
        Me.Label16.Text = "OC"
        '
        'Panel5
        '
        Me.Panel5.BackColor = System.Drawing.Color.Brown
        Me.Panel5.Location = New System.Drawing.Point(173, 139)
        Me.Panel5.Name = "Panel5"
        Me.Panel5.Size = New System.Drawing.Size(23, 23)
        Me.Panel5.TabIndex = 216
        '
        'Label18
        '
        Me.Label18.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label18.AutoSize = True
        Me.Label18.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Bold)
        Me.Label18.Location = New System.Drawing.Point(3, 340)
        Me.Label18.MinimumSize = New System.Drawing.Size(50, 13)
        Me.Label18.Name = "Label18"
        Me.Label18.Size = New System.Drawing.Size(50, 13)
        Me.Label18.TabIndex = 222
        Me.Label18.Text = "Bearing"
        '
        'Timer3
        '
        '
        'LON
        '
        Me.LON.AllowDrop = True
        Me.LON.BackColor = System.Drawing.SystemColors.ControlLightLight
        Me.LON.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LON.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.LON.Enabled = False
        Me.LON.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Bold)
        Me.LON.ForeColor = System.Drawing.SystemColors.ActiveCaptionText
        Me.LON.Location = New System.Drawing.Point(115, 420)
        Me.LON.Name = "LON"
        Me.LON.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.LON.Size = New System.Drawing.Size(10, 22)
        Me.LON.TabIndex = 225
        '
        'LAT
        '
        Me.LAT.AllowDrop = True
        Me.LAT.BackColor = System.Drawing.SystemColors.ControlLightLight
        Me.LAT.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LAT.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.LAT.Enabled = False
        Me.LAT.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Bold)
        Me.LAT.ForeColor = System.Drawing.SystemColors.ActiveCaptionText
        Me.LAT.Location = New System.Drawing.Point(134, 420)
        Me.LAT.Name = "LAT"
        Me.LAT.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.LAT.Size = New System.Drawing.Size(10, 22)
        Me.LAT.TabIndex = 226
        '
        'Label20
        '
        Me.Label20.AutoSize = True
        Me.Label20.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label20.ForeColor = System.Drawing.SystemColors.MenuHighlight
        Me.Label20.Location = New System.Drawing.Point(65, 340)
        Me.Label20.Name = "Label20"
        Me.Label20.Size = New System.Drawing.Size(2, 15)
        Me.Label20.TabIndex = 227
        '
        'FormDXCONTESTQSOinfo
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(7.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(218, 368)
        Me.ControlBox = False
        Me.Controls.Add(Me.Label20)
        Me.Controls.Add(Me.LAT)
        Me.Controls.Add(Me.LON)
        Me.Controls.Add(Me.Label18)
        Me.Controls.Add(Me.Panel5)
        Me.Controls.Add(Me.Label16)
        Me.Controls.Add(Me.Label15)
        Me.Controls.Add(Me.Label12)
        Me.Controls.Add(Me.Label11)
        Me.Controls.Add(Me.Label10)
        Me.Controls.Add(Me.Label8)
        Me.Controls.Add(Me.Panel4)
        Me.Controls.Add(Me.Panel3)
        Me.Controls.Add(Me.Panel2)
        Me.Controls.Add(Me.Panel1)
        Me.Controls.Add(Me.Panel25)
        Me.Controls.Add(Me.MbProgressBar2)
        Me.Controls.Add(Me.MbProgressBar1)
        Me.Controls.Add(Me.Label5)
        Me.Controls.Add(Me.Label6)
        Me.Controls.Add(Me.TextBox1)
        Me.Controls.Add(Me.country)
        Me.Controls.Add(Me.Continent)
        Me.Controls.Add(Me.Label21)
        Me.Controls.Add(Me.dxcc)
        Me.Controls.Add(Me.Label4)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.PFX)
        Me.Controls.Add(Me.Lcqzone)
        Me.Controls.Add(Me.Label13)
        Me.Controls.Add(Me.Label14)
        Me.Controls.Add(Me.Label19)
        Me.Controls.Add(Me.Lituzone)
        Me.Controls.Add(Me.lblSec)
        Me.Controls.Add(Me.lblMinute)
        Me.Controls.Add(Me.Label9)
        Me.Controls.Add(Me.Label7)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.Label2)
        Me.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.MaximumSize = New System.Drawing.Size(234, 407)
        Me.MinimumSize = New System.Drawing.Size(234, 407)
        Me.Name = "FormDXCONTESTQSOinfo"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.Manual
        Me.Text = "QSO Info"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents Timer1 As Timer
    Friend WithEvents lblSec As Label
    Friend WithEvents lblMinute As Label
    Friend WithEvents Label9 As Label
    Friend WithEvents Label7 As Label
    Friend WithEvents Label3 As Label
    Friend WithEvents Label2 As Label
    Friend WithEvents country As TextBox
    Friend WithEvents Continent As TextBox
    Friend WithEvents Label21 As Label
    Friend WithEvents dxcc As TextBox
    Friend WithEvents Label4 As Label
    Friend WithEvents Label1 As Label
    Friend WithEvents PFX As TextBox
    Friend WithEvents Lcqzone As TextBox
    Friend WithEvents Label13 As Label
    Friend WithEvents Label14 As Label
    Friend WithEvents Label19 As Label
    Friend WithEvents Lituzone As TextBox
    Friend WithEvents TextBox1 As TextBox
    Friend WithEvents Timer12 As Timer
    Friend WithEvents Label6 As Label
    Friend WithEvents Label5 As Label
    Friend WithEvents Timer2 As Timer
    Friend WithEvents MbProgressBar1 As MBGlassStyleProgressBar.MBProgressBar
    Friend WithEvents MbProgressBar2 As MBGlassStyleProgressBar.MBProgressBar
    Private WithEvents Panel25 As Panel
    Private WithEvents Panel1 As Panel
    Private WithEvents Panel2 As Panel
    Private WithEvents Panel3 As Panel
    Private WithEvents Panel4 As Panel
    Friend WithEvents Label8 As Label
    Friend WithEvents Label10 As Label
    Friend WithEvents Label11 As Label
    Friend WithEvents Label12 As Label
    Friend WithEvents Label15 As Label
    Friend WithEvents Label16 As Label
    Private WithEvents Panel5 As Panel
    Friend WithEvents Label18 As Label
    Friend WithEvents Timer3 As Timer
    Friend WithEvents LON As TextBox
    Friend WithEvents LAT As TextBox
    Friend WithEvents Label20 As Label
End Class
