<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class OPControls
    Inherits System.Windows.Forms.Form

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

    Private components As System.ComponentModel.IContainer

    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.TabControl1 = New System.Windows.Forms.TabControl()
        Me.TabPage1 = New System.Windows.Forms.TabPage()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.opemail = New System.Windows.Forms.TextBox()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Combomix = New System.Windows.Forms.TextBox()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.tf = New System.Windows.Forms.TextBox()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.dt = New System.Windows.Forms.ComboBox()
        Me.TabPage2 = New System.Windows.Forms.TabPage()
        Me.qrzcomd = New System.Windows.Forms.CheckBox()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.usernameBox = New System.Windows.Forms.TextBox()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.passwordBox = New System.Windows.Forms.TextBox()
        Me.hamqthd = New System.Windows.Forms.CheckBox()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.hamqthu = New System.Windows.Forms.TextBox()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.hamqthp = New System.Windows.Forms.TextBox()
        Me.qrzcqcomd = New System.Windows.Forms.CheckBox()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.QRZCQU = New System.Windows.Forms.TextBox()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.QRZCQP = New System.Windows.Forms.TextBox()
        Me.TabPage3 = New System.Windows.Forms.TabPage()
        Me.qrzrtutgf = New System.Windows.Forms.CheckBox()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.qrzAPIkey = New System.Windows.Forms.TextBox()
        Me.HrdLogrtf = New System.Windows.Forms.CheckBox()
        Me.Label12 = New System.Windows.Forms.Label()
        Me.hrdcode = New System.Windows.Forms.TextBox()
        Me.Clublogrtf = New System.Windows.Forms.CheckBox()
        Me.Label13 = New System.Windows.Forms.Label()
        Me.clublogE = New System.Windows.Forms.TextBox()
        Me.Label14 = New System.Windows.Forms.Label()
        Me.clublogP = New System.Windows.Forms.TextBox()
        Me.Hamqthrtf = New System.Windows.Forms.CheckBox()
        Me.socialhamsrtf = New System.Windows.Forms.CheckBox()
        Me.Label15 = New System.Windows.Forms.Label()
        Me.socialhamsU = New System.Windows.Forms.TextBox()
        Me.Label16 = New System.Windows.Forms.Label()
        Me.socialhamsP = New System.Windows.Forms.TextBox()
        Me.TabPage4 = New System.Windows.Forms.TabPage()
        Me.Eqslrtf = New System.Windows.Forms.CheckBox()
        Me.Label17 = New System.Windows.Forms.Label()
        Me.eqslname = New System.Windows.Forms.TextBox()
        Me.Label18 = New System.Windows.Forms.Label()
        Me.eqslpas = New System.Windows.Forms.TextBox()
        Me.Label19 = New System.Windows.Forms.Label()
        Me.eqslqth = New System.Windows.Forms.TextBox()
        Me.Label20 = New System.Windows.Forms.Label()
        Me.eqslQSLMSG = New System.Windows.Forms.TextBox()
        Me.Label21 = New System.Windows.Forms.Label()
        Me.lotwname = New System.Windows.Forms.TextBox()
        Me.Label22 = New System.Windows.Forms.Label()
        Me.lotwpas = New System.Windows.Forms.TextBox()
        Me.Label23 = New System.Windows.Forms.Label()
        Me.TQSL = New System.Windows.Forms.TextBox()
        Me.TabPage5 = New System.Windows.Forms.TabPage()
        Me.OmniRig = New System.Windows.Forms.CheckBox()
        Me.Label24 = New System.Windows.Forms.Label()
        Me.RadioType = New System.Windows.Forms.TextBox()
        Me.Label25 = New System.Windows.Forms.Label()
        Me.Label32 = New System.Windows.Forms.Label()
        Me.winkport = New System.Windows.Forms.TextBox()
        Me.pttport = New System.Windows.Forms.TextBox()
        Me.Checkmmtty = New System.Windows.Forms.RadioButton()
        Me.Checkmmvari = New System.Windows.Forms.RadioButton()
        Me.Label26 = New System.Windows.Forms.Label()
        Me.InputInvokertty = New System.Windows.Forms.TextBox()
        Me.TabPage6 = New System.Windows.Forms.TabPage()
        Me.Label27 = New System.Windows.Forms.Label()
        Me.WSJTPath = New System.Windows.Forms.TextBox()
        Me.Label28 = New System.Windows.Forms.Label()
        Me.WSJTportcall = New System.Windows.Forms.TextBox()
        Me.Label29 = New System.Windows.Forms.Label()
        Me.WSJTportadf = New System.Windows.Forms.TextBox()
        Me.Label30 = New System.Windows.Forms.Label()
        Me.JTDXPath = New System.Windows.Forms.TextBox()
        Me.Label31 = New System.Windows.Forms.Label()
        Me.JTDXport = New System.Windows.Forms.TextBox()
        Me.Button32 = New System.Windows.Forms.Button()
        Me.SuspendLayout()
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(10, 15)
        Me.Label1.Name = "Label1"
        Me.Label1.Text = "E-mail"
        Me.opemail.Location = New System.Drawing.Point(150, 12)
        Me.opemail.Name = "opemail"
        Me.opemail.Size = New System.Drawing.Size(270, 20)
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(10, 41)
        Me.Label2.Name = "Label2"
        Me.Label2.Text = "My QSO rows"
        Me.Combomix.Location = New System.Drawing.Point(150, 38)
        Me.Combomix.Name = "Combomix"
        Me.Combomix.Size = New System.Drawing.Size(270, 20)
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(10, 67)
        Me.Label3.Name = "Label3"
        Me.Label3.Text = "Backup folder"
        Me.tf.Location = New System.Drawing.Point(150, 64)
        Me.tf.Name = "tf"
        Me.tf.Size = New System.Drawing.Size(270, 20)
        Me.Label4.AutoSize = True
        Me.Label4.Location = New System.Drawing.Point(10, 93)
        Me.Label4.Name = "Label4"
        Me.Label4.Text = "Backup every"
        Me.dt.Location = New System.Drawing.Point(150, 90)
        Me.dt.Name = "dt"
        Me.dt.Size = New System.Drawing.Size(270, 20)
        Me.dt.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.dt.Items.AddRange(New Object() {"Day", "Week", "Never"})
        Me.TabPage1.Controls.AddRange(New System.Windows.Forms.Control() {Me.Label1, Me.opemail, Me.Label2, Me.Combomix, Me.Label3, Me.tf, Me.Label4, Me.dt})
        Me.TabPage1.Name = "TabPage1"
        Me.TabPage1.Text = "Station"
        Me.qrzcomd.Location = New System.Drawing.Point(10, 12)
        Me.qrzcomd.Name = "qrzcomd"
        Me.qrzcomd.Size = New System.Drawing.Size(300, 20)
        Me.qrzcomd.Text = "QRZ.com lookup"
        Me.Label5.AutoSize = True
        Me.Label5.Location = New System.Drawing.Point(10, 41)
        Me.Label5.Name = "Label5"
        Me.Label5.Text = "QRZ.com user"
        Me.usernameBox.Location = New System.Drawing.Point(150, 38)
        Me.usernameBox.Name = "usernameBox"
        Me.usernameBox.Size = New System.Drawing.Size(270, 20)
        Me.Label6.AutoSize = True
        Me.Label6.Location = New System.Drawing.Point(10, 67)
        Me.Label6.Name = "Label6"
        Me.Label6.Text = "QRZ.com password"
        Me.passwordBox.Location = New System.Drawing.Point(150, 64)
        Me.passwordBox.Name = "passwordBox"
        Me.passwordBox.Size = New System.Drawing.Size(270, 20)
        Me.passwordBox.UseSystemPasswordChar = True
        Me.hamqthd.Location = New System.Drawing.Point(10, 90)
        Me.hamqthd.Name = "hamqthd"
        Me.hamqthd.Size = New System.Drawing.Size(300, 20)
        Me.hamqthd.Text = "HamQTH lookup"
        Me.Label7.AutoSize = True
        Me.Label7.Location = New System.Drawing.Point(10, 119)
        Me.Label7.Name = "Label7"
        Me.Label7.Text = "HamQTH user"
        Me.hamqthu.Location = New System.Drawing.Point(150, 116)
        Me.hamqthu.Name = "hamqthu"
        Me.hamqthu.Size = New System.Drawing.Size(270, 20)
        Me.Label8.AutoSize = True
        Me.Label8.Location = New System.Drawing.Point(10, 145)
        Me.Label8.Name = "Label8"
        Me.Label8.Text = "HamQTH password"
        Me.hamqthp.Location = New System.Drawing.Point(150, 142)
        Me.hamqthp.Name = "hamqthp"
        Me.hamqthp.Size = New System.Drawing.Size(270, 20)
        Me.hamqthp.UseSystemPasswordChar = True
        Me.qrzcqcomd.Location = New System.Drawing.Point(10, 168)
        Me.qrzcqcomd.Name = "qrzcqcomd"
        Me.qrzcqcomd.Size = New System.Drawing.Size(300, 20)
        Me.qrzcqcomd.Text = "QRZCQ lookup"
        Me.Label9.AutoSize = True
        Me.Label9.Location = New System.Drawing.Point(10, 197)
        Me.Label9.Name = "Label9"
        Me.Label9.Text = "QRZCQ user"
        Me.QRZCQU.Location = New System.Drawing.Point(150, 194)
        Me.QRZCQU.Name = "QRZCQU"
        Me.QRZCQU.Size = New System.Drawing.Size(270, 20)
        Me.Label10.AutoSize = True
        Me.Label10.Location = New System.Drawing.Point(10, 223)
        Me.Label10.Name = "Label10"
        Me.Label10.Text = "QRZCQ password"
        Me.QRZCQP.Location = New System.Drawing.Point(150, 220)
        Me.QRZCQP.Name = "QRZCQP"
        Me.QRZCQP.Size = New System.Drawing.Size(270, 20)
        Me.QRZCQP.UseSystemPasswordChar = True
        Me.TabPage2.Controls.AddRange(New System.Windows.Forms.Control() {Me.qrzcomd, Me.Label5, Me.usernameBox, Me.Label6, Me.passwordBox, Me.hamqthd, Me.Label7, Me.hamqthu, Me.Label8, Me.hamqthp, Me.qrzcqcomd, Me.Label9, Me.QRZCQU, Me.Label10, Me.QRZCQP})
        Me.TabPage2.Name = "TabPage2"
        Me.TabPage2.Text = "Callbook"
        Me.qrzrtutgf.Location = New System.Drawing.Point(10, 12)
        Me.qrzrtutgf.Name = "qrzrtutgf"
        Me.qrzrtutgf.Size = New System.Drawing.Size(300, 20)
        Me.qrzrtutgf.Text = "QRZ logbook upload"
        Me.Label11.AutoSize = True
        Me.Label11.Location = New System.Drawing.Point(10, 41)
        Me.Label11.Name = "Label11"
        Me.Label11.Text = "QRZ logbook API key"
        Me.qrzAPIkey.Location = New System.Drawing.Point(150, 38)
        Me.qrzAPIkey.Name = "qrzAPIkey"
        Me.qrzAPIkey.Size = New System.Drawing.Size(270, 20)
        Me.HrdLogrtf.Location = New System.Drawing.Point(10, 64)
        Me.HrdLogrtf.Name = "HrdLogrtf"
        Me.HrdLogrtf.Size = New System.Drawing.Size(300, 20)
        Me.HrdLogrtf.Text = "HRDLog upload"
        Me.Label12.AutoSize = True
        Me.Label12.Location = New System.Drawing.Point(10, 93)
        Me.Label12.Name = "Label12"
        Me.Label12.Text = "HRDLog code"
        Me.hrdcode.Location = New System.Drawing.Point(150, 90)
        Me.hrdcode.Name = "hrdcode"
        Me.hrdcode.Size = New System.Drawing.Size(270, 20)
        Me.Clublogrtf.Location = New System.Drawing.Point(10, 116)
        Me.Clublogrtf.Name = "Clublogrtf"
        Me.Clublogrtf.Size = New System.Drawing.Size(300, 20)
        Me.Clublogrtf.Text = "Club Log upload"
        Me.Label13.AutoSize = True
        Me.Label13.Location = New System.Drawing.Point(10, 145)
        Me.Label13.Name = "Label13"
        Me.Label13.Text = "Club Log e-mail"
        Me.clublogE.Location = New System.Drawing.Point(150, 142)
        Me.clublogE.Name = "clublogE"
        Me.clublogE.Size = New System.Drawing.Size(270, 20)
        Me.Label14.AutoSize = True
        Me.Label14.Location = New System.Drawing.Point(10, 171)
        Me.Label14.Name = "Label14"
        Me.Label14.Text = "Club Log password"
        Me.clublogP.Location = New System.Drawing.Point(150, 168)
        Me.clublogP.Name = "clublogP"
        Me.clublogP.Size = New System.Drawing.Size(270, 20)
        Me.clublogP.UseSystemPasswordChar = True
        Me.Hamqthrtf.Location = New System.Drawing.Point(10, 194)
        Me.Hamqthrtf.Name = "Hamqthrtf"
        Me.Hamqthrtf.Size = New System.Drawing.Size(300, 20)
        Me.Hamqthrtf.Text = "HamQTH upload"
        Me.socialhamsrtf.Location = New System.Drawing.Point(10, 220)
        Me.socialhamsrtf.Name = "socialhamsrtf"
        Me.socialhamsrtf.Size = New System.Drawing.Size(300, 20)
        Me.socialhamsrtf.Text = "SocialHams upload"
        Me.Label15.AutoSize = True
        Me.Label15.Location = New System.Drawing.Point(10, 249)
        Me.Label15.Name = "Label15"
        Me.Label15.Text = "SocialHams user"
        Me.socialhamsU.Location = New System.Drawing.Point(150, 246)
        Me.socialhamsU.Name = "socialhamsU"
        Me.socialhamsU.Size = New System.Drawing.Size(270, 20)
        Me.Label16.AutoSize = True
        Me.Label16.Location = New System.Drawing.Point(10, 275)
        Me.Label16.Name = "Label16"
        Me.Label16.Text = "SocialHams password"
        Me.socialhamsP.Location = New System.Drawing.Point(150, 272)
        Me.socialhamsP.Name = "socialhamsP"
        Me.socialhamsP.Size = New System.Drawing.Size(270, 20)
        Me.socialhamsP.UseSystemPasswordChar = True
        Me.TabPage3.Controls.AddRange(New System.Windows.Forms.Control() {Me.qrzrtutgf, Me.Label11, Me.qrzAPIkey, Me.HrdLogrtf, Me.Label12, Me.hrdcode, Me.Clublogrtf, Me.Label13, Me.clublogE, Me.Label14, Me.clublogP, Me.Hamqthrtf, Me.socialhamsrtf, Me.Label15, Me.socialhamsU, Me.Label16, Me.socialhamsP})
        Me.TabPage3.Name = "TabPage3"
        Me.TabPage3.Text = "Upload"
        Me.Eqslrtf.Location = New System.Drawing.Point(10, 12)
        Me.Eqslrtf.Name = "Eqslrtf"
        Me.Eqslrtf.Size = New System.Drawing.Size(300, 20)
        Me.Eqslrtf.Text = "eQSL upload"
        Me.Label17.AutoSize = True
        Me.Label17.Location = New System.Drawing.Point(10, 41)
        Me.Label17.Name = "Label17"
        Me.Label17.Text = "eQSL user"
        Me.eqslname.Location = New System.Drawing.Point(150, 38)
        Me.eqslname.Name = "eqslname"
        Me.eqslname.Size = New System.Drawing.Size(270, 20)
        Me.Label18.AutoSize = True
        Me.Label18.Location = New System.Drawing.Point(10, 67)
        Me.Label18.Name = "Label18"
        Me.Label18.Text = "eQSL password"
        Me.eqslpas.Location = New System.Drawing.Point(150, 64)
        Me.eqslpas.Name = "eqslpas"
        Me.eqslpas.Size = New System.Drawing.Size(270, 20)
        Me.eqslpas.UseSystemPasswordChar = True
        Me.Label19.AutoSize = True
        Me.Label19.Location = New System.Drawing.Point(10, 93)
        Me.Label19.Name = "Label19"
        Me.Label19.Text = "eQSL QTH nickname"
        Me.eqslqth.Location = New System.Drawing.Point(150, 90)
        Me.eqslqth.Name = "eqslqth"
        Me.eqslqth.Size = New System.Drawing.Size(270, 20)
        Me.Label20.AutoSize = True
        Me.Label20.Location = New System.Drawing.Point(10, 119)
        Me.Label20.Name = "Label20"
        Me.Label20.Text = "eQSL QSL message"
        Me.eqslQSLMSG.Location = New System.Drawing.Point(150, 116)
        Me.eqslQSLMSG.Name = "eqslQSLMSG"
        Me.eqslQSLMSG.Size = New System.Drawing.Size(270, 20)
        Me.Label21.AutoSize = True
        Me.Label21.Location = New System.Drawing.Point(10, 145)
        Me.Label21.Name = "Label21"
        Me.Label21.Text = "LoTW user"
        Me.lotwname.Location = New System.Drawing.Point(150, 142)
        Me.lotwname.Name = "lotwname"
        Me.lotwname.Size = New System.Drawing.Size(270, 20)
        Me.Label22.AutoSize = True
        Me.Label22.Location = New System.Drawing.Point(10, 171)
        Me.Label22.Name = "Label22"
        Me.Label22.Text = "LoTW password"
        Me.lotwpas.Location = New System.Drawing.Point(150, 168)
        Me.lotwpas.Name = "lotwpas"
        Me.lotwpas.Size = New System.Drawing.Size(270, 20)
        Me.lotwpas.UseSystemPasswordChar = True
        Me.Label23.AutoSize = True
        Me.Label23.Location = New System.Drawing.Point(10, 197)
        Me.Label23.Name = "Label23"
        Me.Label23.Text = "TQSL folder"
        Me.TQSL.Location = New System.Drawing.Point(150, 194)
        Me.TQSL.Name = "TQSL"
        Me.TQSL.Size = New System.Drawing.Size(270, 20)
        Me.TabPage4.Controls.AddRange(New System.Windows.Forms.Control() {Me.Eqslrtf, Me.Label17, Me.eqslname, Me.Label18, Me.eqslpas, Me.Label19, Me.eqslqth, Me.Label20, Me.eqslQSLMSG, Me.Label21, Me.lotwname, Me.Label22, Me.lotwpas, Me.Label23, Me.TQSL})
        Me.TabPage4.Name = "TabPage4"
        Me.TabPage4.Text = "eQSL / LoTW"
        Me.OmniRig.Location = New System.Drawing.Point(10, 12)
        Me.OmniRig.Name = "OmniRig"
        Me.OmniRig.Size = New System.Drawing.Size(300, 20)
        Me.OmniRig.Text = "Use OmniRig"
        Me.Label24.AutoSize = True
        Me.Label24.Location = New System.Drawing.Point(10, 41)
        Me.Label24.Name = "Label24"
        Me.Label24.Text = "Radio type"
        Me.RadioType.Location = New System.Drawing.Point(150, 38)
        Me.RadioType.Name = "RadioType"
        Me.RadioType.Size = New System.Drawing.Size(270, 20)
        Me.Label25.AutoSize = True
        Me.Label25.Location = New System.Drawing.Point(10, 67)
        Me.Label25.Name = "Label25"
        Me.Label25.Text = "PTT / Key port"
        Me.pttport.Location = New System.Drawing.Point(150, 64)
        Me.pttport.Name = "pttport"
        Me.pttport.Size = New System.Drawing.Size(270, 20)
        Me.Checkmmtty.Location = New System.Drawing.Point(10, 90)
        Me.Checkmmtty.Name = "Checkmmtty"
        Me.Checkmmtty.Size = New System.Drawing.Size(300, 20)
        Me.Checkmmtty.Text = "RTTY with MMTTY"
        Me.Checkmmvari.Location = New System.Drawing.Point(10, 116)
        Me.Checkmmvari.Name = "Checkmmvari"
        Me.Checkmmvari.Size = New System.Drawing.Size(300, 20)
        Me.Checkmmvari.Text = "RTTY with MMVARI"
        Me.Label26.AutoSize = True
        Me.Label26.Location = New System.Drawing.Point(10, 145)
        Me.Label26.Name = "Label26"
        Me.Label26.Text = "MMTTY folder"
        Me.InputInvokertty.Location = New System.Drawing.Point(150, 142)
        Me.InputInvokertty.Name = "InputInvokertty"
        Me.InputInvokertty.Size = New System.Drawing.Size(270, 20)
        Me.Label32.AutoSize = True
        Me.Label32.Location = New System.Drawing.Point(10, 171)
        Me.Label32.Name = "Label32"
        Me.Label32.Text = "CW keyer port"
        Me.winkport.Location = New System.Drawing.Point(150, 168)
        Me.winkport.Name = "winkport"
        Me.winkport.Size = New System.Drawing.Size(270, 20)
        Me.TabPage5.Controls.AddRange(New System.Windows.Forms.Control() {Me.OmniRig, Me.Label24, Me.RadioType, Me.Label25, Me.pttport, Me.Checkmmtty, Me.Checkmmvari, Me.Label26, Me.InputInvokertty, Me.Label32, Me.winkport})
        Me.TabPage5.Name = "TabPage5"
        Me.TabPage5.Text = "Rig"
        Me.Label27.AutoSize = True
        Me.Label27.Location = New System.Drawing.Point(10, 15)
        Me.Label27.Name = "Label27"
        Me.Label27.Text = "WSJT-X folder"
        Me.WSJTPath.Location = New System.Drawing.Point(150, 12)
        Me.WSJTPath.Name = "WSJTPath"
        Me.WSJTPath.Size = New System.Drawing.Size(270, 20)
        Me.Label28.AutoSize = True
        Me.Label28.Location = New System.Drawing.Point(10, 41)
        Me.Label28.Name = "Label28"
        Me.Label28.Text = "WSJT-X port"
        Me.WSJTportcall.Location = New System.Drawing.Point(150, 38)
        Me.WSJTportcall.Name = "WSJTportcall"
        Me.WSJTportcall.Size = New System.Drawing.Size(270, 20)
        Me.Label29.AutoSize = True
        Me.Label29.Location = New System.Drawing.Point(10, 67)
        Me.Label29.Name = "Label29"
        Me.Label29.Text = "WSJT-X ADIF port"
        Me.WSJTportadf.Location = New System.Drawing.Point(150, 64)
        Me.WSJTportadf.Name = "WSJTportadf"
        Me.WSJTportadf.Size = New System.Drawing.Size(270, 20)
        Me.Label30.AutoSize = True
        Me.Label30.Location = New System.Drawing.Point(10, 93)
        Me.Label30.Name = "Label30"
        Me.Label30.Text = "JTDX folder"
        Me.JTDXPath.Location = New System.Drawing.Point(150, 90)
        Me.JTDXPath.Name = "JTDXPath"
        Me.JTDXPath.Size = New System.Drawing.Size(270, 20)
        Me.Label31.AutoSize = True
        Me.Label31.Location = New System.Drawing.Point(10, 119)
        Me.Label31.Name = "Label31"
        Me.Label31.Text = "JTDX port"
        Me.JTDXport.Location = New System.Drawing.Point(150, 116)
        Me.JTDXport.Name = "JTDXport"
        Me.JTDXport.Size = New System.Drawing.Size(270, 20)
        Me.TabPage6.Controls.AddRange(New System.Windows.Forms.Control() {Me.Label27, Me.WSJTPath, Me.Label28, Me.WSJTportcall, Me.Label29, Me.WSJTportadf, Me.Label30, Me.JTDXPath, Me.Label31, Me.JTDXport})
        Me.TabPage6.Name = "TabPage6"
        Me.TabPage6.Text = "WSJT / JTDX"
        Me.TabControl1.Controls.AddRange(New System.Windows.Forms.Control() {Me.TabPage1, Me.TabPage2, Me.TabPage3, Me.TabPage4, Me.TabPage5, Me.TabPage6})
        Me.TabControl1.Location = New System.Drawing.Point(8, 8)
        Me.TabControl1.Name = "TabControl1"
        Me.TabControl1.SelectedIndex = 0
        Me.TabControl1.Size = New System.Drawing.Size(450, 340)
        Me.Button32.Location = New System.Drawing.Point(383, 356)
        Me.Button32.Name = "Button32"
        Me.Button32.Size = New System.Drawing.Size(75, 24)
        Me.Button32.Text = "Save"
        Me.Button32.UseVisualStyleBackColor = True
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(466, 388)
        Me.Controls.Add(Me.TabControl1)
        Me.Controls.Add(Me.Button32)
        Me.Name = "OPControls"
        Me.Text = "Options"
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents TabControl1 As System.Windows.Forms.TabControl
    Friend WithEvents TabPage1 As System.Windows.Forms.TabPage
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents opemail As System.Windows.Forms.TextBox
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Combomix As System.Windows.Forms.TextBox
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents tf As System.Windows.Forms.TextBox
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents dt As System.Windows.Forms.ComboBox
    Friend WithEvents TabPage2 As System.Windows.Forms.TabPage
    Friend WithEvents qrzcomd As System.Windows.Forms.CheckBox
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents usernameBox As System.Windows.Forms.TextBox
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents passwordBox As System.Windows.Forms.TextBox
    Friend WithEvents hamqthd As System.Windows.Forms.CheckBox
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents hamqthu As System.Windows.Forms.TextBox
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents hamqthp As System.Windows.Forms.TextBox
    Friend WithEvents qrzcqcomd As System.Windows.Forms.CheckBox
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents QRZCQU As System.Windows.Forms.TextBox
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents QRZCQP As System.Windows.Forms.TextBox
    Friend WithEvents TabPage3 As System.Windows.Forms.TabPage
    Friend WithEvents qrzrtutgf As System.Windows.Forms.CheckBox
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents qrzAPIkey As System.Windows.Forms.TextBox
    Friend WithEvents HrdLogrtf As System.Windows.Forms.CheckBox
    Friend WithEvents Label12 As System.Windows.Forms.Label
    Friend WithEvents hrdcode As System.Windows.Forms.TextBox
    Friend WithEvents Clublogrtf As System.Windows.Forms.CheckBox
    Friend WithEvents Label13 As System.Windows.Forms.Label
    Friend WithEvents clublogE As System.Windows.Forms.TextBox
    Friend WithEvents Label14 As System.Windows.Forms.Label
    Friend WithEvents clublogP As System.Windows.Forms.TextBox
    Friend WithEvents Hamqthrtf As System.Windows.Forms.CheckBox
    Friend WithEvents socialhamsrtf As System.Windows.Forms.CheckBox
    Friend WithEvents Label15 As System.Windows.Forms.Label
    Friend WithEvents socialhamsU As System.Windows.Forms.TextBox
    Friend WithEvents Label16 As System.Windows.Forms.Label
    Friend WithEvents socialhamsP As System.Windows.Forms.TextBox
    Friend WithEvents TabPage4 As System.Windows.Forms.TabPage
    Friend WithEvents Eqslrtf As System.Windows.Forms.CheckBox
    Friend WithEvents Label17 As System.Windows.Forms.Label
    Friend WithEvents eqslname As System.Windows.Forms.TextBox
    Friend WithEvents Label18 As System.Windows.Forms.Label
    Friend WithEvents eqslpas As System.Windows.Forms.TextBox
    Friend WithEvents Label19 As System.Windows.Forms.Label
    Friend WithEvents eqslqth As System.Windows.Forms.TextBox
    Friend WithEvents Label20 As System.Windows.Forms.Label
    Friend WithEvents eqslQSLMSG As System.Windows.Forms.TextBox
    Friend WithEvents Label21 As System.Windows.Forms.Label
    Friend WithEvents lotwname As System.Windows.Forms.TextBox
    Friend WithEvents Label22 As System.Windows.Forms.Label
    Friend WithEvents lotwpas As System.Windows.Forms.TextBox
    Friend WithEvents Label23 As System.Windows.Forms.Label
    Friend WithEvents TQSL As System.Windows.Forms.TextBox
    Friend WithEvents TabPage5 As System.Windows.Forms.TabPage
    Friend WithEvents OmniRig As System.Windows.Forms.CheckBox
    Friend WithEvents Label24 As System.Windows.Forms.Label
    Friend WithEvents RadioType As System.Windows.Forms.TextBox
    Friend WithEvents Label25 As System.Windows.Forms.Label
    Friend WithEvents Label32 As System.Windows.Forms.Label
    Friend WithEvents winkport As System.Windows.Forms.TextBox
    Friend WithEvents pttport As System.Windows.Forms.TextBox
    Friend WithEvents Checkmmtty As System.Windows.Forms.RadioButton
    Friend WithEvents Checkmmvari As System.Windows.Forms.RadioButton
    Friend WithEvents Label26 As System.Windows.Forms.Label
    Friend WithEvents InputInvokertty As System.Windows.Forms.TextBox
    Friend WithEvents TabPage6 As System.Windows.Forms.TabPage
    Friend WithEvents Label27 As System.Windows.Forms.Label
    Friend WithEvents WSJTPath As System.Windows.Forms.TextBox
    Friend WithEvents Label28 As System.Windows.Forms.Label
    Friend WithEvents WSJTportcall As System.Windows.Forms.TextBox
    Friend WithEvents Label29 As System.Windows.Forms.Label
    Friend WithEvents WSJTportadf As System.Windows.Forms.TextBox
    Friend WithEvents Label30 As System.Windows.Forms.Label
    Friend WithEvents JTDXPath As System.Windows.Forms.TextBox
    Friend WithEvents Label31 As System.Windows.Forms.Label
    Friend WithEvents JTDXport As System.Windows.Forms.TextBox
    Friend WithEvents Button32 As System.Windows.Forms.Button
End Class
