<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FormDXWatchList
    Inherits System.Windows.Forms.Form

    'Form は Dispose をオーバーライドしてコンポーネントの一覧をクリーンアップします。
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

    'Windows フォーム デザイナーで必要です。
    Private components As System.ComponentModel.IContainer

    'メモ: 以下のプロシージャは Windows フォーム デザイナーで必要です。
    'Windows フォーム デザイナーを使用して変更できます。  
    'コード エディターを使って変更しないでください。
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FormDXWatchList))
        Me.Text2 = New System.Windows.Forms.TextBox()
        Me.DXlistText = New System.Windows.Forms.TextBox()
        Me.DataGridView1 = New System.Windows.Forms.DataGridView()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Frame1 = New System.Windows.Forms.GroupBox()
        Me.Panel25 = New System.Windows.Forms.Panel()
        Me.DXdelete = New System.Windows.Forms.Button()
        Me.DXAdd = New System.Windows.Forms.Button()
        Me.Button1 = New System.Windows.Forms.Button()
        CType(Me.DataGridView1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Frame1.SuspendLayout()
        Me.SuspendLayout()
        '
        'Text2
        '
        Me.Text2.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Text2.BackColor = System.Drawing.SystemColors.Control
        Me.Text2.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.Text2.ForeColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Text2.Location = New System.Drawing.Point(36, 226)
        Me.Text2.Multiline = True
        Me.Text2.Name = "Text2"
        Me.Text2.Size = New System.Drawing.Size(316, 53)
        Me.Text2.TabIndex = 51
        Me.Text2.Text = "Add prefiexes, " & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "List entry examples: A6, A4, 9K, VP5/N0CALL" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10)
        '
        'DXlistText
        '
        Me.DXlistText.BackColor = System.Drawing.SystemColors.Window
        Me.DXlistText.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.DXlistText.ForeColor = System.Drawing.SystemColors.WindowText
        Me.DXlistText.Location = New System.Drawing.Point(121, 89)
        Me.DXlistText.Multiline = True
        Me.DXlistText.Name = "DXlistText"
        Me.DXlistText.Size = New System.Drawing.Size(98, 19)
        Me.DXlistText.TabIndex = 28
        '
        'DataGridView1
        '
        Me.DataGridView1.AllowUserToAddRows = False
        Me.DataGridView1.AllowUserToDeleteRows = False
        Me.DataGridView1.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.DataGridView1.BackgroundColor = System.Drawing.SystemColors.ButtonHighlight
        Me.DataGridView1.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.DataGridView1.Location = New System.Drawing.Point(0, 20)
        Me.DataGridView1.Name = "DataGridView1"
        Me.DataGridView1.ReadOnly = True
        Me.DataGridView1.Size = New System.Drawing.Size(108, 171)
        Me.DataGridView1.TabIndex = 31
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(121, 122)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(187, 13)
        Me.Label3.TabIndex = 58
        Me.Label3.Text = "Colors of DX Clluster DX Watch"
        '
        'Frame1
        '
        Me.Frame1.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.Frame1.BackColor = System.Drawing.SystemColors.Control
        Me.Frame1.Controls.Add(Me.Panel25)
        Me.Frame1.Controls.Add(Me.Label3)
        Me.Frame1.Controls.Add(Me.DXdelete)
        Me.Frame1.Controls.Add(Me.DXAdd)
        Me.Frame1.Controls.Add(Me.DataGridView1)
        Me.Frame1.Controls.Add(Me.DXlistText)
        Me.Frame1.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Frame1.ForeColor = System.Drawing.Color.Black
        Me.Frame1.Location = New System.Drawing.Point(36, 23)
        Me.Frame1.Name = "Frame1"
        Me.Frame1.Size = New System.Drawing.Size(316, 197)
        Me.Frame1.TabIndex = 27
        Me.Frame1.TabStop = False
        Me.Frame1.Text = "DX Watch List"
        '
        'Panel25
        '
        Me.Panel25.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Panel25.Location = New System.Drawing.Point(196, 151)
        Me.Panel25.Name = "Panel25"
        Me.Panel25.Size = New System.Drawing.Size(23, 23)
        Me.Panel25.TabIndex = 156
        '
        'DXdelete
        '
        Me.DXdelete.Location = New System.Drawing.Point(121, 54)
        Me.DXdelete.Name = "DXdelete"
        Me.DXdelete.Size = New System.Drawing.Size(98, 29)
        Me.DXdelete.TabIndex = 33
        Me.DXdelete.Text = "Delete"
        Me.DXdelete.UseVisualStyleBackColor = True
        '
        'DXAdd
        '
        Me.DXAdd.Location = New System.Drawing.Point(121, 20)
        Me.DXAdd.Name = "DXAdd"
        Me.DXAdd.Size = New System.Drawing.Size(98, 28)
        Me.DXAdd.TabIndex = 32
        Me.DXAdd.Text = "Add"
        Me.DXAdd.UseVisualStyleBackColor = True
        '
        'Button1
        '
        Me.Button1.Location = New System.Drawing.Point(373, 303)
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New System.Drawing.Size(10, 10)
        Me.Button1.TabIndex = 157
        Me.Button1.Text = "Delete"
        Me.Button1.UseVisualStyleBackColor = True
        '
        'FormDXWatchList
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(380, 287)
        Me.Controls.Add(Me.Button1)
        Me.Controls.Add(Me.Text2)
        Me.Controls.Add(Me.Frame1)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximumSize = New System.Drawing.Size(396, 326)
        Me.MinimumSize = New System.Drawing.Size(396, 326)
        Me.Name = "FormDXWatchList"
        Me.Text = "DX Watch List"
        CType(Me.DataGridView1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Frame1.ResumeLayout(False)
        Me.Frame1.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents Text2 As System.Windows.Forms.TextBox
    Friend WithEvents DXlistText As System.Windows.Forms.TextBox
    Friend WithEvents DataGridView1 As System.Windows.Forms.DataGridView
    Friend WithEvents Frame1 As System.Windows.Forms.GroupBox
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents DXdelete As System.Windows.Forms.Button
    Friend WithEvents DXAdd As System.Windows.Forms.Button
    Private WithEvents Panel25 As System.Windows.Forms.Panel
    Friend WithEvents Button1 As System.Windows.Forms.Button
End Class
