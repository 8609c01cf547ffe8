<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FormDXcontestsQSOLAST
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
        Dim DataGridViewCellStyle4 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle5 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FormDXcontestsQSOLAST))
        Dim DataGridViewCellStyle6 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Me.DataGridView1 = New System.Windows.Forms.DataGridView()
        Me.Command8 = New System.Windows.Forms.Button()
        Me.Frame5 = New System.Windows.Forms.GroupBox()
        Me.LinkLabel2 = New System.Windows.Forms.LinkLabel()
        Me.TextBox2 = New System.Windows.Forms.TextBox()
        Me.Bands2 = New System.Windows.Forms.ComboBox()
        Me.Sent_Exchange = New System.Windows.Forms.TextBox()
        Me.Rcvd_Exchange = New System.Windows.Forms.TextBox()
        Me.Modes = New System.Windows.Forms.TextBox()
        Me.UTC = New System.Windows.Forms.TextBox()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.qsoDate = New System.Windows.Forms.TextBox()
        Me.CallSign = New System.Windows.Forms.TextBox()
        Me.qsoid = New System.Windows.Forms.TextBox()
        Me.TextBox4 = New System.Windows.Forms.TextBox()
        Me.frequp = New System.Windows.Forms.TextBox()
        Me.Command7 = New System.Windows.Forms.Button()
        Me.ListBox3 = New System.Windows.Forms.ListBox()
        Me.Bg4 = New System.ComponentModel.BackgroundWorker()
        CType(Me.DataGridView1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Frame5.SuspendLayout()
        Me.SuspendLayout()
        '
        'DataGridView1
        '
        Me.DataGridView1.AllowUserToAddRows = False
        Me.DataGridView1.AllowUserToDeleteRows = False
        DataGridViewCellStyle4.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(192, Byte), Integer))
        DataGridViewCellStyle4.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Bold)
        Me.DataGridView1.AlternatingRowsDefaultCellStyle = DataGridViewCellStyle4
        Me.DataGridView1.BackgroundColor = System.Drawing.SystemColors.ButtonHighlight
        Me.DataGridView1.BorderStyle = System.Windows.Forms.BorderStyle.None
        DataGridViewCellStyle5.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle5.BackColor = System.Drawing.SystemColors.Window
        DataGridViewCellStyle5.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle5.ForeColor = System.Drawing.SystemColors.ControlText
        DataGridViewCellStyle5.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle5.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle5.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.DataGridView1.DefaultCellStyle = DataGridViewCellStyle5
        Me.DataGridView1.GridColor = System.Drawing.SystemColors.ButtonShadow
        resources.ApplyResources(Me.DataGridView1, "DataGridView1")
        Me.DataGridView1.Name = "DataGridView1"
        Me.DataGridView1.ReadOnly = True
        DataGridViewCellStyle6.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Bold)
        Me.DataGridView1.RowsDefaultCellStyle = DataGridViewCellStyle6
        '
        'Command8
        '
        Me.Command8.BackColor = System.Drawing.SystemColors.Control
        resources.ApplyResources(Me.Command8, "Command8")
        Me.Command8.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Command8.Name = "Command8"
        Me.Command8.UseVisualStyleBackColor = False
        '
        'Frame5
        '
        Me.Frame5.BackColor = System.Drawing.SystemColors.Control
        Me.Frame5.Controls.Add(Me.LinkLabel2)
        Me.Frame5.Controls.Add(Me.TextBox2)
        Me.Frame5.Controls.Add(Me.Bands2)
        Me.Frame5.Controls.Add(Me.Sent_Exchange)
        Me.Frame5.Controls.Add(Me.Rcvd_Exchange)
        Me.Frame5.Controls.Add(Me.Modes)
        Me.Frame5.Controls.Add(Me.UTC)
        Me.Frame5.Controls.Add(Me.Label11)
        Me.Frame5.Controls.Add(Me.qsoDate)
        Me.Frame5.Controls.Add(Me.CallSign)
        Me.Frame5.Controls.Add(Me.qsoid)
        Me.Frame5.Controls.Add(Me.TextBox4)
        Me.Frame5.Controls.Add(Me.frequp)
        Me.Frame5.ForeColor = System.Drawing.SystemColors.ControlText
        resources.ApplyResources(Me.Frame5, "Frame5")
        Me.Frame5.Name = "Frame5"
        Me.Frame5.TabStop = False
        '
        'LinkLabel2
        '
        resources.ApplyResources(Me.LinkLabel2, "LinkLabel2")
        Me.LinkLabel2.Name = "LinkLabel2"
        Me.LinkLabel2.TabStop = True
        '
        'TextBox2
        '
        Me.TextBox2.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.SuggestAppend
        resources.ApplyResources(Me.TextBox2, "TextBox2")
        Me.TextBox2.Name = "TextBox2"
        '
        'Bands2
        '
        Me.Bands2.BackColor = System.Drawing.SystemColors.Window
        resources.ApplyResources(Me.Bands2, "Bands2")
        Me.Bands2.FormattingEnabled = True
        Me.Bands2.Name = "Bands2"
        '
        'Sent_Exchange
        '
        Me.Sent_Exchange.BackColor = System.Drawing.SystemColors.Window
        Me.Sent_Exchange.ForeColor = System.Drawing.SystemColors.WindowText
        resources.ApplyResources(Me.Sent_Exchange, "Sent_Exchange")
        Me.Sent_Exchange.Name = "Sent_Exchange"
        '
        'Rcvd_Exchange
        '
        Me.Rcvd_Exchange.BackColor = System.Drawing.SystemColors.Window
        Me.Rcvd_Exchange.ForeColor = System.Drawing.SystemColors.WindowText
        resources.ApplyResources(Me.Rcvd_Exchange, "Rcvd_Exchange")
        Me.Rcvd_Exchange.Name = "Rcvd_Exchange"
        '
        'Modes
        '
        Me.Modes.BackColor = System.Drawing.SystemColors.Window
        Me.Modes.ForeColor = System.Drawing.SystemColors.WindowText
        resources.ApplyResources(Me.Modes, "Modes")
        Me.Modes.Name = "Modes"
        '
        'UTC
        '
        Me.UTC.BackColor = System.Drawing.SystemColors.Window
        Me.UTC.ForeColor = System.Drawing.SystemColors.WindowText
        resources.ApplyResources(Me.UTC, "UTC")
        Me.UTC.Name = "UTC"
        '
        'Label11
        '
        resources.ApplyResources(Me.Label11, "Label11")
        Me.Label11.Name = "Label11"
        '
        'qsoDate
        '
        Me.qsoDate.BackColor = System.Drawing.SystemColors.Window
        Me.qsoDate.ForeColor = System.Drawing.SystemColors.WindowText
        resources.ApplyResources(Me.qsoDate, "qsoDate")
        Me.qsoDate.Name = "qsoDate"
        '
        'CallSign
        '
        Me.CallSign.BackColor = System.Drawing.SystemColors.Window
        Me.CallSign.ForeColor = System.Drawing.SystemColors.WindowText
        resources.ApplyResources(Me.CallSign, "CallSign")
        Me.CallSign.Name = "CallSign"
        '
        'qsoid
        '
        Me.qsoid.BackColor = System.Drawing.SystemColors.Window
        Me.qsoid.ForeColor = System.Drawing.SystemColors.WindowText
        resources.ApplyResources(Me.qsoid, "qsoid")
        Me.qsoid.Name = "qsoid"
        '
        'TextBox4
        '
        resources.ApplyResources(Me.TextBox4, "TextBox4")
        Me.TextBox4.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.SuggestAppend
        Me.TextBox4.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.CustomSource
        Me.TextBox4.BackColor = System.Drawing.SystemColors.Info
        Me.TextBox4.Name = "TextBox4"
        '
        'frequp
        '
        resources.ApplyResources(Me.frequp, "frequp")
        Me.frequp.Name = "frequp"
        '
        'Command7
        '
        Me.Command7.BackColor = System.Drawing.SystemColors.Control
        resources.ApplyResources(Me.Command7, "Command7")
        Me.Command7.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Command7.Name = "Command7"
        Me.Command7.UseVisualStyleBackColor = False
        '
        'ListBox3
        '
        resources.ApplyResources(Me.ListBox3, "ListBox3")
        Me.ListBox3.FormattingEnabled = True
        Me.ListBox3.MultiColumn = True
        Me.ListBox3.Name = "ListBox3"
        '
        'Bg4
        '
        '
        'FormDXcontestsQSOLAST
        '
        resources.ApplyResources(Me, "$this")
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ControlBox = False
        Me.Controls.Add(Me.ListBox3)
        Me.Controls.Add(Me.Command8)
        Me.Controls.Add(Me.Frame5)
        Me.Controls.Add(Me.Command7)
        Me.Controls.Add(Me.DataGridView1)
        Me.Name = "FormDXcontestsQSOLAST"
        CType(Me.DataGridView1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Frame5.ResumeLayout(False)
        Me.Frame5.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents DataGridView1 As System.Windows.Forms.DataGridView
    Friend WithEvents Command8 As System.Windows.Forms.Button
    Friend WithEvents Frame5 As System.Windows.Forms.GroupBox
    Friend WithEvents Bands2 As System.Windows.Forms.ComboBox
    Friend WithEvents Sent_Exchange As System.Windows.Forms.TextBox
    Friend WithEvents Rcvd_Exchange As System.Windows.Forms.TextBox
    Friend WithEvents Modes As System.Windows.Forms.TextBox
    Friend WithEvents UTC As System.Windows.Forms.TextBox
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents qsoDate As System.Windows.Forms.TextBox
    Friend WithEvents CallSign As System.Windows.Forms.TextBox
    Friend WithEvents qsoid As System.Windows.Forms.TextBox
    Friend WithEvents TextBox4 As System.Windows.Forms.TextBox
    Friend WithEvents frequp As System.Windows.Forms.TextBox
    Friend WithEvents Command7 As System.Windows.Forms.Button
    Friend WithEvents ListBox3 As System.Windows.Forms.ListBox
    Friend WithEvents TextBox2 As System.Windows.Forms.TextBox
    Friend WithEvents LinkLabel2 As System.Windows.Forms.LinkLabel
    Friend WithEvents Bg4 As System.ComponentModel.BackgroundWorker
End Class
