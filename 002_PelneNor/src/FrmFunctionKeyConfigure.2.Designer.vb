<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>  _
Partial Class FrmFunctionKeyConfigure
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()>  _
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

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()>  _
    Private Sub InitializeComponent()
        Me.lblFunctionKeyNr_0 = New System.Windows.Forms.Label()
        Me.txtFunctionKeyText12 = New System.Windows.Forms.TextBox()
        Me.txtFunctionKeyText11 = New System.Windows.Forms.TextBox()
        Me.txtFunctionKeyText10 = New System.Windows.Forms.TextBox()
        Me.txtFunctionKeyText9 = New System.Windows.Forms.TextBox()
        Me.txtFunctionKeyText8 = New System.Windows.Forms.TextBox()
        Me.txtFunctionKeyText7 = New System.Windows.Forms.TextBox()
        Me.txtFunctionKeyText6 = New System.Windows.Forms.TextBox()
        Me.txtFunctionKeyText5 = New System.Windows.Forms.TextBox()
        Me.txtFunctionKeyText4 = New System.Windows.Forms.TextBox()
        Me.txtFunctionKeyText3 = New System.Windows.Forms.TextBox()
        Me.txtFunctionKeyText2 = New System.Windows.Forms.TextBox()
        Me.txtFunctionKeyText1 = New System.Windows.Forms.TextBox()
        Me.txtFunctionKeyName12 = New System.Windows.Forms.TextBox()
        Me.txtFunctionKeyName11 = New System.Windows.Forms.TextBox()
        Me.txtFunctionKeyName10 = New System.Windows.Forms.TextBox()
        Me.txtFunctionKeyName9 = New System.Windows.Forms.TextBox()
        Me.txtFunctionKeyName8 = New System.Windows.Forms.TextBox()
        Me.txtFunctionKeyName7 = New System.Windows.Forms.TextBox()
        Me.txtFunctionKeyName6 = New System.Windows.Forms.TextBox()
        Me.txtFunctionKeyName5 = New System.Windows.Forms.TextBox()
        Me.txtFunctionKeyName4 = New System.Windows.Forms.TextBox()
        Me.txtFunctionKeyName3 = New System.Windows.Forms.TextBox()
        Me.txtFunctionKeyName2 = New System.Windows.Forms.TextBox()
        Me.txtFunctionKeyName1 = New System.Windows.Forms.TextBox()
        Me.cmdCancel = New System.Windows.Forms.Button()
        Me.cmdOKOK = New System.Windows.Forms.Button()
        Me.lblMyCallSign = New System.Windows.Forms.Label()
        Me.lblMyZone = New System.Windows.Forms.Label()
        Me.lblMyName = New System.Windows.Forms.Label()
        Me.lblHisSPCSectionOrCountry = New System.Windows.Forms.Label()
        Me.lblOtherStationsCall = New System.Windows.Forms.Label()
        Me.lblListBox = New System.Windows.Forms.Label()
        Me.lblFunctionKey12 = New System.Windows.Forms.Label()
        Me.lblFunctionKey11 = New System.Windows.Forms.Label()
        Me.lblFunctionKey10 = New System.Windows.Forms.Label()
        Me.lblFunctionKey9 = New System.Windows.Forms.Label()
        Me.lblFunctionKey8 = New System.Windows.Forms.Label()
        Me.lblFunctionKey7 = New System.Windows.Forms.Label()
        Me.lblFunctionKey6 = New System.Windows.Forms.Label()
        Me.lblFunctionKey5 = New System.Windows.Forms.Label()
        Me.lblFunctionKey4 = New System.Windows.Forms.Label()
        Me.lblFunctionKey3 = New System.Windows.Forms.Label()
        Me.lblFunctionKey2 = New System.Windows.Forms.Label()
        Me.lblFunctionKey1 = New System.Windows.Forms.Label()
        Me.lblFunctionKeyText = New System.Windows.Forms.Label()
        Me.lblFunctionKeyname = New System.Windows.Forms.Label()
        Me.lblFunctionKeyNumber = New System.Windows.Forms.Label()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.SuspendLayout()
        '
        'lblFunctionKeyNr_0
        '
        Me.lblFunctionKeyNr_0.AutoSize = True
        Me.lblFunctionKeyNr_0.BackColor = System.Drawing.SystemColors.Control
        Me.lblFunctionKeyNr_0.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblFunctionKeyNr_0.Location = New System.Drawing.Point(40, 65)
        Me.lblFunctionKeyNr_0.Name = "lblFunctionKeyNr_0"
        Me.lblFunctionKeyNr_0.Size = New System.Drawing.Size(0, 13)
        Me.lblFunctionKeyNr_0.TabIndex = 5
        '
        'txtFunctionKeyText12
        '
        Me.txtFunctionKeyText12.BackColor = System.Drawing.SystemColors.Window
        Me.txtFunctionKeyText12.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtFunctionKeyText12.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtFunctionKeyText12.Location = New System.Drawing.Point(235, 404)
        Me.txtFunctionKeyText12.Name = "txtFunctionKeyText12"
        Me.txtFunctionKeyText12.ReadOnly = True
        Me.txtFunctionKeyText12.Size = New System.Drawing.Size(341, 22)
        Me.txtFunctionKeyText12.TabIndex = 23
        Me.txtFunctionKeyText12.Text = "Reserved for Keyboard"
        '
        'txtFunctionKeyText11
        '
        Me.txtFunctionKeyText11.BackColor = System.Drawing.SystemColors.Window
        Me.txtFunctionKeyText11.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtFunctionKeyText11.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtFunctionKeyText11.Location = New System.Drawing.Point(235, 372)
        Me.txtFunctionKeyText11.Name = "txtFunctionKeyText11"
        Me.txtFunctionKeyText11.Size = New System.Drawing.Size(341, 22)
        Me.txtFunctionKeyText11.TabIndex = 21
        '
        'txtFunctionKeyText10
        '
        Me.txtFunctionKeyText10.BackColor = System.Drawing.SystemColors.Window
        Me.txtFunctionKeyText10.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtFunctionKeyText10.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtFunctionKeyText10.Location = New System.Drawing.Point(235, 340)
        Me.txtFunctionKeyText10.Name = "txtFunctionKeyText10"
        Me.txtFunctionKeyText10.Size = New System.Drawing.Size(341, 22)
        Me.txtFunctionKeyText10.TabIndex = 19
        '
        'txtFunctionKeyText9
        '
        Me.txtFunctionKeyText9.BackColor = System.Drawing.SystemColors.Window
        Me.txtFunctionKeyText9.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtFunctionKeyText9.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtFunctionKeyText9.Location = New System.Drawing.Point(235, 307)
        Me.txtFunctionKeyText9.Name = "txtFunctionKeyText9"
        Me.txtFunctionKeyText9.Size = New System.Drawing.Size(341, 22)
        Me.txtFunctionKeyText9.TabIndex = 17
        '
        'txtFunctionKeyText8
        '
        Me.txtFunctionKeyText8.BackColor = System.Drawing.SystemColors.Window
        Me.txtFunctionKeyText8.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtFunctionKeyText8.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtFunctionKeyText8.Location = New System.Drawing.Point(235, 275)
        Me.txtFunctionKeyText8.Name = "txtFunctionKeyText8"
        Me.txtFunctionKeyText8.Size = New System.Drawing.Size(341, 22)
        Me.txtFunctionKeyText8.TabIndex = 15
        '
        'txtFunctionKeyText7
        '
        Me.txtFunctionKeyText7.BackColor = System.Drawing.SystemColors.Window
        Me.txtFunctionKeyText7.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtFunctionKeyText7.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtFunctionKeyText7.Location = New System.Drawing.Point(235, 243)
        Me.txtFunctionKeyText7.Name = "txtFunctionKeyText7"
        Me.txtFunctionKeyText7.Size = New System.Drawing.Size(341, 22)
        Me.txtFunctionKeyText7.TabIndex = 13
        '
        'txtFunctionKeyText6
        '
        Me.txtFunctionKeyText6.BackColor = System.Drawing.SystemColors.Window
        Me.txtFunctionKeyText6.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtFunctionKeyText6.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtFunctionKeyText6.Location = New System.Drawing.Point(235, 210)
        Me.txtFunctionKeyText6.Name = "txtFunctionKeyText6"
        Me.txtFunctionKeyText6.Size = New System.Drawing.Size(341, 22)
        Me.txtFunctionKeyText6.TabIndex = 11
        Me.txtFunctionKeyText6.Text = "SRI B4"
        '
        'txtFunctionKeyText5
        '
        Me.txtFunctionKeyText5.BackColor = System.Drawing.SystemColors.Window
        Me.txtFunctionKeyText5.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtFunctionKeyText5.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtFunctionKeyText5.Location = New System.Drawing.Point(235, 178)
        Me.txtFunctionKeyText5.Name = "txtFunctionKeyText5"
        Me.txtFunctionKeyText5.Size = New System.Drawing.Size(341, 22)
        Me.txtFunctionKeyText5.TabIndex = 9
        Me.txtFunctionKeyText5.Text = "!"
        '
        'txtFunctionKeyText4
        '
        Me.txtFunctionKeyText4.BackColor = System.Drawing.SystemColors.Window
        Me.txtFunctionKeyText4.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtFunctionKeyText4.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtFunctionKeyText4.Location = New System.Drawing.Point(235, 146)
        Me.txtFunctionKeyText4.Name = "txtFunctionKeyText4"
        Me.txtFunctionKeyText4.Size = New System.Drawing.Size(341, 22)
        Me.txtFunctionKeyText4.TabIndex = 7
        Me.txtFunctionKeyText4.Text = "$"
        '
        'txtFunctionKeyText3
        '
        Me.txtFunctionKeyText3.BackColor = System.Drawing.SystemColors.Window
        Me.txtFunctionKeyText3.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtFunctionKeyText3.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtFunctionKeyText3.Location = New System.Drawing.Point(235, 113)
        Me.txtFunctionKeyText3.Name = "txtFunctionKeyText3"
        Me.txtFunctionKeyText3.Size = New System.Drawing.Size(341, 22)
        Me.txtFunctionKeyText3.TabIndex = 5
        '
        'txtFunctionKeyText2
        '
        Me.txtFunctionKeyText2.BackColor = System.Drawing.SystemColors.Window
        Me.txtFunctionKeyText2.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtFunctionKeyText2.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtFunctionKeyText2.Location = New System.Drawing.Point(235, 81)
        Me.txtFunctionKeyText2.Name = "txtFunctionKeyText2"
        Me.txtFunctionKeyText2.Size = New System.Drawing.Size(341, 22)
        Me.txtFunctionKeyText2.TabIndex = 3
        '
        'txtFunctionKeyText1
        '
        Me.txtFunctionKeyText1.BackColor = System.Drawing.SystemColors.Window
        Me.txtFunctionKeyText1.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtFunctionKeyText1.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtFunctionKeyText1.Location = New System.Drawing.Point(235, 49)
        Me.txtFunctionKeyText1.Name = "txtFunctionKeyText1"
        Me.txtFunctionKeyText1.Size = New System.Drawing.Size(341, 22)
        Me.txtFunctionKeyText1.TabIndex = 1
        Me.txtFunctionKeyText1.Text = "CQ Test DE ! ! Test"
        '
        'txtFunctionKeyName12
        '
        Me.txtFunctionKeyName12.BackColor = System.Drawing.SystemColors.Window
        Me.txtFunctionKeyName12.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtFunctionKeyName12.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtFunctionKeyName12.Location = New System.Drawing.Point(105, 404)
        Me.txtFunctionKeyName12.Name = "txtFunctionKeyName12"
        Me.txtFunctionKeyName12.Size = New System.Drawing.Size(82, 22)
        Me.txtFunctionKeyName12.TabIndex = 22
        Me.txtFunctionKeyName12.Text = "Keyboard"
        Me.txtFunctionKeyName12.Visible = False
        '
        'txtFunctionKeyName11
        '
        Me.txtFunctionKeyName11.BackColor = System.Drawing.SystemColors.Window
        Me.txtFunctionKeyName11.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtFunctionKeyName11.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtFunctionKeyName11.Location = New System.Drawing.Point(105, 372)
        Me.txtFunctionKeyName11.Name = "txtFunctionKeyName11"
        Me.txtFunctionKeyName11.Size = New System.Drawing.Size(82, 22)
        Me.txtFunctionKeyName11.TabIndex = 20
        Me.txtFunctionKeyName11.Text = "RST"
        Me.txtFunctionKeyName11.Visible = False
        '
        'txtFunctionKeyName10
        '
        Me.txtFunctionKeyName10.BackColor = System.Drawing.SystemColors.Window
        Me.txtFunctionKeyName10.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtFunctionKeyName10.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtFunctionKeyName10.Location = New System.Drawing.Point(105, 340)
        Me.txtFunctionKeyName10.Name = "txtFunctionKeyName10"
        Me.txtFunctionKeyName10.Size = New System.Drawing.Size(82, 22)
        Me.txtFunctionKeyName10.TabIndex = 18
        Me.txtFunctionKeyName10.Text = "MyName"
        Me.txtFunctionKeyName10.Visible = False
        '
        'txtFunctionKeyName9
        '
        Me.txtFunctionKeyName9.BackColor = System.Drawing.SystemColors.Window
        Me.txtFunctionKeyName9.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtFunctionKeyName9.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtFunctionKeyName9.Location = New System.Drawing.Point(105, 307)
        Me.txtFunctionKeyName9.Name = "txtFunctionKeyName9"
        Me.txtFunctionKeyName9.Size = New System.Drawing.Size(82, 22)
        Me.txtFunctionKeyName9.TabIndex = 16
        Me.txtFunctionKeyName9.Text = "HisName"
        Me.txtFunctionKeyName9.Visible = False
        '
        'txtFunctionKeyName8
        '
        Me.txtFunctionKeyName8.BackColor = System.Drawing.SystemColors.Window
        Me.txtFunctionKeyName8.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtFunctionKeyName8.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtFunctionKeyName8.Location = New System.Drawing.Point(105, 275)
        Me.txtFunctionKeyName8.Name = "txtFunctionKeyName8"
        Me.txtFunctionKeyName8.Size = New System.Drawing.Size(82, 22)
        Me.txtFunctionKeyName8.TabIndex = 14
        Me.txtFunctionKeyName8.Text = "AGN?"
        Me.txtFunctionKeyName8.Visible = False
        '
        'txtFunctionKeyName7
        '
        Me.txtFunctionKeyName7.BackColor = System.Drawing.SystemColors.Window
        Me.txtFunctionKeyName7.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtFunctionKeyName7.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtFunctionKeyName7.Location = New System.Drawing.Point(105, 243)
        Me.txtFunctionKeyName7.Name = "txtFunctionKeyName7"
        Me.txtFunctionKeyName7.Size = New System.Drawing.Size(82, 22)
        Me.txtFunctionKeyName7.TabIndex = 12
        Me.txtFunctionKeyName7.Text = "?"
        Me.txtFunctionKeyName7.Visible = False
        '
        'txtFunctionKeyName6
        '
        Me.txtFunctionKeyName6.BackColor = System.Drawing.SystemColors.Window
        Me.txtFunctionKeyName6.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtFunctionKeyName6.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtFunctionKeyName6.Location = New System.Drawing.Point(105, 210)
        Me.txtFunctionKeyName6.Name = "txtFunctionKeyName6"
        Me.txtFunctionKeyName6.Size = New System.Drawing.Size(82, 22)
        Me.txtFunctionKeyName6.TabIndex = 10
        Me.txtFunctionKeyName6.Text = "DUPE"
        Me.txtFunctionKeyName6.Visible = False
        '
        'txtFunctionKeyName5
        '
        Me.txtFunctionKeyName5.BackColor = System.Drawing.SystemColors.Window
        Me.txtFunctionKeyName5.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtFunctionKeyName5.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtFunctionKeyName5.Location = New System.Drawing.Point(105, 178)
        Me.txtFunctionKeyName5.Name = "txtFunctionKeyName5"
        Me.txtFunctionKeyName5.Size = New System.Drawing.Size(82, 22)
        Me.txtFunctionKeyName5.TabIndex = 8
        Me.txtFunctionKeyName5.Text = "MyCall"
        Me.txtFunctionKeyName5.Visible = False
        '
        'txtFunctionKeyName4
        '
        Me.txtFunctionKeyName4.BackColor = System.Drawing.SystemColors.Window
        Me.txtFunctionKeyName4.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtFunctionKeyName4.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtFunctionKeyName4.Location = New System.Drawing.Point(105, 146)
        Me.txtFunctionKeyName4.Name = "txtFunctionKeyName4"
        Me.txtFunctionKeyName4.Size = New System.Drawing.Size(82, 22)
        Me.txtFunctionKeyName4.TabIndex = 6
        Me.txtFunctionKeyName4.Text = "HisCall"
        Me.txtFunctionKeyName4.Visible = False
        '
        'txtFunctionKeyName3
        '
        Me.txtFunctionKeyName3.BackColor = System.Drawing.SystemColors.Window
        Me.txtFunctionKeyName3.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtFunctionKeyName3.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtFunctionKeyName3.Location = New System.Drawing.Point(105, 113)
        Me.txtFunctionKeyName3.Name = "txtFunctionKeyName3"
        Me.txtFunctionKeyName3.Size = New System.Drawing.Size(82, 22)
        Me.txtFunctionKeyName3.TabIndex = 4
        Me.txtFunctionKeyName3.Text = "TU"
        Me.txtFunctionKeyName3.Visible = False
        '
        'txtFunctionKeyName2
        '
        Me.txtFunctionKeyName2.BackColor = System.Drawing.SystemColors.Window
        Me.txtFunctionKeyName2.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtFunctionKeyName2.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtFunctionKeyName2.Location = New System.Drawing.Point(105, 81)
        Me.txtFunctionKeyName2.Name = "txtFunctionKeyName2"
        Me.txtFunctionKeyName2.Size = New System.Drawing.Size(82, 22)
        Me.txtFunctionKeyName2.TabIndex = 2
        Me.txtFunctionKeyName2.Text = "Exch"
        Me.txtFunctionKeyName2.Visible = False
        '
        'txtFunctionKeyName1
        '
        Me.txtFunctionKeyName1.BackColor = System.Drawing.SystemColors.Window
        Me.txtFunctionKeyName1.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtFunctionKeyName1.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtFunctionKeyName1.Location = New System.Drawing.Point(105, 49)
        Me.txtFunctionKeyName1.Name = "txtFunctionKeyName1"
        Me.txtFunctionKeyName1.Size = New System.Drawing.Size(82, 22)
        Me.txtFunctionKeyName1.TabIndex = 0
        Me.txtFunctionKeyName1.Text = "CQ"
        Me.txtFunctionKeyName1.Visible = False
        '
        'cmdCancel
        '
        Me.cmdCancel.BackColor = System.Drawing.SystemColors.Control
        Me.cmdCancel.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdCancel.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmdCancel.Location = New System.Drawing.Point(445, 450)
        Me.cmdCancel.Name = "cmdCancel"
        Me.cmdCancel.Size = New System.Drawing.Size(122, 25)
        Me.cmdCancel.TabIndex = 25
        Me.cmdCancel.Text = "Cancel"
        Me.cmdCancel.UseVisualStyleBackColor = False
        '
        'cmdOKOK
        '
        Me.cmdOKOK.BackColor = System.Drawing.SystemColors.Control
        Me.cmdOKOK.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdOKOK.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmdOKOK.Location = New System.Drawing.Point(280, 450)
        Me.cmdOKOK.Name = "cmdOKOK"
        Me.cmdOKOK.Size = New System.Drawing.Size(114, 25)
        Me.cmdOKOK.TabIndex = 24
        Me.cmdOKOK.Text = "Save"
        Me.cmdOKOK.UseVisualStyleBackColor = False
        '
        'lblMyCallSign
        '
        Me.lblMyCallSign.BackColor = System.Drawing.SystemColors.Control
        Me.lblMyCallSign.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblMyCallSign.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblMyCallSign.Location = New System.Drawing.Point(12, 488)
        Me.lblMyCallSign.Name = "lblMyCallSign"
        Me.lblMyCallSign.Size = New System.Drawing.Size(122, 17)
        Me.lblMyCallSign.TabIndex = 49
        Me.lblMyCallSign.Text = "! = My Call Sign"
        '
        'lblMyZone
        '
        Me.lblMyZone.AutoSize = True
        Me.lblMyZone.BackColor = System.Drawing.SystemColors.Control
        Me.lblMyZone.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblMyZone.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblMyZone.Location = New System.Drawing.Point(490, 489)
        Me.lblMyZone.Name = "lblMyZone"
        Me.lblMyZone.Size = New System.Drawing.Size(95, 16)
        Me.lblMyZone.TabIndex = 48
        Me.lblMyZone.Text = "^ = New Line"
        '
        'lblMyName
        '
        Me.lblMyName.AutoSize = True
        Me.lblMyName.BackColor = System.Drawing.SystemColors.Control
        Me.lblMyName.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblMyName.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblMyName.Location = New System.Drawing.Point(8, 514)
        Me.lblMyName.Name = "lblMyName"
        Me.lblMyName.Size = New System.Drawing.Size(0, 16)
        Me.lblMyName.TabIndex = 47
        '
        'lblHisSPCSectionOrCountry
        '
        Me.lblHisSPCSectionOrCountry.AutoSize = True
        Me.lblHisSPCSectionOrCountry.BackColor = System.Drawing.SystemColors.Control
        Me.lblHisSPCSectionOrCountry.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblHisSPCSectionOrCountry.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblHisSPCSectionOrCountry.Location = New System.Drawing.Point(222, 514)
        Me.lblHisSPCSectionOrCountry.Name = "lblHisSPCSectionOrCountry"
        Me.lblHisSPCSectionOrCountry.Size = New System.Drawing.Size(176, 16)
        Me.lblHisSPCSectionOrCountry.TabIndex = 45
        Me.lblHisSPCSectionOrCountry.Text = "* = Other Station's Name"
        '
        'lblOtherStationsCall
        '
        Me.lblOtherStationsCall.AutoSize = True
        Me.lblOtherStationsCall.BackColor = System.Drawing.SystemColors.Control
        Me.lblOtherStationsCall.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblOtherStationsCall.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblOtherStationsCall.Location = New System.Drawing.Point(222, 489)
        Me.lblOtherStationsCall.Name = "lblOtherStationsCall"
        Me.lblOtherStationsCall.Size = New System.Drawing.Size(199, 16)
        Me.lblOtherStationsCall.TabIndex = 43
        Me.lblOtherStationsCall.Text = "$ = Other Station's Call Sign"
        '
        'lblListBox
        '
        Me.lblListBox.AutoSize = True
        Me.lblListBox.BackColor = System.Drawing.SystemColors.Control
        Me.lblListBox.Font = New System.Drawing.Font("Microsoft Sans Serif", 13.5!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblListBox.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblListBox.Location = New System.Drawing.Point(8, 445)
        Me.lblListBox.Name = "lblListBox"
        Me.lblListBox.Size = New System.Drawing.Size(205, 22)
        Me.lblListBox.TabIndex = 42
        Me.lblListBox.Text = "Wild Card Definitions:"
        '
        'lblFunctionKey12
        '
        Me.lblFunctionKey12.BackColor = System.Drawing.SystemColors.Control
        Me.lblFunctionKey12.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblFunctionKey12.Location = New System.Drawing.Point(40, 413)
        Me.lblFunctionKey12.Name = "lblFunctionKey12"
        Me.lblFunctionKey12.Size = New System.Drawing.Size(40, 17)
        Me.lblFunctionKey12.TabIndex = 17
        Me.lblFunctionKey12.Text = "F-12"
        '
        'lblFunctionKey11
        '
        Me.lblFunctionKey11.BackColor = System.Drawing.SystemColors.Control
        Me.lblFunctionKey11.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblFunctionKey11.Location = New System.Drawing.Point(40, 380)
        Me.lblFunctionKey11.Name = "lblFunctionKey11"
        Me.lblFunctionKey11.Size = New System.Drawing.Size(40, 17)
        Me.lblFunctionKey11.TabIndex = 16
        Me.lblFunctionKey11.Text = "F-11"
        '
        'lblFunctionKey10
        '
        Me.lblFunctionKey10.BackColor = System.Drawing.SystemColors.Control
        Me.lblFunctionKey10.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblFunctionKey10.Location = New System.Drawing.Point(40, 348)
        Me.lblFunctionKey10.Name = "lblFunctionKey10"
        Me.lblFunctionKey10.Size = New System.Drawing.Size(40, 17)
        Me.lblFunctionKey10.TabIndex = 15
        Me.lblFunctionKey10.Text = "F-10"
        '
        'lblFunctionKey9
        '
        Me.lblFunctionKey9.BackColor = System.Drawing.SystemColors.Control
        Me.lblFunctionKey9.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblFunctionKey9.Location = New System.Drawing.Point(40, 316)
        Me.lblFunctionKey9.Name = "lblFunctionKey9"
        Me.lblFunctionKey9.Size = New System.Drawing.Size(40, 17)
        Me.lblFunctionKey9.TabIndex = 14
        Me.lblFunctionKey9.Text = "F-9"
        '
        'lblFunctionKey8
        '
        Me.lblFunctionKey8.BackColor = System.Drawing.SystemColors.Control
        Me.lblFunctionKey8.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblFunctionKey8.Location = New System.Drawing.Point(40, 283)
        Me.lblFunctionKey8.Name = "lblFunctionKey8"
        Me.lblFunctionKey8.Size = New System.Drawing.Size(40, 17)
        Me.lblFunctionKey8.TabIndex = 13
        Me.lblFunctionKey8.Text = "F-8"
        '
        'lblFunctionKey7
        '
        Me.lblFunctionKey7.BackColor = System.Drawing.SystemColors.Control
        Me.lblFunctionKey7.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblFunctionKey7.Location = New System.Drawing.Point(40, 251)
        Me.lblFunctionKey7.Name = "lblFunctionKey7"
        Me.lblFunctionKey7.Size = New System.Drawing.Size(40, 17)
        Me.lblFunctionKey7.TabIndex = 12
        Me.lblFunctionKey7.Text = "F-7"
        '
        'lblFunctionKey6
        '
        Me.lblFunctionKey6.BackColor = System.Drawing.SystemColors.Control
        Me.lblFunctionKey6.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblFunctionKey6.Location = New System.Drawing.Point(40, 218)
        Me.lblFunctionKey6.Name = "lblFunctionKey6"
        Me.lblFunctionKey6.Size = New System.Drawing.Size(40, 17)
        Me.lblFunctionKey6.TabIndex = 11
        Me.lblFunctionKey6.Text = "F-6"
        '
        'lblFunctionKey5
        '
        Me.lblFunctionKey5.BackColor = System.Drawing.SystemColors.Control
        Me.lblFunctionKey5.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblFunctionKey5.Location = New System.Drawing.Point(40, 186)
        Me.lblFunctionKey5.Name = "lblFunctionKey5"
        Me.lblFunctionKey5.Size = New System.Drawing.Size(40, 17)
        Me.lblFunctionKey5.TabIndex = 10
        Me.lblFunctionKey5.Text = "F-5"
        '
        'lblFunctionKey4
        '
        Me.lblFunctionKey4.BackColor = System.Drawing.SystemColors.Control
        Me.lblFunctionKey4.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblFunctionKey4.Location = New System.Drawing.Point(40, 154)
        Me.lblFunctionKey4.Name = "lblFunctionKey4"
        Me.lblFunctionKey4.Size = New System.Drawing.Size(40, 17)
        Me.lblFunctionKey4.TabIndex = 9
        Me.lblFunctionKey4.Text = "F-4"
        '
        'lblFunctionKey3
        '
        Me.lblFunctionKey3.BackColor = System.Drawing.SystemColors.Control
        Me.lblFunctionKey3.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblFunctionKey3.Location = New System.Drawing.Point(40, 121)
        Me.lblFunctionKey3.Name = "lblFunctionKey3"
        Me.lblFunctionKey3.Size = New System.Drawing.Size(40, 17)
        Me.lblFunctionKey3.TabIndex = 8
        Me.lblFunctionKey3.Text = "F-3"
        '
        'lblFunctionKey2
        '
        Me.lblFunctionKey2.BackColor = System.Drawing.SystemColors.Control
        Me.lblFunctionKey2.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblFunctionKey2.Location = New System.Drawing.Point(40, 89)
        Me.lblFunctionKey2.Name = "lblFunctionKey2"
        Me.lblFunctionKey2.Size = New System.Drawing.Size(40, 17)
        Me.lblFunctionKey2.TabIndex = 7
        Me.lblFunctionKey2.Text = "F-2"
        '
        'lblFunctionKey1
        '
        Me.lblFunctionKey1.BackColor = System.Drawing.SystemColors.Control
        Me.lblFunctionKey1.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblFunctionKey1.Location = New System.Drawing.Point(40, 57)
        Me.lblFunctionKey1.Name = "lblFunctionKey1"
        Me.lblFunctionKey1.Size = New System.Drawing.Size(40, 17)
        Me.lblFunctionKey1.TabIndex = 6
        Me.lblFunctionKey1.Text = "F-1"
        '
        'lblFunctionKeyText
        '
        Me.lblFunctionKeyText.AutoSize = True
        Me.lblFunctionKeyText.BackColor = System.Drawing.SystemColors.Control
        Me.lblFunctionKeyText.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblFunctionKeyText.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblFunctionKeyText.Location = New System.Drawing.Point(372, 16)
        Me.lblFunctionKeyText.Name = "lblFunctionKeyText"
        Me.lblFunctionKeyText.Size = New System.Drawing.Size(110, 13)
        Me.lblFunctionKeyText.TabIndex = 4
        Me.lblFunctionKeyText.Text = "Function Key Text"
        '
        'lblFunctionKeyname
        '
        Me.lblFunctionKeyname.AutoSize = True
        Me.lblFunctionKeyname.BackColor = System.Drawing.SystemColors.Control
        Me.lblFunctionKeyname.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblFunctionKeyname.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblFunctionKeyname.Location = New System.Drawing.Point(97, 16)
        Me.lblFunctionKeyname.Name = "lblFunctionKeyname"
        Me.lblFunctionKeyname.Size = New System.Drawing.Size(117, 13)
        Me.lblFunctionKeyname.TabIndex = 3
        Me.lblFunctionKeyname.Text = "Function Key Name"
        Me.lblFunctionKeyname.Visible = False
        '
        'lblFunctionKeyNumber
        '
        Me.lblFunctionKeyNumber.AutoSize = True
        Me.lblFunctionKeyNumber.BackColor = System.Drawing.SystemColors.Control
        Me.lblFunctionKeyNumber.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblFunctionKeyNumber.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblFunctionKeyNumber.Location = New System.Drawing.Point(16, 16)
        Me.lblFunctionKeyNumber.Name = "lblFunctionKeyNumber"
        Me.lblFunctionKeyNumber.Size = New System.Drawing.Size(60, 13)
        Me.lblFunctionKeyNumber.TabIndex = 2
        Me.lblFunctionKeyNumber.Text = "F Key Nr."
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.BackColor = System.Drawing.SystemColors.Control
        Me.Label1.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label1.Location = New System.Drawing.Point(14, 514)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(92, 16)
        Me.Label1.TabIndex = 50
        Me.Label1.Text = "# = My  QTH"
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.BackColor = System.Drawing.SystemColors.Control
        Me.Label2.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label2.Location = New System.Drawing.Point(490, 514)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(114, 16)
        Me.Label2.TabIndex = 51
        Me.Label2.Text = "+ = Save in Log"
        '
        'frmFunctionKeyConfigure
        '
        Me.BackColor = System.Drawing.SystemColors.Control
        Me.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.ClientSize = New System.Drawing.Size(607, 539)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.txtFunctionKeyText12)
        Me.Controls.Add(Me.txtFunctionKeyText11)
        Me.Controls.Add(Me.txtFunctionKeyText10)
        Me.Controls.Add(Me.txtFunctionKeyText9)
        Me.Controls.Add(Me.txtFunctionKeyText8)
        Me.Controls.Add(Me.txtFunctionKeyText7)
        Me.Controls.Add(Me.txtFunctionKeyText6)
        Me.Controls.Add(Me.txtFunctionKeyText5)
        Me.Controls.Add(Me.txtFunctionKeyText4)
        Me.Controls.Add(Me.txtFunctionKeyText3)
        Me.Controls.Add(Me.txtFunctionKeyText2)
        Me.Controls.Add(Me.txtFunctionKeyText1)
        Me.Controls.Add(Me.txtFunctionKeyName12)
        Me.Controls.Add(Me.txtFunctionKeyName11)
        Me.Controls.Add(Me.txtFunctionKeyName10)
        Me.Controls.Add(Me.txtFunctionKeyName9)
        Me.Controls.Add(Me.txtFunctionKeyName8)
        Me.Controls.Add(Me.txtFunctionKeyName7)
        Me.Controls.Add(Me.txtFunctionKeyName6)
        Me.Controls.Add(Me.txtFunctionKeyName5)
        Me.Controls.Add(Me.txtFunctionKeyName4)
        Me.Controls.Add(Me.txtFunctionKeyName3)
        Me.Controls.Add(Me.txtFunctionKeyName2)
        Me.Controls.Add(Me.txtFunctionKeyName1)
        Me.Controls.Add(Me.cmdCancel)
        Me.Controls.Add(Me.cmdOKOK)
        Me.Controls.Add(Me.lblMyCallSign)
        Me.Controls.Add(Me.lblMyZone)
        Me.Controls.Add(Me.lblMyName)
        Me.Controls.Add(Me.lblHisSPCSectionOrCountry)
        Me.Controls.Add(Me.lblOtherStationsCall)
        Me.Controls.Add(Me.lblListBox)
        Me.Controls.Add(Me.lblFunctionKey12)
        Me.Controls.Add(Me.lblFunctionKey11)
        Me.Controls.Add(Me.lblFunctionKey10)
        Me.Controls.Add(Me.lblFunctionKey9)
        Me.Controls.Add(Me.lblFunctionKey8)
        Me.Controls.Add(Me.lblFunctionKey7)
        Me.Controls.Add(Me.lblFunctionKey6)
        Me.Controls.Add(Me.lblFunctionKey5)
        Me.Controls.Add(Me.lblFunctionKey4)
        Me.Controls.Add(Me.lblFunctionKey3)
        Me.Controls.Add(Me.lblFunctionKey2)
        Me.Controls.Add(Me.lblFunctionKey1)
        Me.Controls.Add(Me.lblFunctionKeyNr_0)
        Me.Controls.Add(Me.lblFunctionKeyText)
        Me.Controls.Add(Me.lblFunctionKeyname)
        Me.Controls.Add(Me.lblFunctionKeyNumber)
        Me.ForeColor = System.Drawing.SystemColors.ControlText
        Me.MaximizeBox = False
        Me.MaximumSize = New System.Drawing.Size(623, 578)
        Me.MinimizeBox = False
        Me.MinimumSize = New System.Drawing.Size(623, 578)
        Me.Name = "frmFunctionKeyConfigure"
        Me.Text = "Configure Function Keys"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
End Class
