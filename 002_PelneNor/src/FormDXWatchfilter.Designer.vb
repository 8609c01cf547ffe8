<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FormDXWatchfilter
    Inherits System.Windows.Forms.Form

    'Form reemplaza a Dispose para limpiar la lista de componentes.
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

    'Requerido por el Diseñador de Windows Forms
    Private components As System.ComponentModel.IContainer

    'NOTA: el Diseñador de Windows Forms necesita el siguiente procedimiento
    'Se puede modificar usando el Diseñador de Windows Forms.  
    'No lo modifique con el editor de código.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FormDXWatchfilter))
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.Check6mssb = New System.Windows.Forms.CheckBox()
        Me.Check160mssb = New System.Windows.Forms.CheckBox()
        Me.Check80mssb = New System.Windows.Forms.CheckBox()
        Me.Check40mssb = New System.Windows.Forms.CheckBox()
        Me.Check20mssb = New System.Windows.Forms.CheckBox()
        Me.Check17mssb = New System.Windows.Forms.CheckBox()
        Me.Check15mssb = New System.Windows.Forms.CheckBox()
        Me.Check12mssb = New System.Windows.Forms.CheckBox()
        Me.Check10mssb = New System.Windows.Forms.CheckBox()
        Me.Check6mcw = New System.Windows.Forms.CheckBox()
        Me.Check160mcw = New System.Windows.Forms.CheckBox()
        Me.Check80mcw = New System.Windows.Forms.CheckBox()
        Me.Check40mcw = New System.Windows.Forms.CheckBox()
        Me.Check30mcw = New System.Windows.Forms.CheckBox()
        Me.Check20mcw = New System.Windows.Forms.CheckBox()
        Me.Check17mcw = New System.Windows.Forms.CheckBox()
        Me.Check15mcw = New System.Windows.Forms.CheckBox()
        Me.Check12mcw = New System.Windows.Forms.CheckBox()
        Me.Check10mcw = New System.Windows.Forms.CheckBox()
        Me.Check6mData = New System.Windows.Forms.CheckBox()
        Me.Check160mData = New System.Windows.Forms.CheckBox()
        Me.Check80mData = New System.Windows.Forms.CheckBox()
        Me.Check40mData = New System.Windows.Forms.CheckBox()
        Me.Check30mData = New System.Windows.Forms.CheckBox()
        Me.Check20mData = New System.Windows.Forms.CheckBox()
        Me.Check17mData = New System.Windows.Forms.CheckBox()
        Me.Check15mData = New System.Windows.Forms.CheckBox()
        Me.Check12mData = New System.Windows.Forms.CheckBox()
        Me.Check10mData = New System.Windows.Forms.CheckBox()
        Me.CheckBox1 = New System.Windows.Forms.CheckBox()
        Me.CheckBox2 = New System.Windows.Forms.CheckBox()
        Me.CheckBox3 = New System.Windows.Forms.CheckBox()
        Me.Check60mssb = New System.Windows.Forms.CheckBox()
        Me.Check60mcw = New System.Windows.Forms.CheckBox()
        Me.Check60mData = New System.Windows.Forms.CheckBox()
        Me.SuspendLayout()
        '
        'Label2
        '
        Me.Label2.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label2.AutoSize = True
        Me.Label2.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.Location = New System.Drawing.Point(126, 9)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(136, 15)
        Me.Label2.TabIndex = 40
        Me.Label2.Text = "Show Mode @ Band"
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("Tahoma", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.Location = New System.Drawing.Point(34, 33)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(38, 18)
        Me.Label1.TabIndex = 41
        Me.Label1.Text = "SSB"
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Font = New System.Drawing.Font("Tahoma", 11.25!, System.Drawing.FontStyle.Bold)
        Me.Label3.Location = New System.Drawing.Point(325, 33)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(43, 18)
        Me.Label3.TabIndex = 42
        Me.Label3.Text = "Data"
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Font = New System.Drawing.Font("Tahoma", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label4.Location = New System.Drawing.Point(183, 33)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(33, 18)
        Me.Label4.TabIndex = 43
        Me.Label4.Text = "CW"
        '
        'Check6mssb
        '
        Me.Check6mssb.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Check6mssb.AutoSize = True
        Me.Check6mssb.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Check6mssb.Location = New System.Drawing.Point(30, 95)
        Me.Check6mssb.Name = "Check6mssb"
        Me.Check6mssb.Size = New System.Drawing.Size(46, 19)
        Me.Check6mssb.TabIndex = 44
        Me.Check6mssb.Text = "6M"
        Me.Check6mssb.UseVisualStyleBackColor = True
        '
        'Check160mssb
        '
        Me.Check160mssb.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Check160mssb.AutoSize = True
        Me.Check160mssb.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Check160mssb.Location = New System.Drawing.Point(30, 321)
        Me.Check160mssb.Name = "Check160mssb"
        Me.Check160mssb.Size = New System.Drawing.Size(62, 19)
        Me.Check160mssb.TabIndex = 53
        Me.Check160mssb.Text = "160M"
        Me.Check160mssb.UseVisualStyleBackColor = True
        '
        'Check80mssb
        '
        Me.Check80mssb.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Check80mssb.AutoSize = True
        Me.Check80mssb.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Check80mssb.Location = New System.Drawing.Point(30, 296)
        Me.Check80mssb.Name = "Check80mssb"
        Me.Check80mssb.Size = New System.Drawing.Size(54, 19)
        Me.Check80mssb.TabIndex = 51
        Me.Check80mssb.Text = "80M"
        Me.Check80mssb.UseVisualStyleBackColor = True
        '
        'Check40mssb
        '
        Me.Check40mssb.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Check40mssb.AutoSize = True
        Me.Check40mssb.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Check40mssb.Location = New System.Drawing.Point(30, 245)
        Me.Check40mssb.Name = "Check40mssb"
        Me.Check40mssb.Size = New System.Drawing.Size(54, 19)
        Me.Check40mssb.TabIndex = 49
        Me.Check40mssb.Text = "40M"
        Me.Check40mssb.UseVisualStyleBackColor = True
        '
        'Check20mssb
        '
        Me.Check20mssb.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Check20mssb.AutoSize = True
        Me.Check20mssb.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Check20mssb.Location = New System.Drawing.Point(30, 220)
        Me.Check20mssb.Name = "Check20mssb"
        Me.Check20mssb.Size = New System.Drawing.Size(54, 19)
        Me.Check20mssb.TabIndex = 45
        Me.Check20mssb.Text = "20M"
        Me.Check20mssb.UseVisualStyleBackColor = True
        '
        'Check17mssb
        '
        Me.Check17mssb.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Check17mssb.AutoSize = True
        Me.Check17mssb.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Check17mssb.Location = New System.Drawing.Point(30, 195)
        Me.Check17mssb.Name = "Check17mssb"
        Me.Check17mssb.Size = New System.Drawing.Size(54, 19)
        Me.Check17mssb.TabIndex = 52
        Me.Check17mssb.Text = "17M"
        Me.Check17mssb.UseVisualStyleBackColor = True
        '
        'Check15mssb
        '
        Me.Check15mssb.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Check15mssb.AutoSize = True
        Me.Check15mssb.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Check15mssb.Location = New System.Drawing.Point(30, 170)
        Me.Check15mssb.Name = "Check15mssb"
        Me.Check15mssb.Size = New System.Drawing.Size(54, 19)
        Me.Check15mssb.TabIndex = 50
        Me.Check15mssb.Text = "15M"
        Me.Check15mssb.UseVisualStyleBackColor = True
        '
        'Check12mssb
        '
        Me.Check12mssb.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Check12mssb.AutoSize = True
        Me.Check12mssb.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Check12mssb.Location = New System.Drawing.Point(30, 145)
        Me.Check12mssb.Name = "Check12mssb"
        Me.Check12mssb.Size = New System.Drawing.Size(54, 19)
        Me.Check12mssb.TabIndex = 48
        Me.Check12mssb.Text = "12M"
        Me.Check12mssb.UseVisualStyleBackColor = True
        '
        'Check10mssb
        '
        Me.Check10mssb.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Check10mssb.AutoSize = True
        Me.Check10mssb.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Check10mssb.Location = New System.Drawing.Point(30, 120)
        Me.Check10mssb.Name = "Check10mssb"
        Me.Check10mssb.Size = New System.Drawing.Size(54, 19)
        Me.Check10mssb.TabIndex = 46
        Me.Check10mssb.Text = "10M"
        Me.Check10mssb.UseVisualStyleBackColor = True
        '
        'Check6mcw
        '
        Me.Check6mcw.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Check6mcw.AutoSize = True
        Me.Check6mcw.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Check6mcw.Location = New System.Drawing.Point(190, 95)
        Me.Check6mcw.Name = "Check6mcw"
        Me.Check6mcw.Size = New System.Drawing.Size(46, 19)
        Me.Check6mcw.TabIndex = 54
        Me.Check6mcw.Text = "6M"
        Me.Check6mcw.UseVisualStyleBackColor = True
        '
        'Check160mcw
        '
        Me.Check160mcw.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Check160mcw.AutoSize = True
        Me.Check160mcw.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Check160mcw.Location = New System.Drawing.Point(190, 349)
        Me.Check160mcw.Name = "Check160mcw"
        Me.Check160mcw.Size = New System.Drawing.Size(62, 19)
        Me.Check160mcw.TabIndex = 63
        Me.Check160mcw.Text = "160M"
        Me.Check160mcw.UseVisualStyleBackColor = True
        '
        'Check80mcw
        '
        Me.Check80mcw.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Check80mcw.AutoSize = True
        Me.Check80mcw.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Check80mcw.Location = New System.Drawing.Point(190, 324)
        Me.Check80mcw.Name = "Check80mcw"
        Me.Check80mcw.Size = New System.Drawing.Size(54, 19)
        Me.Check80mcw.TabIndex = 61
        Me.Check80mcw.Text = "80M"
        Me.Check80mcw.UseVisualStyleBackColor = True
        '
        'Check40mcw
        '
        Me.Check40mcw.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Check40mcw.AutoSize = True
        Me.Check40mcw.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Check40mcw.Location = New System.Drawing.Point(190, 272)
        Me.Check40mcw.Name = "Check40mcw"
        Me.Check40mcw.Size = New System.Drawing.Size(54, 19)
        Me.Check40mcw.TabIndex = 59
        Me.Check40mcw.Text = "40M"
        Me.Check40mcw.UseVisualStyleBackColor = True
        '
        'Check30mcw
        '
        Me.Check30mcw.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Check30mcw.AutoSize = True
        Me.Check30mcw.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Check30mcw.Location = New System.Drawing.Point(190, 247)
        Me.Check30mcw.Name = "Check30mcw"
        Me.Check30mcw.Size = New System.Drawing.Size(54, 19)
        Me.Check30mcw.TabIndex = 57
        Me.Check30mcw.Text = "30M"
        Me.Check30mcw.UseVisualStyleBackColor = True
        '
        'Check20mcw
        '
        Me.Check20mcw.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Check20mcw.AutoSize = True
        Me.Check20mcw.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Check20mcw.Location = New System.Drawing.Point(190, 222)
        Me.Check20mcw.Name = "Check20mcw"
        Me.Check20mcw.Size = New System.Drawing.Size(54, 19)
        Me.Check20mcw.TabIndex = 55
        Me.Check20mcw.Text = "20M"
        Me.Check20mcw.UseVisualStyleBackColor = True
        '
        'Check17mcw
        '
        Me.Check17mcw.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Check17mcw.AutoSize = True
        Me.Check17mcw.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Check17mcw.Location = New System.Drawing.Point(190, 197)
        Me.Check17mcw.Name = "Check17mcw"
        Me.Check17mcw.Size = New System.Drawing.Size(54, 19)
        Me.Check17mcw.TabIndex = 62
        Me.Check17mcw.Text = "17M"
        Me.Check17mcw.UseVisualStyleBackColor = True
        '
        'Check15mcw
        '
        Me.Check15mcw.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Check15mcw.AutoSize = True
        Me.Check15mcw.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Check15mcw.Location = New System.Drawing.Point(190, 172)
        Me.Check15mcw.Name = "Check15mcw"
        Me.Check15mcw.Size = New System.Drawing.Size(54, 19)
        Me.Check15mcw.TabIndex = 60
        Me.Check15mcw.Text = "15M"
        Me.Check15mcw.UseVisualStyleBackColor = True
        '
        'Check12mcw
        '
        Me.Check12mcw.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Check12mcw.AutoSize = True
        Me.Check12mcw.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Check12mcw.Location = New System.Drawing.Point(190, 145)
        Me.Check12mcw.Name = "Check12mcw"
        Me.Check12mcw.Size = New System.Drawing.Size(54, 19)
        Me.Check12mcw.TabIndex = 58
        Me.Check12mcw.Text = "12M"
        Me.Check12mcw.UseVisualStyleBackColor = True
        '
        'Check10mcw
        '
        Me.Check10mcw.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Check10mcw.AutoSize = True
        Me.Check10mcw.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Check10mcw.Location = New System.Drawing.Point(190, 120)
        Me.Check10mcw.Name = "Check10mcw"
        Me.Check10mcw.Size = New System.Drawing.Size(54, 19)
        Me.Check10mcw.TabIndex = 56
        Me.Check10mcw.Text = "10M"
        Me.Check10mcw.UseVisualStyleBackColor = True
        '
        'Check6mData
        '
        Me.Check6mData.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Check6mData.AutoSize = True
        Me.Check6mData.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Check6mData.Location = New System.Drawing.Point(330, 95)
        Me.Check6mData.Name = "Check6mData"
        Me.Check6mData.Size = New System.Drawing.Size(46, 19)
        Me.Check6mData.TabIndex = 64
        Me.Check6mData.Text = "6M"
        Me.Check6mData.UseVisualStyleBackColor = True
        '
        'Check160mData
        '
        Me.Check160mData.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Check160mData.AutoSize = True
        Me.Check160mData.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Check160mData.Location = New System.Drawing.Point(330, 351)
        Me.Check160mData.Name = "Check160mData"
        Me.Check160mData.Size = New System.Drawing.Size(62, 19)
        Me.Check160mData.TabIndex = 73
        Me.Check160mData.Text = "160M"
        Me.Check160mData.UseVisualStyleBackColor = True
        '
        'Check80mData
        '
        Me.Check80mData.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Check80mData.AutoSize = True
        Me.Check80mData.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Check80mData.Location = New System.Drawing.Point(330, 326)
        Me.Check80mData.Name = "Check80mData"
        Me.Check80mData.Size = New System.Drawing.Size(54, 19)
        Me.Check80mData.TabIndex = 71
        Me.Check80mData.Text = "80M"
        Me.Check80mData.UseVisualStyleBackColor = True
        '
        'Check40mData
        '
        Me.Check40mData.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Check40mData.AutoSize = True
        Me.Check40mData.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Check40mData.Location = New System.Drawing.Point(330, 272)
        Me.Check40mData.Name = "Check40mData"
        Me.Check40mData.Size = New System.Drawing.Size(54, 19)
        Me.Check40mData.TabIndex = 69
        Me.Check40mData.Text = "40M"
        Me.Check40mData.UseVisualStyleBackColor = True
        '
        'Check30mData
        '
        Me.Check30mData.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Check30mData.AutoSize = True
        Me.Check30mData.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Check30mData.Location = New System.Drawing.Point(330, 245)
        Me.Check30mData.Name = "Check30mData"
        Me.Check30mData.Size = New System.Drawing.Size(54, 19)
        Me.Check30mData.TabIndex = 67
        Me.Check30mData.Text = "30M"
        Me.Check30mData.UseVisualStyleBackColor = True
        '
        'Check20mData
        '
        Me.Check20mData.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Check20mData.AutoSize = True
        Me.Check20mData.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Check20mData.Location = New System.Drawing.Point(330, 222)
        Me.Check20mData.Name = "Check20mData"
        Me.Check20mData.Size = New System.Drawing.Size(54, 19)
        Me.Check20mData.TabIndex = 65
        Me.Check20mData.Text = "20M"
        Me.Check20mData.UseVisualStyleBackColor = True
        '
        'Check17mData
        '
        Me.Check17mData.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Check17mData.AutoSize = True
        Me.Check17mData.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Check17mData.Location = New System.Drawing.Point(330, 197)
        Me.Check17mData.Name = "Check17mData"
        Me.Check17mData.Size = New System.Drawing.Size(54, 19)
        Me.Check17mData.TabIndex = 72
        Me.Check17mData.Text = "17M"
        Me.Check17mData.UseVisualStyleBackColor = True
        '
        'Check15mData
        '
        Me.Check15mData.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Check15mData.AutoSize = True
        Me.Check15mData.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Check15mData.Location = New System.Drawing.Point(330, 172)
        Me.Check15mData.Name = "Check15mData"
        Me.Check15mData.Size = New System.Drawing.Size(54, 19)
        Me.Check15mData.TabIndex = 70
        Me.Check15mData.Text = "15M"
        Me.Check15mData.UseVisualStyleBackColor = True
        '
        'Check12mData
        '
        Me.Check12mData.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Check12mData.AutoSize = True
        Me.Check12mData.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Check12mData.Location = New System.Drawing.Point(330, 145)
        Me.Check12mData.Name = "Check12mData"
        Me.Check12mData.Size = New System.Drawing.Size(54, 19)
        Me.Check12mData.TabIndex = 68
        Me.Check12mData.Text = "12M"
        Me.Check12mData.UseVisualStyleBackColor = True
        '
        'Check10mData
        '
        Me.Check10mData.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Check10mData.AutoSize = True
        Me.Check10mData.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Check10mData.Location = New System.Drawing.Point(330, 120)
        Me.Check10mData.Name = "Check10mData"
        Me.Check10mData.Size = New System.Drawing.Size(54, 19)
        Me.Check10mData.TabIndex = 66
        Me.Check10mData.Text = "10M"
        Me.Check10mData.UseVisualStyleBackColor = True
        '
        'CheckBox1
        '
        Me.CheckBox1.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.CheckBox1.AutoSize = True
        Me.CheckBox1.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CheckBox1.Location = New System.Drawing.Point(30, 60)
        Me.CheckBox1.Name = "CheckBox1"
        Me.CheckBox1.Size = New System.Drawing.Size(86, 19)
        Me.CheckBox1.TabIndex = 74
        Me.CheckBox1.Text = "Select All"
        Me.CheckBox1.UseVisualStyleBackColor = True
        '
        'CheckBox2
        '
        Me.CheckBox2.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.CheckBox2.AutoSize = True
        Me.CheckBox2.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CheckBox2.Location = New System.Drawing.Point(190, 60)
        Me.CheckBox2.Name = "CheckBox2"
        Me.CheckBox2.Size = New System.Drawing.Size(86, 19)
        Me.CheckBox2.TabIndex = 75
        Me.CheckBox2.Text = "Select All"
        Me.CheckBox2.UseVisualStyleBackColor = True
        '
        'CheckBox3
        '
        Me.CheckBox3.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.CheckBox3.AutoSize = True
        Me.CheckBox3.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CheckBox3.Location = New System.Drawing.Point(330, 60)
        Me.CheckBox3.Name = "CheckBox3"
        Me.CheckBox3.Size = New System.Drawing.Size(86, 19)
        Me.CheckBox3.TabIndex = 76
        Me.CheckBox3.Text = "Select All"
        Me.CheckBox3.UseVisualStyleBackColor = True
        '
        'Check60mssb
        '
        Me.Check60mssb.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Check60mssb.AutoSize = True
        Me.Check60mssb.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Check60mssb.Location = New System.Drawing.Point(30, 272)
        Me.Check60mssb.Name = "Check60mssb"
        Me.Check60mssb.Size = New System.Drawing.Size(54, 19)
        Me.Check60mssb.TabIndex = 77
        Me.Check60mssb.Text = "60M"
        Me.Check60mssb.UseVisualStyleBackColor = True
        '
        'Check60mcw
        '
        Me.Check60mcw.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Check60mcw.AutoSize = True
        Me.Check60mcw.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Check60mcw.Location = New System.Drawing.Point(190, 299)
        Me.Check60mcw.Name = "Check60mcw"
        Me.Check60mcw.Size = New System.Drawing.Size(54, 19)
        Me.Check60mcw.TabIndex = 78
        Me.Check60mcw.Text = "60M"
        Me.Check60mcw.UseVisualStyleBackColor = True
        '
        'Check60mData
        '
        Me.Check60mData.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Check60mData.AutoSize = True
        Me.Check60mData.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Check60mData.Location = New System.Drawing.Point(330, 301)
        Me.Check60mData.Name = "Check60mData"
        Me.Check60mData.Size = New System.Drawing.Size(54, 19)
        Me.Check60mData.TabIndex = 79
        Me.Check60mData.Text = "60M"
        Me.Check60mData.UseVisualStyleBackColor = True
        '
        'FormDXWatchfilter
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(439, 410)
        Me.Controls.Add(Me.Check60mData)
        Me.Controls.Add(Me.Check60mcw)
        Me.Controls.Add(Me.Check60mssb)
        Me.Controls.Add(Me.CheckBox3)
        Me.Controls.Add(Me.CheckBox2)
        Me.Controls.Add(Me.CheckBox1)
        Me.Controls.Add(Me.Check6mData)
        Me.Controls.Add(Me.Check160mData)
        Me.Controls.Add(Me.Check80mData)
        Me.Controls.Add(Me.Check40mData)
        Me.Controls.Add(Me.Check30mData)
        Me.Controls.Add(Me.Check20mData)
        Me.Controls.Add(Me.Check17mData)
        Me.Controls.Add(Me.Check15mData)
        Me.Controls.Add(Me.Check12mData)
        Me.Controls.Add(Me.Check10mData)
        Me.Controls.Add(Me.Check6mcw)
        Me.Controls.Add(Me.Check160mcw)
        Me.Controls.Add(Me.Check80mcw)
        Me.Controls.Add(Me.Check40mcw)
        Me.Controls.Add(Me.Check30mcw)
        Me.Controls.Add(Me.Check20mcw)
        Me.Controls.Add(Me.Check17mcw)
        Me.Controls.Add(Me.Check15mcw)
        Me.Controls.Add(Me.Check12mcw)
        Me.Controls.Add(Me.Check10mcw)
        Me.Controls.Add(Me.Check6mssb)
        Me.Controls.Add(Me.Check160mssb)
        Me.Controls.Add(Me.Check80mssb)
        Me.Controls.Add(Me.Check40mssb)
        Me.Controls.Add(Me.Check20mssb)
        Me.Controls.Add(Me.Check17mssb)
        Me.Controls.Add(Me.Check15mssb)
        Me.Controls.Add(Me.Check12mssb)
        Me.Controls.Add(Me.Check10mssb)
        Me.Controls.Add(Me.Label4)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.Label2)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximumSize = New System.Drawing.Size(455, 449)
        Me.MinimumSize = New System.Drawing.Size(455, 449)
        Me.Name = "FormDXWatchfilter"
        Me.Text = "DX Filter"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Check6mssb As System.Windows.Forms.CheckBox
    Friend WithEvents Check160mssb As System.Windows.Forms.CheckBox
    Friend WithEvents Check80mssb As System.Windows.Forms.CheckBox
    Friend WithEvents Check40mssb As System.Windows.Forms.CheckBox
    Friend WithEvents Check20mssb As System.Windows.Forms.CheckBox
    Friend WithEvents Check17mssb As System.Windows.Forms.CheckBox
    Friend WithEvents Check15mssb As System.Windows.Forms.CheckBox
    Friend WithEvents Check12mssb As System.Windows.Forms.CheckBox
    Friend WithEvents Check10mssb As System.Windows.Forms.CheckBox
    Friend WithEvents Check6mcw As System.Windows.Forms.CheckBox
    Friend WithEvents Check160mcw As System.Windows.Forms.CheckBox
    Friend WithEvents Check80mcw As System.Windows.Forms.CheckBox
    Friend WithEvents Check40mcw As System.Windows.Forms.CheckBox
    Friend WithEvents Check30mcw As System.Windows.Forms.CheckBox
    Friend WithEvents Check20mcw As System.Windows.Forms.CheckBox
    Friend WithEvents Check17mcw As System.Windows.Forms.CheckBox
    Friend WithEvents Check15mcw As System.Windows.Forms.CheckBox
    Friend WithEvents Check12mcw As System.Windows.Forms.CheckBox
    Friend WithEvents Check10mcw As System.Windows.Forms.CheckBox
    Friend WithEvents Check6mData As System.Windows.Forms.CheckBox
    Friend WithEvents Check160mData As System.Windows.Forms.CheckBox
    Friend WithEvents Check80mData As System.Windows.Forms.CheckBox
    Friend WithEvents Check40mData As System.Windows.Forms.CheckBox
    Friend WithEvents Check30mData As System.Windows.Forms.CheckBox
    Friend WithEvents Check20mData As System.Windows.Forms.CheckBox
    Friend WithEvents Check17mData As System.Windows.Forms.CheckBox
    Friend WithEvents Check15mData As System.Windows.Forms.CheckBox
    Friend WithEvents Check12mData As System.Windows.Forms.CheckBox
    Friend WithEvents Check10mData As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBox1 As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBox2 As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBox3 As System.Windows.Forms.CheckBox
    Friend WithEvents Check60mssb As System.Windows.Forms.CheckBox
    Friend WithEvents Check60mcw As System.Windows.Forms.CheckBox
    Friend WithEvents Check60mData As System.Windows.Forms.CheckBox
End Class
