<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FrmM_FskSgn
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
        Me.Tab_C006 = New System.Windows.Forms.TabControl()
        Me.TabPage15 = New System.Windows.Forms.TabPage()
        Me.Gpb_gm0606 = New System.Windows.Forms.GroupBox()
        Me.Label118 = New System.Windows.Forms.Label()
        Me.Label116 = New System.Windows.Forms.Label()
        Me.Txt_gm0611 = New System.Windows.Forms.TextBox()
        Me.Label117 = New System.Windows.Forms.Label()
        Me.Gpb_gm0605 = New System.Windows.Forms.GroupBox()
        Me.Txt_gm0609 = New System.Windows.Forms.TextBox()
        Me.Label112 = New System.Windows.Forms.Label()
        Me.Txt_gm0610 = New System.Windows.Forms.TextBox()
        Me.Label113 = New System.Windows.Forms.Label()
        Me.Gpb_gm0604 = New System.Windows.Forms.GroupBox()
        Me.Txt_gm0607 = New System.Windows.Forms.TextBox()
        Me.Label83 = New System.Windows.Forms.Label()
        Me.Txt_gm0608 = New System.Windows.Forms.TextBox()
        Me.Label111 = New System.Windows.Forms.Label()
        Me.Gpb_gm0600 = New System.Windows.Forms.GroupBox()
        Me.Gpb_gm0608 = New System.Windows.Forms.GroupBox()
        Me.Gpb_gm0603 = New System.Windows.Forms.GroupBox()
        Me.Rbt_gm0603 = New System.Windows.Forms.RadioButton()
        Me.Rbt_gm0602 = New System.Windows.Forms.RadioButton()
        Me.Txt_gm0606 = New System.Windows.Forms.TextBox()
        Me.Lbl_gm0600_FSKDanKeta = New System.Windows.Forms.Label()
        Me.Gpb_gm0607 = New System.Windows.Forms.GroupBox()
        Me.Txt_gm0605 = New System.Windows.Forms.TextBox()
        Me.Lbl_gm0600_AddYitTeigen = New System.Windows.Forms.Label()
        Me.Gpb_gm0602 = New System.Windows.Forms.GroupBox()
        Me.Txt_gm0602 = New System.Windows.Forms.TextBox()
        Me.Label93 = New System.Windows.Forms.Label()
        Me.Txt_gm0603 = New System.Windows.Forms.TextBox()
        Me.Label94 = New System.Windows.Forms.Label()
        Me.Rbt_gm0601 = New System.Windows.Forms.RadioButton()
        Me.Rbt_gm0600 = New System.Windows.Forms.RadioButton()
        Me.Gpb_gm0601 = New System.Windows.Forms.GroupBox()
        Me.Txt_gm0600 = New System.Windows.Forms.TextBox()
        Me.Label114 = New System.Windows.Forms.Label()
        Me.Txt_gm0601 = New System.Windows.Forms.TextBox()
        Me.Label115 = New System.Windows.Forms.Label()
        Me.Txt_gm0604 = New System.Windows.Forms.TextBox()
        Me.Label87 = New System.Windows.Forms.Label()
        Me.Bt_Help060 = New System.Windows.Forms.Button()
        Me.Gpb_gm0312 = New System.Windows.Forms.GroupBox()
        Me.Tab_C006.SuspendLayout()
        Me.TabPage15.SuspendLayout()
        Me.Gpb_gm0606.SuspendLayout()
        Me.Gpb_gm0605.SuspendLayout()
        Me.Gpb_gm0604.SuspendLayout()
        Me.Gpb_gm0600.SuspendLayout()
        Me.Gpb_gm0608.SuspendLayout()
        Me.Gpb_gm0603.SuspendLayout()
        Me.Gpb_gm0607.SuspendLayout()
        Me.Gpb_gm0602.SuspendLayout()
        Me.Gpb_gm0601.SuspendLayout()
        Me.SuspendLayout()
        '
        'Tab_C006
        '
        Me.Tab_C006.Controls.Add(Me.TabPage15)
        Me.Tab_C006.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Tab_C006.ItemSize = New System.Drawing.Size(186, 24)
        Me.Tab_C006.Location = New System.Drawing.Point(53, 64)
        Me.Tab_C006.Name = "Tab_C006"
        Me.Tab_C006.SelectedIndex = 0
        Me.Tab_C006.Size = New System.Drawing.Size(944, 563)
        Me.Tab_C006.SizeMode = System.Windows.Forms.TabSizeMode.Fixed
        Me.Tab_C006.TabIndex = 71
        '
        'TabPage15
        '
        Me.TabPage15.Controls.Add(Me.Gpb_gm0606)
        Me.TabPage15.Controls.Add(Me.Gpb_gm0605)
        Me.TabPage15.Controls.Add(Me.Gpb_gm0604)
        Me.TabPage15.Controls.Add(Me.Gpb_gm0600)
        Me.TabPage15.Controls.Add(Me.Bt_Help060)
        Me.TabPage15.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.TabPage15.Location = New System.Drawing.Point(4, 28)
        Me.TabPage15.Name = "TabPage15"
        Me.TabPage15.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage15.Size = New System.Drawing.Size(936, 531)
        Me.TabPage15.TabIndex = 0
        Me.TabPage15.Text = "腐食"
        Me.TabPage15.UseVisualStyleBackColor = True
        '
        'Gpb_gm0606
        '
        Me.Gpb_gm0606.Controls.Add(Me.Label118)
        Me.Gpb_gm0606.Controls.Add(Me.Label116)
        Me.Gpb_gm0606.Controls.Add(Me.Txt_gm0611)
        Me.Gpb_gm0606.Controls.Add(Me.Label117)
        Me.Gpb_gm0606.Location = New System.Drawing.Point(477, 222)
        Me.Gpb_gm0606.Name = "Gpb_gm0606"
        Me.Gpb_gm0606.Size = New System.Drawing.Size(354, 78)
        Me.Gpb_gm0606.TabIndex = 3
        Me.Gpb_gm0606.TabStop = False
        Me.Gpb_gm0606.Text = "杭鋼材"
        '
        'Label118
        '
        Me.Label118.AutoSize = True
        Me.Label118.ForeColor = System.Drawing.Color.Red
        Me.Label118.Location = New System.Drawing.Point(164, 24)
        Me.Label118.Name = "Label118"
        Me.Label118.Size = New System.Drawing.Size(169, 15)
        Me.Label118.TabIndex = 4
        Me.Label118.Text = "(※)杭条件より杭毎に設定"
        '
        'Label116
        '
        Me.Label116.AutoSize = True
        Me.Label116.Location = New System.Drawing.Point(15, 24)
        Me.Label116.Name = "Label116"
        Me.Label116.Size = New System.Drawing.Size(127, 15)
        Me.Label116.TabIndex = 3
        Me.Label116.Text = "腐食速度 (mm/年)"
        '
        'Txt_gm0611
        '
        Me.Txt_gm0611.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Txt_gm0611.Location = New System.Drawing.Point(253, 45)
        Me.Txt_gm0611.Name = "Txt_gm0611"
        Me.Txt_gm0611.Size = New System.Drawing.Size(83, 22)
        Me.Txt_gm0611.TabIndex = 0
        '
        'Label117
        '
        Me.Label117.AutoSize = True
        Me.Label117.Location = New System.Drawing.Point(15, 49)
        Me.Label117.Name = "Label117"
        Me.Label117.Size = New System.Drawing.Size(97, 15)
        Me.Label117.TabIndex = 1
        Me.Label117.Text = "耐用年数 (年)"
        '
        'Gpb_gm0605
        '
        Me.Gpb_gm0605.Controls.Add(Me.Txt_gm0609)
        Me.Gpb_gm0605.Controls.Add(Me.Label112)
        Me.Gpb_gm0605.Controls.Add(Me.Txt_gm0610)
        Me.Gpb_gm0605.Controls.Add(Me.Label113)
        Me.Gpb_gm0605.Location = New System.Drawing.Point(477, 125)
        Me.Gpb_gm0605.Name = "Gpb_gm0605"
        Me.Gpb_gm0605.Size = New System.Drawing.Size(354, 81)
        Me.Gpb_gm0605.TabIndex = 2
        Me.Gpb_gm0605.TabStop = False
        Me.Gpb_gm0605.Text = "腹起こし材"
        '
        'Txt_gm0609
        '
        Me.Txt_gm0609.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Txt_gm0609.Location = New System.Drawing.Point(253, 20)
        Me.Txt_gm0609.Name = "Txt_gm0609"
        Me.Txt_gm0609.Size = New System.Drawing.Size(83, 22)
        Me.Txt_gm0609.TabIndex = 0
        '
        'Label112
        '
        Me.Label112.AutoSize = True
        Me.Label112.Location = New System.Drawing.Point(15, 24)
        Me.Label112.Name = "Label112"
        Me.Label112.Size = New System.Drawing.Size(127, 15)
        Me.Label112.TabIndex = 3
        Me.Label112.Text = "腐食速度 (mm/年)"
        '
        'Txt_gm0610
        '
        Me.Txt_gm0610.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Txt_gm0610.Location = New System.Drawing.Point(253, 44)
        Me.Txt_gm0610.Name = "Txt_gm0610"
        Me.Txt_gm0610.Size = New System.Drawing.Size(83, 22)
        Me.Txt_gm0610.TabIndex = 1
        '
        'Label113
        '
        Me.Label113.AutoSize = True
        Me.Label113.Location = New System.Drawing.Point(15, 49)
        Me.Label113.Name = "Label113"
        Me.Label113.Size = New System.Drawing.Size(97, 15)
        Me.Label113.TabIndex = 1
        Me.Label113.Text = "耐用年数 (年)"
        '
        'Gpb_gm0604
        '
        Me.Gpb_gm0604.Controls.Add(Me.Txt_gm0607)
        Me.Gpb_gm0604.Controls.Add(Me.Label83)
        Me.Gpb_gm0604.Controls.Add(Me.Txt_gm0608)
        Me.Gpb_gm0604.Controls.Add(Me.Label111)
        Me.Gpb_gm0604.Location = New System.Drawing.Point(475, 29)
        Me.Gpb_gm0604.Name = "Gpb_gm0604"
        Me.Gpb_gm0604.Size = New System.Drawing.Size(354, 81)
        Me.Gpb_gm0604.TabIndex = 1
        Me.Gpb_gm0604.TabStop = False
        Me.Gpb_gm0604.Text = "タイロッド"
        '
        'Txt_gm0607
        '
        Me.Txt_gm0607.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Txt_gm0607.Location = New System.Drawing.Point(253, 21)
        Me.Txt_gm0607.Name = "Txt_gm0607"
        Me.Txt_gm0607.Size = New System.Drawing.Size(83, 22)
        Me.Txt_gm0607.TabIndex = 0
        '
        'Label83
        '
        Me.Label83.AutoSize = True
        Me.Label83.Location = New System.Drawing.Point(15, 24)
        Me.Label83.Name = "Label83"
        Me.Label83.Size = New System.Drawing.Size(127, 15)
        Me.Label83.TabIndex = 3
        Me.Label83.Text = "腐食速度 (mm/年)"
        '
        'Txt_gm0608
        '
        Me.Txt_gm0608.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Txt_gm0608.Location = New System.Drawing.Point(253, 45)
        Me.Txt_gm0608.Name = "Txt_gm0608"
        Me.Txt_gm0608.Size = New System.Drawing.Size(83, 22)
        Me.Txt_gm0608.TabIndex = 1
        '
        'Label111
        '
        Me.Label111.AutoSize = True
        Me.Label111.Location = New System.Drawing.Point(15, 48)
        Me.Label111.Name = "Label111"
        Me.Label111.Size = New System.Drawing.Size(97, 15)
        Me.Label111.TabIndex = 1
        Me.Label111.Text = "耐用年数 (年)"
        '
        'Gpb_gm0600
        '
        Me.Gpb_gm0600.Controls.Add(Me.Gpb_gm0608)
        Me.Gpb_gm0600.Controls.Add(Me.Gpb_gm0607)
        Me.Gpb_gm0600.Controls.Add(Me.Gpb_gm0602)
        Me.Gpb_gm0600.Controls.Add(Me.Gpb_gm0601)
        Me.Gpb_gm0600.Controls.Add(Me.Txt_gm0604)
        Me.Gpb_gm0600.Controls.Add(Me.Label87)
        Me.Gpb_gm0600.Location = New System.Drawing.Point(25, 29)
        Me.Gpb_gm0600.Name = "Gpb_gm0600"
        Me.Gpb_gm0600.Size = New System.Drawing.Size(426, 455)
        Me.Gpb_gm0600.TabIndex = 0
        Me.Gpb_gm0600.TabStop = False
        Me.Gpb_gm0600.Text = "前面矢板"
        '
        'Gpb_gm0608
        '
        Me.Gpb_gm0608.Controls.Add(Me.Gpb_gm0603)
        Me.Gpb_gm0608.Controls.Add(Me.Txt_gm0606)
        Me.Gpb_gm0608.Controls.Add(Me.Lbl_gm0600_FSKDanKeta)
        Me.Gpb_gm0608.Location = New System.Drawing.Point(8, 236)
        Me.Gpb_gm0608.Name = "Gpb_gm0608"
        Me.Gpb_gm0608.Size = New System.Drawing.Size(410, 135)
        Me.Gpb_gm0608.TabIndex = 3
        Me.Gpb_gm0608.TabStop = False
        Me.Gpb_gm0608.Text = "腐食後の断面性能"
        '
        'Gpb_gm0603
        '
        Me.Gpb_gm0603.Controls.Add(Me.Rbt_gm0603)
        Me.Gpb_gm0603.Controls.Add(Me.Rbt_gm0602)
        Me.Gpb_gm0603.Location = New System.Drawing.Point(8, 24)
        Me.Gpb_gm0603.Name = "Gpb_gm0603"
        Me.Gpb_gm0603.Size = New System.Drawing.Size(394, 70)
        Me.Gpb_gm0603.TabIndex = 0
        Me.Gpb_gm0603.TabStop = False
        Me.Gpb_gm0603.Text = "算出方法"
        '
        'Rbt_gm0603
        '
        Me.Rbt_gm0603.AutoSize = True
        Me.Rbt_gm0603.Location = New System.Drawing.Point(14, 40)
        Me.Rbt_gm0603.Name = "Rbt_gm0603"
        Me.Rbt_gm0603.Size = New System.Drawing.Size(361, 19)
        Me.Rbt_gm0603.TabIndex = 1
        Me.Rbt_gm0603.TabStop = True
        Me.Rbt_gm0603.Text = "残存断面性能から断面係数・断面二次モーメントを算出"
        Me.Rbt_gm0603.UseVisualStyleBackColor = True
        '
        'Rbt_gm0602
        '
        Me.Rbt_gm0602.AutoSize = True
        Me.Rbt_gm0602.Location = New System.Drawing.Point(14, 18)
        Me.Rbt_gm0602.Name = "Rbt_gm0602"
        Me.Rbt_gm0602.Size = New System.Drawing.Size(320, 19)
        Me.Rbt_gm0602.TabIndex = 0
        Me.Rbt_gm0602.TabStop = True
        Me.Rbt_gm0602.Text = "腐食後の断面係数から断面二次モーメントを算出"
        Me.Rbt_gm0602.UseVisualStyleBackColor = True
        '
        'Txt_gm0606
        '
        Me.Txt_gm0606.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Txt_gm0606.Location = New System.Drawing.Point(300, 102)
        Me.Txt_gm0606.Name = "Txt_gm0606"
        Me.Txt_gm0606.Size = New System.Drawing.Size(83, 22)
        Me.Txt_gm0606.TabIndex = 1
        '
        'Lbl_gm0600_FSKDanKeta
        '
        Me.Lbl_gm0600_FSKDanKeta.AutoSize = True
        Me.Lbl_gm0600_FSKDanKeta.Location = New System.Drawing.Point(25, 105)
        Me.Lbl_gm0600_FSKDanKeta.Name = "Lbl_gm0600_FSKDanKeta"
        Me.Lbl_gm0600_FSKDanKeta.Size = New System.Drawing.Size(92, 15)
        Me.Lbl_gm0600_FSKDanKeta.TabIndex = 47
        Me.Lbl_gm0600_FSKDanKeta.Text = "有効桁数(桁)"
        '
        'Gpb_gm0607
        '
        Me.Gpb_gm0607.Controls.Add(Me.Txt_gm0605)
        Me.Gpb_gm0607.Controls.Add(Me.Lbl_gm0600_AddYitTeigen)
        Me.Gpb_gm0607.Location = New System.Drawing.Point(8, 379)
        Me.Gpb_gm0607.Name = "Gpb_gm0607"
        Me.Gpb_gm0607.Size = New System.Drawing.Size(410, 57)
        Me.Gpb_gm0607.TabIndex = 4
        Me.Gpb_gm0607.TabStop = False
        Me.Gpb_gm0607.Text = "追加鋼矢板"
        '
        'Txt_gm0605
        '
        Me.Txt_gm0605.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Txt_gm0605.Location = New System.Drawing.Point(300, 21)
        Me.Txt_gm0605.Name = "Txt_gm0605"
        Me.Txt_gm0605.Size = New System.Drawing.Size(83, 22)
        Me.Txt_gm0605.TabIndex = 0
        '
        'Lbl_gm0600_AddYitTeigen
        '
        Me.Lbl_gm0600_AddYitTeigen.AutoSize = True
        Me.Lbl_gm0600_AddYitTeigen.Location = New System.Drawing.Point(26, 27)
        Me.Lbl_gm0600_AddYitTeigen.Name = "Lbl_gm0600_AddYitTeigen"
        Me.Lbl_gm0600_AddYitTeigen.Size = New System.Drawing.Size(82, 15)
        Me.Lbl_gm0600_AddYitTeigen.TabIndex = 44
        Me.Lbl_gm0600_AddYitTeigen.Text = "低減率 (％)"
        '
        'Gpb_gm0602
        '
        Me.Gpb_gm0602.Controls.Add(Me.Txt_gm0602)
        Me.Gpb_gm0602.Controls.Add(Me.Label93)
        Me.Gpb_gm0602.Controls.Add(Me.Txt_gm0603)
        Me.Gpb_gm0602.Controls.Add(Me.Label94)
        Me.Gpb_gm0602.Controls.Add(Me.Rbt_gm0601)
        Me.Gpb_gm0602.Controls.Add(Me.Rbt_gm0600)
        Me.Gpb_gm0602.Location = New System.Drawing.Point(8, 122)
        Me.Gpb_gm0602.Name = "Gpb_gm0602"
        Me.Gpb_gm0602.Size = New System.Drawing.Size(410, 75)
        Me.Gpb_gm0602.TabIndex = 1
        Me.Gpb_gm0602.TabStop = False
        Me.Gpb_gm0602.Text = "電気防食(海側)"
        '
        'Txt_gm0602
        '
        Me.Txt_gm0602.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Txt_gm0602.Location = New System.Drawing.Point(300, 19)
        Me.Txt_gm0602.Name = "Txt_gm0602"
        Me.Txt_gm0602.Size = New System.Drawing.Size(83, 22)
        Me.Txt_gm0602.TabIndex = 4
        '
        'Label93
        '
        Me.Label93.AutoSize = True
        Me.Label93.Location = New System.Drawing.Point(91, 26)
        Me.Label93.Name = "Label93"
        Me.Label93.Size = New System.Drawing.Size(82, 15)
        Me.Label93.TabIndex = 8
        Me.Label93.Text = "電気防食率"
        '
        'Txt_gm0603
        '
        Me.Txt_gm0603.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Txt_gm0603.Location = New System.Drawing.Point(300, 43)
        Me.Txt_gm0603.Name = "Txt_gm0603"
        Me.Txt_gm0603.Size = New System.Drawing.Size(83, 22)
        Me.Txt_gm0603.TabIndex = 5
        '
        'Label94
        '
        Me.Label94.AutoSize = True
        Me.Label94.Location = New System.Drawing.Point(91, 48)
        Me.Label94.Name = "Label94"
        Me.Label94.Size = New System.Drawing.Size(152, 15)
        Me.Label94.TabIndex = 6
        Me.Label94.Text = "電気防食有効年数(年)"
        '
        'Rbt_gm0601
        '
        Me.Rbt_gm0601.AutoSize = True
        Me.Rbt_gm0601.Location = New System.Drawing.Point(18, 40)
        Me.Rbt_gm0601.Name = "Rbt_gm0601"
        Me.Rbt_gm0601.Size = New System.Drawing.Size(49, 19)
        Me.Rbt_gm0601.TabIndex = 3
        Me.Rbt_gm0601.TabStop = True
        Me.Rbt_gm0601.Text = "する"
        Me.Rbt_gm0601.UseVisualStyleBackColor = True
        '
        'Rbt_gm0600
        '
        Me.Rbt_gm0600.AutoSize = True
        Me.Rbt_gm0600.Location = New System.Drawing.Point(18, 18)
        Me.Rbt_gm0600.Name = "Rbt_gm0600"
        Me.Rbt_gm0600.Size = New System.Drawing.Size(61, 19)
        Me.Rbt_gm0600.TabIndex = 2
        Me.Rbt_gm0600.TabStop = True
        Me.Rbt_gm0600.Text = "しない"
        Me.Rbt_gm0600.UseVisualStyleBackColor = True
        '
        'Gpb_gm0601
        '
        Me.Gpb_gm0601.Controls.Add(Me.Txt_gm0600)
        Me.Gpb_gm0601.Controls.Add(Me.Label114)
        Me.Gpb_gm0601.Controls.Add(Me.Txt_gm0601)
        Me.Gpb_gm0601.Controls.Add(Me.Label115)
        Me.Gpb_gm0601.Location = New System.Drawing.Point(8, 29)
        Me.Gpb_gm0601.Name = "Gpb_gm0601"
        Me.Gpb_gm0601.Size = New System.Drawing.Size(410, 81)
        Me.Gpb_gm0601.TabIndex = 0
        Me.Gpb_gm0601.TabStop = False
        Me.Gpb_gm0601.Text = "腐食速度(mm/年)"
        '
        'Txt_gm0600
        '
        Me.Txt_gm0600.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Txt_gm0600.Location = New System.Drawing.Point(300, 21)
        Me.Txt_gm0600.Name = "Txt_gm0600"
        Me.Txt_gm0600.Size = New System.Drawing.Size(83, 22)
        Me.Txt_gm0600.TabIndex = 0
        '
        'Label114
        '
        Me.Label114.AutoSize = True
        Me.Label114.Location = New System.Drawing.Point(15, 24)
        Me.Label114.Name = "Label114"
        Me.Label114.Size = New System.Drawing.Size(47, 15)
        Me.Label114.TabIndex = 3
        Me.Label114.Text = "海  側"
        '
        'Txt_gm0601
        '
        Me.Txt_gm0601.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Txt_gm0601.Location = New System.Drawing.Point(300, 45)
        Me.Txt_gm0601.Name = "Txt_gm0601"
        Me.Txt_gm0601.Size = New System.Drawing.Size(83, 22)
        Me.Txt_gm0601.TabIndex = 1
        '
        'Label115
        '
        Me.Label115.AutoSize = True
        Me.Label115.Location = New System.Drawing.Point(15, 49)
        Me.Label115.Name = "Label115"
        Me.Label115.Size = New System.Drawing.Size(47, 15)
        Me.Label115.TabIndex = 1
        Me.Label115.Text = "陸  側"
        '
        'Txt_gm0604
        '
        Me.Txt_gm0604.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Txt_gm0604.Location = New System.Drawing.Point(309, 208)
        Me.Txt_gm0604.Name = "Txt_gm0604"
        Me.Txt_gm0604.Size = New System.Drawing.Size(83, 22)
        Me.Txt_gm0604.TabIndex = 2
        '
        'Label87
        '
        Me.Label87.AutoSize = True
        Me.Label87.Location = New System.Drawing.Point(37, 209)
        Me.Label87.Name = "Label87"
        Me.Label87.Size = New System.Drawing.Size(92, 15)
        Me.Label87.TabIndex = 3
        Me.Label87.Text = "耐用年数(年)"
        '
        'Bt_Help060
        '
        Me.Bt_Help060.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Bt_Help060.Location = New System.Drawing.Point(874, 4)
        Me.Bt_Help060.Name = "Bt_Help060"
        Me.Bt_Help060.Size = New System.Drawing.Size(54, 22)
        Me.Bt_Help060.TabIndex = 39
        Me.Bt_Help060.Text = "ヘルプ"
        Me.Bt_Help060.UseVisualStyleBackColor = True
        '
        'Gpb_gm0312
        '
        Me.Gpb_gm0312.Location = New System.Drawing.Point(573, 715)
        Me.Gpb_gm0312.Name = "Gpb_gm0312"
        Me.Gpb_gm0312.Size = New System.Drawing.Size(218, 339)
        Me.Gpb_gm0312.TabIndex = 72
        Me.Gpb_gm0312.TabStop = False
        Me.Gpb_gm0312.Text = "崩壊面と矢板との交点"
        '
        'FrmM_FskSgn
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(8.0!, 15.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(1335, 1066)
        Me.Controls.Add(Me.Gpb_gm0312)
        Me.Controls.Add(Me.Tab_C006)
        Me.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Margin = New System.Windows.Forms.Padding(4)
        Me.Name = "FrmM_FskSgn"
        Me.Text = "FrmM_FskSgn"
        Me.Tab_C006.ResumeLayout(False)
        Me.TabPage15.ResumeLayout(False)
        Me.Gpb_gm0606.ResumeLayout(False)
        Me.Gpb_gm0606.PerformLayout()
        Me.Gpb_gm0605.ResumeLayout(False)
        Me.Gpb_gm0605.PerformLayout()
        Me.Gpb_gm0604.ResumeLayout(False)
        Me.Gpb_gm0604.PerformLayout()
        Me.Gpb_gm0600.ResumeLayout(False)
        Me.Gpb_gm0600.PerformLayout()
        Me.Gpb_gm0608.ResumeLayout(False)
        Me.Gpb_gm0608.PerformLayout()
        Me.Gpb_gm0603.ResumeLayout(False)
        Me.Gpb_gm0603.PerformLayout()
        Me.Gpb_gm0607.ResumeLayout(False)
        Me.Gpb_gm0607.PerformLayout()
        Me.Gpb_gm0602.ResumeLayout(False)
        Me.Gpb_gm0602.PerformLayout()
        Me.Gpb_gm0601.ResumeLayout(False)
        Me.Gpb_gm0601.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents Tab_C006 As System.Windows.Forms.TabControl
    Friend WithEvents TabPage15 As System.Windows.Forms.TabPage
    Friend WithEvents Gpb_gm0606 As System.Windows.Forms.GroupBox
    Friend WithEvents Label118 As System.Windows.Forms.Label
    Friend WithEvents Label116 As System.Windows.Forms.Label
    Friend WithEvents Txt_gm0611 As System.Windows.Forms.TextBox
    Friend WithEvents Label117 As System.Windows.Forms.Label
    Friend WithEvents Gpb_gm0605 As System.Windows.Forms.GroupBox
    Friend WithEvents Txt_gm0609 As System.Windows.Forms.TextBox
    Friend WithEvents Label112 As System.Windows.Forms.Label
    Friend WithEvents Txt_gm0610 As System.Windows.Forms.TextBox
    Friend WithEvents Label113 As System.Windows.Forms.Label
    Friend WithEvents Gpb_gm0604 As System.Windows.Forms.GroupBox
    Friend WithEvents Txt_gm0607 As System.Windows.Forms.TextBox
    Friend WithEvents Label83 As System.Windows.Forms.Label
    Friend WithEvents Txt_gm0608 As System.Windows.Forms.TextBox
    Friend WithEvents Label111 As System.Windows.Forms.Label
    Friend WithEvents Gpb_gm0600 As System.Windows.Forms.GroupBox
    Friend WithEvents Gpb_gm0608 As System.Windows.Forms.GroupBox
    Friend WithEvents Gpb_gm0603 As System.Windows.Forms.GroupBox
    Friend WithEvents Rbt_gm0603 As System.Windows.Forms.RadioButton
    Friend WithEvents Rbt_gm0602 As System.Windows.Forms.RadioButton
    Friend WithEvents Txt_gm0606 As System.Windows.Forms.TextBox
    Friend WithEvents Lbl_gm0600_FSKDanKeta As System.Windows.Forms.Label
    Friend WithEvents Gpb_gm0607 As System.Windows.Forms.GroupBox
    Friend WithEvents Txt_gm0605 As System.Windows.Forms.TextBox
    Friend WithEvents Lbl_gm0600_AddYitTeigen As System.Windows.Forms.Label
    Friend WithEvents Gpb_gm0602 As System.Windows.Forms.GroupBox
    Friend WithEvents Txt_gm0602 As System.Windows.Forms.TextBox
    Friend WithEvents Label93 As System.Windows.Forms.Label
    Friend WithEvents Txt_gm0603 As System.Windows.Forms.TextBox
    Friend WithEvents Label94 As System.Windows.Forms.Label
    Friend WithEvents Rbt_gm0601 As System.Windows.Forms.RadioButton
    Friend WithEvents Rbt_gm0600 As System.Windows.Forms.RadioButton
    Friend WithEvents Gpb_gm0601 As System.Windows.Forms.GroupBox
    Friend WithEvents Txt_gm0600 As System.Windows.Forms.TextBox
    Friend WithEvents Label114 As System.Windows.Forms.Label
    Friend WithEvents Txt_gm0601 As System.Windows.Forms.TextBox
    Friend WithEvents Label115 As System.Windows.Forms.Label
    Friend WithEvents Txt_gm0604 As System.Windows.Forms.TextBox
    Friend WithEvents Label87 As System.Windows.Forms.Label
    Friend WithEvents Bt_Help060 As System.Windows.Forms.Button
    Friend WithEvents Gpb_gm0312 As System.Windows.Forms.GroupBox
End Class
