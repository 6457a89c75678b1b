<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FrmM_MskDat
    Inherits System.Windows.Forms.Form

    'フォームがコンポーネントの一覧をクリーンアップするために dispose をオーバーライドします。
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

    'Windows フォーム デザイナで必要です。
    Private components As System.ComponentModel.IContainer

    'メモ: 以下のプロシージャは Windows フォーム デザイナで必要です。
    'Windows フォーム デザイナを使用して変更できます。  
    'コード エディタを使って変更しないでください。
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FrmM_MskDat))
        Me.Tab_C010 = New System.Windows.Forms.TabControl()
        Me.TabPage23 = New System.Windows.Forms.TabPage()
        Me.Btn0900_Exp = New System.Windows.Forms.Button()
        Me.Btn0901_Rdn = New System.Windows.Forms.Button()
        Me.Pic_Msk = New System.Windows.Forms.PictureBox()
        Me.Bt_Help100 = New System.Windows.Forms.Button()
        Me.Pnl1000 = New System.Windows.Forms.Panel()
        Me.Pnl1000_Tool = New System.Windows.Forms.Panel()
        Me.Opt_gm0901 = New System.Windows.Forms.RadioButton()
        Me.Opt_gm0900 = New System.Windows.Forms.RadioButton()
        Me.Btn0902_Showall = New System.Windows.Forms.Button()
        Me.Pnl_Doshitsu = New System.Windows.Forms.Panel()
        Me.Btn0904_Doshitsu = New System.Windows.Forms.Button()
        Me.Pnl_Jyosai = New System.Windows.Forms.Panel()
        Me.Btn0903_Jyosai = New System.Windows.Forms.Button()
        Me.Tab_C010.SuspendLayout()
        Me.TabPage23.SuspendLayout()
        CType(Me.Pic_Msk, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Pnl1000.SuspendLayout()
        Me.Pnl1000_Tool.SuspendLayout()
        Me.Pnl_Doshitsu.SuspendLayout()
        Me.Pnl_Jyosai.SuspendLayout()
        Me.SuspendLayout()
        '
        'Tab_C010
        '
        Me.Tab_C010.Controls.Add(Me.TabPage23)
        Me.Tab_C010.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Tab_C010.ItemSize = New System.Drawing.Size(186, 24)
        Me.Tab_C010.Location = New System.Drawing.Point(81, 178)
        Me.Tab_C010.Name = "Tab_C010"
        Me.Tab_C010.SelectedIndex = 0
        Me.Tab_C010.Size = New System.Drawing.Size(944, 563)
        Me.Tab_C010.SizeMode = System.Windows.Forms.TabSizeMode.Fixed
        Me.Tab_C010.TabIndex = 75
        '
        'TabPage23
        '
        Me.TabPage23.Controls.Add(Me.Btn0900_Exp)
        Me.TabPage23.Controls.Add(Me.Btn0901_Rdn)
        Me.TabPage23.Controls.Add(Me.Pic_Msk)
        Me.TabPage23.Controls.Add(Me.Bt_Help100)
        Me.TabPage23.Controls.Add(Me.Pnl1000)
        Me.TabPage23.Location = New System.Drawing.Point(4, 28)
        Me.TabPage23.Name = "TabPage23"
        Me.TabPage23.Size = New System.Drawing.Size(936, 531)
        Me.TabPage23.TabIndex = 2
        Me.TabPage23.Text = "検討模式図"
        Me.TabPage23.UseVisualStyleBackColor = True
        '
        'Btn0900_Exp
        '
        Me.Btn0900_Exp.BackColor = System.Drawing.SystemColors.Control
        Me.Btn0900_Exp.Image = CType(resources.GetObject("Btn0900_Exp.Image"), System.Drawing.Image)
        Me.Btn0900_Exp.Location = New System.Drawing.Point(63, 332)
        Me.Btn0900_Exp.Name = "Btn0900_Exp"
        Me.Btn0900_Exp.Size = New System.Drawing.Size(24, 24)
        Me.Btn0900_Exp.TabIndex = 73
        Me.Btn0900_Exp.TabStop = False
        Me.Btn0900_Exp.UseVisualStyleBackColor = False
        Me.Btn0900_Exp.Visible = False
        '
        'Btn0901_Rdn
        '
        Me.Btn0901_Rdn.BackColor = System.Drawing.SystemColors.Control
        Me.Btn0901_Rdn.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Btn0901_Rdn.Image = CType(resources.GetObject("Btn0901_Rdn.Image"), System.Drawing.Image)
        Me.Btn0901_Rdn.Location = New System.Drawing.Point(93, 332)
        Me.Btn0901_Rdn.Name = "Btn0901_Rdn"
        Me.Btn0901_Rdn.Size = New System.Drawing.Size(24, 24)
        Me.Btn0901_Rdn.TabIndex = 74
        Me.Btn0901_Rdn.TabStop = False
        Me.Btn0901_Rdn.UseVisualStyleBackColor = False
        Me.Btn0901_Rdn.Visible = False
        '
        'Pic_Msk
        '
        Me.Pic_Msk.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Pic_Msk.BackColor = System.Drawing.Color.Black
        Me.Pic_Msk.Location = New System.Drawing.Point(13, 27)
        Me.Pic_Msk.Name = "Pic_Msk"
        Me.Pic_Msk.Size = New System.Drawing.Size(903, 466)
        Me.Pic_Msk.TabIndex = 50
        Me.Pic_Msk.TabStop = False
        '
        'Bt_Help100
        '
        Me.Bt_Help100.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Bt_Help100.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Bt_Help100.Location = New System.Drawing.Point(874, 4)
        Me.Bt_Help100.Name = "Bt_Help100"
        Me.Bt_Help100.Size = New System.Drawing.Size(54, 22)
        Me.Bt_Help100.TabIndex = 47
        Me.Bt_Help100.Text = "ヘルプ"
        Me.Bt_Help100.UseVisualStyleBackColor = True
        '
        'Pnl1000
        '
        Me.Pnl1000.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Pnl1000.BackColor = System.Drawing.Color.Black
        Me.Pnl1000.Controls.Add(Me.Pnl1000_Tool)
        Me.Pnl1000.Controls.Add(Me.Pnl_Doshitsu)
        Me.Pnl1000.Controls.Add(Me.Pnl_Jyosai)
        Me.Pnl1000.Location = New System.Drawing.Point(13, 493)
        Me.Pnl1000.Name = "Pnl1000"
        Me.Pnl1000.Size = New System.Drawing.Size(903, 26)
        Me.Pnl1000.TabIndex = 99
        '
        'Pnl1000_Tool
        '
        Me.Pnl1000_Tool.BackColor = System.Drawing.Color.Black
        Me.Pnl1000_Tool.Controls.Add(Me.Opt_gm0901)
        Me.Pnl1000_Tool.Controls.Add(Me.Opt_gm0900)
        Me.Pnl1000_Tool.Controls.Add(Me.Btn0902_Showall)
        Me.Pnl1000_Tool.Location = New System.Drawing.Point(1, 0)
        Me.Pnl1000_Tool.Name = "Pnl1000_Tool"
        Me.Pnl1000_Tool.Size = New System.Drawing.Size(90, 26)
        Me.Pnl1000_Tool.TabIndex = 87
        '
        'Opt_gm0901
        '
        Me.Opt_gm0901.Appearance = System.Windows.Forms.Appearance.Button
        Me.Opt_gm0901.AutoEllipsis = True
        Me.Opt_gm0901.BackColor = System.Drawing.SystemColors.Control
        Me.Opt_gm0901.Image = CType(resources.GetObject("Opt_gm0901.Image"), System.Drawing.Image)
        Me.Opt_gm0901.Location = New System.Drawing.Point(25, 1)
        Me.Opt_gm0901.Margin = New System.Windows.Forms.Padding(4)
        Me.Opt_gm0901.Name = "Opt_gm0901"
        Me.Opt_gm0901.Size = New System.Drawing.Size(24, 24)
        Me.Opt_gm0901.TabIndex = 101
        Me.Opt_gm0901.TabStop = True
        Me.Opt_gm0901.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.Opt_gm0901.UseVisualStyleBackColor = False
        '
        'Opt_gm0900
        '
        Me.Opt_gm0900.Appearance = System.Windows.Forms.Appearance.Button
        Me.Opt_gm0900.AutoEllipsis = True
        Me.Opt_gm0900.BackColor = System.Drawing.SystemColors.Control
        Me.Opt_gm0900.Image = CType(resources.GetObject("Opt_gm0900.Image"), System.Drawing.Image)
        Me.Opt_gm0900.Location = New System.Drawing.Point(1, 1)
        Me.Opt_gm0900.Margin = New System.Windows.Forms.Padding(4)
        Me.Opt_gm0900.Name = "Opt_gm0900"
        Me.Opt_gm0900.Size = New System.Drawing.Size(24, 24)
        Me.Opt_gm0900.TabIndex = 100
        Me.Opt_gm0900.TabStop = True
        Me.Opt_gm0900.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.Opt_gm0900.UseVisualStyleBackColor = False
        '
        'Btn0902_Showall
        '
        Me.Btn0902_Showall.BackColor = System.Drawing.SystemColors.Control
        Me.Btn0902_Showall.Image = CType(resources.GetObject("Btn0902_Showall.Image"), System.Drawing.Image)
        Me.Btn0902_Showall.Location = New System.Drawing.Point(49, 1)
        Me.Btn0902_Showall.Name = "Btn0902_Showall"
        Me.Btn0902_Showall.Size = New System.Drawing.Size(24, 24)
        Me.Btn0902_Showall.TabIndex = 75
        Me.Btn0902_Showall.TabStop = False
        Me.Btn0902_Showall.UseVisualStyleBackColor = False
        '
        'Pnl_Doshitsu
        '
        Me.Pnl_Doshitsu.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Pnl_Doshitsu.BackColor = System.Drawing.Color.Black
        Me.Pnl_Doshitsu.Controls.Add(Me.Btn0904_Doshitsu)
        Me.Pnl_Doshitsu.Location = New System.Drawing.Point(670, 1)
        Me.Pnl_Doshitsu.Name = "Pnl_Doshitsu"
        Me.Pnl_Doshitsu.Size = New System.Drawing.Size(117, 30)
        Me.Pnl_Doshitsu.TabIndex = 101
        '
        'Btn0904_Doshitsu
        '
        Me.Btn0904_Doshitsu.BackColor = System.Drawing.SystemColors.Control
        Me.Btn0904_Doshitsu.Location = New System.Drawing.Point(3, 0)
        Me.Btn0904_Doshitsu.Name = "Btn0904_Doshitsu"
        Me.Btn0904_Doshitsu.Size = New System.Drawing.Size(110, 24)
        Me.Btn0904_Doshitsu.TabIndex = 76
        Me.Btn0904_Doshitsu.TabStop = False
        Me.Btn0904_Doshitsu.Text = "土質条件切替"
        Me.Btn0904_Doshitsu.UseVisualStyleBackColor = False
        '
        'Pnl_Jyosai
        '
        Me.Pnl_Jyosai.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Pnl_Jyosai.BackColor = System.Drawing.Color.Black
        Me.Pnl_Jyosai.Controls.Add(Me.Btn0903_Jyosai)
        Me.Pnl_Jyosai.Location = New System.Drawing.Point(787, 1)
        Me.Pnl_Jyosai.Name = "Pnl_Jyosai"
        Me.Pnl_Jyosai.Size = New System.Drawing.Size(117, 30)
        Me.Pnl_Jyosai.TabIndex = 100
        '
        'Btn0903_Jyosai
        '
        Me.Btn0903_Jyosai.BackColor = System.Drawing.SystemColors.Control
        Me.Btn0903_Jyosai.Location = New System.Drawing.Point(0, 0)
        Me.Btn0903_Jyosai.Name = "Btn0903_Jyosai"
        Me.Btn0903_Jyosai.Size = New System.Drawing.Size(110, 24)
        Me.Btn0903_Jyosai.TabIndex = 76
        Me.Btn0903_Jyosai.TabStop = False
        Me.Btn0903_Jyosai.Text = "上載荷重切替"
        Me.Btn0903_Jyosai.UseVisualStyleBackColor = False
        '
        'FrmM_MskDat
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(8.0!, 15.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(1107, 919)
        Me.Controls.Add(Me.Tab_C010)
        Me.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Margin = New System.Windows.Forms.Padding(4)
        Me.Name = "FrmM_MskDat"
        Me.Text = "FrmM_MskDat"
        Me.Tab_C010.ResumeLayout(False)
        Me.TabPage23.ResumeLayout(False)
        CType(Me.Pic_Msk, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Pnl1000.ResumeLayout(False)
        Me.Pnl1000_Tool.ResumeLayout(False)
        Me.Pnl_Doshitsu.ResumeLayout(False)
        Me.Pnl_Jyosai.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents Tab_C010 As System.Windows.Forms.TabControl
    Friend WithEvents TabPage23 As System.Windows.Forms.TabPage
    Friend WithEvents Pic_Msk As System.Windows.Forms.PictureBox
    Friend WithEvents Bt_Help100 As System.Windows.Forms.Button
    Friend WithEvents Pnl1000 As System.Windows.Forms.Panel
    Friend WithEvents Pnl1000_Tool As System.Windows.Forms.Panel
    Friend WithEvents Btn0902_Showall As System.Windows.Forms.Button
    Friend WithEvents Btn0901_Rdn As System.Windows.Forms.Button
    Friend WithEvents Btn0900_Exp As System.Windows.Forms.Button
    Friend WithEvents Pnl_Doshitsu As System.Windows.Forms.Panel
    Friend WithEvents Btn0904_Doshitsu As System.Windows.Forms.Button
    Friend WithEvents Pnl_Jyosai As System.Windows.Forms.Panel
    Friend WithEvents Btn0903_Jyosai As System.Windows.Forms.Button
    Friend WithEvents Opt_gm0901 As System.Windows.Forms.RadioButton
    Friend WithEvents Opt_gm0900 As System.Windows.Forms.RadioButton
End Class
