<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FrmM_JbkDat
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

    'Windows フォーム デザイナーで必要です。
    Private components As System.ComponentModel.IContainer

    'メモ: 以下のプロシージャは Windows フォーム デザイナーで必要です。
    'Windows フォーム デザイナーを使用して変更できます。  
    'コード エディターを使って変更しないでください。
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FrmM_JbkDat))
        Me.Tab_C002 = New System.Windows.Forms.TabControl()
        Me.TabPage6 = New System.Windows.Forms.TabPage()
        Me.Btn0212_Exp = New System.Windows.Forms.Button()
        Me.Btn0213_Rdn = New System.Windows.Forms.Button()
        Me.Pic_Jyobu = New System.Windows.Forms.PictureBox()
        Me.Bt_Help020 = New System.Windows.Forms.Button()
        Me.Pnl0202_Btn = New System.Windows.Forms.Panel()
        Me.Gpb_gm0200 = New System.Windows.Forms.GroupBox()
        Me.Opt_gm0211 = New System.Windows.Forms.RadioButton()
        Me.Opt_gm0210 = New System.Windows.Forms.RadioButton()
        Me.Btn0202_DelLine = New System.Windows.Forms.Button()
        Me.Btn0200_Zahyo = New System.Windows.Forms.Button()
        Me.Btn0211_DosKnt = New System.Windows.Forms.Button()
        Me.Btn0201_AddLine = New System.Windows.Forms.Button()
        Me.Btn0210_PairBlock = New System.Windows.Forms.Button()
        Me.Btn0203_AddBlock = New System.Windows.Forms.Button()
        Me.Btn0209_ChgKnt = New System.Windows.Forms.Button()
        Me.Btn0204_DelBlock = New System.Windows.Forms.Button()
        Me.Btn0208_DelKnt = New System.Windows.Forms.Button()
        Me.Btn0205_BlockNo = New System.Windows.Forms.Button()
        Me.Btn0207_AddKnt = New System.Windows.Forms.Button()
        Me.Btn0206_ChgBlock = New System.Windows.Forms.Button()
        Me.Pnl0200_Pic = New System.Windows.Forms.Panel()
        Me.Pnl0201_Tool = New System.Windows.Forms.Panel()
        Me.Opt_gm0201 = New System.Windows.Forms.RadioButton()
        Me.Btn0214_Showall = New System.Windows.Forms.Button()
        Me.Opt_gm0200 = New System.Windows.Forms.RadioButton()
        Me.Tab_C002.SuspendLayout()
        Me.TabPage6.SuspendLayout()
        CType(Me.Pic_Jyobu, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Pnl0202_Btn.SuspendLayout()
        Me.Gpb_gm0200.SuspendLayout()
        Me.Pnl0200_Pic.SuspendLayout()
        Me.Pnl0201_Tool.SuspendLayout()
        Me.SuspendLayout()
        '
        'Tab_C002
        '
        Me.Tab_C002.Controls.Add(Me.TabPage6)
        Me.Tab_C002.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Tab_C002.ItemSize = New System.Drawing.Size(186, 24)
        Me.Tab_C002.Location = New System.Drawing.Point(38, 62)
        Me.Tab_C002.Name = "Tab_C002"
        Me.Tab_C002.SelectedIndex = 0
        Me.Tab_C002.Size = New System.Drawing.Size(944, 563)
        Me.Tab_C002.SizeMode = System.Windows.Forms.TabSizeMode.Fixed
        Me.Tab_C002.TabIndex = 67
        '
        'TabPage6
        '
        Me.TabPage6.Controls.Add(Me.Btn0212_Exp)
        Me.TabPage6.Controls.Add(Me.Btn0213_Rdn)
        Me.TabPage6.Controls.Add(Me.Pic_Jyobu)
        Me.TabPage6.Controls.Add(Me.Bt_Help020)
        Me.TabPage6.Controls.Add(Me.Pnl0202_Btn)
        Me.TabPage6.Controls.Add(Me.Pnl0200_Pic)
        Me.TabPage6.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.TabPage6.Location = New System.Drawing.Point(4, 28)
        Me.TabPage6.Name = "TabPage6"
        Me.TabPage6.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage6.Size = New System.Drawing.Size(936, 531)
        Me.TabPage6.TabIndex = 0
        Me.TabPage6.Text = "形状入力"
        Me.TabPage6.UseVisualStyleBackColor = True
        '
        'Btn0212_Exp
        '
        Me.Btn0212_Exp.Image = CType(resources.GetObject("Btn0212_Exp.Image"), System.Drawing.Image)
        Me.Btn0212_Exp.Location = New System.Drawing.Point(63, 387)
        Me.Btn0212_Exp.Name = "Btn0212_Exp"
        Me.Btn0212_Exp.Size = New System.Drawing.Size(24, 24)
        Me.Btn0212_Exp.TabIndex = 73
        Me.Btn0212_Exp.TabStop = False
        Me.Btn0212_Exp.UseVisualStyleBackColor = True
        Me.Btn0212_Exp.Visible = False
        '
        'Btn0213_Rdn
        '
        Me.Btn0213_Rdn.BackColor = System.Drawing.Color.Black
        Me.Btn0213_Rdn.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Btn0213_Rdn.Image = CType(resources.GetObject("Btn0213_Rdn.Image"), System.Drawing.Image)
        Me.Btn0213_Rdn.Location = New System.Drawing.Point(93, 387)
        Me.Btn0213_Rdn.Name = "Btn0213_Rdn"
        Me.Btn0213_Rdn.Size = New System.Drawing.Size(24, 24)
        Me.Btn0213_Rdn.TabIndex = 74
        Me.Btn0213_Rdn.TabStop = False
        Me.Btn0213_Rdn.UseVisualStyleBackColor = False
        Me.Btn0213_Rdn.Visible = False
        '
        'Pic_Jyobu
        '
        Me.Pic_Jyobu.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Pic_Jyobu.BackColor = System.Drawing.Color.Black
        Me.Pic_Jyobu.Location = New System.Drawing.Point(13, 27)
        Me.Pic_Jyobu.Name = "Pic_Jyobu"
        Me.Pic_Jyobu.Size = New System.Drawing.Size(761, 466)
        Me.Pic_Jyobu.TabIndex = 40
        Me.Pic_Jyobu.TabStop = False
        '
        'Bt_Help020
        '
        Me.Bt_Help020.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Bt_Help020.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Bt_Help020.Location = New System.Drawing.Point(874, 4)
        Me.Bt_Help020.Name = "Bt_Help020"
        Me.Bt_Help020.Size = New System.Drawing.Size(54, 22)
        Me.Bt_Help020.TabIndex = 34
        Me.Bt_Help020.Text = "ヘルプ"
        Me.Bt_Help020.UseVisualStyleBackColor = True
        '
        'Pnl0202_Btn
        '
        Me.Pnl0202_Btn.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Pnl0202_Btn.Controls.Add(Me.Gpb_gm0200)
        Me.Pnl0202_Btn.Controls.Add(Me.Btn0202_DelLine)
        Me.Pnl0202_Btn.Controls.Add(Me.Btn0200_Zahyo)
        Me.Pnl0202_Btn.Controls.Add(Me.Btn0211_DosKnt)
        Me.Pnl0202_Btn.Controls.Add(Me.Btn0201_AddLine)
        Me.Pnl0202_Btn.Controls.Add(Me.Btn0210_PairBlock)
        Me.Pnl0202_Btn.Controls.Add(Me.Btn0203_AddBlock)
        Me.Pnl0202_Btn.Controls.Add(Me.Btn0209_ChgKnt)
        Me.Pnl0202_Btn.Controls.Add(Me.Btn0204_DelBlock)
        Me.Pnl0202_Btn.Controls.Add(Me.Btn0208_DelKnt)
        Me.Pnl0202_Btn.Controls.Add(Me.Btn0205_BlockNo)
        Me.Pnl0202_Btn.Controls.Add(Me.Btn0207_AddKnt)
        Me.Pnl0202_Btn.Controls.Add(Me.Btn0206_ChgBlock)
        Me.Pnl0202_Btn.Location = New System.Drawing.Point(775, 28)
        Me.Pnl0202_Btn.Name = "Pnl0202_Btn"
        Me.Pnl0202_Btn.Size = New System.Drawing.Size(150, 491)
        Me.Pnl0202_Btn.TabIndex = 101
        '
        'Gpb_gm0200
        '
        Me.Gpb_gm0200.Controls.Add(Me.Opt_gm0211)
        Me.Gpb_gm0200.Controls.Add(Me.Opt_gm0210)
        Me.Gpb_gm0200.Location = New System.Drawing.Point(10, 403)
        Me.Gpb_gm0200.Name = "Gpb_gm0200"
        Me.Gpb_gm0200.Size = New System.Drawing.Size(133, 78)
        Me.Gpb_gm0200.TabIndex = 12
        Me.Gpb_gm0200.TabStop = False
        Me.Gpb_gm0200.Text = "ブロック分割手法"
        '
        'Opt_gm0211
        '
        Me.Opt_gm0211.AutoSize = True
        Me.Opt_gm0211.Location = New System.Drawing.Point(18, 44)
        Me.Opt_gm0211.Name = "Opt_gm0211"
        Me.Opt_gm0211.Size = New System.Drawing.Size(80, 19)
        Me.Opt_gm0211.TabIndex = 69
        Me.Opt_gm0211.TabStop = True
        Me.Opt_gm0211.Text = "パターン２"
        Me.Opt_gm0211.UseVisualStyleBackColor = True
        '
        'Opt_gm0210
        '
        Me.Opt_gm0210.AutoSize = True
        Me.Opt_gm0210.Location = New System.Drawing.Point(18, 19)
        Me.Opt_gm0210.Name = "Opt_gm0210"
        Me.Opt_gm0210.Size = New System.Drawing.Size(80, 19)
        Me.Opt_gm0210.TabIndex = 68
        Me.Opt_gm0210.TabStop = True
        Me.Opt_gm0210.Text = "パターン１"
        Me.Opt_gm0210.UseVisualStyleBackColor = True
        '
        'Btn0202_DelLine
        '
        Me.Btn0202_DelLine.Location = New System.Drawing.Point(10, 69)
        Me.Btn0202_DelLine.Name = "Btn0202_DelLine"
        Me.Btn0202_DelLine.Size = New System.Drawing.Size(133, 27)
        Me.Btn0202_DelLine.TabIndex = 2
        Me.Btn0202_DelLine.Text = "線分削除"
        Me.Btn0202_DelLine.UseVisualStyleBackColor = True
        '
        'Btn0200_Zahyo
        '
        Me.Btn0200_Zahyo.Location = New System.Drawing.Point(10, 11)
        Me.Btn0200_Zahyo.Name = "Btn0200_Zahyo"
        Me.Btn0200_Zahyo.Size = New System.Drawing.Size(133, 27)
        Me.Btn0200_Zahyo.TabIndex = 0
        Me.Btn0200_Zahyo.Text = "座標入力"
        Me.Btn0200_Zahyo.UseVisualStyleBackColor = True
        '
        'Btn0211_DosKnt
        '
        Me.Btn0211_DosKnt.Location = New System.Drawing.Point(10, 370)
        Me.Btn0211_DosKnt.Name = "Btn0211_DosKnt"
        Me.Btn0211_DosKnt.Size = New System.Drawing.Size(133, 27)
        Me.Btn0211_DosKnt.TabIndex = 11
        Me.Btn0211_DosKnt.Text = "土圧作用点設定"
        Me.Btn0211_DosKnt.UseVisualStyleBackColor = True
        '
        'Btn0201_AddLine
        '
        Me.Btn0201_AddLine.Location = New System.Drawing.Point(10, 40)
        Me.Btn0201_AddLine.Name = "Btn0201_AddLine"
        Me.Btn0201_AddLine.Size = New System.Drawing.Size(133, 27)
        Me.Btn0201_AddLine.TabIndex = 1
        Me.Btn0201_AddLine.Text = "線分追加"
        Me.Btn0201_AddLine.UseVisualStyleBackColor = True
        '
        'Btn0210_PairBlock
        '
        Me.Btn0210_PairBlock.Location = New System.Drawing.Point(10, 341)
        Me.Btn0210_PairBlock.Name = "Btn0210_PairBlock"
        Me.Btn0210_PairBlock.Size = New System.Drawing.Size(133, 27)
        Me.Btn0210_PairBlock.TabIndex = 10
        Me.Btn0210_PairBlock.Text = "関連ブロック設定"
        Me.Btn0210_PairBlock.UseVisualStyleBackColor = True
        '
        'Btn0203_AddBlock
        '
        Me.Btn0203_AddBlock.Location = New System.Drawing.Point(10, 110)
        Me.Btn0203_AddBlock.Name = "Btn0203_AddBlock"
        Me.Btn0203_AddBlock.Size = New System.Drawing.Size(133, 27)
        Me.Btn0203_AddBlock.TabIndex = 3
        Me.Btn0203_AddBlock.Text = "ブロック登録"
        Me.Btn0203_AddBlock.UseVisualStyleBackColor = True
        '
        'Btn0209_ChgKnt
        '
        Me.Btn0209_ChgKnt.Location = New System.Drawing.Point(10, 298)
        Me.Btn0209_ChgKnt.Name = "Btn0209_ChgKnt"
        Me.Btn0209_ChgKnt.Size = New System.Drawing.Size(133, 27)
        Me.Btn0209_ChgKnt.TabIndex = 9
        Me.Btn0209_ChgKnt.Text = "検討点編集"
        Me.Btn0209_ChgKnt.UseVisualStyleBackColor = True
        '
        'Btn0204_DelBlock
        '
        Me.Btn0204_DelBlock.Location = New System.Drawing.Point(10, 139)
        Me.Btn0204_DelBlock.Name = "Btn0204_DelBlock"
        Me.Btn0204_DelBlock.Size = New System.Drawing.Size(133, 27)
        Me.Btn0204_DelBlock.TabIndex = 4
        Me.Btn0204_DelBlock.Text = "ブロック削除"
        Me.Btn0204_DelBlock.UseVisualStyleBackColor = True
        '
        'Btn0208_DelKnt
        '
        Me.Btn0208_DelKnt.Location = New System.Drawing.Point(10, 269)
        Me.Btn0208_DelKnt.Name = "Btn0208_DelKnt"
        Me.Btn0208_DelKnt.Size = New System.Drawing.Size(133, 27)
        Me.Btn0208_DelKnt.TabIndex = 8
        Me.Btn0208_DelKnt.Text = "検討点削除"
        Me.Btn0208_DelKnt.UseVisualStyleBackColor = True
        '
        'Btn0205_BlockNo
        '
        Me.Btn0205_BlockNo.Location = New System.Drawing.Point(10, 168)
        Me.Btn0205_BlockNo.Name = "Btn0205_BlockNo"
        Me.Btn0205_BlockNo.Size = New System.Drawing.Size(133, 27)
        Me.Btn0205_BlockNo.TabIndex = 5
        Me.Btn0205_BlockNo.Text = "ブロック番号移動"
        Me.Btn0205_BlockNo.UseVisualStyleBackColor = True
        '
        'Btn0207_AddKnt
        '
        Me.Btn0207_AddKnt.Location = New System.Drawing.Point(10, 240)
        Me.Btn0207_AddKnt.Name = "Btn0207_AddKnt"
        Me.Btn0207_AddKnt.Size = New System.Drawing.Size(133, 27)
        Me.Btn0207_AddKnt.TabIndex = 7
        Me.Btn0207_AddKnt.Text = "検討点登録"
        Me.Btn0207_AddKnt.UseVisualStyleBackColor = True
        '
        'Btn0206_ChgBlock
        '
        Me.Btn0206_ChgBlock.Location = New System.Drawing.Point(10, 197)
        Me.Btn0206_ChgBlock.Name = "Btn0206_ChgBlock"
        Me.Btn0206_ChgBlock.Size = New System.Drawing.Size(133, 27)
        Me.Btn0206_ChgBlock.TabIndex = 6
        Me.Btn0206_ChgBlock.Text = "ブロック編集"
        Me.Btn0206_ChgBlock.UseVisualStyleBackColor = True
        '
        'Pnl0200_Pic
        '
        Me.Pnl0200_Pic.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Pnl0200_Pic.BackColor = System.Drawing.Color.Black
        Me.Pnl0200_Pic.Controls.Add(Me.Pnl0201_Tool)
        Me.Pnl0200_Pic.Location = New System.Drawing.Point(13, 493)
        Me.Pnl0200_Pic.Name = "Pnl0200_Pic"
        Me.Pnl0200_Pic.Size = New System.Drawing.Size(761, 26)
        Me.Pnl0200_Pic.TabIndex = 99
        '
        'Pnl0201_Tool
        '
        Me.Pnl0201_Tool.BackColor = System.Drawing.Color.Black
        Me.Pnl0201_Tool.Controls.Add(Me.Opt_gm0201)
        Me.Pnl0201_Tool.Controls.Add(Me.Btn0214_Showall)
        Me.Pnl0201_Tool.Controls.Add(Me.Opt_gm0200)
        Me.Pnl0201_Tool.ForeColor = System.Drawing.Color.White
        Me.Pnl0201_Tool.Location = New System.Drawing.Point(1, 0)
        Me.Pnl0201_Tool.Name = "Pnl0201_Tool"
        Me.Pnl0201_Tool.Size = New System.Drawing.Size(91, 26)
        Me.Pnl0201_Tool.TabIndex = 86
        '
        'Opt_gm0201
        '
        Me.Opt_gm0201.Appearance = System.Windows.Forms.Appearance.Button
        Me.Opt_gm0201.AutoEllipsis = True
        Me.Opt_gm0201.BackColor = System.Drawing.SystemColors.Control
        Me.Opt_gm0201.Image = CType(resources.GetObject("Opt_gm0201.Image"), System.Drawing.Image)
        Me.Opt_gm0201.Location = New System.Drawing.Point(25, 1)
        Me.Opt_gm0201.Margin = New System.Windows.Forms.Padding(4)
        Me.Opt_gm0201.Name = "Opt_gm0201"
        Me.Opt_gm0201.Size = New System.Drawing.Size(24, 24)
        Me.Opt_gm0201.TabIndex = 103
        Me.Opt_gm0201.TabStop = True
        Me.Opt_gm0201.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.Opt_gm0201.UseVisualStyleBackColor = False
        '
        'Btn0214_Showall
        '
        Me.Btn0214_Showall.Image = CType(resources.GetObject("Btn0214_Showall.Image"), System.Drawing.Image)
        Me.Btn0214_Showall.Location = New System.Drawing.Point(49, 1)
        Me.Btn0214_Showall.Name = "Btn0214_Showall"
        Me.Btn0214_Showall.Size = New System.Drawing.Size(24, 24)
        Me.Btn0214_Showall.TabIndex = 75
        Me.Btn0214_Showall.TabStop = False
        Me.Btn0214_Showall.UseVisualStyleBackColor = True
        '
        'Opt_gm0200
        '
        Me.Opt_gm0200.Appearance = System.Windows.Forms.Appearance.Button
        Me.Opt_gm0200.AutoEllipsis = True
        Me.Opt_gm0200.BackColor = System.Drawing.SystemColors.Control
        Me.Opt_gm0200.Image = CType(resources.GetObject("Opt_gm0200.Image"), System.Drawing.Image)
        Me.Opt_gm0200.Location = New System.Drawing.Point(1, 1)
        Me.Opt_gm0200.Margin = New System.Windows.Forms.Padding(4)
        Me.Opt_gm0200.Name = "Opt_gm0200"
        Me.Opt_gm0200.Size = New System.Drawing.Size(24, 24)
        Me.Opt_gm0200.TabIndex = 102
        Me.Opt_gm0200.TabStop = True
        Me.Opt_gm0200.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.Opt_gm0200.UseVisualStyleBackColor = False
        '
        'FrmM_JbkDat
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(8.0!, 15.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(1252, 1002)
        Me.Controls.Add(Me.Tab_C002)
        Me.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Margin = New System.Windows.Forms.Padding(4)
        Me.Name = "FrmM_JbkDat"
        Me.Text = "FrmM_JbkDat"
        Me.Tab_C002.ResumeLayout(False)
        Me.TabPage6.ResumeLayout(False)
        CType(Me.Pic_Jyobu, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Pnl0202_Btn.ResumeLayout(False)
        Me.Gpb_gm0200.ResumeLayout(False)
        Me.Gpb_gm0200.PerformLayout()
        Me.Pnl0200_Pic.ResumeLayout(False)
        Me.Pnl0201_Tool.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents Tab_C002 As System.Windows.Forms.TabControl
    Friend WithEvents TabPage6 As System.Windows.Forms.TabPage
    Friend WithEvents Pic_Jyobu As System.Windows.Forms.PictureBox
    Friend WithEvents Bt_Help020 As System.Windows.Forms.Button
    Friend WithEvents Pnl0202_Btn As System.Windows.Forms.Panel
    Friend WithEvents Btn0202_DelLine As System.Windows.Forms.Button
    Friend WithEvents Btn0200_Zahyo As System.Windows.Forms.Button
    Friend WithEvents Btn0211_DosKnt As System.Windows.Forms.Button
    Friend WithEvents Btn0201_AddLine As System.Windows.Forms.Button
    Friend WithEvents Btn0210_PairBlock As System.Windows.Forms.Button
    Friend WithEvents Btn0203_AddBlock As System.Windows.Forms.Button
    Friend WithEvents Btn0209_ChgKnt As System.Windows.Forms.Button
    Friend WithEvents Btn0204_DelBlock As System.Windows.Forms.Button
    Friend WithEvents Btn0208_DelKnt As System.Windows.Forms.Button
    Friend WithEvents Btn0205_BlockNo As System.Windows.Forms.Button
    Friend WithEvents Btn0207_AddKnt As System.Windows.Forms.Button
    Friend WithEvents Btn0206_ChgBlock As System.Windows.Forms.Button
    Friend WithEvents Pnl0200_Pic As System.Windows.Forms.Panel
    Friend WithEvents Pnl0201_Tool As System.Windows.Forms.Panel
    Friend WithEvents Btn0214_Showall As System.Windows.Forms.Button
    Friend WithEvents Btn0213_Rdn As System.Windows.Forms.Button
    Friend WithEvents Btn0212_Exp As System.Windows.Forms.Button
    Friend WithEvents Opt_gm0201 As System.Windows.Forms.RadioButton
    Friend WithEvents Opt_gm0200 As System.Windows.Forms.RadioButton
    Friend WithEvents Gpb_gm0200 As System.Windows.Forms.GroupBox
    Friend WithEvents Opt_gm0211 As System.Windows.Forms.RadioButton
    Friend WithEvents Opt_gm0210 As System.Windows.Forms.RadioButton
End Class
