<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FormNregisterN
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FormNregisterN))
        Me.nextButton = New System.Windows.Forms.Button()
        Me.Label16 = New System.Windows.Forms.Label()
        Me.OPQTH = New System.Windows.Forms.TextBox()
        Me.Label17 = New System.Windows.Forms.Label()
        Me.OPName = New System.Windows.Forms.TextBox()
        Me.Label18 = New System.Windows.Forms.Label()
        Me.OPCallSignbk = New System.Windows.Forms.TextBox()
        Me.ITUZone = New System.Windows.Forms.TextBox()
        Me.CQZone = New System.Windows.Forms.TextBox()
        Me.opemail = New System.Windows.Forms.TextBox()
        Me.OPLatitude = New System.Windows.Forms.TextBox()
        Me.OPLongitude = New System.Windows.Forms.TextBox()
        Me.OPLocator = New System.Windows.Forms.TextBox()
        Me.OPContinent = New System.Windows.Forms.TextBox()
        Me.OPPRF = New System.Windows.Forms.TextBox()
        Me.OPCountry = New System.Windows.Forms.TextBox()
        Me.TextBox8 = New System.Windows.Forms.TextBox()
        Me.idbox = New System.Windows.Forms.TextBox()
        Me.ListBox7 = New System.Windows.Forms.ListBox()
        Me.ListBox6 = New System.Windows.Forms.ListBox()
        Me.ListBox5 = New System.Windows.Forms.ListBox()
        Me.ListBox4 = New System.Windows.Forms.ListBox()
        Me.ListBox3 = New System.Windows.Forms.ListBox()
        Me.ListBox2 = New System.Windows.Forms.ListBox()
        Me.ListBox1 = New System.Windows.Forms.ListBox()
        Me.Button1 = New System.Windows.Forms.Button()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.SuspendLayout()
        '
        'nextButton
        '
        Me.nextButton.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.nextButton.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.nextButton.Location = New System.Drawing.Point(76, 144)
        Me.nextButton.Name = "nextButton"
        Me.nextButton.Size = New System.Drawing.Size(134, 39)
        Me.nextButton.TabIndex = 0
        Me.nextButton.Text = "Next "
        Me.nextButton.UseVisualStyleBackColor = True
        '
        'Label16
        '
        Me.Label16.AutoSize = True
        Me.Label16.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label16.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label16.Location = New System.Drawing.Point(420, 91)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(35, 15)
        Me.Label16.TabIndex = 63
        Me.Label16.Text = "QTH"
        '
        'OPQTH
        '
        Me.OPQTH.BackColor = System.Drawing.SystemColors.ControlLightLight
        Me.OPQTH.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.OPQTH.Location = New System.Drawing.Point(416, 107)
        Me.OPQTH.Multiline = True
        Me.OPQTH.Name = "OPQTH"
        Me.OPQTH.Size = New System.Drawing.Size(191, 31)
        Me.OPQTH.TabIndex = 60
        '
        'Label17
        '
        Me.Label17.AutoSize = True
        Me.Label17.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label17.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label17.Location = New System.Drawing.Point(220, 91)
        Me.Label17.Name = "Label17"
        Me.Label17.Size = New System.Drawing.Size(41, 15)
        Me.Label17.TabIndex = 62
        Me.Label17.Text = "Name"
        '
        'OPName
        '
        Me.OPName.BackColor = System.Drawing.SystemColors.ControlLightLight
        Me.OPName.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.OPName.Location = New System.Drawing.Point(216, 107)
        Me.OPName.Multiline = True
        Me.OPName.Name = "OPName"
        Me.OPName.Size = New System.Drawing.Size(191, 31)
        Me.OPName.TabIndex = 59
        '
        'Label18
        '
        Me.Label18.AutoSize = True
        Me.Label18.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label18.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label18.Location = New System.Drawing.Point(23, 91)
        Me.Label18.Name = "Label18"
        Me.Label18.Size = New System.Drawing.Size(59, 15)
        Me.Label18.TabIndex = 61
        Me.Label18.Text = "Call Sign"
        '
        'OPCallSignbk
        '
        Me.OPCallSignbk.BackColor = System.Drawing.SystemColors.ControlLightLight
        Me.OPCallSignbk.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.OPCallSignbk.Location = New System.Drawing.Point(19, 107)
        Me.OPCallSignbk.Multiline = True
        Me.OPCallSignbk.Name = "OPCallSignbk"
        Me.OPCallSignbk.Size = New System.Drawing.Size(191, 31)
        Me.OPCallSignbk.TabIndex = 58
        '
        'ITUZone
        '
        Me.ITUZone.BackColor = System.Drawing.SystemColors.Info
        Me.ITUZone.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.ITUZone.Location = New System.Drawing.Point(221, 345)
        Me.ITUZone.Multiline = True
        Me.ITUZone.Name = "ITUZone"
        Me.ITUZone.Size = New System.Drawing.Size(66, 31)
        Me.ITUZone.TabIndex = 70
        Me.ITUZone.Visible = False
        '
        'CQZone
        '
        Me.CQZone.BackColor = System.Drawing.SystemColors.Info
        Me.CQZone.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.CQZone.Location = New System.Drawing.Point(141, 345)
        Me.CQZone.Multiline = True
        Me.CQZone.Name = "CQZone"
        Me.CQZone.Size = New System.Drawing.Size(64, 31)
        Me.CQZone.TabIndex = 69
        Me.CQZone.Visible = False
        '
        'opemail
        '
        Me.opemail.BackColor = System.Drawing.SystemColors.Info
        Me.opemail.Location = New System.Drawing.Point(426, 291)
        Me.opemail.Multiline = True
        Me.opemail.Name = "opemail"
        Me.opemail.Size = New System.Drawing.Size(194, 31)
        Me.opemail.TabIndex = 67
        Me.opemail.Visible = False
        '
        'OPLatitude
        '
        Me.OPLatitude.BackColor = System.Drawing.SystemColors.Info
        Me.OPLatitude.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.OPLatitude.Location = New System.Drawing.Point(467, 345)
        Me.OPLatitude.Multiline = True
        Me.OPLatitude.Name = "OPLatitude"
        Me.OPLatitude.Size = New System.Drawing.Size(111, 31)
        Me.OPLatitude.TabIndex = 72
        Me.OPLatitude.Visible = False
        '
        'OPLongitude
        '
        Me.OPLongitude.BackColor = System.Drawing.SystemColors.Info
        Me.OPLongitude.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.OPLongitude.Location = New System.Drawing.Point(295, 345)
        Me.OPLongitude.Multiline = True
        Me.OPLongitude.Name = "OPLongitude"
        Me.OPLongitude.Size = New System.Drawing.Size(110, 31)
        Me.OPLongitude.TabIndex = 71
        Me.OPLongitude.Visible = False
        '
        'OPLocator
        '
        Me.OPLocator.BackColor = System.Drawing.SystemColors.Info
        Me.OPLocator.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.OPLocator.Location = New System.Drawing.Point(32, 345)
        Me.OPLocator.Multiline = True
        Me.OPLocator.Name = "OPLocator"
        Me.OPLocator.Size = New System.Drawing.Size(97, 31)
        Me.OPLocator.TabIndex = 68
        Me.OPLocator.Visible = False
        '
        'OPContinent
        '
        Me.OPContinent.BackColor = System.Drawing.SystemColors.Info
        Me.OPContinent.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.OPContinent.Location = New System.Drawing.Point(322, 290)
        Me.OPContinent.Multiline = True
        Me.OPContinent.Name = "OPContinent"
        Me.OPContinent.Size = New System.Drawing.Size(75, 31)
        Me.OPContinent.TabIndex = 66
        Me.OPContinent.Visible = False
        '
        'OPPRF
        '
        Me.OPPRF.BackColor = System.Drawing.SystemColors.Info
        Me.OPPRF.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.OPPRF.Location = New System.Drawing.Point(240, 291)
        Me.OPPRF.Multiline = True
        Me.OPPRF.Name = "OPPRF"
        Me.OPPRF.Size = New System.Drawing.Size(58, 31)
        Me.OPPRF.TabIndex = 65
        Me.OPPRF.Visible = False
        '
        'OPCountry
        '
        Me.OPCountry.BackColor = System.Drawing.SystemColors.Info
        Me.OPCountry.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.OPCountry.Location = New System.Drawing.Point(32, 291)
        Me.OPCountry.Multiline = True
        Me.OPCountry.Name = "OPCountry"
        Me.OPCountry.Size = New System.Drawing.Size(191, 31)
        Me.OPCountry.TabIndex = 64
        Me.OPCountry.Visible = False
        '
        'TextBox8
        '
        Me.TextBox8.BackColor = System.Drawing.SystemColors.Info
        Me.TextBox8.Location = New System.Drawing.Point(438, 344)
        Me.TextBox8.Multiline = True
        Me.TextBox8.Name = "TextBox8"
        Me.TextBox8.Size = New System.Drawing.Size(35, 31)
        Me.TextBox8.TabIndex = 98
        Me.TextBox8.Text = "BKHAMLOG"
        Me.TextBox8.Visible = False
        '
        'idbox
        '
        Me.idbox.BackColor = System.Drawing.SystemColors.Info
        Me.idbox.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.idbox.Location = New System.Drawing.Point(335, 290)
        Me.idbox.Multiline = True
        Me.idbox.Name = "idbox"
        Me.idbox.Size = New System.Drawing.Size(52, 19)
        Me.idbox.TabIndex = 97
        Me.idbox.Visible = False
        '
        'ListBox7
        '
        Me.ListBox7.FormattingEnabled = True
        Me.ListBox7.Location = New System.Drawing.Point(429, 336)
        Me.ListBox7.Name = "ListBox7"
        Me.ListBox7.Size = New System.Drawing.Size(21, 17)
        Me.ListBox7.TabIndex = 96
        Me.ListBox7.Visible = False
        '
        'ListBox6
        '
        Me.ListBox6.FormattingEnabled = True
        Me.ListBox6.Location = New System.Drawing.Point(349, 327)
        Me.ListBox6.Name = "ListBox6"
        Me.ListBox6.Size = New System.Drawing.Size(21, 17)
        Me.ListBox6.TabIndex = 95
        Me.ListBox6.Visible = False
        '
        'ListBox5
        '
        Me.ListBox5.FormattingEnabled = True
        Me.ListBox5.Location = New System.Drawing.Point(349, 363)
        Me.ListBox5.Name = "ListBox5"
        Me.ListBox5.Size = New System.Drawing.Size(21, 17)
        Me.ListBox5.TabIndex = 94
        Me.ListBox5.Visible = False
        '
        'ListBox4
        '
        Me.ListBox4.FormattingEnabled = True
        Me.ListBox4.Location = New System.Drawing.Point(376, 327)
        Me.ListBox4.Name = "ListBox4"
        Me.ListBox4.Size = New System.Drawing.Size(29, 17)
        Me.ListBox4.TabIndex = 93
        Me.ListBox4.Visible = False
        '
        'ListBox3
        '
        Me.ListBox3.FormattingEnabled = True
        Me.ListBox3.Location = New System.Drawing.Point(402, 346)
        Me.ListBox3.Name = "ListBox3"
        Me.ListBox3.Size = New System.Drawing.Size(21, 17)
        Me.ListBox3.TabIndex = 92
        Me.ListBox3.Visible = False
        '
        'ListBox2
        '
        Me.ListBox2.FormattingEnabled = True
        Me.ListBox2.Location = New System.Drawing.Point(425, 369)
        Me.ListBox2.Name = "ListBox2"
        Me.ListBox2.Size = New System.Drawing.Size(21, 17)
        Me.ListBox2.TabIndex = 91
        Me.ListBox2.Visible = False
        '
        'ListBox1
        '
        Me.ListBox1.FormattingEnabled = True
        Me.ListBox1.Location = New System.Drawing.Point(395, 377)
        Me.ListBox1.Name = "ListBox1"
        Me.ListBox1.Size = New System.Drawing.Size(10, 4)
        Me.ListBox1.TabIndex = 90
        Me.ListBox1.Visible = False
        '
        'Button1
        '
        Me.Button1.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.Button1.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button1.Location = New System.Drawing.Point(419, 144)
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New System.Drawing.Size(134, 39)
        Me.Button1.TabIndex = 99
        Me.Button1.Text = "Exit"
        Me.Button1.UseVisualStyleBackColor = True
        '
        'Label2
        '
        Me.Label2.BackColor = System.Drawing.Color.DarkOrange
        Me.Label2.Dock = System.Windows.Forms.DockStyle.Top
        Me.Label2.Font = New System.Drawing.Font("Arial", 14.0!, System.Drawing.FontStyle.Bold)
        Me.Label2.ForeColor = System.Drawing.SystemColors.ButtonHighlight
        Me.Label2.Location = New System.Drawing.Point(0, 0)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(623, 75)
        Me.Label2.TabIndex = 100
        Me.Label2.Text = "Welcome To PELNENOR - Log Book and Contest Program  " & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Register a new Call" & _
    " Sign"
        Me.Label2.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'FormNregisterN
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.ClientSize = New System.Drawing.Size(623, 202)
        Me.ControlBox = False
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.Button1)
        Me.Controls.Add(Me.TextBox8)
        Me.Controls.Add(Me.idbox)
        Me.Controls.Add(Me.ListBox7)
        Me.Controls.Add(Me.ListBox6)
        Me.Controls.Add(Me.ListBox5)
        Me.Controls.Add(Me.ListBox4)
        Me.Controls.Add(Me.ListBox3)
        Me.Controls.Add(Me.ListBox2)
        Me.Controls.Add(Me.ListBox1)
        Me.Controls.Add(Me.ITUZone)
        Me.Controls.Add(Me.CQZone)
        Me.Controls.Add(Me.opemail)
        Me.Controls.Add(Me.OPLatitude)
        Me.Controls.Add(Me.OPLongitude)
        Me.Controls.Add(Me.OPLocator)
        Me.Controls.Add(Me.OPContinent)
        Me.Controls.Add(Me.OPPRF)
        Me.Controls.Add(Me.OPCountry)
        Me.Controls.Add(Me.Label16)
        Me.Controls.Add(Me.OPQTH)
        Me.Controls.Add(Me.Label17)
        Me.Controls.Add(Me.OPName)
        Me.Controls.Add(Me.Label18)
        Me.Controls.Add(Me.OPCallSignbk)
        Me.Controls.Add(Me.nextButton)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.MaximumSize = New System.Drawing.Size(639, 241)
        Me.MinimizeBox = False
        Me.MinimumSize = New System.Drawing.Size(639, 241)
        Me.Name = "FormNregisterN"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Welcome "
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

    Friend WithEvents nextButton As System.Windows.Forms.Button
    Friend WithEvents Label16 As System.Windows.Forms.Label
    Friend WithEvents OPQTH As System.Windows.Forms.TextBox
    Friend WithEvents Label17 As System.Windows.Forms.Label
    Friend WithEvents OPName As System.Windows.Forms.TextBox
    Friend WithEvents Label18 As System.Windows.Forms.Label
    Friend WithEvents OPCallSignbk As System.Windows.Forms.TextBox
    Friend WithEvents ITUZone As System.Windows.Forms.TextBox
    Friend WithEvents CQZone As System.Windows.Forms.TextBox
    Friend WithEvents opemail As System.Windows.Forms.TextBox
    Friend WithEvents OPLatitude As System.Windows.Forms.TextBox
    Friend WithEvents OPLongitude As System.Windows.Forms.TextBox
    Friend WithEvents OPLocator As System.Windows.Forms.TextBox
    Friend WithEvents OPContinent As System.Windows.Forms.TextBox
    Friend WithEvents OPPRF As System.Windows.Forms.TextBox
    Friend WithEvents OPCountry As System.Windows.Forms.TextBox
    Friend WithEvents TextBox8 As System.Windows.Forms.TextBox
    Friend WithEvents idbox As System.Windows.Forms.TextBox
    Friend WithEvents ListBox7 As System.Windows.Forms.ListBox
    Friend WithEvents ListBox6 As System.Windows.Forms.ListBox
    Friend WithEvents ListBox5 As System.Windows.Forms.ListBox
    Friend WithEvents ListBox4 As System.Windows.Forms.ListBox
    Friend WithEvents ListBox3 As System.Windows.Forms.ListBox
    Friend WithEvents ListBox2 As System.Windows.Forms.ListBox
    Friend WithEvents ListBox1 As System.Windows.Forms.ListBox
    Friend WithEvents Button1 As System.Windows.Forms.Button
    Friend WithEvents Label2 As Label
End Class
