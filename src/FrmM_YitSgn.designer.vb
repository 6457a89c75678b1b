<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FrmM_YitSgn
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
        Dim DataGridViewCellStyle13 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle14 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle15 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Me.Tab_C003 = New System.Windows.Forms.TabControl()
        Me.Tab_P301 = New System.Windows.Forms.TabPage()
        Me.Gpb_gm0321 = New System.Windows.Forms.GroupBox()
        Me.Rbt_gm0345 = New System.Windows.Forms.RadioButton()
        Me.Rbt_gm0344 = New System.Windows.Forms.RadioButton()
        Me.Label741 = New System.Windows.Forms.Label()
        Me.Label742 = New System.Windows.Forms.Label()
        Me.Gpb_gm0320 = New System.Windows.Forms.GroupBox()
        Me.Pnl_gm0302 = New System.Windows.Forms.Panel()
        Me.Label96 = New System.Windows.Forms.Label()
        Me.Label55 = New System.Windows.Forms.Label()
        Me.Label101 = New System.Windows.Forms.Label()
        Me.Txt_gm0303 = New System.Windows.Forms.TextBox()
        Me.Pnl_gm0300 = New System.Windows.Forms.Panel()
        Me.Label76 = New System.Windows.Forms.Label()
        Me.Label75 = New System.Windows.Forms.Label()
        Me.Label61 = New System.Windows.Forms.Label()
        Me.Label738 = New System.Windows.Forms.Label()
        Me.Txt_gm0300 = New System.Windows.Forms.TextBox()
        Me.Lbl_gm0301_KyoOryk = New System.Windows.Forms.Label()
        Me.Txt_gm0301 = New System.Windows.Forms.TextBox()
        Me.Lbl_gm0300_KyoOryk = New System.Windows.Forms.Label()
        Me.Lbl_gm0302_KyoOryk = New System.Windows.Forms.Label()
        Me.Pnl_gm0301 = New System.Windows.Forms.Panel()
        Me.Label92 = New System.Windows.Forms.Label()
        Me.Label63 = New System.Windows.Forms.Label()
        Me.Lbl_gm0300_KouOryk = New System.Windows.Forms.Label()
        Me.Txt_gm0302 = New System.Windows.Forms.TextBox()
        Me.Gpb_gm0315 = New System.Windows.Forms.GroupBox()
        Me.Rbt_gm0312 = New System.Windows.Forms.RadioButton()
        Me.Rbt_gm0311 = New System.Windows.Forms.RadioButton()
        Me.Rbt_gm0310 = New System.Windows.Forms.RadioButton()
        Me.Bt_Help030 = New System.Windows.Forms.Button()
        Me.Gpb_gm0316 = New System.Windows.Forms.GroupBox()
        Me.Gpb_gm0319 = New System.Windows.Forms.GroupBox()
        Me.Rbt_gm0343 = New System.Windows.Forms.RadioButton()
        Me.Rbt_gm0342 = New System.Windows.Forms.RadioButton()
        Me.Rbt_gm0341 = New System.Windows.Forms.RadioButton()
        Me.Rbt_gm0340 = New System.Windows.Forms.RadioButton()
        Me.Gpb_gm0318 = New System.Windows.Forms.GroupBox()
        Me.Rbt_gm0332 = New System.Windows.Forms.RadioButton()
        Me.Rbt_gm0331 = New System.Windows.Forms.RadioButton()
        Me.Rbt_gm0330 = New System.Windows.Forms.RadioButton()
        Me.Gpb_gm0317 = New System.Windows.Forms.GroupBox()
        Me.Rbt_gm0321 = New System.Windows.Forms.RadioButton()
        Me.Rbt_gm0320 = New System.Windows.Forms.RadioButton()
        Me.Gpb_gm0314 = New System.Windows.Forms.GroupBox()
        Me.Label98 = New System.Windows.Forms.Label()
        Me.Rbt_gm0303 = New System.Windows.Forms.RadioButton()
        Me.Rbt_gm0302 = New System.Windows.Forms.RadioButton()
        Me.Rbt_gm0304 = New System.Windows.Forms.RadioButton()
        Me.Rbt_gm0301 = New System.Windows.Forms.RadioButton()
        Me.Rbt_gm0300 = New System.Windows.Forms.RadioButton()
        Me.Tab_P302 = New System.Windows.Forms.TabPage()
        Me.Panel129 = New System.Windows.Forms.Panel()
        Me.Label693 = New System.Windows.Forms.Label()
        Me.lst_yit = New System.Windows.Forms.CheckedListBox()
        Me.Panel131 = New System.Windows.Forms.Panel()
        Me.Label618 = New System.Windows.Forms.Label()
        Me.Label617 = New System.Windows.Forms.Label()
        Me.Label616 = New System.Windows.Forms.Label()
        Me.Label369 = New System.Windows.Forms.Label()
        Me.Label372 = New System.Windows.Forms.Label()
        Me.Label612 = New System.Windows.Forms.Label()
        Me.Label613 = New System.Windows.Forms.Label()
        Me.Label614 = New System.Windows.Forms.Label()
        Me.Label615 = New System.Windows.Forms.Label()
        Me.Bt_Help031 = New System.Windows.Forms.Button()
        Me.Tab_P303 = New System.Windows.Forms.TabPage()
        Me.Bt_Help032 = New System.Windows.Forms.Button()
        Me.Panel48 = New System.Windows.Forms.Panel()
        Me.Pnl_gm0200 = New System.Windows.Forms.Panel()
        Me.Label157 = New System.Windows.Forms.Label()
        Me.Pnl_gm0203 = New System.Windows.Forms.Panel()
        Me.Label175 = New System.Windows.Forms.Label()
        Me.Pnl_gm0206 = New System.Windows.Forms.Panel()
        Me.Label182 = New System.Windows.Forms.Label()
        Me.Label181 = New System.Windows.Forms.Label()
        Me.Pnl_gm0202 = New System.Windows.Forms.Panel()
        Me.Label97 = New System.Windows.Forms.Label()
        Me.Label100 = New System.Windows.Forms.Label()
        Me.Pnl_gm0204 = New System.Windows.Forms.Panel()
        Me.Label102 = New System.Windows.Forms.Label()
        Me.Label103 = New System.Windows.Forms.Label()
        Me.Pnl_gm0201 = New System.Windows.Forms.Panel()
        Me.Label104 = New System.Windows.Forms.Label()
        Me.Label158 = New System.Windows.Forms.Label()
        Me.Pnl_gm0205 = New System.Windows.Forms.Panel()
        Me.Label106 = New System.Windows.Forms.Label()
        Me.Label107 = New System.Windows.Forms.Label()
        Me.Pnl_gm0207 = New System.Windows.Forms.Panel()
        Me.Label184 = New System.Windows.Forms.Label()
        Me.Label185 = New System.Windows.Forms.Label()
        Me.GridofKyit = New SOLLAZA.GARDENIA_GRID()
        Me.Tab_C003.SuspendLayout()
        Me.Tab_P301.SuspendLayout()
        Me.Gpb_gm0321.SuspendLayout()
        Me.Gpb_gm0320.SuspendLayout()
        Me.Pnl_gm0302.SuspendLayout()
        Me.Pnl_gm0300.SuspendLayout()
        Me.Pnl_gm0301.SuspendLayout()
        Me.Gpb_gm0315.SuspendLayout()
        Me.Gpb_gm0316.SuspendLayout()
        Me.Gpb_gm0319.SuspendLayout()
        Me.Gpb_gm0318.SuspendLayout()
        Me.Gpb_gm0317.SuspendLayout()
        Me.Gpb_gm0314.SuspendLayout()
        Me.Tab_P302.SuspendLayout()
        Me.Panel129.SuspendLayout()
        Me.Panel131.SuspendLayout()
        Me.Tab_P303.SuspendLayout()
        Me.Panel48.SuspendLayout()
        Me.Pnl_gm0200.SuspendLayout()
        Me.Pnl_gm0203.SuspendLayout()
        Me.Pnl_gm0206.SuspendLayout()
        Me.Pnl_gm0202.SuspendLayout()
        Me.Pnl_gm0204.SuspendLayout()
        Me.Pnl_gm0201.SuspendLayout()
        Me.Pnl_gm0205.SuspendLayout()
        Me.Pnl_gm0207.SuspendLayout()
        CType(Me.GridofKyit, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'Tab_C003
        '
        Me.Tab_C003.Controls.Add(Me.Tab_P301)
        Me.Tab_C003.Controls.Add(Me.Tab_P302)
        Me.Tab_C003.Controls.Add(Me.Tab_P303)
        Me.Tab_C003.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Tab_C003.ItemSize = New System.Drawing.Size(186, 24)
        Me.Tab_C003.Location = New System.Drawing.Point(90, 89)
        Me.Tab_C003.Name = "Tab_C003"
        Me.Tab_C003.SelectedIndex = 0
        Me.Tab_C003.Size = New System.Drawing.Size(944, 563)
        Me.Tab_C003.SizeMode = System.Windows.Forms.TabSizeMode.Fixed
        Me.Tab_C003.TabIndex = 4
        '
        'Tab_P301
        '
        Me.Tab_P301.Controls.Add(Me.Gpb_gm0321)
        Me.Tab_P301.Controls.Add(Me.Label741)
        Me.Tab_P301.Controls.Add(Me.Label742)
        Me.Tab_P301.Controls.Add(Me.Gpb_gm0320)
        Me.Tab_P301.Controls.Add(Me.Gpb_gm0315)
        Me.Tab_P301.Controls.Add(Me.Bt_Help030)
        Me.Tab_P301.Controls.Add(Me.Gpb_gm0316)
        Me.Tab_P301.Controls.Add(Me.Gpb_gm0314)
        Me.Tab_P301.Location = New System.Drawing.Point(4, 28)
        Me.Tab_P301.Name = "Tab_P301"
        Me.Tab_P301.Padding = New System.Windows.Forms.Padding(3)
        Me.Tab_P301.Size = New System.Drawing.Size(936, 531)
        Me.Tab_P301.TabIndex = 1
        Me.Tab_P301.Text = "矢板条件"
        Me.Tab_P301.UseVisualStyleBackColor = True
        '
        'Gpb_gm0321
        '
        Me.Gpb_gm0321.Controls.Add(Me.Rbt_gm0345)
        Me.Gpb_gm0321.Controls.Add(Me.Rbt_gm0344)
        Me.Gpb_gm0321.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Gpb_gm0321.Location = New System.Drawing.Point(28, 342)
        Me.Gpb_gm0321.Name = "Gpb_gm0321"
        Me.Gpb_gm0321.Size = New System.Drawing.Size(405, 79)
        Me.Gpb_gm0321.TabIndex = 41
        Me.Gpb_gm0321.TabStop = False
        Me.Gpb_gm0321.Text = "鋼矢板－腐食後の断面性能"
        '
        'Rbt_gm0345
        '
        Me.Rbt_gm0345.AutoSize = True
        Me.Rbt_gm0345.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Rbt_gm0345.Location = New System.Drawing.Point(19, 49)
        Me.Rbt_gm0345.Name = "Rbt_gm0345"
        Me.Rbt_gm0345.Size = New System.Drawing.Size(243, 19)
        Me.Rbt_gm0345.TabIndex = 1
        Me.Rbt_gm0345.TabStop = True
        Me.Rbt_gm0345.Text = "旧データ（断面性能低減率、Z表記）"
        Me.Rbt_gm0345.UseVisualStyleBackColor = True
        '
        'Rbt_gm0344
        '
        Me.Rbt_gm0344.AutoSize = True
        Me.Rbt_gm0344.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Rbt_gm0344.Location = New System.Drawing.Point(19, 24)
        Me.Rbt_gm0344.Name = "Rbt_gm0344"
        Me.Rbt_gm0344.Size = New System.Drawing.Size(225, 19)
        Me.Rbt_gm0344.TabIndex = 0
        Me.Rbt_gm0344.TabStop = True
        Me.Rbt_gm0344.Text = "新データ（断面性能低減率表記）"
        Me.Rbt_gm0344.UseVisualStyleBackColor = True
        '
        'Label741
        '
        Me.Label741.AutoSize = True
        Me.Label741.ForeColor = System.Drawing.Color.Red
        Me.Label741.Location = New System.Drawing.Point(456, 359)
        Me.Label741.Name = "Label741"
        Me.Label741.Size = New System.Drawing.Size(292, 15)
        Me.Label741.TabIndex = 40
        Me.Label741.Text = "※2．「0.0」を設定した場合、200が設定されます"
        '
        'Label742
        '
        Me.Label742.AutoSize = True
        Me.Label742.ForeColor = System.Drawing.Color.Red
        Me.Label742.Location = New System.Drawing.Point(455, 342)
        Me.Label742.Name = "Label742"
        Me.Label742.Size = New System.Drawing.Size(399, 15)
        Me.Label742.TabIndex = 39
        Me.Label742.Text = "※1．「0.0」を設定した場合、矢板の材質によって値が設定されます"
        '
        'Gpb_gm0320
        '
        Me.Gpb_gm0320.Controls.Add(Me.Pnl_gm0302)
        Me.Gpb_gm0320.Controls.Add(Me.Pnl_gm0300)
        Me.Gpb_gm0320.Controls.Add(Me.Pnl_gm0301)
        Me.Gpb_gm0320.Location = New System.Drawing.Point(446, 203)
        Me.Gpb_gm0320.Name = "Gpb_gm0320"
        Me.Gpb_gm0320.Size = New System.Drawing.Size(421, 133)
        Me.Gpb_gm0320.TabIndex = 3
        Me.Gpb_gm0320.TabStop = False
        Me.Gpb_gm0320.Text = "矢板諸元"
        '
        'Pnl_gm0302
        '
        Me.Pnl_gm0302.Controls.Add(Me.Label96)
        Me.Pnl_gm0302.Controls.Add(Me.Label55)
        Me.Pnl_gm0302.Controls.Add(Me.Label101)
        Me.Pnl_gm0302.Controls.Add(Me.Txt_gm0303)
        Me.Pnl_gm0302.Location = New System.Drawing.Point(6, 99)
        Me.Pnl_gm0302.Name = "Pnl_gm0302"
        Me.Pnl_gm0302.Size = New System.Drawing.Size(407, 24)
        Me.Pnl_gm0302.TabIndex = 43
        '
        'Label96
        '
        Me.Label96.AutoSize = True
        Me.Label96.Location = New System.Drawing.Point(213, 5)
        Me.Label96.Name = "Label96"
        Me.Label96.Size = New System.Drawing.Size(73, 15)
        Me.Label96.TabIndex = 43
        Me.Label96.Text = " (kN/mm²)"
        '
        'Label55
        '
        Me.Label55.AutoSize = True
        Me.Label55.ForeColor = System.Drawing.Color.Red
        Me.Label55.Location = New System.Drawing.Point(373, 4)
        Me.Label55.Name = "Label55"
        Me.Label55.Size = New System.Drawing.Size(30, 15)
        Me.Label55.TabIndex = 42
        Me.Label55.Text = "※2"
        '
        'Label101
        '
        Me.Label101.AutoSize = True
        Me.Label101.Location = New System.Drawing.Point(4, 4)
        Me.Label101.Name = "Label101"
        Me.Label101.Size = New System.Drawing.Size(72, 15)
        Me.Label101.TabIndex = 1
        Me.Label101.Text = "ヤング係数"
        '
        'Txt_gm0303
        '
        Me.Txt_gm0303.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Txt_gm0303.Location = New System.Drawing.Point(287, 1)
        Me.Txt_gm0303.Name = "Txt_gm0303"
        Me.Txt_gm0303.Size = New System.Drawing.Size(83, 22)
        Me.Txt_gm0303.TabIndex = 3
        '
        'Pnl_gm0300
        '
        Me.Pnl_gm0300.Controls.Add(Me.Label76)
        Me.Pnl_gm0300.Controls.Add(Me.Label75)
        Me.Pnl_gm0300.Controls.Add(Me.Label61)
        Me.Pnl_gm0300.Controls.Add(Me.Label738)
        Me.Pnl_gm0300.Controls.Add(Me.Txt_gm0300)
        Me.Pnl_gm0300.Controls.Add(Me.Lbl_gm0301_KyoOryk)
        Me.Pnl_gm0300.Controls.Add(Me.Txt_gm0301)
        Me.Pnl_gm0300.Controls.Add(Me.Lbl_gm0300_KyoOryk)
        Me.Pnl_gm0300.Controls.Add(Me.Lbl_gm0302_KyoOryk)
        Me.Pnl_gm0300.Location = New System.Drawing.Point(6, 25)
        Me.Pnl_gm0300.Name = "Pnl_gm0300"
        Me.Pnl_gm0300.Size = New System.Drawing.Size(407, 48)
        Me.Pnl_gm0300.TabIndex = 41
        '
        'Label76
        '
        Me.Label76.AutoSize = True
        Me.Label76.Location = New System.Drawing.Point(219, 29)
        Me.Label76.Name = "Label76"
        Me.Label76.Size = New System.Drawing.Size(66, 15)
        Me.Label76.TabIndex = 44
        Me.Label76.Text = " (N/mm²)"
        '
        'Label75
        '
        Me.Label75.AutoSize = True
        Me.Label75.Location = New System.Drawing.Point(219, 5)
        Me.Label75.Name = "Label75"
        Me.Label75.Size = New System.Drawing.Size(66, 15)
        Me.Label75.TabIndex = 43
        Me.Label75.Text = " (N/mm²)"
        '
        'Label61
        '
        Me.Label61.AutoSize = True
        Me.Label61.ForeColor = System.Drawing.Color.Red
        Me.Label61.Location = New System.Drawing.Point(373, 29)
        Me.Label61.Name = "Label61"
        Me.Label61.Size = New System.Drawing.Size(30, 15)
        Me.Label61.TabIndex = 42
        Me.Label61.Text = "※1"
        '
        'Label738
        '
        Me.Label738.AutoSize = True
        Me.Label738.ForeColor = System.Drawing.Color.Red
        Me.Label738.Location = New System.Drawing.Point(373, 5)
        Me.Label738.Name = "Label738"
        Me.Label738.Size = New System.Drawing.Size(30, 15)
        Me.Label738.TabIndex = 41
        Me.Label738.Text = "※1"
        '
        'Txt_gm0300
        '
        Me.Txt_gm0300.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Txt_gm0300.Location = New System.Drawing.Point(287, 1)
        Me.Txt_gm0300.Name = "Txt_gm0300"
        Me.Txt_gm0300.Size = New System.Drawing.Size(83, 22)
        Me.Txt_gm0300.TabIndex = 0
        '
        'Lbl_gm0301_KyoOryk
        '
        Me.Lbl_gm0301_KyoOryk.AutoSize = True
        Me.Lbl_gm0301_KyoOryk.Location = New System.Drawing.Point(98, 4)
        Me.Lbl_gm0301_KyoOryk.Name = "Lbl_gm0301_KyoOryk"
        Me.Lbl_gm0301_KyoOryk.Size = New System.Drawing.Size(37, 15)
        Me.Lbl_gm0301_KyoOryk.TabIndex = 31
        Me.Lbl_gm0301_KyoOryk.Text = "常時"
        '
        'Txt_gm0301
        '
        Me.Txt_gm0301.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Txt_gm0301.Location = New System.Drawing.Point(287, 25)
        Me.Txt_gm0301.Name = "Txt_gm0301"
        Me.Txt_gm0301.Size = New System.Drawing.Size(83, 22)
        Me.Txt_gm0301.TabIndex = 1
        '
        'Lbl_gm0300_KyoOryk
        '
        Me.Lbl_gm0300_KyoOryk.AutoSize = True
        Me.Lbl_gm0300_KyoOryk.Location = New System.Drawing.Point(4, 4)
        Me.Lbl_gm0300_KyoOryk.Name = "Lbl_gm0300_KyoOryk"
        Me.Lbl_gm0300_KyoOryk.Size = New System.Drawing.Size(82, 15)
        Me.Lbl_gm0300_KyoOryk.TabIndex = 30
        Me.Lbl_gm0300_KyoOryk.Text = "許容応力度"
        '
        'Lbl_gm0302_KyoOryk
        '
        Me.Lbl_gm0302_KyoOryk.AutoSize = True
        Me.Lbl_gm0302_KyoOryk.Location = New System.Drawing.Point(98, 27)
        Me.Lbl_gm0302_KyoOryk.Name = "Lbl_gm0302_KyoOryk"
        Me.Lbl_gm0302_KyoOryk.Size = New System.Drawing.Size(52, 15)
        Me.Lbl_gm0302_KyoOryk.TabIndex = 34
        Me.Lbl_gm0302_KyoOryk.Text = "地震時"
        '
        'Pnl_gm0301
        '
        Me.Pnl_gm0301.Controls.Add(Me.Label92)
        Me.Pnl_gm0301.Controls.Add(Me.Label63)
        Me.Pnl_gm0301.Controls.Add(Me.Lbl_gm0300_KouOryk)
        Me.Pnl_gm0301.Controls.Add(Me.Txt_gm0302)
        Me.Pnl_gm0301.Location = New System.Drawing.Point(6, 74)
        Me.Pnl_gm0301.Name = "Pnl_gm0301"
        Me.Pnl_gm0301.Size = New System.Drawing.Size(407, 24)
        Me.Pnl_gm0301.TabIndex = 42
        '
        'Label92
        '
        Me.Label92.AutoSize = True
        Me.Label92.Location = New System.Drawing.Point(219, 5)
        Me.Label92.Name = "Label92"
        Me.Label92.Size = New System.Drawing.Size(66, 15)
        Me.Label92.TabIndex = 44
        Me.Label92.Text = " (N/mm²)"
        '
        'Label63
        '
        Me.Label63.AutoSize = True
        Me.Label63.ForeColor = System.Drawing.Color.Red
        Me.Label63.Location = New System.Drawing.Point(373, 4)
        Me.Label63.Name = "Label63"
        Me.Label63.Size = New System.Drawing.Size(30, 15)
        Me.Label63.TabIndex = 43
        Me.Label63.Text = "※1"
        '
        'Lbl_gm0300_KouOryk
        '
        Me.Lbl_gm0300_KouOryk.AutoSize = True
        Me.Lbl_gm0300_KouOryk.Location = New System.Drawing.Point(4, 5)
        Me.Lbl_gm0300_KouOryk.Name = "Lbl_gm0300_KouOryk"
        Me.Lbl_gm0300_KouOryk.Size = New System.Drawing.Size(82, 15)
        Me.Lbl_gm0300_KouOryk.TabIndex = 3
        Me.Lbl_gm0300_KouOryk.Text = "降伏応力度"
        '
        'Txt_gm0302
        '
        Me.Txt_gm0302.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Txt_gm0302.Location = New System.Drawing.Point(287, 1)
        Me.Txt_gm0302.Name = "Txt_gm0302"
        Me.Txt_gm0302.Size = New System.Drawing.Size(83, 22)
        Me.Txt_gm0302.TabIndex = 2
        '
        'Gpb_gm0315
        '
        Me.Gpb_gm0315.Controls.Add(Me.Rbt_gm0312)
        Me.Gpb_gm0315.Controls.Add(Me.Rbt_gm0311)
        Me.Gpb_gm0315.Controls.Add(Me.Rbt_gm0310)
        Me.Gpb_gm0315.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Gpb_gm0315.Location = New System.Drawing.Point(28, 234)
        Me.Gpb_gm0315.Name = "Gpb_gm0315"
        Me.Gpb_gm0315.Size = New System.Drawing.Size(405, 102)
        Me.Gpb_gm0315.TabIndex = 1
        Me.Gpb_gm0315.TabStop = False
        Me.Gpb_gm0315.Text = "U形矢板形式"
        '
        'Rbt_gm0312
        '
        Me.Rbt_gm0312.AutoSize = True
        Me.Rbt_gm0312.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Rbt_gm0312.Location = New System.Drawing.Point(19, 74)
        Me.Rbt_gm0312.Name = "Rbt_gm0312"
        Me.Rbt_gm0312.Size = New System.Drawing.Size(70, 19)
        Me.Rbt_gm0312.TabIndex = 2
        Me.Rbt_gm0312.TabStop = True
        Me.Rbt_gm0312.Text = "広幅型"
        Me.Rbt_gm0312.UseVisualStyleBackColor = True
        '
        'Rbt_gm0311
        '
        Me.Rbt_gm0311.AutoSize = True
        Me.Rbt_gm0311.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Rbt_gm0311.Location = New System.Drawing.Point(19, 49)
        Me.Rbt_gm0311.Name = "Rbt_gm0311"
        Me.Rbt_gm0311.Size = New System.Drawing.Size(70, 19)
        Me.Rbt_gm0311.TabIndex = 1
        Me.Rbt_gm0311.TabStop = True
        Me.Rbt_gm0311.Text = "普通型"
        Me.Rbt_gm0311.UseVisualStyleBackColor = True
        '
        'Rbt_gm0310
        '
        Me.Rbt_gm0310.AutoSize = True
        Me.Rbt_gm0310.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Rbt_gm0310.Location = New System.Drawing.Point(19, 24)
        Me.Rbt_gm0310.Name = "Rbt_gm0310"
        Me.Rbt_gm0310.Size = New System.Drawing.Size(48, 19)
        Me.Rbt_gm0310.TabIndex = 0
        Me.Rbt_gm0310.TabStop = True
        Me.Rbt_gm0310.Text = "L型"
        Me.Rbt_gm0310.UseVisualStyleBackColor = True
        '
        'Bt_Help030
        '
        Me.Bt_Help030.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Bt_Help030.Location = New System.Drawing.Point(874, 4)
        Me.Bt_Help030.Name = "Bt_Help030"
        Me.Bt_Help030.Size = New System.Drawing.Size(54, 22)
        Me.Bt_Help030.TabIndex = 38
        Me.Bt_Help030.Text = "ヘルプ"
        Me.Bt_Help030.UseVisualStyleBackColor = True
        '
        'Gpb_gm0316
        '
        Me.Gpb_gm0316.Controls.Add(Me.Gpb_gm0319)
        Me.Gpb_gm0316.Controls.Add(Me.Gpb_gm0318)
        Me.Gpb_gm0316.Controls.Add(Me.Gpb_gm0317)
        Me.Gpb_gm0316.Location = New System.Drawing.Point(446, 44)
        Me.Gpb_gm0316.Name = "Gpb_gm0316"
        Me.Gpb_gm0316.Size = New System.Drawing.Size(421, 152)
        Me.Gpb_gm0316.TabIndex = 2
        Me.Gpb_gm0316.TabStop = False
        Me.Gpb_gm0316.Text = "矢板の材質"
        '
        'Gpb_gm0319
        '
        Me.Gpb_gm0319.Controls.Add(Me.Rbt_gm0343)
        Me.Gpb_gm0319.Controls.Add(Me.Rbt_gm0342)
        Me.Gpb_gm0319.Controls.Add(Me.Rbt_gm0341)
        Me.Gpb_gm0319.Controls.Add(Me.Rbt_gm0340)
        Me.Gpb_gm0319.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Gpb_gm0319.Location = New System.Drawing.Point(281, 25)
        Me.Gpb_gm0319.Name = "Gpb_gm0319"
        Me.Gpb_gm0319.Size = New System.Drawing.Size(133, 118)
        Me.Gpb_gm0319.TabIndex = 2
        Me.Gpb_gm0319.TabStop = False
        Me.Gpb_gm0319.Text = "鋼管矢板"
        '
        'Rbt_gm0343
        '
        Me.Rbt_gm0343.AutoSize = True
        Me.Rbt_gm0343.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Rbt_gm0343.Location = New System.Drawing.Point(7, 91)
        Me.Rbt_gm0343.Name = "Rbt_gm0343"
        Me.Rbt_gm0343.Size = New System.Drawing.Size(69, 19)
        Me.Rbt_gm0343.TabIndex = 3
        Me.Rbt_gm0343.TabStop = True
        Me.Rbt_gm0343.Text = "SM570"
        Me.Rbt_gm0343.UseVisualStyleBackColor = True
        '
        'Rbt_gm0342
        '
        Me.Rbt_gm0342.AutoSize = True
        Me.Rbt_gm0342.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Rbt_gm0342.Location = New System.Drawing.Point(7, 69)
        Me.Rbt_gm0342.Name = "Rbt_gm0342"
        Me.Rbt_gm0342.Size = New System.Drawing.Size(78, 19)
        Me.Rbt_gm0342.TabIndex = 2
        Me.Rbt_gm0342.TabStop = True
        Me.Rbt_gm0342.Text = "SM490Y"
        Me.Rbt_gm0342.UseVisualStyleBackColor = True
        '
        'Rbt_gm0341
        '
        Me.Rbt_gm0341.AutoSize = True
        Me.Rbt_gm0341.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Rbt_gm0341.Location = New System.Drawing.Point(10, 45)
        Me.Rbt_gm0341.Name = "Rbt_gm0341"
        Me.Rbt_gm0341.Size = New System.Drawing.Size(76, 19)
        Me.Rbt_gm0341.TabIndex = 1
        Me.Rbt_gm0341.TabStop = True
        Me.Rbt_gm0341.Text = "SKY490"
        Me.Rbt_gm0341.UseVisualStyleBackColor = True
        '
        'Rbt_gm0340
        '
        Me.Rbt_gm0340.AutoSize = True
        Me.Rbt_gm0340.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Rbt_gm0340.Location = New System.Drawing.Point(10, 21)
        Me.Rbt_gm0340.Name = "Rbt_gm0340"
        Me.Rbt_gm0340.Size = New System.Drawing.Size(76, 19)
        Me.Rbt_gm0340.TabIndex = 0
        Me.Rbt_gm0340.TabStop = True
        Me.Rbt_gm0340.Text = "SKY400"
        Me.Rbt_gm0340.UseVisualStyleBackColor = True
        '
        'Gpb_gm0318
        '
        Me.Gpb_gm0318.Controls.Add(Me.Rbt_gm0332)
        Me.Gpb_gm0318.Controls.Add(Me.Rbt_gm0331)
        Me.Gpb_gm0318.Controls.Add(Me.Rbt_gm0330)
        Me.Gpb_gm0318.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Gpb_gm0318.Location = New System.Drawing.Point(143, 25)
        Me.Gpb_gm0318.Name = "Gpb_gm0318"
        Me.Gpb_gm0318.Size = New System.Drawing.Size(133, 95)
        Me.Gpb_gm0318.TabIndex = 1
        Me.Gpb_gm0318.TabStop = False
        Me.Gpb_gm0318.Text = "鋼矢板(ハット形)"
        '
        'Rbt_gm0332
        '
        Me.Rbt_gm0332.AutoSize = True
        Me.Rbt_gm0332.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Rbt_gm0332.Location = New System.Drawing.Point(10, 68)
        Me.Rbt_gm0332.Name = "Rbt_gm0332"
        Me.Rbt_gm0332.Size = New System.Drawing.Size(78, 19)
        Me.Rbt_gm0332.TabIndex = 2
        Me.Rbt_gm0332.TabStop = True
        Me.Rbt_gm0332.Text = "SYW430"
        Me.Rbt_gm0332.UseVisualStyleBackColor = True
        '
        'Rbt_gm0331
        '
        Me.Rbt_gm0331.AutoSize = True
        Me.Rbt_gm0331.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Rbt_gm0331.Location = New System.Drawing.Point(10, 45)
        Me.Rbt_gm0331.Name = "Rbt_gm0331"
        Me.Rbt_gm0331.Size = New System.Drawing.Size(78, 19)
        Me.Rbt_gm0331.TabIndex = 1
        Me.Rbt_gm0331.TabStop = True
        Me.Rbt_gm0331.Text = "SYW390"
        Me.Rbt_gm0331.UseVisualStyleBackColor = True
        '
        'Rbt_gm0330
        '
        Me.Rbt_gm0330.AutoSize = True
        Me.Rbt_gm0330.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Rbt_gm0330.Location = New System.Drawing.Point(10, 21)
        Me.Rbt_gm0330.Name = "Rbt_gm0330"
        Me.Rbt_gm0330.Size = New System.Drawing.Size(78, 19)
        Me.Rbt_gm0330.TabIndex = 0
        Me.Rbt_gm0330.TabStop = True
        Me.Rbt_gm0330.Text = "SYW295"
        Me.Rbt_gm0330.UseVisualStyleBackColor = True
        '
        'Gpb_gm0317
        '
        Me.Gpb_gm0317.Controls.Add(Me.Rbt_gm0321)
        Me.Gpb_gm0317.Controls.Add(Me.Rbt_gm0320)
        Me.Gpb_gm0317.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Gpb_gm0317.Location = New System.Drawing.Point(6, 25)
        Me.Gpb_gm0317.Name = "Gpb_gm0317"
        Me.Gpb_gm0317.Size = New System.Drawing.Size(133, 71)
        Me.Gpb_gm0317.TabIndex = 0
        Me.Gpb_gm0317.TabStop = False
        Me.Gpb_gm0317.Text = "鋼矢板(U形・Z形)"
        '
        'Rbt_gm0321
        '
        Me.Rbt_gm0321.AutoSize = True
        Me.Rbt_gm0321.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Rbt_gm0321.Location = New System.Drawing.Point(10, 45)
        Me.Rbt_gm0321.Name = "Rbt_gm0321"
        Me.Rbt_gm0321.Size = New System.Drawing.Size(78, 19)
        Me.Rbt_gm0321.TabIndex = 1
        Me.Rbt_gm0321.TabStop = True
        Me.Rbt_gm0321.Text = "SYW390"
        Me.Rbt_gm0321.UseVisualStyleBackColor = True
        '
        'Rbt_gm0320
        '
        Me.Rbt_gm0320.AutoSize = True
        Me.Rbt_gm0320.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Rbt_gm0320.Location = New System.Drawing.Point(10, 21)
        Me.Rbt_gm0320.Name = "Rbt_gm0320"
        Me.Rbt_gm0320.Size = New System.Drawing.Size(78, 19)
        Me.Rbt_gm0320.TabIndex = 0
        Me.Rbt_gm0320.TabStop = True
        Me.Rbt_gm0320.Text = "SYW295"
        Me.Rbt_gm0320.UseVisualStyleBackColor = True
        '
        'Gpb_gm0314
        '
        Me.Gpb_gm0314.Controls.Add(Me.Label98)
        Me.Gpb_gm0314.Controls.Add(Me.Rbt_gm0303)
        Me.Gpb_gm0314.Controls.Add(Me.Rbt_gm0302)
        Me.Gpb_gm0314.Controls.Add(Me.Rbt_gm0304)
        Me.Gpb_gm0314.Controls.Add(Me.Rbt_gm0301)
        Me.Gpb_gm0314.Controls.Add(Me.Rbt_gm0300)
        Me.Gpb_gm0314.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Gpb_gm0314.Location = New System.Drawing.Point(28, 44)
        Me.Gpb_gm0314.Name = "Gpb_gm0314"
        Me.Gpb_gm0314.Size = New System.Drawing.Size(405, 175)
        Me.Gpb_gm0314.TabIndex = 0
        Me.Gpb_gm0314.TabStop = False
        Me.Gpb_gm0314.Text = "矢板形式"
        '
        'Label98
        '
        Me.Label98.AutoSize = True
        Me.Label98.ForeColor = System.Drawing.Color.Red
        Me.Label98.Location = New System.Drawing.Point(8, 150)
        Me.Label98.Name = "Label98"
        Me.Label98.Size = New System.Drawing.Size(390, 15)
        Me.Label98.TabIndex = 5
        Me.Label98.Text = "※ ここで設定する矢板は、土留め矢板の機能のみを有しています"
        '
        'Rbt_gm0303
        '
        Me.Rbt_gm0303.AutoSize = True
        Me.Rbt_gm0303.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Rbt_gm0303.Location = New System.Drawing.Point(19, 124)
        Me.Rbt_gm0303.Name = "Rbt_gm0303"
        Me.Rbt_gm0303.Size = New System.Drawing.Size(115, 19)
        Me.Rbt_gm0303.TabIndex = 4
        Me.Rbt_gm0303.TabStop = True
        Me.Rbt_gm0303.Text = "鋼管矢板指定"
        Me.Rbt_gm0303.UseVisualStyleBackColor = True
        '
        'Rbt_gm0302
        '
        Me.Rbt_gm0302.AutoSize = True
        Me.Rbt_gm0302.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Rbt_gm0302.Location = New System.Drawing.Point(19, 99)
        Me.Rbt_gm0302.Name = "Rbt_gm0302"
        Me.Rbt_gm0302.Size = New System.Drawing.Size(115, 19)
        Me.Rbt_gm0302.TabIndex = 3
        Me.Rbt_gm0302.TabStop = True
        Me.Rbt_gm0302.Text = "矢板任意指定"
        Me.Rbt_gm0302.UseVisualStyleBackColor = True
        '
        'Rbt_gm0304
        '
        Me.Rbt_gm0304.AutoSize = True
        Me.Rbt_gm0304.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Rbt_gm0304.Location = New System.Drawing.Point(19, 74)
        Me.Rbt_gm0304.Name = "Rbt_gm0304"
        Me.Rbt_gm0304.Size = New System.Drawing.Size(103, 19)
        Me.Rbt_gm0304.TabIndex = 2
        Me.Rbt_gm0304.TabStop = True
        Me.Rbt_gm0304.Text = "ハット形矢板"
        Me.Rbt_gm0304.UseVisualStyleBackColor = True
        '
        'Rbt_gm0301
        '
        Me.Rbt_gm0301.AutoSize = True
        Me.Rbt_gm0301.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Rbt_gm0301.Location = New System.Drawing.Point(19, 49)
        Me.Rbt_gm0301.Name = "Rbt_gm0301"
        Me.Rbt_gm0301.Size = New System.Drawing.Size(78, 19)
        Me.Rbt_gm0301.TabIndex = 1
        Me.Rbt_gm0301.TabStop = True
        Me.Rbt_gm0301.Text = "Z形矢板"
        Me.Rbt_gm0301.UseVisualStyleBackColor = True
        '
        'Rbt_gm0300
        '
        Me.Rbt_gm0300.AutoSize = True
        Me.Rbt_gm0300.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Rbt_gm0300.Location = New System.Drawing.Point(19, 24)
        Me.Rbt_gm0300.Name = "Rbt_gm0300"
        Me.Rbt_gm0300.Size = New System.Drawing.Size(80, 19)
        Me.Rbt_gm0300.TabIndex = 0
        Me.Rbt_gm0300.TabStop = True
        Me.Rbt_gm0300.Text = "U形矢板"
        Me.Rbt_gm0300.UseVisualStyleBackColor = True
        '
        'Tab_P302
        '
        Me.Tab_P302.Controls.Add(Me.Panel129)
        Me.Tab_P302.Controls.Add(Me.Bt_Help031)
        Me.Tab_P302.Location = New System.Drawing.Point(4, 28)
        Me.Tab_P302.Name = "Tab_P302"
        Me.Tab_P302.Padding = New System.Windows.Forms.Padding(3)
        Me.Tab_P302.Size = New System.Drawing.Size(936, 531)
        Me.Tab_P302.TabIndex = 2
        Me.Tab_P302.Text = "矢板任意指定"
        Me.Tab_P302.UseVisualStyleBackColor = True
        '
        'Panel129
        '
        Me.Panel129.Controls.Add(Me.Label693)
        Me.Panel129.Controls.Add(Me.lst_yit)
        Me.Panel129.Controls.Add(Me.Panel131)
        Me.Panel129.Location = New System.Drawing.Point(108, 6)
        Me.Panel129.Name = "Panel129"
        Me.Panel129.Size = New System.Drawing.Size(715, 520)
        Me.Panel129.TabIndex = 40
        '
        'Label693
        '
        Me.Label693.ForeColor = System.Drawing.Color.Red
        Me.Label693.Location = New System.Drawing.Point(8, 501)
        Me.Label693.Name = "Label693"
        Me.Label693.Size = New System.Drawing.Size(294, 18)
        Me.Label693.TabIndex = 29
        Me.Label693.Text = "追加矢板は矢板形式に「*」が記載されています"
        '
        'lst_yit
        '
        Me.lst_yit.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lst_yit.FormattingEnabled = True
        Me.lst_yit.Location = New System.Drawing.Point(4, 37)
        Me.lst_yit.Name = "lst_yit"
        Me.lst_yit.Size = New System.Drawing.Size(710, 463)
        Me.lst_yit.TabIndex = 0
        '
        'Panel131
        '
        Me.Panel131.Controls.Add(Me.Label618)
        Me.Panel131.Controls.Add(Me.Label617)
        Me.Panel131.Controls.Add(Me.Label616)
        Me.Panel131.Controls.Add(Me.Label369)
        Me.Panel131.Controls.Add(Me.Label372)
        Me.Panel131.Controls.Add(Me.Label612)
        Me.Panel131.Controls.Add(Me.Label613)
        Me.Panel131.Controls.Add(Me.Label614)
        Me.Panel131.Controls.Add(Me.Label615)
        Me.Panel131.Location = New System.Drawing.Point(3, 4)
        Me.Panel131.Name = "Panel131"
        Me.Panel131.Size = New System.Drawing.Size(711, 33)
        Me.Panel131.TabIndex = 28
        '
        'Label618
        '
        Me.Label618.AutoSize = True
        Me.Label618.Location = New System.Drawing.Point(348, 16)
        Me.Label618.Name = "Label618"
        Me.Label618.Size = New System.Drawing.Size(39, 15)
        Me.Label618.TabIndex = 79
        Me.Label618.Text = "(mm)"
        '
        'Label617
        '
        Me.Label617.AutoSize = True
        Me.Label617.Location = New System.Drawing.Point(337, 1)
        Me.Label617.Name = "Label617"
        Me.Label617.Size = New System.Drawing.Size(64, 15)
        Me.Label617.TabIndex = 78
        Me.Label617.Text = "矢板の幅"
        '
        'Label616
        '
        Me.Label616.AutoSize = True
        Me.Label616.Location = New System.Drawing.Point(213, 9)
        Me.Label616.Name = "Label616"
        Me.Label616.Size = New System.Drawing.Size(67, 15)
        Me.Label616.TabIndex = 77
        Me.Label616.Text = "矢板形式"
        '
        'Label369
        '
        Me.Label369.AutoSize = True
        Me.Label369.Location = New System.Drawing.Point(612, 16)
        Me.Label369.Name = "Label369"
        Me.Label369.Size = New System.Drawing.Size(72, 15)
        Me.Label369.TabIndex = 5
        Me.Label369.Text = "Z (cm³/m)"
        '
        'Label372
        '
        Me.Label372.AutoSize = True
        Me.Label372.Location = New System.Drawing.Point(474, 16)
        Me.Label372.Name = "Label372"
        Me.Label372.Size = New System.Drawing.Size(68, 15)
        Me.Label372.TabIndex = 4
        Me.Label372.Text = "I (cm⁴/m)"
        '
        'Label612
        '
        Me.Label612.AutoSize = True
        Me.Label612.Location = New System.Drawing.Point(613, 1)
        Me.Label612.Name = "Label612"
        Me.Label612.Size = New System.Drawing.Size(67, 15)
        Me.Label612.TabIndex = 3
        Me.Label612.Text = "断面係数"
        '
        'Label613
        '
        Me.Label613.AutoSize = True
        Me.Label613.Location = New System.Drawing.Point(456, 1)
        Me.Label613.Name = "Label613"
        Me.Label613.Size = New System.Drawing.Size(122, 15)
        Me.Label613.TabIndex = 2
        Me.Label613.Text = "断面二次モーメント"
        '
        'Label614
        '
        Me.Label614.AutoSize = True
        Me.Label614.Location = New System.Drawing.Point(88, 9)
        Me.Label614.Name = "Label614"
        Me.Label614.Size = New System.Drawing.Size(67, 15)
        Me.Label614.TabIndex = 1
        Me.Label614.Text = "矢板名称"
        '
        'Label615
        '
        Me.Label615.AutoSize = True
        Me.Label615.Location = New System.Drawing.Point(2, 2)
        Me.Label615.Name = "Label615"
        Me.Label615.Size = New System.Drawing.Size(22, 30)
        Me.Label615.TabIndex = 0
        Me.Label615.Text = "選" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "択"
        '
        'Bt_Help031
        '
        Me.Bt_Help031.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Bt_Help031.Location = New System.Drawing.Point(874, 4)
        Me.Bt_Help031.Name = "Bt_Help031"
        Me.Bt_Help031.Size = New System.Drawing.Size(54, 22)
        Me.Bt_Help031.TabIndex = 39
        Me.Bt_Help031.Text = "ヘルプ"
        Me.Bt_Help031.UseVisualStyleBackColor = True
        '
        'Tab_P303
        '
        Me.Tab_P303.Controls.Add(Me.Bt_Help032)
        Me.Tab_P303.Controls.Add(Me.Panel48)
        Me.Tab_P303.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Tab_P303.Location = New System.Drawing.Point(4, 28)
        Me.Tab_P303.Name = "Tab_P303"
        Me.Tab_P303.Size = New System.Drawing.Size(936, 531)
        Me.Tab_P303.TabIndex = 3
        Me.Tab_P303.Text = "鋼管矢板指定"
        Me.Tab_P303.UseVisualStyleBackColor = True
        '
        'Bt_Help032
        '
        Me.Bt_Help032.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Bt_Help032.Location = New System.Drawing.Point(874, 4)
        Me.Bt_Help032.Name = "Bt_Help032"
        Me.Bt_Help032.Size = New System.Drawing.Size(54, 22)
        Me.Bt_Help032.TabIndex = 40
        Me.Bt_Help032.Text = "ヘルプ"
        Me.Bt_Help032.UseVisualStyleBackColor = True
        '
        'Panel48
        '
        Me.Panel48.Controls.Add(Me.Pnl_gm0200)
        Me.Panel48.Controls.Add(Me.Pnl_gm0203)
        Me.Panel48.Controls.Add(Me.Pnl_gm0206)
        Me.Panel48.Controls.Add(Me.Pnl_gm0202)
        Me.Panel48.Controls.Add(Me.Pnl_gm0204)
        Me.Panel48.Controls.Add(Me.Pnl_gm0201)
        Me.Panel48.Controls.Add(Me.Pnl_gm0205)
        Me.Panel48.Controls.Add(Me.Pnl_gm0207)
        Me.Panel48.Controls.Add(Me.GridofKyit)
        Me.Panel48.Location = New System.Drawing.Point(84, 69)
        Me.Panel48.Name = "Panel48"
        Me.Panel48.Size = New System.Drawing.Size(767, 336)
        Me.Panel48.TabIndex = 2
        '
        'Pnl_gm0200
        '
        Me.Pnl_gm0200.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Pnl_gm0200.Controls.Add(Me.Label157)
        Me.Pnl_gm0200.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Pnl_gm0200.Location = New System.Drawing.Point(3, 5)
        Me.Pnl_gm0200.Name = "Pnl_gm0200"
        Me.Pnl_gm0200.Size = New System.Drawing.Size(51, 48)
        Me.Pnl_gm0200.TabIndex = 23
        '
        'Label157
        '
        Me.Label157.AutoSize = True
        Me.Label157.Location = New System.Drawing.Point(13, 14)
        Me.Label157.Name = "Label157"
        Me.Label157.Size = New System.Drawing.Size(25, 15)
        Me.Label157.TabIndex = 0
        Me.Label157.Text = "No"
        '
        'Pnl_gm0203
        '
        Me.Pnl_gm0203.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Pnl_gm0203.Controls.Add(Me.Label175)
        Me.Pnl_gm0203.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Pnl_gm0203.Location = New System.Drawing.Point(203, 5)
        Me.Pnl_gm0203.Name = "Pnl_gm0203"
        Me.Pnl_gm0203.Size = New System.Drawing.Size(261, 48)
        Me.Pnl_gm0203.TabIndex = 26
        '
        'Label175
        '
        Me.Label175.AutoSize = True
        Me.Label175.Location = New System.Drawing.Point(95, 17)
        Me.Label175.Name = "Label175"
        Me.Label175.Size = New System.Drawing.Size(79, 15)
        Me.Label175.TabIndex = 0
        Me.Label175.Text = "矢板の継手"
        '
        'Pnl_gm0206
        '
        Me.Pnl_gm0206.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Pnl_gm0206.Controls.Add(Me.Label182)
        Me.Pnl_gm0206.Controls.Add(Me.Label181)
        Me.Pnl_gm0206.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Pnl_gm0206.Location = New System.Drawing.Point(613, 5)
        Me.Pnl_gm0206.Name = "Pnl_gm0206"
        Me.Pnl_gm0206.Size = New System.Drawing.Size(76, 48)
        Me.Pnl_gm0206.TabIndex = 27
        '
        'Label182
        '
        Me.Label182.AutoSize = True
        Me.Label182.Location = New System.Drawing.Point(4, 6)
        Me.Label182.Name = "Label182"
        Me.Label182.Size = New System.Drawing.Size(67, 15)
        Me.Label182.TabIndex = 0
        Me.Label182.Text = "断面係数"
        Me.Label182.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label181
        '
        Me.Label181.AutoSize = True
        Me.Label181.Location = New System.Drawing.Point(6, 29)
        Me.Label181.Name = "Label181"
        Me.Label181.Size = New System.Drawing.Size(59, 15)
        Me.Label181.TabIndex = 1
        Me.Label181.Text = "(cm³/m)"
        '
        'Pnl_gm0202
        '
        Me.Pnl_gm0202.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Pnl_gm0202.Controls.Add(Me.Label97)
        Me.Pnl_gm0202.Controls.Add(Me.Label100)
        Me.Pnl_gm0202.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Pnl_gm0202.Location = New System.Drawing.Point(128, 5)
        Me.Pnl_gm0202.Name = "Pnl_gm0202"
        Me.Pnl_gm0202.Size = New System.Drawing.Size(76, 48)
        Me.Pnl_gm0202.TabIndex = 25
        '
        'Label97
        '
        Me.Label97.AutoSize = True
        Me.Label97.Location = New System.Drawing.Point(17, 29)
        Me.Label97.Name = "Label97"
        Me.Label97.Size = New System.Drawing.Size(39, 15)
        Me.Label97.TabIndex = 1
        Me.Label97.Text = "(mm)"
        '
        'Label100
        '
        Me.Label100.AutoSize = True
        Me.Label100.Location = New System.Drawing.Point(21, 9)
        Me.Label100.Name = "Label100"
        Me.Label100.Size = New System.Drawing.Size(32, 15)
        Me.Label100.TabIndex = 0
        Me.Label100.Text = "厚さ"
        '
        'Pnl_gm0204
        '
        Me.Pnl_gm0204.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Pnl_gm0204.Controls.Add(Me.Label102)
        Me.Pnl_gm0204.Controls.Add(Me.Label103)
        Me.Pnl_gm0204.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Pnl_gm0204.Location = New System.Drawing.Point(463, 5)
        Me.Pnl_gm0204.Name = "Pnl_gm0204"
        Me.Pnl_gm0204.Size = New System.Drawing.Size(76, 48)
        Me.Pnl_gm0204.TabIndex = 28
        '
        'Label102
        '
        Me.Label102.AutoSize = True
        Me.Label102.Location = New System.Drawing.Point(16, 29)
        Me.Label102.Name = "Label102"
        Me.Label102.Size = New System.Drawing.Size(39, 15)
        Me.Label102.TabIndex = 1
        Me.Label102.Text = "(mm)"
        '
        'Label103
        '
        Me.Label103.AutoSize = True
        Me.Label103.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label103.Location = New System.Drawing.Point(4, 0)
        Me.Label103.Name = "Label103"
        Me.Label103.Size = New System.Drawing.Size(67, 30)
        Me.Label103.TabIndex = 0
        Me.Label103.Text = " 継手の" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "有効間隔"
        '
        'Pnl_gm0201
        '
        Me.Pnl_gm0201.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Pnl_gm0201.Controls.Add(Me.Label104)
        Me.Pnl_gm0201.Controls.Add(Me.Label158)
        Me.Pnl_gm0201.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Pnl_gm0201.Location = New System.Drawing.Point(53, 5)
        Me.Pnl_gm0201.Name = "Pnl_gm0201"
        Me.Pnl_gm0201.Size = New System.Drawing.Size(76, 48)
        Me.Pnl_gm0201.TabIndex = 24
        '
        'Label104
        '
        Me.Label104.AutoSize = True
        Me.Label104.Location = New System.Drawing.Point(17, 29)
        Me.Label104.Name = "Label104"
        Me.Label104.Size = New System.Drawing.Size(39, 15)
        Me.Label104.TabIndex = 1
        Me.Label104.Text = "(mm)"
        '
        'Label158
        '
        Me.Label158.AutoSize = True
        Me.Label158.Location = New System.Drawing.Point(18, 9)
        Me.Label158.Name = "Label158"
        Me.Label158.Size = New System.Drawing.Size(37, 15)
        Me.Label158.TabIndex = 0
        Me.Label158.Text = "外径"
        '
        'Pnl_gm0205
        '
        Me.Pnl_gm0205.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Pnl_gm0205.Controls.Add(Me.Label106)
        Me.Pnl_gm0205.Controls.Add(Me.Label107)
        Me.Pnl_gm0205.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Pnl_gm0205.Location = New System.Drawing.Point(538, 5)
        Me.Pnl_gm0205.Name = "Pnl_gm0205"
        Me.Pnl_gm0205.Size = New System.Drawing.Size(76, 48)
        Me.Pnl_gm0205.TabIndex = 29
        '
        'Label106
        '
        Me.Label106.AutoSize = True
        Me.Label106.Location = New System.Drawing.Point(4, 0)
        Me.Label106.Name = "Label106"
        Me.Label106.Size = New System.Drawing.Size(67, 30)
        Me.Label106.TabIndex = 0
        Me.Label106.Text = "断面二次" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "モーメント"
        Me.Label106.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label107
        '
        Me.Label107.AutoSize = True
        Me.Label107.Location = New System.Drawing.Point(6, 29)
        Me.Label107.Name = "Label107"
        Me.Label107.Size = New System.Drawing.Size(59, 15)
        Me.Label107.TabIndex = 1
        Me.Label107.Text = "(cm⁴/m)"
        '
        'Pnl_gm0207
        '
        Me.Pnl_gm0207.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Pnl_gm0207.Controls.Add(Me.Label184)
        Me.Pnl_gm0207.Controls.Add(Me.Label185)
        Me.Pnl_gm0207.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Pnl_gm0207.Location = New System.Drawing.Point(688, 5)
        Me.Pnl_gm0207.Name = "Pnl_gm0207"
        Me.Pnl_gm0207.Size = New System.Drawing.Size(76, 48)
        Me.Pnl_gm0207.TabIndex = 30
        '
        'Label184
        '
        Me.Label184.AutoSize = True
        Me.Label184.Location = New System.Drawing.Point(6, 29)
        Me.Label184.Name = "Label184"
        Me.Label184.Size = New System.Drawing.Size(59, 15)
        Me.Label184.TabIndex = 1
        Me.Label184.Text = "(cm²/m)"
        '
        'Label185
        '
        Me.Label185.AutoSize = True
        Me.Label185.Location = New System.Drawing.Point(12, 7)
        Me.Label185.Name = "Label185"
        Me.Label185.Size = New System.Drawing.Size(52, 15)
        Me.Label185.TabIndex = 0
        Me.Label185.Text = "断面積"
        Me.Label185.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'GridofKyit
        '
        Me.GridofKyit.GARDENIA_Cell_Col_Flg = True
        Me.GridofKyit.GARDENIA_Cell_EditFlg = True
        Me.GridofKyit.GARDENIA_Cell_MAX_Value = 0R
        Me.GridofKyit.GARDENIA_Cell_MIN_Value = 0R
        Me.GridofKyit.GARDENIA_CellBackColorNotEdit = System.Drawing.Color.LightGray
        Me.GridofKyit.GARDENIA_CellColorCheckOn = System.Drawing.Color.LightGreen
        Me.GridofKyit.GARDENIA_CellForeColorNotEdit = System.Drawing.Color.Black
        Me.GridofKyit.GARDENIA_CellPst_ReadOnlyFlg = False
        Me.GridofKyit.GARDENIA_EnterFlg = False
        Me.GridofKyit.GARDENIA_GridName = ""
        Me.GridofKyit.GARDENIA_Gyo_CFlg = False
        Me.GridofKyit.GARDENIA_Gyo_Nmax = 0
        Me.GridofKyit.GARDENIA_HelpMsgCtl = Nothing
        Me.GridofKyit.GARDENIA_HelpMsgFlag = False
        Me.GridofKyit.Gardenia_Img_Click_Flg = True
        Me.GridofKyit.GARDENIA_Img_Enb_Change = SOLLAZA.GARDENIA_Enb_Name.Enb_NoChg
        Me.GridofKyit.GARDENIA_KeyCmdDelFlg = False
        Me.GridofKyit.GARDENIA_LeaveEv_Flg = 0
        Me.GridofKyit.GARDENIA_LineMenuFlag = False
        Me.GridofKyit.GARDENIA_LineNoFlag = False
        Me.GridofKyit.GARDENIA_ReadOnly_Flg = False
        Me.GridofKyit.GARDENIA_RowCount = 0
        Me.GridofKyit.GARDENIA_SelectCellColor_Flg = False
        Me.GridofKyit.GARDENIA_Txt_Enb_Change = SOLLAZA.GARDENIA_Enb_Name.Enb_NoChg
        Me.GridofKyit.AllowUserToAddRows = False
        Me.GridofKyit.AllowUserToDeleteRows = False
        Me.GridofKyit.AllowUserToResizeColumns = False
        Me.GridofKyit.AllowUserToResizeRows = False
        Me.GridofKyit.ClipboardCopyMode = System.Windows.Forms.DataGridViewClipboardCopyMode.EnableWithoutHeaderText
        DataGridViewCellStyle13.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle13.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle13.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        DataGridViewCellStyle13.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle13.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle13.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle13.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.GridofKyit.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle13
        Me.GridofKyit.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        DataGridViewCellStyle14.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle14.BackColor = System.Drawing.Color.White
        DataGridViewCellStyle14.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        DataGridViewCellStyle14.ForeColor = System.Drawing.Color.Black
        DataGridViewCellStyle14.SelectionBackColor = System.Drawing.Color.Navy
        DataGridViewCellStyle14.SelectionForeColor = System.Drawing.Color.White
        DataGridViewCellStyle14.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.GridofKyit.DefaultCellStyle = DataGridViewCellStyle14
        Me.GridofKyit.Location = New System.Drawing.Point(3, 7)
        Me.GridofKyit.Name = "GridofKyit"
        DataGridViewCellStyle15.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle15.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle15.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        DataGridViewCellStyle15.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle15.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle15.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle15.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.GridofKyit.RowHeadersDefaultCellStyle = DataGridViewCellStyle15
        Me.GridofKyit.RowHeadersWidthSizeMode = System.Windows.Forms.DataGridViewRowHeadersWidthSizeMode.DisableResizing
        Me.GridofKyit.RowTemplate.Height = 18
        Me.GridofKyit.ShowCellToolTips = False
        Me.GridofKyit.Size = New System.Drawing.Size(761, 322)
        Me.GridofKyit.StandardTab = True
        Me.GridofKyit.TabIndex = 41
        '
        'FrmM_YitSgn
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(8.0!, 15.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(1439, 1092)
        Me.Controls.Add(Me.Tab_C003)
        Me.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Margin = New System.Windows.Forms.Padding(4)
        Me.Name = "FrmM_YitSgn"
        Me.Text = "FrmM_YitSgn"
        Me.Tab_C003.ResumeLayout(False)
        Me.Tab_P301.ResumeLayout(False)
        Me.Tab_P301.PerformLayout()
        Me.Gpb_gm0321.ResumeLayout(False)
        Me.Gpb_gm0321.PerformLayout()
        Me.Gpb_gm0320.ResumeLayout(False)
        Me.Pnl_gm0302.ResumeLayout(False)
        Me.Pnl_gm0302.PerformLayout()
        Me.Pnl_gm0300.ResumeLayout(False)
        Me.Pnl_gm0300.PerformLayout()
        Me.Pnl_gm0301.ResumeLayout(False)
        Me.Pnl_gm0301.PerformLayout()
        Me.Gpb_gm0315.ResumeLayout(False)
        Me.Gpb_gm0315.PerformLayout()
        Me.Gpb_gm0316.ResumeLayout(False)
        Me.Gpb_gm0319.ResumeLayout(False)
        Me.Gpb_gm0319.PerformLayout()
        Me.Gpb_gm0318.ResumeLayout(False)
        Me.Gpb_gm0318.PerformLayout()
        Me.Gpb_gm0317.ResumeLayout(False)
        Me.Gpb_gm0317.PerformLayout()
        Me.Gpb_gm0314.ResumeLayout(False)
        Me.Gpb_gm0314.PerformLayout()
        Me.Tab_P302.ResumeLayout(False)
        Me.Panel129.ResumeLayout(False)
        Me.Panel131.ResumeLayout(False)
        Me.Panel131.PerformLayout()
        Me.Tab_P303.ResumeLayout(False)
        Me.Panel48.ResumeLayout(False)
        Me.Pnl_gm0200.ResumeLayout(False)
        Me.Pnl_gm0200.PerformLayout()
        Me.Pnl_gm0203.ResumeLayout(False)
        Me.Pnl_gm0203.PerformLayout()
        Me.Pnl_gm0206.ResumeLayout(False)
        Me.Pnl_gm0206.PerformLayout()
        Me.Pnl_gm0202.ResumeLayout(False)
        Me.Pnl_gm0202.PerformLayout()
        Me.Pnl_gm0204.ResumeLayout(False)
        Me.Pnl_gm0204.PerformLayout()
        Me.Pnl_gm0201.ResumeLayout(False)
        Me.Pnl_gm0201.PerformLayout()
        Me.Pnl_gm0205.ResumeLayout(False)
        Me.Pnl_gm0205.PerformLayout()
        Me.Pnl_gm0207.ResumeLayout(False)
        Me.Pnl_gm0207.PerformLayout()
        CType(Me.GridofKyit, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents Tab_C003 As System.Windows.Forms.TabControl
    Friend WithEvents Tab_P301 As System.Windows.Forms.TabPage
    Friend WithEvents Label741 As System.Windows.Forms.Label
    Friend WithEvents Label742 As System.Windows.Forms.Label
    Friend WithEvents Gpb_gm0320 As System.Windows.Forms.GroupBox
    Friend WithEvents Pnl_gm0302 As System.Windows.Forms.Panel
    Friend WithEvents Label96 As System.Windows.Forms.Label
    Friend WithEvents Label55 As System.Windows.Forms.Label
    Friend WithEvents Label101 As System.Windows.Forms.Label
    Friend WithEvents Txt_gm0303 As System.Windows.Forms.TextBox
    Friend WithEvents Pnl_gm0300 As System.Windows.Forms.Panel
    Friend WithEvents Label76 As System.Windows.Forms.Label
    Friend WithEvents Label75 As System.Windows.Forms.Label
    Friend WithEvents Label61 As System.Windows.Forms.Label
    Friend WithEvents Label738 As System.Windows.Forms.Label
    Friend WithEvents Txt_gm0300 As System.Windows.Forms.TextBox
    Friend WithEvents Lbl_gm0301_KyoOryk As System.Windows.Forms.Label
    Friend WithEvents Txt_gm0301 As System.Windows.Forms.TextBox
    Friend WithEvents Lbl_gm0300_KyoOryk As System.Windows.Forms.Label
    Friend WithEvents Lbl_gm0302_KyoOryk As System.Windows.Forms.Label
    Friend WithEvents Pnl_gm0301 As System.Windows.Forms.Panel
    Friend WithEvents Label92 As System.Windows.Forms.Label
    Friend WithEvents Label63 As System.Windows.Forms.Label
    Friend WithEvents Lbl_gm0300_KouOryk As System.Windows.Forms.Label
    Friend WithEvents Txt_gm0302 As System.Windows.Forms.TextBox
    Friend WithEvents Gpb_gm0315 As System.Windows.Forms.GroupBox
    Friend WithEvents Rbt_gm0312 As System.Windows.Forms.RadioButton
    Friend WithEvents Rbt_gm0311 As System.Windows.Forms.RadioButton
    Friend WithEvents Rbt_gm0310 As System.Windows.Forms.RadioButton
    Friend WithEvents Bt_Help030 As System.Windows.Forms.Button
    Friend WithEvents Gpb_gm0316 As System.Windows.Forms.GroupBox
    Friend WithEvents Gpb_gm0319 As System.Windows.Forms.GroupBox
    Friend WithEvents Rbt_gm0343 As System.Windows.Forms.RadioButton
    Friend WithEvents Rbt_gm0342 As System.Windows.Forms.RadioButton
    Friend WithEvents Rbt_gm0341 As System.Windows.Forms.RadioButton
    Friend WithEvents Rbt_gm0340 As System.Windows.Forms.RadioButton
    Friend WithEvents Gpb_gm0318 As System.Windows.Forms.GroupBox
    Friend WithEvents Rbt_gm0332 As System.Windows.Forms.RadioButton
    Friend WithEvents Rbt_gm0331 As System.Windows.Forms.RadioButton
    Friend WithEvents Rbt_gm0330 As System.Windows.Forms.RadioButton
    Friend WithEvents Gpb_gm0317 As System.Windows.Forms.GroupBox
    Friend WithEvents Rbt_gm0321 As System.Windows.Forms.RadioButton
    Friend WithEvents Rbt_gm0320 As System.Windows.Forms.RadioButton
    Friend WithEvents Gpb_gm0314 As System.Windows.Forms.GroupBox
    Friend WithEvents Label98 As System.Windows.Forms.Label
    Friend WithEvents Rbt_gm0303 As System.Windows.Forms.RadioButton
    Friend WithEvents Rbt_gm0302 As System.Windows.Forms.RadioButton
    Friend WithEvents Rbt_gm0304 As System.Windows.Forms.RadioButton
    Friend WithEvents Rbt_gm0301 As System.Windows.Forms.RadioButton
    Friend WithEvents Rbt_gm0300 As System.Windows.Forms.RadioButton
    Friend WithEvents Tab_P302 As System.Windows.Forms.TabPage
    Friend WithEvents Panel129 As System.Windows.Forms.Panel
    Friend WithEvents Label693 As System.Windows.Forms.Label
    Friend WithEvents lst_yit As System.Windows.Forms.CheckedListBox
    Friend WithEvents Panel131 As System.Windows.Forms.Panel
    Friend WithEvents Label618 As System.Windows.Forms.Label
    Friend WithEvents Label617 As System.Windows.Forms.Label
    Friend WithEvents Label616 As System.Windows.Forms.Label
    Friend WithEvents Label369 As System.Windows.Forms.Label
    Friend WithEvents Label372 As System.Windows.Forms.Label
    Friend WithEvents Label612 As System.Windows.Forms.Label
    Friend WithEvents Label613 As System.Windows.Forms.Label
    Friend WithEvents Label614 As System.Windows.Forms.Label
    Friend WithEvents Label615 As System.Windows.Forms.Label
    Friend WithEvents Bt_Help031 As System.Windows.Forms.Button
    Friend WithEvents Tab_P303 As System.Windows.Forms.TabPage
    Friend WithEvents Bt_Help032 As System.Windows.Forms.Button
    Friend WithEvents Panel48 As System.Windows.Forms.Panel
    Friend WithEvents Pnl_gm0200 As System.Windows.Forms.Panel
    Friend WithEvents Label157 As System.Windows.Forms.Label
    Friend WithEvents Pnl_gm0203 As System.Windows.Forms.Panel
    Friend WithEvents Label175 As System.Windows.Forms.Label
    Friend WithEvents Pnl_gm0206 As System.Windows.Forms.Panel
    Friend WithEvents Label182 As System.Windows.Forms.Label
    Friend WithEvents Label181 As System.Windows.Forms.Label
    Friend WithEvents Pnl_gm0202 As System.Windows.Forms.Panel
    Friend WithEvents Label97 As System.Windows.Forms.Label
    Friend WithEvents Label100 As System.Windows.Forms.Label
    Friend WithEvents Pnl_gm0204 As System.Windows.Forms.Panel
    Friend WithEvents Label102 As System.Windows.Forms.Label
    Friend WithEvents Label103 As System.Windows.Forms.Label
    Friend WithEvents Pnl_gm0201 As System.Windows.Forms.Panel
    Friend WithEvents Label104 As System.Windows.Forms.Label
    Friend WithEvents Label158 As System.Windows.Forms.Label
    Friend WithEvents Pnl_gm0205 As System.Windows.Forms.Panel
    Friend WithEvents Label106 As System.Windows.Forms.Label
    Friend WithEvents Label107 As System.Windows.Forms.Label
    Friend WithEvents Pnl_gm0207 As System.Windows.Forms.Panel
    Friend WithEvents Label184 As System.Windows.Forms.Label
    Friend WithEvents Label185 As System.Windows.Forms.Label
    Friend WithEvents GridofKyit As SOLLAZA.GARDENIA_GRID
    Friend WithEvents Gpb_gm0321 As System.Windows.Forms.GroupBox
    Friend WithEvents Rbt_gm0345 As System.Windows.Forms.RadioButton
    Friend WithEvents Rbt_gm0344 As System.Windows.Forms.RadioButton
End Class
