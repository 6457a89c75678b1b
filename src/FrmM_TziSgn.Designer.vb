<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FrmM_TziSgn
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
        Me.Tab_C004 = New System.Windows.Forms.TabControl()
        Me.TabPage11 = New System.Windows.Forms.TabPage()
        Me.Gpb_gm0406 = New System.Windows.Forms.GroupBox()
        Me.Rbt_gm0411 = New System.Windows.Forms.RadioButton()
        Me.Rbt_gm0410 = New System.Windows.Forms.RadioButton()
        Me.Bt_Help040 = New System.Windows.Forms.Button()
        Me.Gpb_gm0400 = New System.Windows.Forms.GroupBox()
        Me.Gpb_gm0401 = New System.Windows.Forms.GroupBox()
        Me.Rbt_gm0403 = New System.Windows.Forms.RadioButton()
        Me.Rbt_gm0402 = New System.Windows.Forms.RadioButton()
        Me.Rbt_gm0401 = New System.Windows.Forms.RadioButton()
        Me.Rbt_gm0400 = New System.Windows.Forms.RadioButton()
        Me.Gpb_gm0402 = New System.Windows.Forms.GroupBox()
        Me.Rbt_gm0409 = New System.Windows.Forms.RadioButton()
        Me.Rbt_gm0408 = New System.Windows.Forms.RadioButton()
        Me.Rbt_gm0407 = New System.Windows.Forms.RadioButton()
        Me.Rbt_gm0406 = New System.Windows.Forms.RadioButton()
        Me.Rbt_gm0405 = New System.Windows.Forms.RadioButton()
        Me.Rbt_gm0404 = New System.Windows.Forms.RadioButton()
        Me.Gpb_gm0403 = New System.Windows.Forms.GroupBox()
        Me.Txt_gm0400 = New System.Windows.Forms.TextBox()
        Me.Label95 = New System.Windows.Forms.Label()
        Me.Gpb_gm0404 = New System.Windows.Forms.GroupBox()
        Me.ChkLst_TaiRroup = New System.Windows.Forms.CheckedListBox()
        Me.ChkLst_TaiKbl = New System.Windows.Forms.CheckedListBox()
        Me.Lbl_gm0400_TziList = New System.Windows.Forms.Label()
        Me.ChkLst_TaiBl = New System.Windows.Forms.CheckedListBox()
        Me.ChkLst_TaiRod = New System.Windows.Forms.CheckedListBox()
        Me.TabPage12 = New System.Windows.Forms.TabPage()
        Me.Bt_Help041 = New System.Windows.Forms.Button()
        Me.Label668 = New System.Windows.Forms.Label()
        Me.Gpb_gm0405 = New System.Windows.Forms.GroupBox()
        Me.ChkLst_Hroks = New System.Windows.Forms.CheckedListBox()
        Me.Label642 = New System.Windows.Forms.Label()
        Me.Tab_C004.SuspendLayout()
        Me.TabPage11.SuspendLayout()
        Me.Gpb_gm0406.SuspendLayout()
        Me.Gpb_gm0400.SuspendLayout()
        Me.Gpb_gm0401.SuspendLayout()
        Me.Gpb_gm0402.SuspendLayout()
        Me.Gpb_gm0403.SuspendLayout()
        Me.Gpb_gm0404.SuspendLayout()
        Me.TabPage12.SuspendLayout()
        Me.Gpb_gm0405.SuspendLayout()
        Me.SuspendLayout()
        '
        'Tab_C004
        '
        Me.Tab_C004.Controls.Add(Me.TabPage11)
        Me.Tab_C004.Controls.Add(Me.TabPage12)
        Me.Tab_C004.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Tab_C004.ItemSize = New System.Drawing.Size(186, 24)
        Me.Tab_C004.Location = New System.Drawing.Point(40, 50)
        Me.Tab_C004.Name = "Tab_C004"
        Me.Tab_C004.SelectedIndex = 0
        Me.Tab_C004.Size = New System.Drawing.Size(944, 563)
        Me.Tab_C004.SizeMode = System.Windows.Forms.TabSizeMode.Fixed
        Me.Tab_C004.TabIndex = 69
        '
        'TabPage11
        '
        Me.TabPage11.Controls.Add(Me.Gpb_gm0406)
        Me.TabPage11.Controls.Add(Me.Bt_Help040)
        Me.TabPage11.Controls.Add(Me.Gpb_gm0400)
        Me.TabPage11.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.TabPage11.Location = New System.Drawing.Point(4, 28)
        Me.TabPage11.Name = "TabPage11"
        Me.TabPage11.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage11.Size = New System.Drawing.Size(936, 531)
        Me.TabPage11.TabIndex = 0
        Me.TabPage11.Text = "タイ材"
        Me.TabPage11.UseVisualStyleBackColor = True
        '
        'Gpb_gm0406
        '
        Me.Gpb_gm0406.Controls.Add(Me.Rbt_gm0411)
        Me.Gpb_gm0406.Controls.Add(Me.Rbt_gm0410)
        Me.Gpb_gm0406.Location = New System.Drawing.Point(529, 437)
        Me.Gpb_gm0406.Name = "Gpb_gm0406"
        Me.Gpb_gm0406.Size = New System.Drawing.Size(299, 71)
        Me.Gpb_gm0406.TabIndex = 1
        Me.Gpb_gm0406.TabStop = False
        Me.Gpb_gm0406.Text = "照査用特性値"
        '
        'Rbt_gm0411
        '
        Me.Rbt_gm0411.AutoSize = True
        Me.Rbt_gm0411.Location = New System.Drawing.Point(14, 38)
        Me.Rbt_gm0411.Name = "Rbt_gm0411"
        Me.Rbt_gm0411.Size = New System.Drawing.Size(257, 19)
        Me.Rbt_gm0411.TabIndex = 1
        Me.Rbt_gm0411.TabStop = True
        Me.Rbt_gm0411.Text = "みなし降伏点荷重 Tyk (2022年以前)"
        Me.Rbt_gm0411.UseVisualStyleBackColor = True
        '
        'Rbt_gm0410
        '
        Me.Rbt_gm0410.AutoSize = True
        Me.Rbt_gm0410.Location = New System.Drawing.Point(14, 16)
        Me.Rbt_gm0410.Name = "Rbt_gm0410"
        Me.Rbt_gm0410.Size = New System.Drawing.Size(128, 19)
        Me.Rbt_gm0410.TabIndex = 0
        Me.Rbt_gm0410.TabStop = True
        Me.Rbt_gm0410.Text = "降伏点荷重 Tys"
        Me.Rbt_gm0410.UseVisualStyleBackColor = True
        '
        'Bt_Help040
        '
        Me.Bt_Help040.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Bt_Help040.Location = New System.Drawing.Point(874, 4)
        Me.Bt_Help040.Name = "Bt_Help040"
        Me.Bt_Help040.Size = New System.Drawing.Size(54, 22)
        Me.Bt_Help040.TabIndex = 30
        Me.Bt_Help040.Text = "ヘルプ"
        Me.Bt_Help040.UseVisualStyleBackColor = True
        '
        'Gpb_gm0400
        '
        Me.Gpb_gm0400.Controls.Add(Me.Gpb_gm0401)
        Me.Gpb_gm0400.Controls.Add(Me.Gpb_gm0402)
        Me.Gpb_gm0400.Controls.Add(Me.Gpb_gm0403)
        Me.Gpb_gm0400.Controls.Add(Me.Gpb_gm0404)
        Me.Gpb_gm0400.Location = New System.Drawing.Point(30, 34)
        Me.Gpb_gm0400.Name = "Gpb_gm0400"
        Me.Gpb_gm0400.Size = New System.Drawing.Size(475, 475)
        Me.Gpb_gm0400.TabIndex = 0
        Me.Gpb_gm0400.TabStop = False
        Me.Gpb_gm0400.Text = "タイ材"
        '
        'Gpb_gm0401
        '
        Me.Gpb_gm0401.Controls.Add(Me.Rbt_gm0403)
        Me.Gpb_gm0401.Controls.Add(Me.Rbt_gm0402)
        Me.Gpb_gm0401.Controls.Add(Me.Rbt_gm0401)
        Me.Gpb_gm0401.Controls.Add(Me.Rbt_gm0400)
        Me.Gpb_gm0401.Location = New System.Drawing.Point(19, 23)
        Me.Gpb_gm0401.Name = "Gpb_gm0401"
        Me.Gpb_gm0401.Size = New System.Drawing.Size(250, 109)
        Me.Gpb_gm0401.TabIndex = 1
        Me.Gpb_gm0401.TabStop = False
        Me.Gpb_gm0401.Text = "種類"
        '
        'Rbt_gm0403
        '
        Me.Rbt_gm0403.AutoSize = True
        Me.Rbt_gm0403.Location = New System.Drawing.Point(14, 82)
        Me.Rbt_gm0403.Name = "Rbt_gm0403"
        Me.Rbt_gm0403.Size = New System.Drawing.Size(80, 19)
        Me.Rbt_gm0403.TabIndex = 3
        Me.Rbt_gm0403.TabStop = True
        Me.Rbt_gm0403.Text = "タイロープ"
        Me.Rbt_gm0403.UseVisualStyleBackColor = True
        '
        'Rbt_gm0402
        '
        Me.Rbt_gm0402.AutoSize = True
        Me.Rbt_gm0402.Location = New System.Drawing.Point(14, 60)
        Me.Rbt_gm0402.Name = "Rbt_gm0402"
        Me.Rbt_gm0402.Size = New System.Drawing.Size(93, 19)
        Me.Rbt_gm0402.TabIndex = 2
        Me.Rbt_gm0402.TabStop = True
        Me.Rbt_gm0402.Text = "タイケーブル"
        Me.Rbt_gm0402.UseVisualStyleBackColor = True
        '
        'Rbt_gm0401
        '
        Me.Rbt_gm0401.AutoSize = True
        Me.Rbt_gm0401.Location = New System.Drawing.Point(14, 38)
        Me.Rbt_gm0401.Name = "Rbt_gm0401"
        Me.Rbt_gm0401.Size = New System.Drawing.Size(69, 19)
        Me.Rbt_gm0401.TabIndex = 1
        Me.Rbt_gm0401.TabStop = True
        Me.Rbt_gm0401.Text = "タイブル"
        Me.Rbt_gm0401.UseVisualStyleBackColor = True
        '
        'Rbt_gm0400
        '
        Me.Rbt_gm0400.AutoSize = True
        Me.Rbt_gm0400.Location = New System.Drawing.Point(14, 16)
        Me.Rbt_gm0400.Name = "Rbt_gm0400"
        Me.Rbt_gm0400.Size = New System.Drawing.Size(77, 19)
        Me.Rbt_gm0400.TabIndex = 0
        Me.Rbt_gm0400.TabStop = True
        Me.Rbt_gm0400.Text = "タイロッド"
        Me.Rbt_gm0400.UseVisualStyleBackColor = True
        '
        'Gpb_gm0402
        '
        Me.Gpb_gm0402.Controls.Add(Me.Rbt_gm0409)
        Me.Gpb_gm0402.Controls.Add(Me.Rbt_gm0408)
        Me.Gpb_gm0402.Controls.Add(Me.Rbt_gm0407)
        Me.Gpb_gm0402.Controls.Add(Me.Rbt_gm0406)
        Me.Gpb_gm0402.Controls.Add(Me.Rbt_gm0405)
        Me.Gpb_gm0402.Controls.Add(Me.Rbt_gm0404)
        Me.Gpb_gm0402.Location = New System.Drawing.Point(19, 148)
        Me.Gpb_gm0402.Name = "Gpb_gm0402"
        Me.Gpb_gm0402.Size = New System.Drawing.Size(250, 152)
        Me.Gpb_gm0402.TabIndex = 2
        Me.Gpb_gm0402.TabStop = False
        Me.Gpb_gm0402.Text = "タイロッド種別"
        '
        'Rbt_gm0409
        '
        Me.Rbt_gm0409.AutoSize = True
        Me.Rbt_gm0409.Location = New System.Drawing.Point(14, 126)
        Me.Rbt_gm0409.Name = "Rbt_gm0409"
        Me.Rbt_gm0409.Size = New System.Drawing.Size(109, 19)
        Me.Rbt_gm0409.TabIndex = 5
        Me.Rbt_gm0409.TabStop = True
        Me.Rbt_gm0409.Text = "高張力鋼740"
        Me.Rbt_gm0409.UseVisualStyleBackColor = True
        '
        'Rbt_gm0408
        '
        Me.Rbt_gm0408.AutoSize = True
        Me.Rbt_gm0408.Location = New System.Drawing.Point(14, 104)
        Me.Rbt_gm0408.Name = "Rbt_gm0408"
        Me.Rbt_gm0408.Size = New System.Drawing.Size(109, 19)
        Me.Rbt_gm0408.TabIndex = 4
        Me.Rbt_gm0408.TabStop = True
        Me.Rbt_gm0408.Text = "高張力鋼690"
        Me.Rbt_gm0408.UseVisualStyleBackColor = True
        '
        'Rbt_gm0407
        '
        Me.Rbt_gm0407.AutoSize = True
        Me.Rbt_gm0407.Location = New System.Drawing.Point(14, 82)
        Me.Rbt_gm0407.Name = "Rbt_gm0407"
        Me.Rbt_gm0407.Size = New System.Drawing.Size(109, 19)
        Me.Rbt_gm0407.TabIndex = 3
        Me.Rbt_gm0407.TabStop = True
        Me.Rbt_gm0407.Text = "高張力鋼590"
        Me.Rbt_gm0407.UseVisualStyleBackColor = True
        '
        'Rbt_gm0406
        '
        Me.Rbt_gm0406.AutoSize = True
        Me.Rbt_gm0406.Location = New System.Drawing.Point(14, 60)
        Me.Rbt_gm0406.Name = "Rbt_gm0406"
        Me.Rbt_gm0406.Size = New System.Drawing.Size(109, 19)
        Me.Rbt_gm0406.TabIndex = 2
        Me.Rbt_gm0406.TabStop = True
        Me.Rbt_gm0406.Text = "高張力鋼490"
        Me.Rbt_gm0406.UseVisualStyleBackColor = True
        '
        'Rbt_gm0405
        '
        Me.Rbt_gm0405.AutoSize = True
        Me.Rbt_gm0405.Location = New System.Drawing.Point(14, 38)
        Me.Rbt_gm0405.Name = "Rbt_gm0405"
        Me.Rbt_gm0405.Size = New System.Drawing.Size(67, 19)
        Me.Rbt_gm0405.TabIndex = 1
        Me.Rbt_gm0405.TabStop = True
        Me.Rbt_gm0405.Text = "SS490"
        Me.Rbt_gm0405.UseVisualStyleBackColor = True
        '
        'Rbt_gm0404
        '
        Me.Rbt_gm0404.AutoSize = True
        Me.Rbt_gm0404.Location = New System.Drawing.Point(14, 16)
        Me.Rbt_gm0404.Name = "Rbt_gm0404"
        Me.Rbt_gm0404.Size = New System.Drawing.Size(67, 19)
        Me.Rbt_gm0404.TabIndex = 0
        Me.Rbt_gm0404.TabStop = True
        Me.Rbt_gm0404.Text = "SS400"
        Me.Rbt_gm0404.UseVisualStyleBackColor = True
        '
        'Gpb_gm0403
        '
        Me.Gpb_gm0403.Controls.Add(Me.Txt_gm0400)
        Me.Gpb_gm0403.Controls.Add(Me.Label95)
        Me.Gpb_gm0403.Location = New System.Drawing.Point(19, 313)
        Me.Gpb_gm0403.Name = "Gpb_gm0403"
        Me.Gpb_gm0403.Size = New System.Drawing.Size(250, 69)
        Me.Gpb_gm0403.TabIndex = 3
        Me.Gpb_gm0403.TabStop = False
        '
        'Txt_gm0400
        '
        Me.Txt_gm0400.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Txt_gm0400.Location = New System.Drawing.Point(149, 29)
        Me.Txt_gm0400.Name = "Txt_gm0400"
        Me.Txt_gm0400.Size = New System.Drawing.Size(83, 22)
        Me.Txt_gm0400.TabIndex = 2
        '
        'Label95
        '
        Me.Label95.AutoSize = True
        Me.Label95.Location = New System.Drawing.Point(21, 33)
        Me.Label95.Name = "Label95"
        Me.Label95.Size = New System.Drawing.Size(126, 15)
        Me.Label95.TabIndex = 3
        Me.Label95.Text = "タイ材の負担幅 (m)"
        '
        'Gpb_gm0404
        '
        Me.Gpb_gm0404.Controls.Add(Me.ChkLst_TaiRroup)
        Me.Gpb_gm0404.Controls.Add(Me.ChkLst_TaiKbl)
        Me.Gpb_gm0404.Controls.Add(Me.Lbl_gm0400_TziList)
        Me.Gpb_gm0404.Controls.Add(Me.ChkLst_TaiBl)
        Me.Gpb_gm0404.Controls.Add(Me.ChkLst_TaiRod)
        Me.Gpb_gm0404.Location = New System.Drawing.Point(293, 23)
        Me.Gpb_gm0404.Name = "Gpb_gm0404"
        Me.Gpb_gm0404.Size = New System.Drawing.Size(149, 438)
        Me.Gpb_gm0404.TabIndex = 4
        Me.Gpb_gm0404.TabStop = False
        '
        'ChkLst_TaiRroup
        '
        Me.ChkLst_TaiRroup.FormattingEnabled = True
        Me.ChkLst_TaiRroup.Location = New System.Drawing.Point(38, 137)
        Me.ChkLst_TaiRroup.Name = "ChkLst_TaiRroup"
        Me.ChkLst_TaiRroup.Size = New System.Drawing.Size(106, 395)
        Me.ChkLst_TaiRroup.TabIndex = 4
        '
        'ChkLst_TaiKbl
        '
        Me.ChkLst_TaiKbl.FormattingEnabled = True
        Me.ChkLst_TaiKbl.Location = New System.Drawing.Point(29, 108)
        Me.ChkLst_TaiKbl.Name = "ChkLst_TaiKbl"
        Me.ChkLst_TaiKbl.Size = New System.Drawing.Size(106, 395)
        Me.ChkLst_TaiKbl.TabIndex = 3
        '
        'Lbl_gm0400_TziList
        '
        Me.Lbl_gm0400_TziList.AutoSize = True
        Me.Lbl_gm0400_TziList.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Lbl_gm0400_TziList.Location = New System.Drawing.Point(15, 17)
        Me.Lbl_gm0400_TziList.Name = "Lbl_gm0400_TziList"
        Me.Lbl_gm0400_TziList.Size = New System.Drawing.Size(77, 15)
        Me.Lbl_gm0400_TziList.TabIndex = 7
        Me.Lbl_gm0400_TziList.Text = "選択     径"
        '
        'ChkLst_TaiBl
        '
        Me.ChkLst_TaiBl.FormattingEnabled = True
        Me.ChkLst_TaiBl.Location = New System.Drawing.Point(21, 69)
        Me.ChkLst_TaiBl.Name = "ChkLst_TaiBl"
        Me.ChkLst_TaiBl.Size = New System.Drawing.Size(106, 395)
        Me.ChkLst_TaiBl.TabIndex = 2
        '
        'ChkLst_TaiRod
        '
        Me.ChkLst_TaiRod.FormattingEnabled = True
        Me.ChkLst_TaiRod.Location = New System.Drawing.Point(15, 34)
        Me.ChkLst_TaiRod.Name = "ChkLst_TaiRod"
        Me.ChkLst_TaiRod.Size = New System.Drawing.Size(106, 395)
        Me.ChkLst_TaiRod.TabIndex = 1
        '
        'TabPage12
        '
        Me.TabPage12.Controls.Add(Me.Bt_Help041)
        Me.TabPage12.Controls.Add(Me.Label668)
        Me.TabPage12.Controls.Add(Me.Gpb_gm0405)
        Me.TabPage12.Location = New System.Drawing.Point(4, 28)
        Me.TabPage12.Name = "TabPage12"
        Me.TabPage12.Size = New System.Drawing.Size(936, 531)
        Me.TabPage12.TabIndex = 1
        Me.TabPage12.Text = "腹起こし材"
        Me.TabPage12.UseVisualStyleBackColor = True
        '
        'Bt_Help041
        '
        Me.Bt_Help041.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Bt_Help041.Location = New System.Drawing.Point(874, 4)
        Me.Bt_Help041.Name = "Bt_Help041"
        Me.Bt_Help041.Size = New System.Drawing.Size(54, 22)
        Me.Bt_Help041.TabIndex = 40
        Me.Bt_Help041.Text = "ヘルプ"
        Me.Bt_Help041.UseVisualStyleBackColor = True
        '
        'Label668
        '
        Me.Label668.ForeColor = System.Drawing.Color.Red
        Me.Label668.Location = New System.Drawing.Point(719, 50)
        Me.Label668.Name = "Label668"
        Me.Label668.Size = New System.Drawing.Size(204, 137)
        Me.Label668.TabIndex = 4
        Me.Label668.Text = "溝形鋼の場合" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "応力照査では表記されているＺを２倍した値を用います" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Ｈ形鋼の場合（追加" &
    "腹起こし材）" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "応力照査では表記されているＺをそのまま用います"
        '
        'Gpb_gm0405
        '
        Me.Gpb_gm0405.Controls.Add(Me.ChkLst_Hroks)
        Me.Gpb_gm0405.Controls.Add(Me.Label642)
        Me.Gpb_gm0405.Location = New System.Drawing.Point(39, 43)
        Me.Gpb_gm0405.Name = "Gpb_gm0405"
        Me.Gpb_gm0405.Size = New System.Drawing.Size(674, 455)
        Me.Gpb_gm0405.TabIndex = 3
        Me.Gpb_gm0405.TabStop = False
        Me.Gpb_gm0405.Text = "腹起こし材"
        '
        'ChkLst_Hroks
        '
        Me.ChkLst_Hroks.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.ChkLst_Hroks.FormattingEnabled = True
        Me.ChkLst_Hroks.Location = New System.Drawing.Point(22, 37)
        Me.ChkLst_Hroks.Name = "ChkLst_Hroks"
        Me.ChkLst_Hroks.Size = New System.Drawing.Size(634, 412)
        Me.ChkLst_Hroks.TabIndex = 2
        '
        'Label642
        '
        Me.Label642.AutoSize = True
        Me.Label642.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label642.Location = New System.Drawing.Point(15, 15)
        Me.Label642.Name = "Label642"
        Me.Label642.Size = New System.Drawing.Size(607, 15)
        Me.Label642.TabIndex = 3
        Me.Label642.Text = "選択       H         B        t1        t2         I         Z      " &
    "   鋼材"
        '
        'FrmM_TziSgn
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(8.0!, 15.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(1325, 999)
        Me.Controls.Add(Me.Tab_C004)
        Me.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.Name = "FrmM_TziSgn"
        Me.Text = "FrmM_TziSgn"
        Me.Tab_C004.ResumeLayout(False)
        Me.TabPage11.ResumeLayout(False)
        Me.Gpb_gm0406.ResumeLayout(False)
        Me.Gpb_gm0406.PerformLayout()
        Me.Gpb_gm0400.ResumeLayout(False)
        Me.Gpb_gm0401.ResumeLayout(False)
        Me.Gpb_gm0401.PerformLayout()
        Me.Gpb_gm0402.ResumeLayout(False)
        Me.Gpb_gm0402.PerformLayout()
        Me.Gpb_gm0403.ResumeLayout(False)
        Me.Gpb_gm0403.PerformLayout()
        Me.Gpb_gm0404.ResumeLayout(False)
        Me.Gpb_gm0404.PerformLayout()
        Me.TabPage12.ResumeLayout(False)
        Me.Gpb_gm0405.ResumeLayout(False)
        Me.Gpb_gm0405.PerformLayout()
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents Tab_C004 As Windows.Forms.TabControl
    Friend WithEvents TabPage11 As Windows.Forms.TabPage
    Friend WithEvents Gpb_gm0406 As Windows.Forms.GroupBox
    Friend WithEvents Rbt_gm0411 As Windows.Forms.RadioButton
    Friend WithEvents Rbt_gm0410 As Windows.Forms.RadioButton
    Friend WithEvents Bt_Help040 As Windows.Forms.Button
    Friend WithEvents Gpb_gm0400 As Windows.Forms.GroupBox
    Friend WithEvents Gpb_gm0401 As Windows.Forms.GroupBox
    Friend WithEvents Rbt_gm0403 As Windows.Forms.RadioButton
    Friend WithEvents Rbt_gm0402 As Windows.Forms.RadioButton
    Friend WithEvents Rbt_gm0401 As Windows.Forms.RadioButton
    Friend WithEvents Rbt_gm0400 As Windows.Forms.RadioButton
    Friend WithEvents Gpb_gm0402 As Windows.Forms.GroupBox
    Friend WithEvents Rbt_gm0409 As Windows.Forms.RadioButton
    Friend WithEvents Rbt_gm0408 As Windows.Forms.RadioButton
    Friend WithEvents Rbt_gm0407 As Windows.Forms.RadioButton
    Friend WithEvents Rbt_gm0406 As Windows.Forms.RadioButton
    Friend WithEvents Rbt_gm0405 As Windows.Forms.RadioButton
    Friend WithEvents Rbt_gm0404 As Windows.Forms.RadioButton
    Friend WithEvents Gpb_gm0403 As Windows.Forms.GroupBox
    Friend WithEvents Txt_gm0400 As Windows.Forms.TextBox
    Friend WithEvents Label95 As Windows.Forms.Label
    Friend WithEvents Gpb_gm0404 As Windows.Forms.GroupBox
    Friend WithEvents ChkLst_TaiRroup As Windows.Forms.CheckedListBox
    Friend WithEvents ChkLst_TaiKbl As Windows.Forms.CheckedListBox
    Friend WithEvents Lbl_gm0400_TziList As Windows.Forms.Label
    Friend WithEvents ChkLst_TaiBl As Windows.Forms.CheckedListBox
    Friend WithEvents ChkLst_TaiRod As Windows.Forms.CheckedListBox
    Friend WithEvents TabPage12 As Windows.Forms.TabPage
    Friend WithEvents Bt_Help041 As Windows.Forms.Button
    Friend WithEvents Label668 As Windows.Forms.Label
    Friend WithEvents Gpb_gm0405 As Windows.Forms.GroupBox
    Friend WithEvents ChkLst_Hroks As Windows.Forms.CheckedListBox
    Friend WithEvents Label642 As Windows.Forms.Label
End Class
