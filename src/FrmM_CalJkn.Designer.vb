Partial Class FrmM_CalJkn
    Inherits System.Windows.Forms.Form

    'メモ: 以下のプロシージャは Windows フォーム デザイナーで必要です。
    'Windows フォーム デザイナーを使用して変更できます。  
    'コード エディターを使って変更しないでください。
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FrmM_CalJkn))
        Me.Tab_C001 = New System.Windows.Forms.TabControl()
        Me.Tab_P100 = New System.Windows.Forms.TabPage()
        Me.Gpb_gm0313 = New System.Windows.Forms.GroupBox()
        Me.Cmb_gm0100 = New System.Windows.Forms.ComboBox()
        Me.Gpb_gm0304 = New System.Windows.Forms.GroupBox()
        Me.Label74 = New System.Windows.Forms.Label()
        Me.Label73 = New System.Windows.Forms.Label()
        Me.Txt_gm0105 = New System.Windows.Forms.TextBox()
        Me.Chk_gm0110 = New System.Windows.Forms.CheckBox()
        Me.Txt_gm0104 = New System.Windows.Forms.TextBox()
        Me.Label180 = New System.Windows.Forms.Label()
        Me.Gpb_gm0309 = New System.Windows.Forms.GroupBox()
        Me.Txt_gm0103 = New System.Windows.Forms.TextBox()
        Me.Label183 = New System.Windows.Forms.Label()
        Me.Gpb_gm0310 = New System.Windows.Forms.GroupBox()
        Me.Rbt_gm0108 = New System.Windows.Forms.RadioButton()
        Me.Rbt_gm0107 = New System.Windows.Forms.RadioButton()
        Me.Gpb_gm0305 = New System.Windows.Forms.GroupBox()
        Me.Gpb_gm0308 = New System.Windows.Forms.GroupBox()
        Me.Txt_gm0102 = New System.Windows.Forms.TextBox()
        Me.Lbl_gm0302_KsoIchi = New System.Windows.Forms.Label()
        Me.Txt_gm0101 = New System.Windows.Forms.TextBox()
        Me.Lbl_gm0301_KsoIchi = New System.Windows.Forms.Label()
        Me.Txt_gm0100 = New System.Windows.Forms.TextBox()
        Me.Lbl_gm0300_KsoIchi = New System.Windows.Forms.Label()
        Me.Gpb_gm0307 = New System.Windows.Forms.GroupBox()
        Me.Rbt_gm0106 = New System.Windows.Forms.RadioButton()
        Me.Rbt_gm0105 = New System.Windows.Forms.RadioButton()
        Me.Gpb_gm0306 = New System.Windows.Forms.GroupBox()
        Me.Rbt_gm0104 = New System.Windows.Forms.RadioButton()
        Me.Rbt_gm0103 = New System.Windows.Forms.RadioButton()
        Me.Bt_Help010 = New System.Windows.Forms.Button()
        Me.Gpb_gm0300 = New System.Windows.Forms.GroupBox()
        Me.Rbt_gm0102 = New System.Windows.Forms.RadioButton()
        Me.Rbt_gm0101 = New System.Windows.Forms.RadioButton()
        Me.Rbt_gm0100 = New System.Windows.Forms.RadioButton()
        Me.Tab_P101 = New System.Windows.Forms.TabPage()
        Me.Txt_gm0130 = New System.Windows.Forms.TextBox()
        Me.Bt_Help011 = New System.Windows.Forms.Button()
        Me.Gpb_gm0701 = New System.Windows.Forms.GroupBox()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.Txt_gm0139 = New System.Windows.Forms.TextBox()
        Me.Lbl_gm0701_alpha = New System.Windows.Forms.Label()
        Me.Txt_gm0138 = New System.Windows.Forms.TextBox()
        Me.Lbl_gm0700_alpha = New System.Windows.Forms.Label()
        Me.Gpb_gm0013 = New System.Windows.Forms.GroupBox()
        Me.Gpb_gm0312 = New System.Windows.Forms.GroupBox()
        Me.Rbt_gm0140 = New System.Windows.Forms.RadioButton()
        Me.Rbt_gm0141 = New System.Windows.Forms.RadioButton()
        Me.GroupBox2 = New System.Windows.Forms.GroupBox()
        Me.Gpb_gm0109 = New System.Windows.Forms.GroupBox()
        Me.Panel3 = New System.Windows.Forms.Panel()
        Me.Pnl_gm0113 = New System.Windows.Forms.Panel()
        Me.Label833 = New System.Windows.Forms.Label()
        Me.Panel72 = New System.Windows.Forms.Panel()
        Me.Label834 = New System.Windows.Forms.Label()
        Me.Panel59 = New System.Windows.Forms.Panel()
        Me.Label835 = New System.Windows.Forms.Label()
        Me.Label836 = New System.Windows.Forms.Label()
        Me.Label838 = New System.Windows.Forms.Label()
        Me.Label839 = New System.Windows.Forms.Label()
        Me.Label840 = New System.Windows.Forms.Label()
        Me.Label841 = New System.Windows.Forms.Label()
        Me.Label842 = New System.Windows.Forms.Label()
        Me.Pnl_gm0114 = New System.Windows.Forms.Panel()
        Me.Label853 = New System.Windows.Forms.Label()
        Me.Label843 = New System.Windows.Forms.Label()
        Me.Label844 = New System.Windows.Forms.Label()
        Me.Label845 = New System.Windows.Forms.Label()
        Me.Pnl_gm0112 = New System.Windows.Forms.Panel()
        Me.Panel71 = New System.Windows.Forms.Panel()
        Me.Panel70 = New System.Windows.Forms.Panel()
        Me.Label846 = New System.Windows.Forms.Label()
        Me.Label847 = New System.Windows.Forms.Label()
        Me.Label848 = New System.Windows.Forms.Label()
        Me.Label849 = New System.Windows.Forms.Label()
        Me.Label850 = New System.Windows.Forms.Label()
        Me.Label851 = New System.Windows.Forms.Label()
        Me.Label852 = New System.Windows.Forms.Label()
        Me.GroupBox5 = New System.Windows.Forms.GroupBox()
        Me.Cmb_gm0130 = New System.Windows.Forms.ComboBox()
        Me.Rbt_gm0137 = New System.Windows.Forms.RadioButton()
        Me.Rbt_gm0138 = New System.Windows.Forms.RadioButton()
        Me.Rbt_gm0136 = New System.Windows.Forms.RadioButton()
        Me.Gpb_gm0015 = New System.Windows.Forms.GroupBox()
        Me.Rbt_gm0135 = New System.Windows.Forms.RadioButton()
        Me.Rbt_gm0134 = New System.Windows.Forms.RadioButton()
        Me.Panel64 = New System.Windows.Forms.Panel()
        Me.Pnl_gm0111 = New System.Windows.Forms.Panel()
        Me.Label832 = New System.Windows.Forms.Label()
        Me.Label827 = New System.Windows.Forms.Label()
        Me.Label826 = New System.Windows.Forms.Label()
        Me.Label828 = New System.Windows.Forms.Label()
        Me.Pnl_gm0110 = New System.Windows.Forms.Panel()
        Me.Label829 = New System.Windows.Forms.Label()
        Me.Label830 = New System.Windows.Forms.Label()
        Me.Label831 = New System.Windows.Forms.Label()
        Me.Rbt_gm0133 = New System.Windows.Forms.RadioButton()
        Me.Gpb_gm0016 = New System.Windows.Forms.GroupBox()
        Me.Txt_gm0137 = New System.Windows.Forms.TextBox()
        Me.Lbl_gm0001_SShkk = New System.Windows.Forms.Label()
        Me.Txt_gm0136 = New System.Windows.Forms.TextBox()
        Me.Lbl_gm0000_SShkk = New System.Windows.Forms.Label()
        Me.Gpb_gm0014 = New System.Windows.Forms.GroupBox()
        Me.Txt_gm0135 = New System.Windows.Forms.TextBox()
        Me.Lbl_gm0001_Shkk = New System.Windows.Forms.Label()
        Me.Txt_gm0134 = New System.Windows.Forms.TextBox()
        Me.Lbl_gm0000_Shkk = New System.Windows.Forms.Label()
        Me.Label291 = New System.Windows.Forms.Label()
        Me.Gpb_gm0703 = New System.Windows.Forms.GroupBox()
        Me.Txt_gm0133 = New System.Windows.Forms.TextBox()
        Me.Label125 = New System.Windows.Forms.Label()
        Me.Gpb_gm0311 = New System.Windows.Forms.GroupBox()
        Me.Rbt_gm0132 = New System.Windows.Forms.RadioButton()
        Me.Rbt_gm0131 = New System.Windows.Forms.RadioButton()
        Me.Rbt_gm0130 = New System.Windows.Forms.RadioButton()
        Me.Gpb_gm0700 = New System.Windows.Forms.GroupBox()
        Me.Label224 = New System.Windows.Forms.Label()
        Me.Txt_gm0132 = New System.Windows.Forms.TextBox()
        Me.Label210 = New System.Windows.Forms.Label()
        Me.Txt_gm0131 = New System.Windows.Forms.TextBox()
        Me.Label223 = New System.Windows.Forms.Label()
        Me.Tab_P102 = New System.Windows.Forms.TabPage()
        Me.GroupBox6 = New System.Windows.Forms.GroupBox()
        Me.Gpb_gm0101 = New System.Windows.Forms.GroupBox()
        Me.Rbt_gm0177 = New System.Windows.Forms.RadioButton()
        Me.Rbt_gm0176 = New System.Windows.Forms.RadioButton()
        Me.Gpb_gm0104 = New System.Windows.Forms.GroupBox()
        Me.Rbt_gm0179 = New System.Windows.Forms.RadioButton()
        Me.Rbt_gm0178 = New System.Windows.Forms.RadioButton()
        Me.Pnl_gm0100 = New System.Windows.Forms.Panel()
        Me.Panel94 = New System.Windows.Forms.Panel()
        Me.Lbl_gm0113 = New System.Windows.Forms.Label()
        Me.Lbl_gm0112 = New System.Windows.Forms.Label()
        Me.Lbl_gm0111 = New System.Windows.Forms.Label()
        Me.Lbl_gm0110 = New System.Windows.Forms.Label()
        Me.Label72 = New System.Windows.Forms.Label()
        Me.Label71 = New System.Windows.Forms.Label()
        Me.Label70 = New System.Windows.Forms.Label()
        Me.Pic_gm0101 = New System.Windows.Forms.PictureBox()
        Me.Panel81 = New System.Windows.Forms.Panel()
        Me.Lbl_gm0102 = New System.Windows.Forms.Label()
        Me.Lbl_gm0103 = New System.Windows.Forms.Label()
        Me.Label67 = New System.Windows.Forms.Label()
        Me.Pic_gm0100 = New System.Windows.Forms.PictureBox()
        Me.Lbl_gm0101 = New System.Windows.Forms.Label()
        Me.Label30 = New System.Windows.Forms.Label()
        Me.Lbl_gm0100 = New System.Windows.Forms.Label()
        Me.Label64 = New System.Windows.Forms.Label()
        Me.Gpb_gm0108 = New System.Windows.Forms.GroupBox()
        Me.Gpb_gm0111 = New System.Windows.Forms.GroupBox()
        Me.Chk_gm0101 = New System.Windows.Forms.CheckBox()
        Me.Chk_gm0100 = New System.Windows.Forms.CheckBox()
        Me.Gpb_gm0110 = New System.Windows.Forms.GroupBox()
        Me.Rbt_gm0175 = New System.Windows.Forms.RadioButton()
        Me.Rbt_gm0173 = New System.Windows.Forms.RadioButton()
        Me.Rbt_gm0174 = New System.Windows.Forms.RadioButton()
        Me.Rbt_gm0172 = New System.Windows.Forms.RadioButton()
        Me.Pic_gm0800 = New System.Windows.Forms.PictureBox()
        Me.Bt_Help012 = New System.Windows.Forms.Button()
        Me.Gpb_gm0105 = New System.Windows.Forms.GroupBox()
        Me.Gpb_gm0107 = New System.Windows.Forms.GroupBox()
        Me.Rbt_gm0171 = New System.Windows.Forms.RadioButton()
        Me.Rbt_gm0170 = New System.Windows.Forms.RadioButton()
        Me.Gpb_gm0106 = New System.Windows.Forms.GroupBox()
        Me.Rbt_gm0169 = New System.Windows.Forms.RadioButton()
        Me.Rbt_gm0168 = New System.Windows.Forms.RadioButton()
        Me.Gpb_gm0100 = New System.Windows.Forms.GroupBox()
        Me.Txt_gm0160 = New System.Windows.Forms.TextBox()
        Me.Lbl_gm0102_Shindo = New System.Windows.Forms.Label()
        Me.Txt_gm0163 = New System.Windows.Forms.TextBox()
        Me.Lbl_gm0101_Shindo = New System.Windows.Forms.Label()
        Me.Lbl_gm0100_Shindo = New System.Windows.Forms.Label()
        Me.Txt_gm0161 = New System.Windows.Forms.TextBox()
        Me.Txt_gm0162 = New System.Windows.Forms.TextBox()
        Me.Rbt_gm0161 = New System.Windows.Forms.RadioButton()
        Me.Rbt_gm0160 = New System.Windows.Forms.RadioButton()
        Me.Gpb_gm0102 = New System.Windows.Forms.GroupBox()
        Me.Txt_gm0164 = New System.Windows.Forms.TextBox()
        Me.Gpb_gm0103 = New System.Windows.Forms.GroupBox()
        Me.Rbt_gm0167 = New System.Windows.Forms.RadioButton()
        Me.Rbt_gm0166 = New System.Windows.Forms.RadioButton()
        Me.Rbt_gm0165 = New System.Windows.Forms.RadioButton()
        Me.Rbt_gm0164 = New System.Windows.Forms.RadioButton()
        Me.Rbt_gm0163 = New System.Windows.Forms.RadioButton()
        Me.Rbt_gm0162 = New System.Windows.Forms.RadioButton()
        Me.Tab_P103 = New System.Windows.Forms.TabPage()
        Me.Gpb_gm0505 = New System.Windows.Forms.GroupBox()
        Me.Gpb_gm0509 = New System.Windows.Forms.GroupBox()
        Me.Label122 = New System.Windows.Forms.Label()
        Me.Rbt_gm0514 = New System.Windows.Forms.RadioButton()
        Me.Rbt_gm0513 = New System.Windows.Forms.RadioButton()
        Me.Gpb_gm0508 = New System.Windows.Forms.GroupBox()
        Me.Label121 = New System.Windows.Forms.Label()
        Me.Rbt_gm0512 = New System.Windows.Forms.RadioButton()
        Me.Rbt_gm0511 = New System.Windows.Forms.RadioButton()
        Me.Gpb_gm0507 = New System.Windows.Forms.GroupBox()
        Me.Label120 = New System.Windows.Forms.Label()
        Me.Rbt_gm0510 = New System.Windows.Forms.RadioButton()
        Me.Rbt_gm0509 = New System.Windows.Forms.RadioButton()
        Me.Gpb_gm0506 = New System.Windows.Forms.GroupBox()
        Me.Label119 = New System.Windows.Forms.Label()
        Me.Rbt_gm0508 = New System.Windows.Forms.RadioButton()
        Me.Rbt_gm0507 = New System.Windows.Forms.RadioButton()
        Me.Gpb_gm0516 = New System.Windows.Forms.GroupBox()
        Me.Rbt_gm0528 = New System.Windows.Forms.RadioButton()
        Me.Rbt_gm0527 = New System.Windows.Forms.RadioButton()
        Me.Gpb_gm0515 = New System.Windows.Forms.GroupBox()
        Me.Rbt_gm0526 = New System.Windows.Forms.RadioButton()
        Me.Rbt_gm0525 = New System.Windows.Forms.RadioButton()
        Me.Gpb_gm0514 = New System.Windows.Forms.GroupBox()
        Me.Rbt_gm0524 = New System.Windows.Forms.RadioButton()
        Me.Rbt_gm0523 = New System.Windows.Forms.RadioButton()
        Me.Gpb_gm0510 = New System.Windows.Forms.GroupBox()
        Me.Gpb_gm0513 = New System.Windows.Forms.GroupBox()
        Me.Rbt_gm0522 = New System.Windows.Forms.RadioButton()
        Me.Rbt_gm0521 = New System.Windows.Forms.RadioButton()
        Me.Rbt_gm0520 = New System.Windows.Forms.RadioButton()
        Me.Rbt_gm0519 = New System.Windows.Forms.RadioButton()
        Me.Gpb_gm0512 = New System.Windows.Forms.GroupBox()
        Me.Lbl_gm0500_RenketuTeigen = New System.Windows.Forms.Label()
        Me.Txt_gm0502 = New System.Windows.Forms.TextBox()
        Me.Rbt_gm0518 = New System.Windows.Forms.RadioButton()
        Me.Rbt_gm0517 = New System.Windows.Forms.RadioButton()
        Me.Gpb_gm0511 = New System.Windows.Forms.GroupBox()
        Me.Rbt_gm0516 = New System.Windows.Forms.RadioButton()
        Me.Rbt_gm0515 = New System.Windows.Forms.RadioButton()
        Me.Gpb_gm0504 = New System.Windows.Forms.GroupBox()
        Me.Label105 = New System.Windows.Forms.Label()
        Me.Txt_gm0501 = New System.Windows.Forms.TextBox()
        Me.Label123 = New System.Windows.Forms.Label()
        Me.Gpb_gm0502 = New System.Windows.Forms.GroupBox()
        Me.Rbt_gm0506 = New System.Windows.Forms.RadioButton()
        Me.Rbt_gm0505 = New System.Windows.Forms.RadioButton()
        Me.Gpb_gm0503 = New System.Windows.Forms.GroupBox()
        Me.Label108 = New System.Windows.Forms.Label()
        Me.Txt_gm0500 = New System.Windows.Forms.TextBox()
        Me.Label84 = New System.Windows.Forms.Label()
        Me.Gpb_gm0501 = New System.Windows.Forms.GroupBox()
        Me.Rbt_gm0504 = New System.Windows.Forms.RadioButton()
        Me.Rbt_gm0503 = New System.Windows.Forms.RadioButton()
        Me.Gpb_gm0500 = New System.Windows.Forms.GroupBox()
        Me.Rbt_gm0502 = New System.Windows.Forms.RadioButton()
        Me.Rbt_gm0501 = New System.Windows.Forms.RadioButton()
        Me.Rbt_gm0500 = New System.Windows.Forms.RadioButton()
        Me.Bt_Help013 = New System.Windows.Forms.Button()
        Me.ImageList1 = New System.Windows.Forms.ImageList(Me.components)
        Me.ImageList2 = New System.Windows.Forms.ImageList(Me.components)
        Me.Tab_C001.SuspendLayout()
        Me.Tab_P100.SuspendLayout()
        Me.Gpb_gm0313.SuspendLayout()
        Me.Gpb_gm0304.SuspendLayout()
        Me.Gpb_gm0309.SuspendLayout()
        Me.Gpb_gm0310.SuspendLayout()
        Me.Gpb_gm0305.SuspendLayout()
        Me.Gpb_gm0308.SuspendLayout()
        Me.Gpb_gm0307.SuspendLayout()
        Me.Gpb_gm0306.SuspendLayout()
        Me.Gpb_gm0300.SuspendLayout()
        Me.Tab_P101.SuspendLayout()
        Me.Gpb_gm0701.SuspendLayout()
        Me.Gpb_gm0013.SuspendLayout()
        Me.Gpb_gm0312.SuspendLayout()
        Me.GroupBox2.SuspendLayout()
        Me.Gpb_gm0109.SuspendLayout()
        Me.Panel3.SuspendLayout()
        Me.Pnl_gm0113.SuspendLayout()
        Me.Pnl_gm0114.SuspendLayout()
        Me.Pnl_gm0112.SuspendLayout()
        Me.GroupBox5.SuspendLayout()
        Me.Gpb_gm0015.SuspendLayout()
        Me.Panel64.SuspendLayout()
        Me.Pnl_gm0111.SuspendLayout()
        Me.Pnl_gm0110.SuspendLayout()
        Me.Gpb_gm0016.SuspendLayout()
        Me.Gpb_gm0014.SuspendLayout()
        Me.Gpb_gm0703.SuspendLayout()
        Me.Gpb_gm0311.SuspendLayout()
        Me.Gpb_gm0700.SuspendLayout()
        Me.Tab_P102.SuspendLayout()
        Me.GroupBox6.SuspendLayout()
        Me.Gpb_gm0101.SuspendLayout()
        Me.Gpb_gm0104.SuspendLayout()
        Me.Pnl_gm0100.SuspendLayout()
        Me.Panel94.SuspendLayout()
        CType(Me.Pic_gm0101, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel81.SuspendLayout()
        CType(Me.Pic_gm0100, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Gpb_gm0108.SuspendLayout()
        Me.Gpb_gm0111.SuspendLayout()
        Me.Gpb_gm0110.SuspendLayout()
        CType(Me.Pic_gm0800, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Gpb_gm0105.SuspendLayout()
        Me.Gpb_gm0107.SuspendLayout()
        Me.Gpb_gm0106.SuspendLayout()
        Me.Gpb_gm0100.SuspendLayout()
        Me.Gpb_gm0102.SuspendLayout()
        Me.Gpb_gm0103.SuspendLayout()
        Me.Tab_P103.SuspendLayout()
        Me.Gpb_gm0505.SuspendLayout()
        Me.Gpb_gm0509.SuspendLayout()
        Me.Gpb_gm0508.SuspendLayout()
        Me.Gpb_gm0507.SuspendLayout()
        Me.Gpb_gm0506.SuspendLayout()
        Me.Gpb_gm0516.SuspendLayout()
        Me.Gpb_gm0515.SuspendLayout()
        Me.Gpb_gm0514.SuspendLayout()
        Me.Gpb_gm0510.SuspendLayout()
        Me.Gpb_gm0513.SuspendLayout()
        Me.Gpb_gm0512.SuspendLayout()
        Me.Gpb_gm0511.SuspendLayout()
        Me.Gpb_gm0504.SuspendLayout()
        Me.Gpb_gm0502.SuspendLayout()
        Me.Gpb_gm0503.SuspendLayout()
        Me.Gpb_gm0501.SuspendLayout()
        Me.Gpb_gm0500.SuspendLayout()
        Me.SuspendLayout()
        '
        'Tab_C001
        '
        Me.Tab_C001.Controls.Add(Me.Tab_P100)
        Me.Tab_C001.Controls.Add(Me.Tab_P101)
        Me.Tab_C001.Controls.Add(Me.Tab_P102)
        Me.Tab_C001.Controls.Add(Me.Tab_P103)
        Me.Tab_C001.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Tab_C001.ItemSize = New System.Drawing.Size(186, 24)
        Me.Tab_C001.Location = New System.Drawing.Point(93, 141)
        Me.Tab_C001.Name = "Tab_C001"
        Me.Tab_C001.SelectedIndex = 0
        Me.Tab_C001.Size = New System.Drawing.Size(944, 563)
        Me.Tab_C001.SizeMode = System.Windows.Forms.TabSizeMode.Fixed
        Me.Tab_C001.TabIndex = 66
        '
        'Tab_P100
        '
        Me.Tab_P100.Controls.Add(Me.Gpb_gm0313)
        Me.Tab_P100.Controls.Add(Me.Gpb_gm0304)
        Me.Tab_P100.Controls.Add(Me.Gpb_gm0309)
        Me.Tab_P100.Controls.Add(Me.Gpb_gm0305)
        Me.Tab_P100.Controls.Add(Me.Bt_Help010)
        Me.Tab_P100.Controls.Add(Me.Gpb_gm0300)
        Me.Tab_P100.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Tab_P100.Location = New System.Drawing.Point(4, 28)
        Me.Tab_P100.Name = "Tab_P100"
        Me.Tab_P100.Padding = New System.Windows.Forms.Padding(3)
        Me.Tab_P100.Size = New System.Drawing.Size(936, 531)
        Me.Tab_P100.TabIndex = 0
        Me.Tab_P100.Text = "前面矢板"
        Me.Tab_P100.UseVisualStyleBackColor = True
        '
        'Gpb_gm0313
        '
        Me.Gpb_gm0313.Controls.Add(Me.Cmb_gm0100)
        Me.Gpb_gm0313.Location = New System.Drawing.Point(342, 377)
        Me.Gpb_gm0313.Name = "Gpb_gm0313"
        Me.Gpb_gm0313.Size = New System.Drawing.Size(302, 60)
        Me.Gpb_gm0313.TabIndex = 4
        Me.Gpb_gm0313.TabStop = False
        Me.Gpb_gm0313.Text = "曲げモーメント-矢板長分割ピッチ"
        '
        'Cmb_gm0100
        '
        Me.Cmb_gm0100.AutoCompleteCustomSource.AddRange(New String() {"0.5m", "0.2m", "0.1m"})
        Me.Cmb_gm0100.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.Cmb_gm0100.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Cmb_gm0100.FormattingEnabled = True
        Me.Cmb_gm0100.Items.AddRange(New Object() {"0.5m", "0.2m", "0.1m"})
        Me.Cmb_gm0100.Location = New System.Drawing.Point(196, 23)
        Me.Cmb_gm0100.Name = "Cmb_gm0100"
        Me.Cmb_gm0100.Size = New System.Drawing.Size(83, 23)
        Me.Cmb_gm0100.TabIndex = 0
        '
        'Gpb_gm0304
        '
        Me.Gpb_gm0304.Controls.Add(Me.Label74)
        Me.Gpb_gm0304.Controls.Add(Me.Label73)
        Me.Gpb_gm0304.Controls.Add(Me.Txt_gm0105)
        Me.Gpb_gm0304.Controls.Add(Me.Chk_gm0110)
        Me.Gpb_gm0304.Controls.Add(Me.Txt_gm0104)
        Me.Gpb_gm0304.Controls.Add(Me.Label180)
        Me.Gpb_gm0304.Location = New System.Drawing.Point(342, 275)
        Me.Gpb_gm0304.Name = "Gpb_gm0304"
        Me.Gpb_gm0304.Size = New System.Drawing.Size(302, 76)
        Me.Gpb_gm0304.TabIndex = 3
        Me.Gpb_gm0304.TabStop = False
        Me.Gpb_gm0304.Text = "根入れ長"
        '
        'Label74
        '
        Me.Label74.AutoSize = True
        Me.Label74.Location = New System.Drawing.Point(166, 48)
        Me.Label74.Name = "Label74"
        Me.Label74.Size = New System.Drawing.Size(28, 15)
        Me.Label74.TabIndex = 35
        Me.Label74.Text = "(m)"
        '
        'Label73
        '
        Me.Label73.AutoSize = True
        Me.Label73.Location = New System.Drawing.Point(166, 24)
        Me.Label73.Name = "Label73"
        Me.Label73.Size = New System.Drawing.Size(28, 15)
        Me.Label73.TabIndex = 6
        Me.Label73.Text = "(m)"
        '
        'Txt_gm0105
        '
        Me.Txt_gm0105.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Txt_gm0105.Location = New System.Drawing.Point(196, 44)
        Me.Txt_gm0105.Name = "Txt_gm0105"
        Me.Txt_gm0105.Size = New System.Drawing.Size(83, 22)
        Me.Txt_gm0105.TabIndex = 2
        '
        'Chk_gm0110
        '
        Me.Chk_gm0110.AutoSize = True
        Me.Chk_gm0110.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Chk_gm0110.Location = New System.Drawing.Point(13, 47)
        Me.Chk_gm0110.Name = "Chk_gm0110"
        Me.Chk_gm0110.Size = New System.Drawing.Size(99, 19)
        Me.Chk_gm0110.TabIndex = 1
        Me.Chk_gm0110.Text = "根入れ深度"
        Me.Chk_gm0110.UseVisualStyleBackColor = True
        '
        'Txt_gm0104
        '
        Me.Txt_gm0104.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Txt_gm0104.Location = New System.Drawing.Point(196, 20)
        Me.Txt_gm0104.Name = "Txt_gm0104"
        Me.Txt_gm0104.Size = New System.Drawing.Size(83, 22)
        Me.Txt_gm0104.TabIndex = 0
        '
        'Label180
        '
        Me.Label180.AutoSize = True
        Me.Label180.Location = New System.Drawing.Point(10, 24)
        Me.Label180.Name = "Label180"
        Me.Label180.Size = New System.Drawing.Size(64, 15)
        Me.Label180.TabIndex = 1
        Me.Label180.Text = "丸め単位"
        '
        'Gpb_gm0309
        '
        Me.Gpb_gm0309.Controls.Add(Me.Txt_gm0103)
        Me.Gpb_gm0309.Controls.Add(Me.Label183)
        Me.Gpb_gm0309.Controls.Add(Me.Gpb_gm0310)
        Me.Gpb_gm0309.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Gpb_gm0309.Location = New System.Drawing.Point(342, 130)
        Me.Gpb_gm0309.Name = "Gpb_gm0309"
        Me.Gpb_gm0309.Size = New System.Drawing.Size(302, 135)
        Me.Gpb_gm0309.TabIndex = 2
        Me.Gpb_gm0309.TabStop = False
        Me.Gpb_gm0309.Text = "ロウの方法"
        '
        'Txt_gm0103
        '
        Me.Txt_gm0103.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Txt_gm0103.Location = New System.Drawing.Point(196, 20)
        Me.Txt_gm0103.Name = "Txt_gm0103"
        Me.Txt_gm0103.Size = New System.Drawing.Size(83, 22)
        Me.Txt_gm0103.TabIndex = 0
        '
        'Label183
        '
        Me.Label183.AutoSize = True
        Me.Label183.Location = New System.Drawing.Point(20, 24)
        Me.Label183.Name = "Label183"
        Me.Label183.Size = New System.Drawing.Size(156, 15)
        Me.Label183.TabIndex = 7
        Me.Label183.Text = "地盤反力係数 (MN/m³)"
        '
        'Gpb_gm0310
        '
        Me.Gpb_gm0310.Controls.Add(Me.Rbt_gm0108)
        Me.Gpb_gm0310.Controls.Add(Me.Rbt_gm0107)
        Me.Gpb_gm0310.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Gpb_gm0310.Location = New System.Drawing.Point(14, 53)
        Me.Gpb_gm0310.Name = "Gpb_gm0310"
        Me.Gpb_gm0310.Size = New System.Drawing.Size(277, 74)
        Me.Gpb_gm0310.TabIndex = 1
        Me.Gpb_gm0310.TabStop = False
        Me.Gpb_gm0310.Text = "Mmax,タイ材取付点反力修正用断面性能"
        '
        'Rbt_gm0108
        '
        Me.Rbt_gm0108.AutoSize = True
        Me.Rbt_gm0108.Location = New System.Drawing.Point(17, 44)
        Me.Rbt_gm0108.Name = "Rbt_gm0108"
        Me.Rbt_gm0108.Size = New System.Drawing.Size(70, 19)
        Me.Rbt_gm0108.TabIndex = 1
        Me.Rbt_gm0108.TabStop = True
        Me.Rbt_gm0108.Text = "腐食後"
        Me.Rbt_gm0108.UseVisualStyleBackColor = True
        '
        'Rbt_gm0107
        '
        Me.Rbt_gm0107.AutoSize = True
        Me.Rbt_gm0107.Location = New System.Drawing.Point(17, 21)
        Me.Rbt_gm0107.Name = "Rbt_gm0107"
        Me.Rbt_gm0107.Size = New System.Drawing.Size(70, 19)
        Me.Rbt_gm0107.TabIndex = 0
        Me.Rbt_gm0107.TabStop = True
        Me.Rbt_gm0107.Text = "腐食前"
        Me.Rbt_gm0107.UseVisualStyleBackColor = True
        '
        'Gpb_gm0305
        '
        Me.Gpb_gm0305.Controls.Add(Me.Gpb_gm0308)
        Me.Gpb_gm0305.Controls.Add(Me.Gpb_gm0307)
        Me.Gpb_gm0305.Controls.Add(Me.Gpb_gm0306)
        Me.Gpb_gm0305.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Gpb_gm0305.Location = New System.Drawing.Point(27, 129)
        Me.Gpb_gm0305.Name = "Gpb_gm0305"
        Me.Gpb_gm0305.Size = New System.Drawing.Size(302, 308)
        Me.Gpb_gm0305.TabIndex = 1
        Me.Gpb_gm0305.TabStop = False
        Me.Gpb_gm0305.Text = "フリーアースサポート法"
        '
        'Gpb_gm0308
        '
        Me.Gpb_gm0308.Controls.Add(Me.Txt_gm0102)
        Me.Gpb_gm0308.Controls.Add(Me.Lbl_gm0302_KsoIchi)
        Me.Gpb_gm0308.Controls.Add(Me.Txt_gm0101)
        Me.Gpb_gm0308.Controls.Add(Me.Lbl_gm0301_KsoIchi)
        Me.Gpb_gm0308.Controls.Add(Me.Txt_gm0100)
        Me.Gpb_gm0308.Controls.Add(Me.Lbl_gm0300_KsoIchi)
        Me.Gpb_gm0308.Location = New System.Drawing.Point(14, 191)
        Me.Gpb_gm0308.Name = "Gpb_gm0308"
        Me.Gpb_gm0308.Size = New System.Drawing.Size(277, 106)
        Me.Gpb_gm0308.TabIndex = 2
        Me.Gpb_gm0308.TabStop = False
        Me.Gpb_gm0308.Text = "仮想海底面位置(m)"
        '
        'Txt_gm0102
        '
        Me.Txt_gm0102.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Txt_gm0102.Location = New System.Drawing.Point(182, 72)
        Me.Txt_gm0102.Name = "Txt_gm0102"
        Me.Txt_gm0102.Size = New System.Drawing.Size(83, 22)
        Me.Txt_gm0102.TabIndex = 2
        '
        'Lbl_gm0302_KsoIchi
        '
        Me.Lbl_gm0302_KsoIchi.AutoSize = True
        Me.Lbl_gm0302_KsoIchi.Location = New System.Drawing.Point(14, 75)
        Me.Lbl_gm0302_KsoIchi.Name = "Lbl_gm0302_KsoIchi"
        Me.Lbl_gm0302_KsoIchi.Size = New System.Drawing.Size(82, 15)
        Me.Lbl_gm0302_KsoIchi.TabIndex = 11
        Me.Lbl_gm0302_KsoIchi.Text = "津波引波時"
        '
        'Txt_gm0101
        '
        Me.Txt_gm0101.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Txt_gm0101.Location = New System.Drawing.Point(182, 48)
        Me.Txt_gm0101.Name = "Txt_gm0101"
        Me.Txt_gm0101.Size = New System.Drawing.Size(83, 22)
        Me.Txt_gm0101.TabIndex = 1
        '
        'Lbl_gm0301_KsoIchi
        '
        Me.Lbl_gm0301_KsoIchi.AutoSize = True
        Me.Lbl_gm0301_KsoIchi.Location = New System.Drawing.Point(14, 51)
        Me.Lbl_gm0301_KsoIchi.Name = "Lbl_gm0301_KsoIchi"
        Me.Lbl_gm0301_KsoIchi.Size = New System.Drawing.Size(68, 15)
        Me.Lbl_gm0301_KsoIchi.TabIndex = 9
        Me.Lbl_gm0301_KsoIchi.Text = "L1地震動"
        '
        'Txt_gm0100
        '
        Me.Txt_gm0100.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Txt_gm0100.Location = New System.Drawing.Point(182, 24)
        Me.Txt_gm0100.Name = "Txt_gm0100"
        Me.Txt_gm0100.Size = New System.Drawing.Size(83, 22)
        Me.Txt_gm0100.TabIndex = 0
        '
        'Lbl_gm0300_KsoIchi
        '
        Me.Lbl_gm0300_KsoIchi.AutoSize = True
        Me.Lbl_gm0300_KsoIchi.Location = New System.Drawing.Point(14, 27)
        Me.Lbl_gm0300_KsoIchi.Name = "Lbl_gm0300_KsoIchi"
        Me.Lbl_gm0300_KsoIchi.Size = New System.Drawing.Size(67, 15)
        Me.Lbl_gm0300_KsoIchi.TabIndex = 7
        Me.Lbl_gm0300_KsoIchi.Text = "永続状態"
        '
        'Gpb_gm0307
        '
        Me.Gpb_gm0307.Controls.Add(Me.Rbt_gm0106)
        Me.Gpb_gm0307.Controls.Add(Me.Rbt_gm0105)
        Me.Gpb_gm0307.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Gpb_gm0307.Location = New System.Drawing.Point(14, 109)
        Me.Gpb_gm0307.Name = "Gpb_gm0307"
        Me.Gpb_gm0307.Size = New System.Drawing.Size(277, 74)
        Me.Gpb_gm0307.TabIndex = 1
        Me.Gpb_gm0307.TabStop = False
        Me.Gpb_gm0307.Text = "仮想海底面"
        '
        'Rbt_gm0106
        '
        Me.Rbt_gm0106.AutoSize = True
        Me.Rbt_gm0106.Location = New System.Drawing.Point(14, 44)
        Me.Rbt_gm0106.Name = "Rbt_gm0106"
        Me.Rbt_gm0106.Size = New System.Drawing.Size(85, 19)
        Me.Rbt_gm0106.TabIndex = 1
        Me.Rbt_gm0106.TabStop = True
        Me.Rbt_gm0106.Text = "任意指定"
        Me.Rbt_gm0106.UseVisualStyleBackColor = True
        '
        'Rbt_gm0105
        '
        Me.Rbt_gm0105.AutoSize = True
        Me.Rbt_gm0105.Location = New System.Drawing.Point(14, 21)
        Me.Rbt_gm0105.Name = "Rbt_gm0105"
        Me.Rbt_gm0105.Size = New System.Drawing.Size(240, 19)
        Me.Rbt_gm0105.TabIndex = 0
        Me.Rbt_gm0105.TabStop = True
        Me.Rbt_gm0105.Text = "主働側・受働側強度のつりあい位置"
        Me.Rbt_gm0105.UseVisualStyleBackColor = True
        '
        'Gpb_gm0306
        '
        Me.Gpb_gm0306.Controls.Add(Me.Rbt_gm0104)
        Me.Gpb_gm0306.Controls.Add(Me.Rbt_gm0103)
        Me.Gpb_gm0306.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Gpb_gm0306.Location = New System.Drawing.Point(14, 27)
        Me.Gpb_gm0306.Name = "Gpb_gm0306"
        Me.Gpb_gm0306.Size = New System.Drawing.Size(277, 74)
        Me.Gpb_gm0306.TabIndex = 0
        Me.Gpb_gm0306.TabStop = False
        Me.Gpb_gm0306.Text = "モーメントの計算範囲"
        '
        'Rbt_gm0104
        '
        Me.Rbt_gm0104.AutoSize = True
        Me.Rbt_gm0104.Location = New System.Drawing.Point(14, 44)
        Me.Rbt_gm0104.Name = "Rbt_gm0104"
        Me.Rbt_gm0104.Size = New System.Drawing.Size(190, 19)
        Me.Rbt_gm0104.TabIndex = 1
        Me.Rbt_gm0104.TabStop = True
        Me.Rbt_gm0104.Text = "棚底面高～設計海底面高"
        Me.Rbt_gm0104.UseVisualStyleBackColor = True
        '
        'Rbt_gm0103
        '
        Me.Rbt_gm0103.AutoSize = True
        Me.Rbt_gm0103.Location = New System.Drawing.Point(14, 21)
        Me.Rbt_gm0103.Name = "Rbt_gm0103"
        Me.Rbt_gm0103.Size = New System.Drawing.Size(175, 19)
        Me.Rbt_gm0103.TabIndex = 0
        Me.Rbt_gm0103.TabStop = True
        Me.Rbt_gm0103.Text = "棚底面高～仮想海底面"
        Me.Rbt_gm0103.UseVisualStyleBackColor = True
        '
        'Bt_Help010
        '
        Me.Bt_Help010.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Bt_Help010.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Bt_Help010.Location = New System.Drawing.Point(874, 4)
        Me.Bt_Help010.Name = "Bt_Help010"
        Me.Bt_Help010.Size = New System.Drawing.Size(54, 22)
        Me.Bt_Help010.TabIndex = 34
        Me.Bt_Help010.Text = "ヘルプ"
        Me.Bt_Help010.UseVisualStyleBackColor = True
        '
        'Gpb_gm0300
        '
        Me.Gpb_gm0300.Controls.Add(Me.Rbt_gm0102)
        Me.Gpb_gm0300.Controls.Add(Me.Rbt_gm0101)
        Me.Gpb_gm0300.Controls.Add(Me.Rbt_gm0100)
        Me.Gpb_gm0300.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Gpb_gm0300.Location = New System.Drawing.Point(28, 26)
        Me.Gpb_gm0300.Name = "Gpb_gm0300"
        Me.Gpb_gm0300.Size = New System.Drawing.Size(291, 93)
        Me.Gpb_gm0300.TabIndex = 0
        Me.Gpb_gm0300.TabStop = False
        Me.Gpb_gm0300.Text = "矢板の計算方法"
        '
        'Rbt_gm0102
        '
        Me.Rbt_gm0102.AutoSize = True
        Me.Rbt_gm0102.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Rbt_gm0102.Location = New System.Drawing.Point(14, 66)
        Me.Rbt_gm0102.Name = "Rbt_gm0102"
        Me.Rbt_gm0102.Size = New System.Drawing.Size(89, 19)
        Me.Rbt_gm0102.TabIndex = 2
        Me.Rbt_gm0102.TabStop = True
        Me.Rbt_gm0102.Text = "ロウの方法"
        Me.Rbt_gm0102.UseVisualStyleBackColor = True
        '
        'Rbt_gm0101
        '
        Me.Rbt_gm0101.AutoSize = True
        Me.Rbt_gm0101.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Rbt_gm0101.Location = New System.Drawing.Point(14, 43)
        Me.Rbt_gm0101.Name = "Rbt_gm0101"
        Me.Rbt_gm0101.Size = New System.Drawing.Size(108, 19)
        Me.Rbt_gm0101.TabIndex = 1
        Me.Rbt_gm0101.TabStop = True
        Me.Rbt_gm0101.Text = "たわみ曲線法"
        Me.Rbt_gm0101.UseVisualStyleBackColor = True
        '
        'Rbt_gm0100
        '
        Me.Rbt_gm0100.AutoSize = True
        Me.Rbt_gm0100.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Rbt_gm0100.Location = New System.Drawing.Point(14, 21)
        Me.Rbt_gm0100.Name = "Rbt_gm0100"
        Me.Rbt_gm0100.Size = New System.Drawing.Size(152, 19)
        Me.Rbt_gm0100.TabIndex = 0
        Me.Rbt_gm0100.TabStop = True
        Me.Rbt_gm0100.Text = "フリーアースサポート法"
        Me.Rbt_gm0100.UseVisualStyleBackColor = True
        '
        'Tab_P101
        '
        Me.Tab_P101.Controls.Add(Me.Txt_gm0130)
        Me.Tab_P101.Controls.Add(Me.Bt_Help011)
        Me.Tab_P101.Controls.Add(Me.Gpb_gm0701)
        Me.Tab_P101.Controls.Add(Me.Gpb_gm0013)
        Me.Tab_P101.Controls.Add(Me.Label291)
        Me.Tab_P101.Controls.Add(Me.Gpb_gm0703)
        Me.Tab_P101.Controls.Add(Me.Gpb_gm0311)
        Me.Tab_P101.Controls.Add(Me.Gpb_gm0700)
        Me.Tab_P101.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Tab_P101.Location = New System.Drawing.Point(4, 28)
        Me.Tab_P101.Name = "Tab_P101"
        Me.Tab_P101.Padding = New System.Windows.Forms.Padding(3)
        Me.Tab_P101.Size = New System.Drawing.Size(936, 531)
        Me.Tab_P101.TabIndex = 0
        Me.Tab_P101.Text = "土質"
        Me.Tab_P101.UseVisualStyleBackColor = True
        '
        'Txt_gm0130
        '
        Me.Txt_gm0130.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Txt_gm0130.Location = New System.Drawing.Point(160, 175)
        Me.Txt_gm0130.Name = "Txt_gm0130"
        Me.Txt_gm0130.Size = New System.Drawing.Size(83, 22)
        Me.Txt_gm0130.TabIndex = 1
        '
        'Bt_Help011
        '
        Me.Bt_Help011.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Bt_Help011.Location = New System.Drawing.Point(874, 4)
        Me.Bt_Help011.Name = "Bt_Help011"
        Me.Bt_Help011.Size = New System.Drawing.Size(54, 22)
        Me.Bt_Help011.TabIndex = 34
        Me.Bt_Help011.Text = "ヘルプ"
        Me.Bt_Help011.UseVisualStyleBackColor = True
        '
        'Gpb_gm0701
        '
        Me.Gpb_gm0701.Controls.Add(Me.Label8)
        Me.Gpb_gm0701.Controls.Add(Me.Txt_gm0139)
        Me.Gpb_gm0701.Controls.Add(Me.Lbl_gm0701_alpha)
        Me.Gpb_gm0701.Controls.Add(Me.Txt_gm0138)
        Me.Gpb_gm0701.Controls.Add(Me.Lbl_gm0700_alpha)
        Me.Gpb_gm0701.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Gpb_gm0701.Location = New System.Drawing.Point(6, 415)
        Me.Gpb_gm0701.Name = "Gpb_gm0701"
        Me.Gpb_gm0701.Size = New System.Drawing.Size(255, 93)
        Me.Gpb_gm0701.TabIndex = 4
        Me.Gpb_gm0701.TabStop = False
        Me.Gpb_gm0701.Text = "地盤反力係数の推定に用いる係数α"
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.Location = New System.Drawing.Point(20, 18)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(107, 15)
        Me.Label8.TabIndex = 4
        Me.Label8.Text = "(道路橋示方書)"
        '
        'Txt_gm0139
        '
        Me.Txt_gm0139.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Txt_gm0139.Location = New System.Drawing.Point(156, 62)
        Me.Txt_gm0139.Name = "Txt_gm0139"
        Me.Txt_gm0139.Size = New System.Drawing.Size(83, 22)
        Me.Txt_gm0139.TabIndex = 1
        '
        'Lbl_gm0701_alpha
        '
        Me.Lbl_gm0701_alpha.AutoSize = True
        Me.Lbl_gm0701_alpha.Location = New System.Drawing.Point(34, 64)
        Me.Lbl_gm0701_alpha.Name = "Lbl_gm0701_alpha"
        Me.Lbl_gm0701_alpha.Size = New System.Drawing.Size(52, 15)
        Me.Lbl_gm0701_alpha.TabIndex = 3
        Me.Lbl_gm0701_alpha.Text = "地震時"
        '
        'Txt_gm0138
        '
        Me.Txt_gm0138.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Txt_gm0138.Location = New System.Drawing.Point(156, 38)
        Me.Txt_gm0138.Name = "Txt_gm0138"
        Me.Txt_gm0138.Size = New System.Drawing.Size(83, 22)
        Me.Txt_gm0138.TabIndex = 0
        '
        'Lbl_gm0700_alpha
        '
        Me.Lbl_gm0700_alpha.AutoSize = True
        Me.Lbl_gm0700_alpha.Location = New System.Drawing.Point(34, 41)
        Me.Lbl_gm0700_alpha.Name = "Lbl_gm0700_alpha"
        Me.Lbl_gm0700_alpha.Size = New System.Drawing.Size(37, 15)
        Me.Lbl_gm0700_alpha.TabIndex = 1
        Me.Lbl_gm0700_alpha.Text = "常時"
        '
        'Gpb_gm0013
        '
        Me.Gpb_gm0013.Controls.Add(Me.Gpb_gm0312)
        Me.Gpb_gm0013.Controls.Add(Me.GroupBox2)
        Me.Gpb_gm0013.Controls.Add(Me.Gpb_gm0016)
        Me.Gpb_gm0013.Controls.Add(Me.Gpb_gm0014)
        Me.Gpb_gm0013.Location = New System.Drawing.Point(267, 20)
        Me.Gpb_gm0013.Name = "Gpb_gm0013"
        Me.Gpb_gm0013.Size = New System.Drawing.Size(659, 508)
        Me.Gpb_gm0013.TabIndex = 5
        Me.Gpb_gm0013.TabStop = False
        Me.Gpb_gm0013.Text = "粘性土"
        '
        'Gpb_gm0312
        '
        Me.Gpb_gm0312.Controls.Add(Me.Rbt_gm0140)
        Me.Gpb_gm0312.Controls.Add(Me.Rbt_gm0141)
        Me.Gpb_gm0312.Location = New System.Drawing.Point(436, 177)
        Me.Gpb_gm0312.Name = "Gpb_gm0312"
        Me.Gpb_gm0312.Size = New System.Drawing.Size(218, 96)
        Me.Gpb_gm0312.TabIndex = 4
        Me.Gpb_gm0312.TabStop = False
        Me.Gpb_gm0312.Text = "崩壊面と矢板との交点計算"
        '
        'Rbt_gm0140
        '
        Me.Rbt_gm0140.Location = New System.Drawing.Point(8, 24)
        Me.Rbt_gm0140.Name = "Rbt_gm0140"
        Me.Rbt_gm0140.Size = New System.Drawing.Size(191, 19)
        Me.Rbt_gm0140.TabIndex = 3
        Me.Rbt_gm0140.Text = "負の崩壊角のまま平均計算"
        Me.Rbt_gm0140.UseVisualStyleBackColor = True
        '
        'Rbt_gm0141
        '
        Me.Rbt_gm0141.Location = New System.Drawing.Point(8, 46)
        Me.Rbt_gm0141.Name = "Rbt_gm0141"
        Me.Rbt_gm0141.Size = New System.Drawing.Size(207, 45)
        Me.Rbt_gm0141.TabIndex = 2
        Me.Rbt_gm0141.Text = "負の崩壊角を" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "崩壊角規定値として平均計算"
        Me.Rbt_gm0141.UseVisualStyleBackColor = True
        '
        'GroupBox2
        '
        Me.GroupBox2.Controls.Add(Me.Gpb_gm0109)
        Me.GroupBox2.Controls.Add(Me.Gpb_gm0015)
        Me.GroupBox2.Location = New System.Drawing.Point(6, 17)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(425, 486)
        Me.GroupBox2.TabIndex = 0
        Me.GroupBox2.TabStop = False
        Me.GroupBox2.Text = "主働土圧強度の取り扱い"
        '
        'Gpb_gm0109
        '
        Me.Gpb_gm0109.Controls.Add(Me.Panel3)
        Me.Gpb_gm0109.Controls.Add(Me.GroupBox5)
        Me.Gpb_gm0109.Controls.Add(Me.Rbt_gm0137)
        Me.Gpb_gm0109.Controls.Add(Me.Rbt_gm0138)
        Me.Gpb_gm0109.Controls.Add(Me.Rbt_gm0136)
        Me.Gpb_gm0109.Location = New System.Drawing.Point(5, 203)
        Me.Gpb_gm0109.Name = "Gpb_gm0109"
        Me.Gpb_gm0109.Size = New System.Drawing.Size(414, 278)
        Me.Gpb_gm0109.TabIndex = 1
        Me.Gpb_gm0109.TabStop = False
        Me.Gpb_gm0109.Text = "地震時"
        '
        'Panel3
        '
        Me.Panel3.BackColor = System.Drawing.Color.Black
        Me.Panel3.Controls.Add(Me.Pnl_gm0113)
        Me.Panel3.Controls.Add(Me.Pnl_gm0114)
        Me.Panel3.Controls.Add(Me.Pnl_gm0112)
        Me.Panel3.Location = New System.Drawing.Point(6, 90)
        Me.Panel3.Name = "Panel3"
        Me.Panel3.Size = New System.Drawing.Size(401, 183)
        Me.Panel3.TabIndex = 70
        '
        'Pnl_gm0113
        '
        Me.Pnl_gm0113.BackColor = System.Drawing.Color.Black
        Me.Pnl_gm0113.Controls.Add(Me.Label833)
        Me.Pnl_gm0113.Controls.Add(Me.Panel72)
        Me.Pnl_gm0113.Controls.Add(Me.Label834)
        Me.Pnl_gm0113.Controls.Add(Me.Panel59)
        Me.Pnl_gm0113.Controls.Add(Me.Label835)
        Me.Pnl_gm0113.Controls.Add(Me.Label836)
        Me.Pnl_gm0113.Controls.Add(Me.Label838)
        Me.Pnl_gm0113.Controls.Add(Me.Label839)
        Me.Pnl_gm0113.Controls.Add(Me.Label840)
        Me.Pnl_gm0113.Controls.Add(Me.Label841)
        Me.Pnl_gm0113.Controls.Add(Me.Label842)
        Me.Pnl_gm0113.Location = New System.Drawing.Point(3, 73)
        Me.Pnl_gm0113.Name = "Pnl_gm0113"
        Me.Pnl_gm0113.Size = New System.Drawing.Size(384, 68)
        Me.Pnl_gm0113.TabIndex = 29
        '
        'Label833
        '
        Me.Label833.BackColor = System.Drawing.Color.Transparent
        Me.Label833.Font = New System.Drawing.Font("ＭＳ ゴシック", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label833.ForeColor = System.Drawing.Color.White
        Me.Label833.Location = New System.Drawing.Point(141, 16)
        Me.Label833.Name = "Label833"
        Me.Label833.Size = New System.Drawing.Size(17, 10)
        Me.Label833.TabIndex = 13
        Me.Label833.Text = "-1"
        '
        'Panel72
        '
        Me.Panel72.BackColor = System.Drawing.Color.White
        Me.Panel72.Location = New System.Drawing.Point(221, 35)
        Me.Panel72.Name = "Panel72"
        Me.Panel72.Size = New System.Drawing.Size(88, 2)
        Me.Panel72.TabIndex = 14
        '
        'Label834
        '
        Me.Label834.BackColor = System.Drawing.Color.Transparent
        Me.Label834.Font = New System.Drawing.Font("MS UI Gothic", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label834.ForeColor = System.Drawing.Color.White
        Me.Label834.Location = New System.Drawing.Point(109, 21)
        Me.Label834.Name = "Label834"
        Me.Label834.Size = New System.Drawing.Size(35, 23)
        Me.Label834.TabIndex = 12
        Me.Label834.Text = "tan"
        '
        'Panel59
        '
        Me.Panel59.BackColor = System.Drawing.Color.White
        Me.Panel59.Location = New System.Drawing.Point(171, 6)
        Me.Panel59.Name = "Panel59"
        Me.Panel59.Size = New System.Drawing.Size(168, 2)
        Me.Panel59.TabIndex = 9
        '
        'Label835
        '
        Me.Label835.AutoSize = True
        Me.Label835.BackColor = System.Drawing.Color.Transparent
        Me.Label835.Font = New System.Drawing.Font("MS UI Gothic", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label835.ForeColor = System.Drawing.Color.White
        Me.Label835.Location = New System.Drawing.Point(221, 12)
        Me.Label835.Name = "Label835"
        Me.Label835.Size = New System.Drawing.Size(89, 19)
        Me.Label835.TabIndex = 3
        Me.Label835.Text = "Σγh+2w"
        '
        'Label836
        '
        Me.Label836.AutoSize = True
        Me.Label836.BackColor = System.Drawing.Color.Transparent
        Me.Label836.Font = New System.Drawing.Font("MS UI Gothic", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label836.ForeColor = System.Drawing.Color.White
        Me.Label836.Location = New System.Drawing.Point(251, 40)
        Me.Label836.Name = "Label836"
        Me.Label836.Size = New System.Drawing.Size(29, 19)
        Me.Label836.TabIndex = 4
        Me.Label836.Text = "2c"
        '
        'Label838
        '
        Me.Label838.BackColor = System.Drawing.Color.Transparent
        Me.Label838.Font = New System.Drawing.Font("MS UI Gothic", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label838.ForeColor = System.Drawing.Color.White
        Me.Label838.Location = New System.Drawing.Point(169, 22)
        Me.Label838.Name = "Label838"
        Me.Label838.Size = New System.Drawing.Size(29, 19)
        Me.Label838.TabIndex = 8
        Me.Label838.Text = "1- "
        '
        'Label839
        '
        Me.Label839.AutoSize = True
        Me.Label839.BackColor = System.Drawing.Color.Transparent
        Me.Label839.Font = New System.Drawing.Font("MS UI Gothic", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label839.ForeColor = System.Drawing.Color.White
        Me.Label839.Location = New System.Drawing.Point(331, 26)
        Me.Label839.Name = "Label839"
        Me.Label839.Size = New System.Drawing.Size(54, 19)
        Me.Label839.TabIndex = 6
        Me.Label839.Text = "tanθ"
        '
        'Label840
        '
        Me.Label840.AutoSize = True
        Me.Label840.BackColor = System.Drawing.Color.Transparent
        Me.Label840.Font = New System.Drawing.Font("MS UI Gothic", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label840.ForeColor = System.Drawing.Color.White
        Me.Label840.Location = New System.Drawing.Point(66, 24)
        Me.Label840.Name = "Label840"
        Me.Label840.Size = New System.Drawing.Size(44, 19)
        Me.Label840.TabIndex = 7
        Me.Label840.Text = "ζ ="
        '
        'Label841
        '
        Me.Label841.BackColor = System.Drawing.Color.Transparent
        Me.Label841.Font = New System.Drawing.Font("ＭＳ 明朝", 36.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label841.ForeColor = System.Drawing.Color.White
        Me.Label841.Location = New System.Drawing.Point(187, 11)
        Me.Label841.Name = "Label841"
        Me.Label841.Size = New System.Drawing.Size(197, 53)
        Me.Label841.TabIndex = 10
        Me.Label841.Text = "(    )"
        '
        'Label842
        '
        Me.Label842.AutoSize = True
        Me.Label842.BackColor = System.Drawing.Color.Transparent
        Me.Label842.Font = New System.Drawing.Font("ＭＳ 明朝", 44.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label842.ForeColor = System.Drawing.Color.White
        Me.Label842.Location = New System.Drawing.Point(130, 3)
        Me.Label842.Name = "Label842"
        Me.Label842.Size = New System.Drawing.Size(85, 59)
        Me.Label842.TabIndex = 0
        Me.Label842.Text = "√"
        '
        'Pnl_gm0114
        '
        Me.Pnl_gm0114.BackColor = System.Drawing.Color.Black
        Me.Pnl_gm0114.Controls.Add(Me.Label853)
        Me.Pnl_gm0114.Controls.Add(Me.Label843)
        Me.Pnl_gm0114.Controls.Add(Me.Label844)
        Me.Pnl_gm0114.Controls.Add(Me.Label845)
        Me.Pnl_gm0114.Location = New System.Drawing.Point(3, 143)
        Me.Pnl_gm0114.Name = "Pnl_gm0114"
        Me.Pnl_gm0114.Size = New System.Drawing.Size(302, 39)
        Me.Pnl_gm0114.TabIndex = 28
        '
        'Label853
        '
        Me.Label853.BackColor = System.Drawing.Color.Transparent
        Me.Label853.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label853.ForeColor = System.Drawing.Color.White
        Me.Label853.Location = New System.Drawing.Point(129, 19)
        Me.Label853.Name = "Label853"
        Me.Label853.Size = New System.Drawing.Size(10, 14)
        Me.Label853.TabIndex = 12
        Me.Label853.Text = "c"
        '
        'Label843
        '
        Me.Label843.AutoSize = True
        Me.Label843.BackColor = System.Drawing.Color.Transparent
        Me.Label843.Font = New System.Drawing.Font("MS UI Gothic", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label843.ForeColor = System.Drawing.Color.White
        Me.Label843.Location = New System.Drawing.Point(2, 12)
        Me.Label843.Name = "Label843"
        Me.Label843.Size = New System.Drawing.Size(72, 19)
        Me.Label843.TabIndex = 10
        Me.Label843.Text = "(式－４)"
        '
        'Label844
        '
        Me.Label844.AutoSize = True
        Me.Label844.BackColor = System.Drawing.Color.Transparent
        Me.Label844.Font = New System.Drawing.Font("MS UI Gothic", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label844.ForeColor = System.Drawing.Color.White
        Me.Label844.Location = New System.Drawing.Point(112, 11)
        Me.Label844.Name = "Label844"
        Me.Label844.Size = New System.Drawing.Size(132, 19)
        Me.Label844.TabIndex = 8
        Me.Label844.Text = "K   (Σγh + w)"
        '
        'Label845
        '
        Me.Label845.AutoSize = True
        Me.Label845.BackColor = System.Drawing.Color.Transparent
        Me.Label845.Font = New System.Drawing.Font("MS UI Gothic", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label845.ForeColor = System.Drawing.Color.White
        Me.Label845.Location = New System.Drawing.Point(73, 12)
        Me.Label845.Name = "Label845"
        Me.Label845.Size = New System.Drawing.Size(37, 19)
        Me.Label845.TabIndex = 9
        Me.Label845.Text = "P ="
        '
        'Pnl_gm0112
        '
        Me.Pnl_gm0112.BackColor = System.Drawing.Color.Black
        Me.Pnl_gm0112.Controls.Add(Me.Panel71)
        Me.Pnl_gm0112.Controls.Add(Me.Panel70)
        Me.Pnl_gm0112.Controls.Add(Me.Label846)
        Me.Pnl_gm0112.Controls.Add(Me.Label847)
        Me.Pnl_gm0112.Controls.Add(Me.Label848)
        Me.Pnl_gm0112.Controls.Add(Me.Label849)
        Me.Pnl_gm0112.Controls.Add(Me.Label850)
        Me.Pnl_gm0112.Controls.Add(Me.Label851)
        Me.Pnl_gm0112.Controls.Add(Me.Label852)
        Me.Pnl_gm0112.Location = New System.Drawing.Point(3, 3)
        Me.Pnl_gm0112.Name = "Pnl_gm0112"
        Me.Pnl_gm0112.Size = New System.Drawing.Size(394, 68)
        Me.Pnl_gm0112.TabIndex = 28
        '
        'Panel71
        '
        Me.Panel71.BackColor = System.Drawing.Color.White
        Me.Panel71.Location = New System.Drawing.Point(308, 30)
        Me.Panel71.Name = "Panel71"
        Me.Panel71.Size = New System.Drawing.Size(80, 2)
        Me.Panel71.TabIndex = 11
        '
        'Panel70
        '
        Me.Panel70.BackColor = System.Drawing.Color.White
        Me.Panel70.Location = New System.Drawing.Point(111, 30)
        Me.Panel70.Name = "Panel70"
        Me.Panel70.Size = New System.Drawing.Size(178, 2)
        Me.Panel70.TabIndex = 10
        '
        'Label846
        '
        Me.Label846.AutoSize = True
        Me.Label846.BackColor = System.Drawing.Color.Transparent
        Me.Label846.Font = New System.Drawing.Font("MS UI Gothic", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label846.ForeColor = System.Drawing.Color.White
        Me.Label846.Location = New System.Drawing.Point(145, 38)
        Me.Label846.Name = "Label846"
        Me.Label846.Size = New System.Drawing.Size(99, 19)
        Me.Label846.TabIndex = 5
        Me.Label846.Text = "cosθsinζ"
        '
        'Label847
        '
        Me.Label847.AutoSize = True
        Me.Label847.BackColor = System.Drawing.Color.Transparent
        Me.Label847.Font = New System.Drawing.Font("MS UI Gothic", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label847.ForeColor = System.Drawing.Color.White
        Me.Label847.Location = New System.Drawing.Point(299, 38)
        Me.Label847.Name = "Label847"
        Me.Label847.Size = New System.Drawing.Size(99, 19)
        Me.Label847.TabIndex = 6
        Me.Label847.Text = "cosζsinζ"
        '
        'Label848
        '
        Me.Label848.AutoSize = True
        Me.Label848.BackColor = System.Drawing.Color.Transparent
        Me.Label848.Font = New System.Drawing.Font("MS UI Gothic", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label848.ForeColor = System.Drawing.Color.White
        Me.Label848.Location = New System.Drawing.Point(2, 21)
        Me.Label848.Name = "Label848"
        Me.Label848.Size = New System.Drawing.Size(72, 19)
        Me.Label848.TabIndex = 0
        Me.Label848.Text = "(式－３)"
        '
        'Label849
        '
        Me.Label849.AutoSize = True
        Me.Label849.BackColor = System.Drawing.Color.Transparent
        Me.Label849.Font = New System.Drawing.Font("MS UI Gothic", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label849.ForeColor = System.Drawing.Color.White
        Me.Label849.Location = New System.Drawing.Point(283, 22)
        Me.Label849.Name = "Label849"
        Me.Label849.Size = New System.Drawing.Size(31, 19)
        Me.Label849.TabIndex = 2
        Me.Label849.Text = " - "
        '
        'Label850
        '
        Me.Label850.AutoSize = True
        Me.Label850.BackColor = System.Drawing.Color.Transparent
        Me.Label850.Font = New System.Drawing.Font("MS UI Gothic", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label850.ForeColor = System.Drawing.Color.White
        Me.Label850.Location = New System.Drawing.Point(108, 6)
        Me.Label850.Name = "Label850"
        Me.Label850.Size = New System.Drawing.Size(186, 19)
        Me.Label850.TabIndex = 3
        Me.Label850.Text = "(Σγh + w)sin(ζ+θ)"
        '
        'Label851
        '
        Me.Label851.AutoSize = True
        Me.Label851.BackColor = System.Drawing.Color.Transparent
        Me.Label851.Font = New System.Drawing.Font("MS UI Gothic", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label851.ForeColor = System.Drawing.Color.White
        Me.Label851.Location = New System.Drawing.Point(73, 22)
        Me.Label851.Name = "Label851"
        Me.Label851.Size = New System.Drawing.Size(37, 19)
        Me.Label851.TabIndex = 7
        Me.Label851.Text = "P ="
        '
        'Label852
        '
        Me.Label852.AutoSize = True
        Me.Label852.BackColor = System.Drawing.Color.Transparent
        Me.Label852.Font = New System.Drawing.Font("MS UI Gothic", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label852.ForeColor = System.Drawing.Color.White
        Me.Label852.Location = New System.Drawing.Point(336, 5)
        Me.Label852.Name = "Label852"
        Me.Label852.Size = New System.Drawing.Size(19, 19)
        Me.Label852.TabIndex = 4
        Me.Label852.Text = "c"
        '
        'GroupBox5
        '
        Me.GroupBox5.Controls.Add(Me.Cmb_gm0130)
        Me.GroupBox5.Location = New System.Drawing.Point(224, 39)
        Me.GroupBox5.Name = "GroupBox5"
        Me.GroupBox5.Size = New System.Drawing.Size(183, 47)
        Me.GroupBox5.TabIndex = 3
        Me.GroupBox5.TabStop = False
        Me.GroupBox5.Text = "上記式で√内が負の場合"
        '
        'Cmb_gm0130
        '
        Me.Cmb_gm0130.AutoCompleteCustomSource.AddRange(New String() {"崩壊角既定値で計算", "岡部式で計算", "常時土圧式で計算", "∑γh+wで計算"})
        Me.Cmb_gm0130.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.Cmb_gm0130.FormattingEnabled = True
        Me.Cmb_gm0130.Items.AddRange(New Object() {"崩壊角既定値", "岡部式", "常時土圧式", "∑γh+w"})
        Me.Cmb_gm0130.Location = New System.Drawing.Point(13, 19)
        Me.Cmb_gm0130.Name = "Cmb_gm0130"
        Me.Cmb_gm0130.Size = New System.Drawing.Size(154, 23)
        Me.Cmb_gm0130.TabIndex = 0
        '
        'Rbt_gm0137
        '
        Me.Rbt_gm0137.AutoSize = True
        Me.Rbt_gm0137.Location = New System.Drawing.Point(13, 42)
        Me.Rbt_gm0137.Name = "Rbt_gm0137"
        Me.Rbt_gm0137.Size = New System.Drawing.Size(198, 19)
        Me.Rbt_gm0137.TabIndex = 1
        Me.Rbt_gm0137.TabStop = True
        Me.Rbt_gm0137.Text = "(式-3)のみで土圧を計算する"
        Me.Rbt_gm0137.UseVisualStyleBackColor = True
        '
        'Rbt_gm0138
        '
        Me.Rbt_gm0138.AutoSize = True
        Me.Rbt_gm0138.Location = New System.Drawing.Point(13, 65)
        Me.Rbt_gm0138.Name = "Rbt_gm0138"
        Me.Rbt_gm0138.Size = New System.Drawing.Size(198, 19)
        Me.Rbt_gm0138.TabIndex = 2
        Me.Rbt_gm0138.TabStop = True
        Me.Rbt_gm0138.Text = "(式-4)のみで土圧を計算する"
        Me.Rbt_gm0138.UseVisualStyleBackColor = True
        '
        'Rbt_gm0136
        '
        Me.Rbt_gm0136.AutoSize = True
        Me.Rbt_gm0136.Location = New System.Drawing.Point(13, 19)
        Me.Rbt_gm0136.Name = "Rbt_gm0136"
        Me.Rbt_gm0136.Size = New System.Drawing.Size(379, 19)
        Me.Rbt_gm0136.TabIndex = 0
        Me.Rbt_gm0136.TabStop = True
        Me.Rbt_gm0136.Text = "(式-3)と(式-4)を比較し構造物に危険となる土圧分布をとる"
        Me.Rbt_gm0136.UseVisualStyleBackColor = True
        '
        'Gpb_gm0015
        '
        Me.Gpb_gm0015.Controls.Add(Me.Rbt_gm0135)
        Me.Gpb_gm0015.Controls.Add(Me.Rbt_gm0134)
        Me.Gpb_gm0015.Controls.Add(Me.Panel64)
        Me.Gpb_gm0015.Controls.Add(Me.Rbt_gm0133)
        Me.Gpb_gm0015.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Gpb_gm0015.Location = New System.Drawing.Point(5, 17)
        Me.Gpb_gm0015.Name = "Gpb_gm0015"
        Me.Gpb_gm0015.Size = New System.Drawing.Size(414, 183)
        Me.Gpb_gm0015.TabIndex = 0
        Me.Gpb_gm0015.TabStop = False
        Me.Gpb_gm0015.Text = "常時"
        '
        'Rbt_gm0135
        '
        Me.Rbt_gm0135.AutoSize = True
        Me.Rbt_gm0135.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Rbt_gm0135.Location = New System.Drawing.Point(13, 65)
        Me.Rbt_gm0135.Name = "Rbt_gm0135"
        Me.Rbt_gm0135.Size = New System.Drawing.Size(198, 19)
        Me.Rbt_gm0135.TabIndex = 2
        Me.Rbt_gm0135.Text = "(式-2)のみで土圧を計算する"
        Me.Rbt_gm0135.UseVisualStyleBackColor = True
        '
        'Rbt_gm0134
        '
        Me.Rbt_gm0134.AutoSize = True
        Me.Rbt_gm0134.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Rbt_gm0134.Location = New System.Drawing.Point(13, 42)
        Me.Rbt_gm0134.Name = "Rbt_gm0134"
        Me.Rbt_gm0134.Size = New System.Drawing.Size(198, 19)
        Me.Rbt_gm0134.TabIndex = 1
        Me.Rbt_gm0134.Text = "(式-1)のみで土圧を計算する"
        Me.Rbt_gm0134.UseVisualStyleBackColor = True
        '
        'Panel64
        '
        Me.Panel64.BackColor = System.Drawing.Color.Black
        Me.Panel64.Controls.Add(Me.Pnl_gm0111)
        Me.Panel64.Controls.Add(Me.Pnl_gm0110)
        Me.Panel64.Location = New System.Drawing.Point(6, 91)
        Me.Panel64.Name = "Panel64"
        Me.Panel64.Size = New System.Drawing.Size(401, 86)
        Me.Panel64.TabIndex = 69
        '
        'Pnl_gm0111
        '
        Me.Pnl_gm0111.BackColor = System.Drawing.Color.Black
        Me.Pnl_gm0111.Controls.Add(Me.Label832)
        Me.Pnl_gm0111.Controls.Add(Me.Label827)
        Me.Pnl_gm0111.Controls.Add(Me.Label826)
        Me.Pnl_gm0111.Controls.Add(Me.Label828)
        Me.Pnl_gm0111.Location = New System.Drawing.Point(3, 49)
        Me.Pnl_gm0111.Name = "Pnl_gm0111"
        Me.Pnl_gm0111.Size = New System.Drawing.Size(373, 30)
        Me.Pnl_gm0111.TabIndex = 28
        '
        'Label832
        '
        Me.Label832.BackColor = System.Drawing.Color.Transparent
        Me.Label832.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label832.ForeColor = System.Drawing.Color.White
        Me.Label832.Location = New System.Drawing.Point(130, 15)
        Me.Label832.Name = "Label832"
        Me.Label832.Size = New System.Drawing.Size(10, 14)
        Me.Label832.TabIndex = 11
        Me.Label832.Text = "c"
        '
        'Label827
        '
        Me.Label827.AutoSize = True
        Me.Label827.BackColor = System.Drawing.Color.Transparent
        Me.Label827.Font = New System.Drawing.Font("MS UI Gothic", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label827.ForeColor = System.Drawing.Color.White
        Me.Label827.Location = New System.Drawing.Point(112, 6)
        Me.Label827.Name = "Label827"
        Me.Label827.Size = New System.Drawing.Size(132, 19)
        Me.Label827.TabIndex = 8
        Me.Label827.Text = "K   (Σγh + w)"
        '
        'Label826
        '
        Me.Label826.AutoSize = True
        Me.Label826.BackColor = System.Drawing.Color.Transparent
        Me.Label826.Font = New System.Drawing.Font("MS UI Gothic", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label826.ForeColor = System.Drawing.Color.White
        Me.Label826.Location = New System.Drawing.Point(2, 6)
        Me.Label826.Name = "Label826"
        Me.Label826.Size = New System.Drawing.Size(72, 19)
        Me.Label826.TabIndex = 10
        Me.Label826.Text = "(式－２)"
        '
        'Label828
        '
        Me.Label828.AutoSize = True
        Me.Label828.BackColor = System.Drawing.Color.Transparent
        Me.Label828.Font = New System.Drawing.Font("MS UI Gothic", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label828.ForeColor = System.Drawing.Color.White
        Me.Label828.Location = New System.Drawing.Point(73, 6)
        Me.Label828.Name = "Label828"
        Me.Label828.Size = New System.Drawing.Size(37, 19)
        Me.Label828.TabIndex = 9
        Me.Label828.Text = "P ="
        '
        'Pnl_gm0110
        '
        Me.Pnl_gm0110.BackColor = System.Drawing.Color.Black
        Me.Pnl_gm0110.Controls.Add(Me.Label829)
        Me.Pnl_gm0110.Controls.Add(Me.Label830)
        Me.Pnl_gm0110.Controls.Add(Me.Label831)
        Me.Pnl_gm0110.Location = New System.Drawing.Point(3, 10)
        Me.Pnl_gm0110.Name = "Pnl_gm0110"
        Me.Pnl_gm0110.Size = New System.Drawing.Size(373, 30)
        Me.Pnl_gm0110.TabIndex = 28
        '
        'Label829
        '
        Me.Label829.AutoSize = True
        Me.Label829.BackColor = System.Drawing.Color.Transparent
        Me.Label829.Font = New System.Drawing.Font("MS UI Gothic", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label829.ForeColor = System.Drawing.Color.White
        Me.Label829.Location = New System.Drawing.Point(2, 6)
        Me.Label829.Name = "Label829"
        Me.Label829.Size = New System.Drawing.Size(72, 19)
        Me.Label829.TabIndex = 0
        Me.Label829.Text = "(式－１)"
        '
        'Label830
        '
        Me.Label830.AutoSize = True
        Me.Label830.BackColor = System.Drawing.Color.Transparent
        Me.Label830.Font = New System.Drawing.Font("MS UI Gothic", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label830.ForeColor = System.Drawing.Color.White
        Me.Label830.Location = New System.Drawing.Point(112, 6)
        Me.Label830.Name = "Label830"
        Me.Label830.Size = New System.Drawing.Size(133, 19)
        Me.Label830.TabIndex = 3
        Me.Label830.Text = "Σγh + w - 2c"
        '
        'Label831
        '
        Me.Label831.AutoSize = True
        Me.Label831.BackColor = System.Drawing.Color.Transparent
        Me.Label831.Font = New System.Drawing.Font("MS UI Gothic", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label831.ForeColor = System.Drawing.Color.White
        Me.Label831.Location = New System.Drawing.Point(73, 6)
        Me.Label831.Name = "Label831"
        Me.Label831.Size = New System.Drawing.Size(37, 19)
        Me.Label831.TabIndex = 7
        Me.Label831.Text = "P ="
        '
        'Rbt_gm0133
        '
        Me.Rbt_gm0133.AutoSize = True
        Me.Rbt_gm0133.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Rbt_gm0133.Location = New System.Drawing.Point(13, 19)
        Me.Rbt_gm0133.Name = "Rbt_gm0133"
        Me.Rbt_gm0133.Size = New System.Drawing.Size(379, 19)
        Me.Rbt_gm0133.TabIndex = 0
        Me.Rbt_gm0133.Text = "(式-1)と(式-2)を比較し構造物に危険となる土圧分布をとる"
        Me.Rbt_gm0133.UseVisualStyleBackColor = True
        '
        'Gpb_gm0016
        '
        Me.Gpb_gm0016.Controls.Add(Me.Txt_gm0137)
        Me.Gpb_gm0016.Controls.Add(Me.Lbl_gm0001_SShkk)
        Me.Gpb_gm0016.Controls.Add(Me.Txt_gm0136)
        Me.Gpb_gm0016.Controls.Add(Me.Lbl_gm0000_SShkk)
        Me.Gpb_gm0016.Location = New System.Drawing.Point(436, 101)
        Me.Gpb_gm0016.Name = "Gpb_gm0016"
        Me.Gpb_gm0016.Size = New System.Drawing.Size(218, 70)
        Me.Gpb_gm0016.TabIndex = 2
        Me.Gpb_gm0016.TabStop = False
        Me.Gpb_gm0016.Text = "主働側自然崩壊角既定値 (度)"
        '
        'Txt_gm0137
        '
        Me.Txt_gm0137.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Txt_gm0137.Location = New System.Drawing.Point(126, 42)
        Me.Txt_gm0137.Name = "Txt_gm0137"
        Me.Txt_gm0137.Size = New System.Drawing.Size(83, 22)
        Me.Txt_gm0137.TabIndex = 2
        '
        'Lbl_gm0001_SShkk
        '
        Me.Lbl_gm0001_SShkk.AutoSize = True
        Me.Lbl_gm0001_SShkk.Location = New System.Drawing.Point(20, 44)
        Me.Lbl_gm0001_SShkk.Name = "Lbl_gm0001_SShkk"
        Me.Lbl_gm0001_SShkk.Size = New System.Drawing.Size(52, 15)
        Me.Lbl_gm0001_SShkk.TabIndex = 3
        Me.Lbl_gm0001_SShkk.Text = "地震時"
        '
        'Txt_gm0136
        '
        Me.Txt_gm0136.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Txt_gm0136.Location = New System.Drawing.Point(126, 18)
        Me.Txt_gm0136.Name = "Txt_gm0136"
        Me.Txt_gm0136.Size = New System.Drawing.Size(83, 22)
        Me.Txt_gm0136.TabIndex = 0
        '
        'Lbl_gm0000_SShkk
        '
        Me.Lbl_gm0000_SShkk.AutoSize = True
        Me.Lbl_gm0000_SShkk.Location = New System.Drawing.Point(20, 20)
        Me.Lbl_gm0000_SShkk.Name = "Lbl_gm0000_SShkk"
        Me.Lbl_gm0000_SShkk.Size = New System.Drawing.Size(52, 15)
        Me.Lbl_gm0000_SShkk.TabIndex = 1
        Me.Lbl_gm0000_SShkk.Text = "常   時"
        '
        'Gpb_gm0014
        '
        Me.Gpb_gm0014.Controls.Add(Me.Txt_gm0135)
        Me.Gpb_gm0014.Controls.Add(Me.Lbl_gm0001_Shkk)
        Me.Gpb_gm0014.Controls.Add(Me.Txt_gm0134)
        Me.Gpb_gm0014.Controls.Add(Me.Lbl_gm0000_Shkk)
        Me.Gpb_gm0014.Location = New System.Drawing.Point(436, 17)
        Me.Gpb_gm0014.Name = "Gpb_gm0014"
        Me.Gpb_gm0014.Size = New System.Drawing.Size(218, 70)
        Me.Gpb_gm0014.TabIndex = 1
        Me.Gpb_gm0014.TabStop = False
        Me.Gpb_gm0014.Text = "主働側崩壊角既定値 (度)"
        '
        'Txt_gm0135
        '
        Me.Txt_gm0135.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Txt_gm0135.Location = New System.Drawing.Point(127, 42)
        Me.Txt_gm0135.Name = "Txt_gm0135"
        Me.Txt_gm0135.Size = New System.Drawing.Size(83, 22)
        Me.Txt_gm0135.TabIndex = 2
        '
        'Lbl_gm0001_Shkk
        '
        Me.Lbl_gm0001_Shkk.AutoSize = True
        Me.Lbl_gm0001_Shkk.Location = New System.Drawing.Point(20, 44)
        Me.Lbl_gm0001_Shkk.Name = "Lbl_gm0001_Shkk"
        Me.Lbl_gm0001_Shkk.Size = New System.Drawing.Size(52, 15)
        Me.Lbl_gm0001_Shkk.TabIndex = 3
        Me.Lbl_gm0001_Shkk.Text = "地震時"
        '
        'Txt_gm0134
        '
        Me.Txt_gm0134.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Txt_gm0134.Location = New System.Drawing.Point(127, 18)
        Me.Txt_gm0134.Name = "Txt_gm0134"
        Me.Txt_gm0134.Size = New System.Drawing.Size(83, 22)
        Me.Txt_gm0134.TabIndex = 0
        '
        'Lbl_gm0000_Shkk
        '
        Me.Lbl_gm0000_Shkk.AutoSize = True
        Me.Lbl_gm0000_Shkk.Location = New System.Drawing.Point(20, 20)
        Me.Lbl_gm0000_Shkk.Name = "Lbl_gm0000_Shkk"
        Me.Lbl_gm0000_Shkk.Size = New System.Drawing.Size(52, 15)
        Me.Lbl_gm0000_Shkk.TabIndex = 1
        Me.Lbl_gm0000_Shkk.Text = "常   時"
        '
        'Label291
        '
        Me.Label291.AutoSize = True
        Me.Label291.Location = New System.Drawing.Point(19, 179)
        Me.Label291.Name = "Label291"
        Me.Label291.Size = New System.Drawing.Size(108, 15)
        Me.Label291.TabIndex = 1
        Me.Label291.Text = "粘着基準高 (m)"
        '
        'Gpb_gm0703
        '
        Me.Gpb_gm0703.Controls.Add(Me.Txt_gm0133)
        Me.Gpb_gm0703.Controls.Add(Me.Label125)
        Me.Gpb_gm0703.Location = New System.Drawing.Point(6, 329)
        Me.Gpb_gm0703.Name = "Gpb_gm0703"
        Me.Gpb_gm0703.Size = New System.Drawing.Size(255, 83)
        Me.Gpb_gm0703.TabIndex = 3
        Me.Gpb_gm0703.TabStop = False
        '
        'Txt_gm0133
        '
        Me.Txt_gm0133.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Txt_gm0133.Location = New System.Drawing.Point(156, 51)
        Me.Txt_gm0133.Name = "Txt_gm0133"
        Me.Txt_gm0133.Size = New System.Drawing.Size(83, 22)
        Me.Txt_gm0133.TabIndex = 0
        '
        'Label125
        '
        Me.Label125.AutoSize = True
        Me.Label125.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label125.Location = New System.Drawing.Point(6, 14)
        Me.Label125.Name = "Label125"
        Me.Label125.Size = New System.Drawing.Size(234, 30)
        Me.Label125.TabIndex = 3
        Me.Label125.Text = "粘性土 C->N値計算時に使用する式" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "[qu(N/mm²)=N/X]の分母の値(X)"
        '
        'Gpb_gm0311
        '
        Me.Gpb_gm0311.Controls.Add(Me.Rbt_gm0132)
        Me.Gpb_gm0311.Controls.Add(Me.Rbt_gm0131)
        Me.Gpb_gm0311.Controls.Add(Me.Rbt_gm0130)
        Me.Gpb_gm0311.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Gpb_gm0311.Location = New System.Drawing.Point(9, 20)
        Me.Gpb_gm0311.Name = "Gpb_gm0311"
        Me.Gpb_gm0311.Size = New System.Drawing.Size(252, 145)
        Me.Gpb_gm0311.TabIndex = 0
        Me.Gpb_gm0311.TabStop = False
        Me.Gpb_gm0311.Text = "主働土圧の計算方法"
        '
        'Rbt_gm0132
        '
        Me.Rbt_gm0132.AutoSize = True
        Me.Rbt_gm0132.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Rbt_gm0132.Location = New System.Drawing.Point(13, 110)
        Me.Rbt_gm0132.Name = "Rbt_gm0132"
        Me.Rbt_gm0132.Size = New System.Drawing.Size(221, 19)
        Me.Rbt_gm0132.TabIndex = 2
        Me.Rbt_gm0132.TabStop = True
        Me.Rbt_gm0132.Text = "自然崩壊面を用いて土圧を計算"
        Me.Rbt_gm0132.UseVisualStyleBackColor = True
        '
        'Rbt_gm0131
        '
        Me.Rbt_gm0131.AutoSize = True
        Me.Rbt_gm0131.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Rbt_gm0131.Location = New System.Drawing.Point(13, 56)
        Me.Rbt_gm0131.Name = "Rbt_gm0131"
        Me.Rbt_gm0131.Size = New System.Drawing.Size(228, 49)
        Me.Rbt_gm0131.TabIndex = 1
        Me.Rbt_gm0131.TabStop = True
        Me.Rbt_gm0131.Text = "崩壊面が棚と交わる位置以降の" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "土層について背面土と上載荷重を" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "考慮して土圧を計算"
        Me.Rbt_gm0131.UseVisualStyleBackColor = True
        '
        'Rbt_gm0130
        '
        Me.Rbt_gm0130.AutoSize = True
        Me.Rbt_gm0130.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Rbt_gm0130.Location = New System.Drawing.Point(13, 18)
        Me.Rbt_gm0130.Name = "Rbt_gm0130"
        Me.Rbt_gm0130.Size = New System.Drawing.Size(218, 34)
        Me.Rbt_gm0130.TabIndex = 0
        Me.Rbt_gm0130.TabStop = True
        Me.Rbt_gm0130.Text = "背面土と上載荷重を考慮せずに" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "土圧を計算"
        Me.Rbt_gm0130.UseVisualStyleBackColor = True
        '
        'Gpb_gm0700
        '
        Me.Gpb_gm0700.Controls.Add(Me.Label224)
        Me.Gpb_gm0700.Controls.Add(Me.Txt_gm0132)
        Me.Gpb_gm0700.Controls.Add(Me.Label210)
        Me.Gpb_gm0700.Controls.Add(Me.Txt_gm0131)
        Me.Gpb_gm0700.Controls.Add(Me.Label223)
        Me.Gpb_gm0700.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Gpb_gm0700.Location = New System.Drawing.Point(6, 216)
        Me.Gpb_gm0700.Name = "Gpb_gm0700"
        Me.Gpb_gm0700.Size = New System.Drawing.Size(255, 93)
        Me.Gpb_gm0700.TabIndex = 2
        Me.Gpb_gm0700.TabStop = False
        Me.Gpb_gm0700.Text = "地盤反力係数の推定に用いる係数α"
        '
        'Label224
        '
        Me.Label224.AutoSize = True
        Me.Label224.Location = New System.Drawing.Point(20, 18)
        Me.Label224.Name = "Label224"
        Me.Label224.Size = New System.Drawing.Size(107, 15)
        Me.Label224.TabIndex = 4
        Me.Label224.Text = "(道路橋示方書)"
        '
        'Txt_gm0132
        '
        Me.Txt_gm0132.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Txt_gm0132.Location = New System.Drawing.Point(156, 62)
        Me.Txt_gm0132.Name = "Txt_gm0132"
        Me.Txt_gm0132.Size = New System.Drawing.Size(83, 22)
        Me.Txt_gm0132.TabIndex = 1
        '
        'Label210
        '
        Me.Label210.AutoSize = True
        Me.Label210.Location = New System.Drawing.Point(20, 65)
        Me.Label210.Name = "Label210"
        Me.Label210.Size = New System.Drawing.Size(83, 15)
        Me.Label210.TabIndex = 3
        Me.Label210.Text = "E0値→kh値"
        '
        'Txt_gm0131
        '
        Me.Txt_gm0131.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Txt_gm0131.Location = New System.Drawing.Point(156, 38)
        Me.Txt_gm0131.Name = "Txt_gm0131"
        Me.Txt_gm0131.Size = New System.Drawing.Size(83, 22)
        Me.Txt_gm0131.TabIndex = 0
        '
        'Label223
        '
        Me.Label223.AutoSize = True
        Me.Label223.Location = New System.Drawing.Point(25, 41)
        Me.Label223.Name = "Label223"
        Me.Label223.Size = New System.Drawing.Size(77, 15)
        Me.Label223.TabIndex = 1
        Me.Label223.Text = "N値→kh値"
        '
        'Tab_P102
        '
        Me.Tab_P102.Controls.Add(Me.GroupBox6)
        Me.Tab_P102.Controls.Add(Me.Pnl_gm0100)
        Me.Tab_P102.Controls.Add(Me.Gpb_gm0108)
        Me.Tab_P102.Controls.Add(Me.Pic_gm0800)
        Me.Tab_P102.Controls.Add(Me.Bt_Help012)
        Me.Tab_P102.Controls.Add(Me.Gpb_gm0105)
        Me.Tab_P102.Controls.Add(Me.Gpb_gm0100)
        Me.Tab_P102.Controls.Add(Me.Gpb_gm0102)
        Me.Tab_P102.Location = New System.Drawing.Point(4, 28)
        Me.Tab_P102.Name = "Tab_P102"
        Me.Tab_P102.Padding = New System.Windows.Forms.Padding(3)
        Me.Tab_P102.Size = New System.Drawing.Size(936, 531)
        Me.Tab_P102.TabIndex = 1
        Me.Tab_P102.Text = "地震時"
        Me.Tab_P102.UseVisualStyleBackColor = True
        '
        'GroupBox6
        '
        Me.GroupBox6.Controls.Add(Me.Gpb_gm0101)
        Me.GroupBox6.Controls.Add(Me.Gpb_gm0104)
        Me.GroupBox6.Location = New System.Drawing.Point(712, 371)
        Me.GroupBox6.Name = "GroupBox6"
        Me.GroupBox6.Size = New System.Drawing.Size(195, 157)
        Me.GroupBox6.TabIndex = 4
        Me.GroupBox6.TabStop = False
        Me.GroupBox6.Text = "丸め方法"
        '
        'Gpb_gm0101
        '
        Me.Gpb_gm0101.Controls.Add(Me.Rbt_gm0177)
        Me.Gpb_gm0101.Controls.Add(Me.Rbt_gm0176)
        Me.Gpb_gm0101.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Gpb_gm0101.Location = New System.Drawing.Point(6, 16)
        Me.Gpb_gm0101.Name = "Gpb_gm0101"
        Me.Gpb_gm0101.Size = New System.Drawing.Size(183, 68)
        Me.Gpb_gm0101.TabIndex = 1
        Me.Gpb_gm0101.TabStop = False
        Me.Gpb_gm0101.Text = "設計震度"
        '
        'Rbt_gm0177
        '
        Me.Rbt_gm0177.AutoSize = True
        Me.Rbt_gm0177.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Rbt_gm0177.Location = New System.Drawing.Point(13, 42)
        Me.Rbt_gm0177.Name = "Rbt_gm0177"
        Me.Rbt_gm0177.Size = New System.Drawing.Size(153, 19)
        Me.Rbt_gm0177.TabIndex = 1
        Me.Rbt_gm0177.TabStop = True
        Me.Rbt_gm0177.Text = "二捨三入・七捨八入"
        Me.Rbt_gm0177.UseVisualStyleBackColor = True
        '
        'Rbt_gm0176
        '
        Me.Rbt_gm0176.AutoSize = True
        Me.Rbt_gm0176.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Rbt_gm0176.Location = New System.Drawing.Point(13, 19)
        Me.Rbt_gm0176.Name = "Rbt_gm0176"
        Me.Rbt_gm0176.Size = New System.Drawing.Size(85, 19)
        Me.Rbt_gm0176.TabIndex = 0
        Me.Rbt_gm0176.TabStop = True
        Me.Rbt_gm0176.Text = "四捨五入"
        Me.Rbt_gm0176.UseVisualStyleBackColor = True
        '
        'Gpb_gm0104
        '
        Me.Gpb_gm0104.Controls.Add(Me.Rbt_gm0179)
        Me.Gpb_gm0104.Controls.Add(Me.Rbt_gm0178)
        Me.Gpb_gm0104.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Gpb_gm0104.Location = New System.Drawing.Point(6, 85)
        Me.Gpb_gm0104.Name = "Gpb_gm0104"
        Me.Gpb_gm0104.Size = New System.Drawing.Size(183, 68)
        Me.Gpb_gm0104.TabIndex = 4
        Me.Gpb_gm0104.TabStop = False
        Me.Gpb_gm0104.Text = "見かけの震度"
        '
        'Rbt_gm0179
        '
        Me.Rbt_gm0179.AutoSize = True
        Me.Rbt_gm0179.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Rbt_gm0179.Location = New System.Drawing.Point(13, 42)
        Me.Rbt_gm0179.Name = "Rbt_gm0179"
        Me.Rbt_gm0179.Size = New System.Drawing.Size(153, 19)
        Me.Rbt_gm0179.TabIndex = 1
        Me.Rbt_gm0179.TabStop = True
        Me.Rbt_gm0179.Text = "二捨三入・七捨八入"
        Me.Rbt_gm0179.UseVisualStyleBackColor = True
        '
        'Rbt_gm0178
        '
        Me.Rbt_gm0178.AutoSize = True
        Me.Rbt_gm0178.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Rbt_gm0178.Location = New System.Drawing.Point(13, 19)
        Me.Rbt_gm0178.Name = "Rbt_gm0178"
        Me.Rbt_gm0178.Size = New System.Drawing.Size(85, 19)
        Me.Rbt_gm0178.TabIndex = 0
        Me.Rbt_gm0178.TabStop = True
        Me.Rbt_gm0178.Text = "四捨五入"
        Me.Rbt_gm0178.UseVisualStyleBackColor = True
        '
        'Pnl_gm0100
        '
        Me.Pnl_gm0100.BackColor = System.Drawing.Color.Black
        Me.Pnl_gm0100.Controls.Add(Me.Panel94)
        Me.Pnl_gm0100.Controls.Add(Me.Panel81)
        Me.Pnl_gm0100.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Pnl_gm0100.Location = New System.Drawing.Point(28, 27)
        Me.Pnl_gm0100.Name = "Pnl_gm0100"
        Me.Pnl_gm0100.Size = New System.Drawing.Size(880, 224)
        Me.Pnl_gm0100.TabIndex = 76
        '
        'Panel94
        '
        Me.Panel94.BackColor = System.Drawing.Color.Black
        Me.Panel94.Controls.Add(Me.Lbl_gm0113)
        Me.Panel94.Controls.Add(Me.Lbl_gm0112)
        Me.Panel94.Controls.Add(Me.Lbl_gm0111)
        Me.Panel94.Controls.Add(Me.Lbl_gm0110)
        Me.Panel94.Controls.Add(Me.Label72)
        Me.Panel94.Controls.Add(Me.Label71)
        Me.Panel94.Controls.Add(Me.Label70)
        Me.Panel94.Controls.Add(Me.Pic_gm0101)
        Me.Panel94.Location = New System.Drawing.Point(509, 5)
        Me.Panel94.Name = "Panel94"
        Me.Panel94.Size = New System.Drawing.Size(323, 214)
        Me.Panel94.TabIndex = 7
        '
        'Lbl_gm0113
        '
        Me.Lbl_gm0113.AutoSize = True
        Me.Lbl_gm0113.ForeColor = System.Drawing.Color.White
        Me.Lbl_gm0113.Location = New System.Drawing.Point(11, 193)
        Me.Lbl_gm0113.Name = "Lbl_gm0113"
        Me.Lbl_gm0113.Size = New System.Drawing.Size(293, 15)
        Me.Lbl_gm0113.TabIndex = 15
        Me.Lbl_gm0113.Text = "上側は設計震度、下側は見かけの震度を用いる"
        '
        'Lbl_gm0112
        '
        Me.Lbl_gm0112.AutoSize = True
        Me.Lbl_gm0112.Font = New System.Drawing.Font("MS UI Gothic", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Lbl_gm0112.ForeColor = System.Drawing.Color.White
        Me.Lbl_gm0112.Location = New System.Drawing.Point(16, 166)
        Me.Lbl_gm0112.Name = "Lbl_gm0112"
        Me.Lbl_gm0112.Size = New System.Drawing.Size(68, 16)
        Me.Lbl_gm0112.TabIndex = 14
        Me.Lbl_gm0112.Text = "パターン１"
        '
        'Lbl_gm0111
        '
        Me.Lbl_gm0111.AutoSize = True
        Me.Lbl_gm0111.ForeColor = System.Drawing.Color.White
        Me.Lbl_gm0111.Location = New System.Drawing.Point(220, 85)
        Me.Lbl_gm0111.Name = "Lbl_gm0111"
        Me.Lbl_gm0111.Size = New System.Drawing.Size(88, 15)
        Me.Lbl_gm0111.TabIndex = 13
        Me.Lbl_gm0111.Text = "見かけの震度"
        '
        'Lbl_gm0110
        '
        Me.Lbl_gm0110.AutoSize = True
        Me.Lbl_gm0110.ForeColor = System.Drawing.Color.White
        Me.Lbl_gm0110.Location = New System.Drawing.Point(220, 60)
        Me.Lbl_gm0110.Name = "Lbl_gm0110"
        Me.Lbl_gm0110.Size = New System.Drawing.Size(67, 15)
        Me.Lbl_gm0110.TabIndex = 12
        Me.Lbl_gm0110.Text = "設計震度"
        '
        'Label72
        '
        Me.Label72.AutoSize = True
        Me.Label72.ForeColor = System.Drawing.Color.White
        Me.Label72.Location = New System.Drawing.Point(52, 146)
        Me.Label72.Name = "Label72"
        Me.Label72.Size = New System.Drawing.Size(52, 15)
        Me.Label72.TabIndex = 11
        Me.Label72.Text = "海底面"
        '
        'Label71
        '
        Me.Label71.AutoSize = True
        Me.Label71.ForeColor = System.Drawing.Color.Aqua
        Me.Label71.Location = New System.Drawing.Point(58, 73)
        Me.Label71.Name = "Label71"
        Me.Label71.Size = New System.Drawing.Size(43, 15)
        Me.Label71.TabIndex = 10
        Me.Label71.Text = "L.W.L."
        '
        'Label70
        '
        Me.Label70.AutoSize = True
        Me.Label70.Font = New System.Drawing.Font("MS UI Gothic", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label70.ForeColor = System.Drawing.Color.White
        Me.Label70.Location = New System.Drawing.Point(6, 4)
        Me.Label70.Name = "Label70"
        Me.Label70.Size = New System.Drawing.Size(93, 19)
        Me.Label70.TabIndex = 9
        Me.Label70.Text = "L.W.L.位置"
        '
        'Pic_gm0101
        '
        Me.Pic_gm0101.Image = CType(resources.GetObject("Pic_gm0101.Image"), System.Drawing.Image)
        Me.Pic_gm0101.Location = New System.Drawing.Point(108, 27)
        Me.Pic_gm0101.Name = "Pic_gm0101"
        Me.Pic_gm0101.Size = New System.Drawing.Size(105, 142)
        Me.Pic_gm0101.TabIndex = 1
        Me.Pic_gm0101.TabStop = False
        '
        'Panel81
        '
        Me.Panel81.BackColor = System.Drawing.Color.Black
        Me.Panel81.Controls.Add(Me.Lbl_gm0102)
        Me.Panel81.Controls.Add(Me.Lbl_gm0103)
        Me.Panel81.Controls.Add(Me.Label67)
        Me.Panel81.Controls.Add(Me.Pic_gm0100)
        Me.Panel81.Controls.Add(Me.Lbl_gm0101)
        Me.Panel81.Controls.Add(Me.Label30)
        Me.Panel81.Controls.Add(Me.Lbl_gm0100)
        Me.Panel81.Controls.Add(Me.Label64)
        Me.Panel81.Location = New System.Drawing.Point(63, 5)
        Me.Panel81.Name = "Panel81"
        Me.Panel81.Size = New System.Drawing.Size(323, 214)
        Me.Panel81.TabIndex = 6
        '
        'Lbl_gm0102
        '
        Me.Lbl_gm0102.AutoSize = True
        Me.Lbl_gm0102.Font = New System.Drawing.Font("MS UI Gothic", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Lbl_gm0102.ForeColor = System.Drawing.Color.White
        Me.Lbl_gm0102.Location = New System.Drawing.Point(16, 166)
        Me.Lbl_gm0102.Name = "Lbl_gm0102"
        Me.Lbl_gm0102.Size = New System.Drawing.Size(68, 16)
        Me.Lbl_gm0102.TabIndex = 10
        Me.Lbl_gm0102.Text = "パターン１"
        '
        'Lbl_gm0103
        '
        Me.Lbl_gm0103.AutoSize = True
        Me.Lbl_gm0103.ForeColor = System.Drawing.Color.White
        Me.Lbl_gm0103.Location = New System.Drawing.Point(11, 193)
        Me.Lbl_gm0103.Name = "Lbl_gm0103"
        Me.Lbl_gm0103.Size = New System.Drawing.Size(293, 15)
        Me.Lbl_gm0103.TabIndex = 9
        Me.Lbl_gm0103.Text = "上側は設計震度、下側は見かけの震度を用いる"
        '
        'Label67
        '
        Me.Label67.AutoSize = True
        Me.Label67.Font = New System.Drawing.Font("MS UI Gothic", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label67.ForeColor = System.Drawing.Color.White
        Me.Label67.Location = New System.Drawing.Point(6, 4)
        Me.Label67.Name = "Label67"
        Me.Label67.Size = New System.Drawing.Size(95, 19)
        Me.Label67.TabIndex = 8
        Me.Label67.Text = "R.W.L.位置"
        '
        'Pic_gm0100
        '
        Me.Pic_gm0100.Image = CType(resources.GetObject("Pic_gm0100.Image"), System.Drawing.Image)
        Me.Pic_gm0100.Location = New System.Drawing.Point(108, 27)
        Me.Pic_gm0100.Name = "Pic_gm0100"
        Me.Pic_gm0100.Size = New System.Drawing.Size(105, 142)
        Me.Pic_gm0100.TabIndex = 0
        Me.Pic_gm0100.TabStop = False
        '
        'Lbl_gm0101
        '
        Me.Lbl_gm0101.AutoSize = True
        Me.Lbl_gm0101.ForeColor = System.Drawing.Color.White
        Me.Lbl_gm0101.Location = New System.Drawing.Point(16, 85)
        Me.Lbl_gm0101.Name = "Lbl_gm0101"
        Me.Lbl_gm0101.Size = New System.Drawing.Size(88, 15)
        Me.Lbl_gm0101.TabIndex = 5
        Me.Lbl_gm0101.Text = "見かけの震度"
        '
        'Label30
        '
        Me.Label30.AutoSize = True
        Me.Label30.ForeColor = System.Drawing.Color.White
        Me.Label30.Location = New System.Drawing.Point(216, 147)
        Me.Label30.Name = "Label30"
        Me.Label30.Size = New System.Drawing.Size(52, 15)
        Me.Label30.TabIndex = 2
        Me.Label30.Text = "海底面"
        '
        'Lbl_gm0100
        '
        Me.Lbl_gm0100.AutoSize = True
        Me.Lbl_gm0100.ForeColor = System.Drawing.Color.White
        Me.Lbl_gm0100.Location = New System.Drawing.Point(16, 60)
        Me.Lbl_gm0100.Name = "Lbl_gm0100"
        Me.Lbl_gm0100.Size = New System.Drawing.Size(87, 15)
        Me.Lbl_gm0100.TabIndex = 4
        Me.Lbl_gm0100.Text = "　　設計震度"
        '
        'Label64
        '
        Me.Label64.AutoSize = True
        Me.Label64.ForeColor = System.Drawing.Color.Aqua
        Me.Label64.Location = New System.Drawing.Point(219, 73)
        Me.Label64.Name = "Label64"
        Me.Label64.Size = New System.Drawing.Size(44, 15)
        Me.Label64.TabIndex = 3
        Me.Label64.Text = "R.W.L."
        '
        'Gpb_gm0108
        '
        Me.Gpb_gm0108.Controls.Add(Me.Gpb_gm0111)
        Me.Gpb_gm0108.Controls.Add(Me.Gpb_gm0110)
        Me.Gpb_gm0108.Location = New System.Drawing.Point(28, 371)
        Me.Gpb_gm0108.Name = "Gpb_gm0108"
        Me.Gpb_gm0108.Size = New System.Drawing.Size(680, 157)
        Me.Gpb_gm0108.TabIndex = 3
        Me.Gpb_gm0108.TabStop = False
        Me.Gpb_gm0108.Text = "粘性土の取り扱い"
        '
        'Gpb_gm0111
        '
        Me.Gpb_gm0111.Controls.Add(Me.Chk_gm0101)
        Me.Gpb_gm0111.Controls.Add(Me.Chk_gm0100)
        Me.Gpb_gm0111.Location = New System.Drawing.Point(381, 16)
        Me.Gpb_gm0111.Name = "Gpb_gm0111"
        Me.Gpb_gm0111.Size = New System.Drawing.Size(293, 137)
        Me.Gpb_gm0111.TabIndex = 2
        Me.Gpb_gm0111.TabStop = False
        Me.Gpb_gm0111.Text = "海底面以深にある粘性土層の採用値"
        '
        'Chk_gm0101
        '
        Me.Chk_gm0101.AutoSize = True
        Me.Chk_gm0101.Location = New System.Drawing.Point(13, 58)
        Me.Chk_gm0101.Name = "Chk_gm0101"
        Me.Chk_gm0101.Size = New System.Drawing.Size(197, 34)
        Me.Chk_gm0101.TabIndex = 1
        Me.Chk_gm0101.Text = "(海底面-10m以深)" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "土層上限の土圧強度と比較"
        Me.Chk_gm0101.UseVisualStyleBackColor = True
        '
        'Chk_gm0100
        '
        Me.Chk_gm0100.AutoSize = True
        Me.Chk_gm0100.Location = New System.Drawing.Point(13, 19)
        Me.Chk_gm0100.Name = "Chk_gm0100"
        Me.Chk_gm0100.Size = New System.Drawing.Size(267, 34)
        Me.Chk_gm0100.TabIndex = 0
        Me.Chk_gm0100.Text = "(海底面～海底面-10m)" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "土層上限や海底面での土圧強度と比較"
        Me.Chk_gm0100.UseVisualStyleBackColor = True
        '
        'Gpb_gm0110
        '
        Me.Gpb_gm0110.Controls.Add(Me.Rbt_gm0175)
        Me.Gpb_gm0110.Controls.Add(Me.Rbt_gm0173)
        Me.Gpb_gm0110.Controls.Add(Me.Rbt_gm0174)
        Me.Gpb_gm0110.Controls.Add(Me.Rbt_gm0172)
        Me.Gpb_gm0110.Location = New System.Drawing.Point(6, 16)
        Me.Gpb_gm0110.Name = "Gpb_gm0110"
        Me.Gpb_gm0110.Size = New System.Drawing.Size(370, 137)
        Me.Gpb_gm0110.TabIndex = 1
        Me.Gpb_gm0110.TabStop = False
        Me.Gpb_gm0110.Text = "海底面～海底面-10mにある粘性土層の土圧計算方法"
        '
        'Rbt_gm0175
        '
        Me.Rbt_gm0175.AutoSize = True
        Me.Rbt_gm0175.Location = New System.Drawing.Point(13, 107)
        Me.Rbt_gm0175.Name = "Rbt_gm0175"
        Me.Rbt_gm0175.Size = New System.Drawing.Size(342, 19)
        Me.Rbt_gm0175.TabIndex = 3
        Me.Rbt_gm0175.TabStop = True
        Me.Rbt_gm0175.Text = "海底面～海底面-10m間のみかけの震度を直線補間"
        Me.Rbt_gm0175.UseVisualStyleBackColor = True
        '
        'Rbt_gm0173
        '
        Me.Rbt_gm0173.AutoSize = True
        Me.Rbt_gm0173.Location = New System.Drawing.Point(13, 39)
        Me.Rbt_gm0173.Name = "Rbt_gm0173"
        Me.Rbt_gm0173.Size = New System.Drawing.Size(323, 34)
        Me.Rbt_gm0173.TabIndex = 1
        Me.Rbt_gm0173.TabStop = True
        Me.Rbt_gm0173.Text = "海底面～海底面-10m間の土圧強度を直線補間" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "(土層下限値のみ補間で算出)"
        Me.Rbt_gm0173.UseVisualStyleBackColor = True
        '
        'Rbt_gm0174
        '
        Me.Rbt_gm0174.AutoSize = True
        Me.Rbt_gm0174.Location = New System.Drawing.Point(13, 72)
        Me.Rbt_gm0174.Name = "Rbt_gm0174"
        Me.Rbt_gm0174.Size = New System.Drawing.Size(323, 34)
        Me.Rbt_gm0174.TabIndex = 2
        Me.Rbt_gm0174.TabStop = True
        Me.Rbt_gm0174.Text = "海底面～海底面-10m間の土圧強度を直線補間" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "(土層上・下限値共に補間で算出)"
        Me.Rbt_gm0174.UseVisualStyleBackColor = True
        '
        'Rbt_gm0172
        '
        Me.Rbt_gm0172.AutoSize = True
        Me.Rbt_gm0172.Location = New System.Drawing.Point(13, 19)
        Me.Rbt_gm0172.Name = "Rbt_gm0172"
        Me.Rbt_gm0172.Size = New System.Drawing.Size(275, 19)
        Me.Rbt_gm0172.TabIndex = 0
        Me.Rbt_gm0172.TabStop = True
        Me.Rbt_gm0172.Text = "上・下共に見かけの震度を用いて計算する"
        Me.Rbt_gm0172.UseVisualStyleBackColor = True
        '
        'Pic_gm0800
        '
        Me.Pic_gm0800.BackColor = System.Drawing.Color.Black
        Me.Pic_gm0800.Location = New System.Drawing.Point(417, 11)
        Me.Pic_gm0800.Margin = New System.Windows.Forms.Padding(4)
        Me.Pic_gm0800.Name = "Pic_gm0800"
        Me.Pic_gm0800.Size = New System.Drawing.Size(880, 224)
        Me.Pic_gm0800.TabIndex = 41
        Me.Pic_gm0800.TabStop = False
        '
        'Bt_Help012
        '
        Me.Bt_Help012.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Bt_Help012.Location = New System.Drawing.Point(874, 4)
        Me.Bt_Help012.Name = "Bt_Help012"
        Me.Bt_Help012.Size = New System.Drawing.Size(54, 22)
        Me.Bt_Help012.TabIndex = 40
        Me.Bt_Help012.Text = "ヘルプ"
        Me.Bt_Help012.UseVisualStyleBackColor = True
        '
        'Gpb_gm0105
        '
        Me.Gpb_gm0105.Controls.Add(Me.Gpb_gm0107)
        Me.Gpb_gm0105.Controls.Add(Me.Gpb_gm0106)
        Me.Gpb_gm0105.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Gpb_gm0105.Location = New System.Drawing.Point(631, 254)
        Me.Gpb_gm0105.Name = "Gpb_gm0105"
        Me.Gpb_gm0105.Size = New System.Drawing.Size(277, 115)
        Me.Gpb_gm0105.TabIndex = 2
        Me.Gpb_gm0105.TabStop = False
        Me.Gpb_gm0105.Text = "震度の取り扱い"
        '
        'Gpb_gm0107
        '
        Me.Gpb_gm0107.Controls.Add(Me.Rbt_gm0171)
        Me.Gpb_gm0107.Controls.Add(Me.Rbt_gm0170)
        Me.Gpb_gm0107.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Gpb_gm0107.Location = New System.Drawing.Point(140, 27)
        Me.Gpb_gm0107.Name = "Gpb_gm0107"
        Me.Gpb_gm0107.Size = New System.Drawing.Size(131, 77)
        Me.Gpb_gm0107.TabIndex = 7
        Me.Gpb_gm0107.TabStop = False
        Me.Gpb_gm0107.Text = "L.W.L.位置"
        '
        'Rbt_gm0171
        '
        Me.Rbt_gm0171.AutoSize = True
        Me.Rbt_gm0171.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Rbt_gm0171.Location = New System.Drawing.Point(13, 42)
        Me.Rbt_gm0171.Name = "Rbt_gm0171"
        Me.Rbt_gm0171.Size = New System.Drawing.Size(80, 19)
        Me.Rbt_gm0171.TabIndex = 1
        Me.Rbt_gm0171.TabStop = True
        Me.Rbt_gm0171.Text = "パターン２"
        Me.Rbt_gm0171.UseVisualStyleBackColor = True
        '
        'Rbt_gm0170
        '
        Me.Rbt_gm0170.AutoSize = True
        Me.Rbt_gm0170.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Rbt_gm0170.Location = New System.Drawing.Point(13, 19)
        Me.Rbt_gm0170.Name = "Rbt_gm0170"
        Me.Rbt_gm0170.Size = New System.Drawing.Size(80, 19)
        Me.Rbt_gm0170.TabIndex = 0
        Me.Rbt_gm0170.TabStop = True
        Me.Rbt_gm0170.Text = "パターン１"
        Me.Rbt_gm0170.UseVisualStyleBackColor = True
        '
        'Gpb_gm0106
        '
        Me.Gpb_gm0106.Controls.Add(Me.Rbt_gm0169)
        Me.Gpb_gm0106.Controls.Add(Me.Rbt_gm0168)
        Me.Gpb_gm0106.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Gpb_gm0106.Location = New System.Drawing.Point(6, 27)
        Me.Gpb_gm0106.Name = "Gpb_gm0106"
        Me.Gpb_gm0106.Size = New System.Drawing.Size(130, 77)
        Me.Gpb_gm0106.TabIndex = 6
        Me.Gpb_gm0106.TabStop = False
        Me.Gpb_gm0106.Text = "R.W.L.位置"
        '
        'Rbt_gm0169
        '
        Me.Rbt_gm0169.AutoSize = True
        Me.Rbt_gm0169.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Rbt_gm0169.Location = New System.Drawing.Point(13, 42)
        Me.Rbt_gm0169.Name = "Rbt_gm0169"
        Me.Rbt_gm0169.Size = New System.Drawing.Size(80, 19)
        Me.Rbt_gm0169.TabIndex = 1
        Me.Rbt_gm0169.TabStop = True
        Me.Rbt_gm0169.Text = "パターン２"
        Me.Rbt_gm0169.UseVisualStyleBackColor = True
        '
        'Rbt_gm0168
        '
        Me.Rbt_gm0168.AutoSize = True
        Me.Rbt_gm0168.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Rbt_gm0168.Location = New System.Drawing.Point(13, 19)
        Me.Rbt_gm0168.Name = "Rbt_gm0168"
        Me.Rbt_gm0168.Size = New System.Drawing.Size(80, 19)
        Me.Rbt_gm0168.TabIndex = 0
        Me.Rbt_gm0168.TabStop = True
        Me.Rbt_gm0168.Text = "パターン１"
        Me.Rbt_gm0168.UseVisualStyleBackColor = True
        '
        'Gpb_gm0100
        '
        Me.Gpb_gm0100.Controls.Add(Me.Txt_gm0160)
        Me.Gpb_gm0100.Controls.Add(Me.Lbl_gm0102_Shindo)
        Me.Gpb_gm0100.Controls.Add(Me.Txt_gm0163)
        Me.Gpb_gm0100.Controls.Add(Me.Lbl_gm0101_Shindo)
        Me.Gpb_gm0100.Controls.Add(Me.Lbl_gm0100_Shindo)
        Me.Gpb_gm0100.Controls.Add(Me.Txt_gm0161)
        Me.Gpb_gm0100.Controls.Add(Me.Txt_gm0162)
        Me.Gpb_gm0100.Controls.Add(Me.Rbt_gm0161)
        Me.Gpb_gm0100.Controls.Add(Me.Rbt_gm0160)
        Me.Gpb_gm0100.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Gpb_gm0100.Location = New System.Drawing.Point(28, 254)
        Me.Gpb_gm0100.Name = "Gpb_gm0100"
        Me.Gpb_gm0100.Size = New System.Drawing.Size(279, 115)
        Me.Gpb_gm0100.TabIndex = 0
        Me.Gpb_gm0100.TabStop = False
        Me.Gpb_gm0100.Text = "設計震度"
        '
        'Txt_gm0160
        '
        Me.Txt_gm0160.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Txt_gm0160.Location = New System.Drawing.Point(191, 16)
        Me.Txt_gm0160.Name = "Txt_gm0160"
        Me.Txt_gm0160.Size = New System.Drawing.Size(83, 22)
        Me.Txt_gm0160.TabIndex = 1
        '
        'Lbl_gm0102_Shindo
        '
        Me.Lbl_gm0102_Shindo.AutoSize = True
        Me.Lbl_gm0102_Shindo.Location = New System.Drawing.Point(192, 68)
        Me.Lbl_gm0102_Shindo.Name = "Lbl_gm0102_Shindo"
        Me.Lbl_gm0102_Shindo.Size = New System.Drawing.Size(82, 15)
        Me.Lbl_gm0102_Shindo.TabIndex = 21
        Me.Lbl_gm0102_Shindo.Text = "重要度係数"
        '
        'Txt_gm0163
        '
        Me.Txt_gm0163.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Txt_gm0163.Location = New System.Drawing.Point(191, 86)
        Me.Txt_gm0163.Name = "Txt_gm0163"
        Me.Txt_gm0163.Size = New System.Drawing.Size(83, 22)
        Me.Txt_gm0163.TabIndex = 5
        '
        'Lbl_gm0101_Shindo
        '
        Me.Lbl_gm0101_Shindo.AutoSize = True
        Me.Lbl_gm0101_Shindo.Location = New System.Drawing.Point(97, 67)
        Me.Lbl_gm0101_Shindo.Name = "Lbl_gm0101_Shindo"
        Me.Lbl_gm0101_Shindo.Size = New System.Drawing.Size(97, 15)
        Me.Lbl_gm0101_Shindo.TabIndex = 19
        Me.Lbl_gm0101_Shindo.Text = "地盤種別係数"
        '
        'Lbl_gm0100_Shindo
        '
        Me.Lbl_gm0100_Shindo.AutoSize = True
        Me.Lbl_gm0100_Shindo.Location = New System.Drawing.Point(14, 67)
        Me.Lbl_gm0100_Shindo.Name = "Lbl_gm0100_Shindo"
        Me.Lbl_gm0100_Shindo.Size = New System.Drawing.Size(82, 15)
        Me.Lbl_gm0100_Shindo.TabIndex = 18
        Me.Lbl_gm0100_Shindo.Text = "地域別震度"
        '
        'Txt_gm0161
        '
        Me.Txt_gm0161.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Txt_gm0161.Location = New System.Drawing.Point(13, 86)
        Me.Txt_gm0161.Name = "Txt_gm0161"
        Me.Txt_gm0161.Size = New System.Drawing.Size(83, 22)
        Me.Txt_gm0161.TabIndex = 3
        '
        'Txt_gm0162
        '
        Me.Txt_gm0162.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Txt_gm0162.Location = New System.Drawing.Point(102, 86)
        Me.Txt_gm0162.Name = "Txt_gm0162"
        Me.Txt_gm0162.Size = New System.Drawing.Size(83, 22)
        Me.Txt_gm0162.TabIndex = 4
        '
        'Rbt_gm0161
        '
        Me.Rbt_gm0161.AutoSize = True
        Me.Rbt_gm0161.Location = New System.Drawing.Point(13, 42)
        Me.Rbt_gm0161.Name = "Rbt_gm0161"
        Me.Rbt_gm0161.Size = New System.Drawing.Size(117, 19)
        Me.Rbt_gm0161.TabIndex = 2
        Me.Rbt_gm0161.TabStop = True
        Me.Rbt_gm0161.Text = "係数により計算"
        Me.Rbt_gm0161.UseVisualStyleBackColor = True
        '
        'Rbt_gm0160
        '
        Me.Rbt_gm0160.AutoSize = True
        Me.Rbt_gm0160.Location = New System.Drawing.Point(13, 19)
        Me.Rbt_gm0160.Name = "Rbt_gm0160"
        Me.Rbt_gm0160.Size = New System.Drawing.Size(85, 19)
        Me.Rbt_gm0160.TabIndex = 0
        Me.Rbt_gm0160.TabStop = True
        Me.Rbt_gm0160.Text = "直接入力"
        Me.Rbt_gm0160.UseVisualStyleBackColor = True
        '
        'Gpb_gm0102
        '
        Me.Gpb_gm0102.Controls.Add(Me.Txt_gm0164)
        Me.Gpb_gm0102.Controls.Add(Me.Gpb_gm0103)
        Me.Gpb_gm0102.Controls.Add(Me.Rbt_gm0165)
        Me.Gpb_gm0102.Controls.Add(Me.Rbt_gm0164)
        Me.Gpb_gm0102.Controls.Add(Me.Rbt_gm0163)
        Me.Gpb_gm0102.Controls.Add(Me.Rbt_gm0162)
        Me.Gpb_gm0102.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Gpb_gm0102.Location = New System.Drawing.Point(311, 254)
        Me.Gpb_gm0102.Name = "Gpb_gm0102"
        Me.Gpb_gm0102.Size = New System.Drawing.Size(314, 115)
        Me.Gpb_gm0102.TabIndex = 1
        Me.Gpb_gm0102.TabStop = False
        Me.Gpb_gm0102.Text = "見かけの震度"
        '
        'Txt_gm0164
        '
        Me.Txt_gm0164.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Txt_gm0164.Location = New System.Drawing.Point(193, 16)
        Me.Txt_gm0164.Name = "Txt_gm0164"
        Me.Txt_gm0164.Size = New System.Drawing.Size(83, 22)
        Me.Txt_gm0164.TabIndex = 1
        '
        'Gpb_gm0103
        '
        Me.Gpb_gm0103.Controls.Add(Me.Rbt_gm0167)
        Me.Gpb_gm0103.Controls.Add(Me.Rbt_gm0166)
        Me.Gpb_gm0103.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Gpb_gm0103.Location = New System.Drawing.Point(193, 43)
        Me.Gpb_gm0103.Name = "Gpb_gm0103"
        Me.Gpb_gm0103.Size = New System.Drawing.Size(116, 68)
        Me.Gpb_gm0103.TabIndex = 3
        Me.Gpb_gm0103.TabStop = False
        Me.Gpb_gm0103.Text = "動水圧の作用"
        '
        'Rbt_gm0167
        '
        Me.Rbt_gm0167.AutoSize = True
        Me.Rbt_gm0167.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Rbt_gm0167.Location = New System.Drawing.Point(13, 42)
        Me.Rbt_gm0167.Name = "Rbt_gm0167"
        Me.Rbt_gm0167.Size = New System.Drawing.Size(61, 19)
        Me.Rbt_gm0167.TabIndex = 6
        Me.Rbt_gm0167.TabStop = True
        Me.Rbt_gm0167.Text = "しない"
        Me.Rbt_gm0167.UseVisualStyleBackColor = True
        '
        'Rbt_gm0166
        '
        Me.Rbt_gm0166.AutoSize = True
        Me.Rbt_gm0166.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Rbt_gm0166.Location = New System.Drawing.Point(13, 19)
        Me.Rbt_gm0166.Name = "Rbt_gm0166"
        Me.Rbt_gm0166.Size = New System.Drawing.Size(49, 19)
        Me.Rbt_gm0166.TabIndex = 5
        Me.Rbt_gm0166.TabStop = True
        Me.Rbt_gm0166.Text = "する"
        Me.Rbt_gm0166.UseVisualStyleBackColor = True
        '
        'Rbt_gm0165
        '
        Me.Rbt_gm0165.AutoSize = True
        Me.Rbt_gm0165.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Rbt_gm0165.Location = New System.Drawing.Point(13, 88)
        Me.Rbt_gm0165.Name = "Rbt_gm0165"
        Me.Rbt_gm0165.Size = New System.Drawing.Size(150, 19)
        Me.Rbt_gm0165.TabIndex = 4
        Me.Rbt_gm0165.TabStop = True
        Me.Rbt_gm0165.Text = "荒井・横井の提案式"
        Me.Rbt_gm0165.UseVisualStyleBackColor = True
        '
        'Rbt_gm0164
        '
        Me.Rbt_gm0164.AutoSize = True
        Me.Rbt_gm0164.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Rbt_gm0164.Location = New System.Drawing.Point(13, 65)
        Me.Rbt_gm0164.Name = "Rbt_gm0164"
        Me.Rbt_gm0164.Size = New System.Drawing.Size(174, 19)
        Me.Rbt_gm0164.TabIndex = 3
        Me.Rbt_gm0164.TabStop = True
        Me.Rbt_gm0164.Text = "二建の提案式により計算"
        Me.Rbt_gm0164.UseVisualStyleBackColor = True
        '
        'Rbt_gm0163
        '
        Me.Rbt_gm0163.AutoSize = True
        Me.Rbt_gm0163.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Rbt_gm0163.Location = New System.Drawing.Point(13, 42)
        Me.Rbt_gm0163.Name = "Rbt_gm0163"
        Me.Rbt_gm0163.Size = New System.Drawing.Size(174, 19)
        Me.Rbt_gm0163.TabIndex = 2
        Me.Rbt_gm0163.TabStop = True
        Me.Rbt_gm0163.Text = "γ/(γ-10)・kにより計算"
        Me.Rbt_gm0163.UseVisualStyleBackColor = True
        '
        'Rbt_gm0162
        '
        Me.Rbt_gm0162.AutoSize = True
        Me.Rbt_gm0162.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Rbt_gm0162.Location = New System.Drawing.Point(13, 19)
        Me.Rbt_gm0162.Name = "Rbt_gm0162"
        Me.Rbt_gm0162.Size = New System.Drawing.Size(85, 19)
        Me.Rbt_gm0162.TabIndex = 0
        Me.Rbt_gm0162.TabStop = True
        Me.Rbt_gm0162.Text = "直接入力"
        Me.Rbt_gm0162.UseVisualStyleBackColor = True
        '
        'Tab_P103
        '
        Me.Tab_P103.Controls.Add(Me.Gpb_gm0505)
        Me.Tab_P103.Controls.Add(Me.Gpb_gm0516)
        Me.Tab_P103.Controls.Add(Me.Gpb_gm0515)
        Me.Tab_P103.Controls.Add(Me.Gpb_gm0514)
        Me.Tab_P103.Controls.Add(Me.Gpb_gm0510)
        Me.Tab_P103.Controls.Add(Me.Gpb_gm0504)
        Me.Tab_P103.Controls.Add(Me.Gpb_gm0502)
        Me.Tab_P103.Controls.Add(Me.Gpb_gm0503)
        Me.Tab_P103.Controls.Add(Me.Gpb_gm0501)
        Me.Tab_P103.Controls.Add(Me.Gpb_gm0500)
        Me.Tab_P103.Controls.Add(Me.Bt_Help013)
        Me.Tab_P103.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Tab_P103.Location = New System.Drawing.Point(4, 28)
        Me.Tab_P103.Name = "Tab_P103"
        Me.Tab_P103.Padding = New System.Windows.Forms.Padding(3)
        Me.Tab_P103.Size = New System.Drawing.Size(936, 531)
        Me.Tab_P103.TabIndex = 2
        Me.Tab_P103.Text = "杭材"
        Me.Tab_P103.UseVisualStyleBackColor = True
        '
        'Gpb_gm0505
        '
        Me.Gpb_gm0505.Controls.Add(Me.Gpb_gm0509)
        Me.Gpb_gm0505.Controls.Add(Me.Gpb_gm0508)
        Me.Gpb_gm0505.Controls.Add(Me.Gpb_gm0507)
        Me.Gpb_gm0505.Controls.Add(Me.Gpb_gm0506)
        Me.Gpb_gm0505.Location = New System.Drawing.Point(39, 298)
        Me.Gpb_gm0505.Name = "Gpb_gm0505"
        Me.Gpb_gm0505.Size = New System.Drawing.Size(373, 186)
        Me.Gpb_gm0505.TabIndex = 5
        Me.Gpb_gm0505.TabStop = False
        Me.Gpb_gm0505.Text = "断面諸元"
        '
        'Gpb_gm0509
        '
        Me.Gpb_gm0509.Controls.Add(Me.Label122)
        Me.Gpb_gm0509.Controls.Add(Me.Rbt_gm0514)
        Me.Gpb_gm0509.Controls.Add(Me.Rbt_gm0513)
        Me.Gpb_gm0509.Location = New System.Drawing.Point(12, 136)
        Me.Gpb_gm0509.Name = "Gpb_gm0509"
        Me.Gpb_gm0509.Size = New System.Drawing.Size(344, 40)
        Me.Gpb_gm0509.TabIndex = 9
        Me.Gpb_gm0509.TabStop = False
        '
        'Label122
        '
        Me.Label122.AutoSize = True
        Me.Label122.Location = New System.Drawing.Point(7, 15)
        Me.Label122.Name = "Label122"
        Me.Label122.Size = New System.Drawing.Size(94, 15)
        Me.Label122.TabIndex = 47
        Me.Label122.Text = "支持力の照査"
        '
        'Rbt_gm0514
        '
        Me.Rbt_gm0514.AutoSize = True
        Me.Rbt_gm0514.Location = New System.Drawing.Point(226, 13)
        Me.Rbt_gm0514.Name = "Rbt_gm0514"
        Me.Rbt_gm0514.Size = New System.Drawing.Size(70, 19)
        Me.Rbt_gm0514.TabIndex = 1
        Me.Rbt_gm0514.TabStop = True
        Me.Rbt_gm0514.Text = "腐食後"
        Me.Rbt_gm0514.UseVisualStyleBackColor = True
        '
        'Rbt_gm0513
        '
        Me.Rbt_gm0513.AutoSize = True
        Me.Rbt_gm0513.Location = New System.Drawing.Point(139, 13)
        Me.Rbt_gm0513.Name = "Rbt_gm0513"
        Me.Rbt_gm0513.Size = New System.Drawing.Size(70, 19)
        Me.Rbt_gm0513.TabIndex = 0
        Me.Rbt_gm0513.TabStop = True
        Me.Rbt_gm0513.Text = "腐食前"
        Me.Rbt_gm0513.UseVisualStyleBackColor = True
        '
        'Gpb_gm0508
        '
        Me.Gpb_gm0508.Controls.Add(Me.Label121)
        Me.Gpb_gm0508.Controls.Add(Me.Rbt_gm0512)
        Me.Gpb_gm0508.Controls.Add(Me.Rbt_gm0511)
        Me.Gpb_gm0508.Location = New System.Drawing.Point(12, 96)
        Me.Gpb_gm0508.Name = "Gpb_gm0508"
        Me.Gpb_gm0508.Size = New System.Drawing.Size(344, 40)
        Me.Gpb_gm0508.TabIndex = 8
        Me.Gpb_gm0508.TabStop = False
        '
        'Label121
        '
        Me.Label121.AutoSize = True
        Me.Label121.Location = New System.Drawing.Point(7, 15)
        Me.Label121.Name = "Label121"
        Me.Label121.Size = New System.Drawing.Size(94, 15)
        Me.Label121.TabIndex = 47
        Me.Label121.Text = "杭応力の照査"
        '
        'Rbt_gm0512
        '
        Me.Rbt_gm0512.AutoSize = True
        Me.Rbt_gm0512.Location = New System.Drawing.Point(226, 13)
        Me.Rbt_gm0512.Name = "Rbt_gm0512"
        Me.Rbt_gm0512.Size = New System.Drawing.Size(70, 19)
        Me.Rbt_gm0512.TabIndex = 1
        Me.Rbt_gm0512.TabStop = True
        Me.Rbt_gm0512.Text = "腐食後"
        Me.Rbt_gm0512.UseVisualStyleBackColor = True
        '
        'Rbt_gm0511
        '
        Me.Rbt_gm0511.AutoSize = True
        Me.Rbt_gm0511.Location = New System.Drawing.Point(139, 13)
        Me.Rbt_gm0511.Name = "Rbt_gm0511"
        Me.Rbt_gm0511.Size = New System.Drawing.Size(70, 19)
        Me.Rbt_gm0511.TabIndex = 0
        Me.Rbt_gm0511.TabStop = True
        Me.Rbt_gm0511.Text = "腐食前"
        Me.Rbt_gm0511.UseVisualStyleBackColor = True
        '
        'Gpb_gm0507
        '
        Me.Gpb_gm0507.Controls.Add(Me.Label120)
        Me.Gpb_gm0507.Controls.Add(Me.Rbt_gm0510)
        Me.Gpb_gm0507.Controls.Add(Me.Rbt_gm0509)
        Me.Gpb_gm0507.Location = New System.Drawing.Point(12, 56)
        Me.Gpb_gm0507.Name = "Gpb_gm0507"
        Me.Gpb_gm0507.Size = New System.Drawing.Size(344, 40)
        Me.Gpb_gm0507.TabIndex = 7
        Me.Gpb_gm0507.TabStop = False
        '
        'Label120
        '
        Me.Label120.AutoSize = True
        Me.Label120.Location = New System.Drawing.Point(7, 15)
        Me.Label120.Name = "Label120"
        Me.Label120.Size = New System.Drawing.Size(113, 15)
        Me.Label120.TabIndex = 47
        Me.Label120.Text = "仮想固定点1/β"
        '
        'Rbt_gm0510
        '
        Me.Rbt_gm0510.AutoSize = True
        Me.Rbt_gm0510.Location = New System.Drawing.Point(226, 13)
        Me.Rbt_gm0510.Name = "Rbt_gm0510"
        Me.Rbt_gm0510.Size = New System.Drawing.Size(70, 19)
        Me.Rbt_gm0510.TabIndex = 1
        Me.Rbt_gm0510.TabStop = True
        Me.Rbt_gm0510.Text = "腐食後"
        Me.Rbt_gm0510.UseVisualStyleBackColor = True
        '
        'Rbt_gm0509
        '
        Me.Rbt_gm0509.AutoSize = True
        Me.Rbt_gm0509.Location = New System.Drawing.Point(139, 13)
        Me.Rbt_gm0509.Name = "Rbt_gm0509"
        Me.Rbt_gm0509.Size = New System.Drawing.Size(70, 19)
        Me.Rbt_gm0509.TabIndex = 0
        Me.Rbt_gm0509.TabStop = True
        Me.Rbt_gm0509.Text = "腐食前"
        Me.Rbt_gm0509.UseVisualStyleBackColor = True
        '
        'Gpb_gm0506
        '
        Me.Gpb_gm0506.Controls.Add(Me.Label119)
        Me.Gpb_gm0506.Controls.Add(Me.Rbt_gm0508)
        Me.Gpb_gm0506.Controls.Add(Me.Rbt_gm0507)
        Me.Gpb_gm0506.Location = New System.Drawing.Point(12, 16)
        Me.Gpb_gm0506.Name = "Gpb_gm0506"
        Me.Gpb_gm0506.Size = New System.Drawing.Size(345, 40)
        Me.Gpb_gm0506.TabIndex = 6
        Me.Gpb_gm0506.TabStop = False
        '
        'Label119
        '
        Me.Label119.AutoSize = True
        Me.Label119.Location = New System.Drawing.Point(7, 15)
        Me.Label119.Name = "Label119"
        Me.Label119.Size = New System.Drawing.Size(64, 15)
        Me.Label119.TabIndex = 47
        Me.Label119.Text = "杭の計算"
        '
        'Rbt_gm0508
        '
        Me.Rbt_gm0508.AutoSize = True
        Me.Rbt_gm0508.Location = New System.Drawing.Point(226, 13)
        Me.Rbt_gm0508.Name = "Rbt_gm0508"
        Me.Rbt_gm0508.Size = New System.Drawing.Size(70, 19)
        Me.Rbt_gm0508.TabIndex = 1
        Me.Rbt_gm0508.TabStop = True
        Me.Rbt_gm0508.Text = "腐食後"
        Me.Rbt_gm0508.UseVisualStyleBackColor = True
        '
        'Rbt_gm0507
        '
        Me.Rbt_gm0507.AutoSize = True
        Me.Rbt_gm0507.Location = New System.Drawing.Point(139, 13)
        Me.Rbt_gm0507.Name = "Rbt_gm0507"
        Me.Rbt_gm0507.Size = New System.Drawing.Size(70, 19)
        Me.Rbt_gm0507.TabIndex = 0
        Me.Rbt_gm0507.TabStop = True
        Me.Rbt_gm0507.Text = "腐食前"
        Me.Rbt_gm0507.UseVisualStyleBackColor = True
        '
        'Gpb_gm0516
        '
        Me.Gpb_gm0516.Controls.Add(Me.Rbt_gm0528)
        Me.Gpb_gm0516.Controls.Add(Me.Rbt_gm0527)
        Me.Gpb_gm0516.Location = New System.Drawing.Point(658, 415)
        Me.Gpb_gm0516.Name = "Gpb_gm0516"
        Me.Gpb_gm0516.Size = New System.Drawing.Size(244, 69)
        Me.Gpb_gm0516.TabIndex = 16
        Me.Gpb_gm0516.TabStop = False
        Me.Gpb_gm0516.Text = "仮想固定点1/βの取り扱い"
        '
        'Rbt_gm0528
        '
        Me.Rbt_gm0528.AutoSize = True
        Me.Rbt_gm0528.Location = New System.Drawing.Point(14, 41)
        Me.Rbt_gm0528.Name = "Rbt_gm0528"
        Me.Rbt_gm0528.Size = New System.Drawing.Size(85, 19)
        Me.Rbt_gm0528.TabIndex = 1
        Me.Rbt_gm0528.TabStop = True
        Me.Rbt_gm0528.Text = "鉛直方向"
        Me.Rbt_gm0528.UseVisualStyleBackColor = True
        '
        'Rbt_gm0527
        '
        Me.Rbt_gm0527.AutoSize = True
        Me.Rbt_gm0527.Location = New System.Drawing.Point(14, 19)
        Me.Rbt_gm0527.Name = "Rbt_gm0527"
        Me.Rbt_gm0527.Size = New System.Drawing.Size(70, 19)
        Me.Rbt_gm0527.TabIndex = 0
        Me.Rbt_gm0527.TabStop = True
        Me.Rbt_gm0527.Text = "実寸長"
        Me.Rbt_gm0527.UseVisualStyleBackColor = True
        '
        'Gpb_gm0515
        '
        Me.Gpb_gm0515.Controls.Add(Me.Rbt_gm0526)
        Me.Gpb_gm0515.Controls.Add(Me.Rbt_gm0525)
        Me.Gpb_gm0515.Location = New System.Drawing.Point(440, 415)
        Me.Gpb_gm0515.Name = "Gpb_gm0515"
        Me.Gpb_gm0515.Size = New System.Drawing.Size(207, 69)
        Me.Gpb_gm0515.TabIndex = 15
        Me.Gpb_gm0515.TabStop = False
        Me.Gpb_gm0515.Text = "座屈長計算方法"
        '
        'Rbt_gm0526
        '
        Me.Rbt_gm0526.AutoSize = True
        Me.Rbt_gm0526.Location = New System.Drawing.Point(14, 41)
        Me.Rbt_gm0526.Name = "Rbt_gm0526"
        Me.Rbt_gm0526.Size = New System.Drawing.Size(95, 19)
        Me.Rbt_gm0526.TabIndex = 1
        Me.Rbt_gm0526.TabStop = True
        Me.Rbt_gm0526.Text = "突出長のみ"
        Me.Rbt_gm0526.UseVisualStyleBackColor = True
        '
        'Rbt_gm0525
        '
        Me.Rbt_gm0525.AutoSize = True
        Me.Rbt_gm0525.Location = New System.Drawing.Point(14, 19)
        Me.Rbt_gm0525.Name = "Rbt_gm0525"
        Me.Rbt_gm0525.Size = New System.Drawing.Size(119, 19)
        Me.Rbt_gm0525.TabIndex = 0
        Me.Rbt_gm0525.TabStop = True
        Me.Rbt_gm0525.Text = "突出長 + 1/β"
        Me.Rbt_gm0525.UseVisualStyleBackColor = True
        '
        'Gpb_gm0514
        '
        Me.Gpb_gm0514.Controls.Add(Me.Rbt_gm0524)
        Me.Gpb_gm0514.Controls.Add(Me.Rbt_gm0523)
        Me.Gpb_gm0514.Location = New System.Drawing.Point(440, 341)
        Me.Gpb_gm0514.Name = "Gpb_gm0514"
        Me.Gpb_gm0514.Size = New System.Drawing.Size(462, 69)
        Me.Gpb_gm0514.TabIndex = 14
        Me.Gpb_gm0514.TabStop = False
        Me.Gpb_gm0514.Text = "突出長計算用主働崩壊角立ち上げ位置"
        '
        'Rbt_gm0524
        '
        Me.Rbt_gm0524.AutoSize = True
        Me.Rbt_gm0524.Location = New System.Drawing.Point(14, 41)
        Me.Rbt_gm0524.Name = "Rbt_gm0524"
        Me.Rbt_gm0524.Size = New System.Drawing.Size(100, 19)
        Me.Rbt_gm0524.TabIndex = 1
        Me.Rbt_gm0524.TabStop = True
        Me.Rbt_gm0524.Text = "仮想海底面"
        Me.Rbt_gm0524.UseVisualStyleBackColor = True
        '
        'Rbt_gm0523
        '
        Me.Rbt_gm0523.AutoSize = True
        Me.Rbt_gm0523.Location = New System.Drawing.Point(14, 19)
        Me.Rbt_gm0523.Name = "Rbt_gm0523"
        Me.Rbt_gm0523.Size = New System.Drawing.Size(100, 19)
        Me.Rbt_gm0523.TabIndex = 0
        Me.Rbt_gm0523.TabStop = True
        Me.Rbt_gm0523.Text = "設計海底面"
        Me.Rbt_gm0523.UseVisualStyleBackColor = True
        '
        'Gpb_gm0510
        '
        Me.Gpb_gm0510.Controls.Add(Me.Gpb_gm0513)
        Me.Gpb_gm0510.Controls.Add(Me.Gpb_gm0512)
        Me.Gpb_gm0510.Controls.Add(Me.Gpb_gm0511)
        Me.Gpb_gm0510.Location = New System.Drawing.Point(440, 37)
        Me.Gpb_gm0510.Name = "Gpb_gm0510"
        Me.Gpb_gm0510.Size = New System.Drawing.Size(462, 298)
        Me.Gpb_gm0510.TabIndex = 10
        Me.Gpb_gm0510.TabStop = False
        Me.Gpb_gm0510.Text = "変位法"
        '
        'Gpb_gm0513
        '
        Me.Gpb_gm0513.Controls.Add(Me.Rbt_gm0522)
        Me.Gpb_gm0513.Controls.Add(Me.Rbt_gm0521)
        Me.Gpb_gm0513.Controls.Add(Me.Rbt_gm0520)
        Me.Gpb_gm0513.Controls.Add(Me.Rbt_gm0519)
        Me.Gpb_gm0513.Location = New System.Drawing.Point(16, 174)
        Me.Gpb_gm0513.Name = "Gpb_gm0513"
        Me.Gpb_gm0513.Size = New System.Drawing.Size(427, 113)
        Me.Gpb_gm0513.TabIndex = 13
        Me.Gpb_gm0513.TabStop = False
        Me.Gpb_gm0513.Text = "杭の軸方向バネ定数の設定"
        '
        'Rbt_gm0522
        '
        Me.Rbt_gm0522.AutoSize = True
        Me.Rbt_gm0522.Location = New System.Drawing.Point(14, 85)
        Me.Rbt_gm0522.Name = "Rbt_gm0522"
        Me.Rbt_gm0522.Size = New System.Drawing.Size(131, 19)
        Me.Rbt_gm0522.TabIndex = 3
        Me.Rbt_gm0522.TabStop = True
        Me.Rbt_gm0522.Text = "a = 1.0として算定"
        Me.Rbt_gm0522.UseVisualStyleBackColor = True
        '
        'Rbt_gm0521
        '
        Me.Rbt_gm0521.AutoSize = True
        Me.Rbt_gm0521.Location = New System.Drawing.Point(14, 63)
        Me.Rbt_gm0521.Name = "Rbt_gm0521"
        Me.Rbt_gm0521.Size = New System.Drawing.Size(240, 19)
        Me.Rbt_gm0521.TabIndex = 2
        Me.Rbt_gm0521.TabStop = True
        Me.Rbt_gm0521.Text = "平成29年道路橋示方書による算定"
        Me.Rbt_gm0521.UseVisualStyleBackColor = True
        '
        'Rbt_gm0520
        '
        Me.Rbt_gm0520.AutoSize = True
        Me.Rbt_gm0520.Location = New System.Drawing.Point(14, 41)
        Me.Rbt_gm0520.Name = "Rbt_gm0520"
        Me.Rbt_gm0520.Size = New System.Drawing.Size(240, 19)
        Me.Rbt_gm0520.TabIndex = 1
        Me.Rbt_gm0520.TabStop = True
        Me.Rbt_gm0520.Text = "平成24年道路橋示方書による算定"
        Me.Rbt_gm0520.UseVisualStyleBackColor = True
        '
        'Rbt_gm0519
        '
        Me.Rbt_gm0519.AutoSize = True
        Me.Rbt_gm0519.Location = New System.Drawing.Point(14, 19)
        Me.Rbt_gm0519.Name = "Rbt_gm0519"
        Me.Rbt_gm0519.Size = New System.Drawing.Size(237, 19)
        Me.Rbt_gm0519.TabIndex = 0
        Me.Rbt_gm0519.TabStop = True
        Me.Rbt_gm0519.Text = "平成 8年道路橋示方書による算定"
        Me.Rbt_gm0519.UseVisualStyleBackColor = True
        '
        'Gpb_gm0512
        '
        Me.Gpb_gm0512.Controls.Add(Me.Lbl_gm0500_RenketuTeigen)
        Me.Gpb_gm0512.Controls.Add(Me.Txt_gm0502)
        Me.Gpb_gm0512.Controls.Add(Me.Rbt_gm0518)
        Me.Gpb_gm0512.Controls.Add(Me.Rbt_gm0517)
        Me.Gpb_gm0512.Location = New System.Drawing.Point(16, 99)
        Me.Gpb_gm0512.Name = "Gpb_gm0512"
        Me.Gpb_gm0512.Size = New System.Drawing.Size(427, 69)
        Me.Gpb_gm0512.TabIndex = 12
        Me.Gpb_gm0512.TabStop = False
        Me.Gpb_gm0512.Text = "連結位置の低減の考慮"
        '
        'Lbl_gm0500_RenketuTeigen
        '
        Me.Lbl_gm0500_RenketuTeigen.AutoSize = True
        Me.Lbl_gm0500_RenketuTeigen.Location = New System.Drawing.Point(243, 41)
        Me.Lbl_gm0500_RenketuTeigen.Name = "Lbl_gm0500_RenketuTeigen"
        Me.Lbl_gm0500_RenketuTeigen.Size = New System.Drawing.Size(82, 15)
        Me.Lbl_gm0500_RenketuTeigen.TabIndex = 4
        Me.Lbl_gm0500_RenketuTeigen.Text = "低減率 (％)"
        '
        'Txt_gm0502
        '
        Me.Txt_gm0502.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Txt_gm0502.Location = New System.Drawing.Point(327, 37)
        Me.Txt_gm0502.Name = "Txt_gm0502"
        Me.Txt_gm0502.Size = New System.Drawing.Size(83, 22)
        Me.Txt_gm0502.TabIndex = 3
        '
        'Rbt_gm0518
        '
        Me.Rbt_gm0518.AutoSize = True
        Me.Rbt_gm0518.Location = New System.Drawing.Point(14, 41)
        Me.Rbt_gm0518.Name = "Rbt_gm0518"
        Me.Rbt_gm0518.Size = New System.Drawing.Size(49, 19)
        Me.Rbt_gm0518.TabIndex = 1
        Me.Rbt_gm0518.TabStop = True
        Me.Rbt_gm0518.Text = "する"
        Me.Rbt_gm0518.UseVisualStyleBackColor = True
        '
        'Rbt_gm0517
        '
        Me.Rbt_gm0517.AutoSize = True
        Me.Rbt_gm0517.Location = New System.Drawing.Point(14, 19)
        Me.Rbt_gm0517.Name = "Rbt_gm0517"
        Me.Rbt_gm0517.Size = New System.Drawing.Size(61, 19)
        Me.Rbt_gm0517.TabIndex = 0
        Me.Rbt_gm0517.TabStop = True
        Me.Rbt_gm0517.Text = "しない"
        Me.Rbt_gm0517.UseVisualStyleBackColor = True
        '
        'Gpb_gm0511
        '
        Me.Gpb_gm0511.Controls.Add(Me.Rbt_gm0516)
        Me.Gpb_gm0511.Controls.Add(Me.Rbt_gm0515)
        Me.Gpb_gm0511.Location = New System.Drawing.Point(16, 25)
        Me.Gpb_gm0511.Name = "Gpb_gm0511"
        Me.Gpb_gm0511.Size = New System.Drawing.Size(427, 69)
        Me.Gpb_gm0511.TabIndex = 11
        Me.Gpb_gm0511.TabStop = False
        Me.Gpb_gm0511.Text = "断面計算で使用する曲げモーメント"
        '
        'Rbt_gm0516
        '
        Me.Rbt_gm0516.AutoSize = True
        Me.Rbt_gm0516.Location = New System.Drawing.Point(14, 41)
        Me.Rbt_gm0516.Name = "Rbt_gm0516"
        Me.Rbt_gm0516.Size = New System.Drawing.Size(396, 19)
        Me.Rbt_gm0516.TabIndex = 1
        Me.Rbt_gm0516.TabStop = True
        Me.Rbt_gm0516.Text = "杭頭固定と杭頭ピンの曲げモーメントを比較し、大きい方を使用"
        Me.Rbt_gm0516.UseVisualStyleBackColor = True
        '
        'Rbt_gm0515
        '
        Me.Rbt_gm0515.AutoSize = True
        Me.Rbt_gm0515.Location = New System.Drawing.Point(14, 19)
        Me.Rbt_gm0515.Name = "Rbt_gm0515"
        Me.Rbt_gm0515.Size = New System.Drawing.Size(220, 19)
        Me.Rbt_gm0515.TabIndex = 0
        Me.Rbt_gm0515.TabStop = True
        Me.Rbt_gm0515.Text = "杭頭固定の曲げモーメントを使用"
        Me.Rbt_gm0515.UseVisualStyleBackColor = True
        '
        'Gpb_gm0504
        '
        Me.Gpb_gm0504.Controls.Add(Me.Label105)
        Me.Gpb_gm0504.Controls.Add(Me.Txt_gm0501)
        Me.Gpb_gm0504.Controls.Add(Me.Label123)
        Me.Gpb_gm0504.Location = New System.Drawing.Point(39, 249)
        Me.Gpb_gm0504.Name = "Gpb_gm0504"
        Me.Gpb_gm0504.Size = New System.Drawing.Size(373, 46)
        Me.Gpb_gm0504.TabIndex = 4
        Me.Gpb_gm0504.TabStop = False
        '
        'Label105
        '
        Me.Label105.AutoSize = True
        Me.Label105.Location = New System.Drawing.Point(243, 19)
        Me.Label105.Name = "Label105"
        Me.Label105.Size = New System.Drawing.Size(28, 15)
        Me.Label105.TabIndex = 6
        Me.Label105.Text = "(m)"
        '
        'Txt_gm0501
        '
        Me.Txt_gm0501.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Txt_gm0501.Location = New System.Drawing.Point(273, 15)
        Me.Txt_gm0501.Name = "Txt_gm0501"
        Me.Txt_gm0501.Size = New System.Drawing.Size(83, 22)
        Me.Txt_gm0501.TabIndex = 2
        '
        'Label123
        '
        Me.Label123.AutoSize = True
        Me.Label123.Location = New System.Drawing.Point(15, 18)
        Me.Label123.Name = "Label123"
        Me.Label123.Size = New System.Drawing.Size(121, 15)
        Me.Label123.TabIndex = 3
        Me.Label123.Text = "杭の縦方向の間隔"
        '
        'Gpb_gm0502
        '
        Me.Gpb_gm0502.Controls.Add(Me.Rbt_gm0506)
        Me.Gpb_gm0502.Controls.Add(Me.Rbt_gm0505)
        Me.Gpb_gm0502.Location = New System.Drawing.Point(230, 134)
        Me.Gpb_gm0502.Name = "Gpb_gm0502"
        Me.Gpb_gm0502.Size = New System.Drawing.Size(182, 69)
        Me.Gpb_gm0502.TabIndex = 2
        Me.Gpb_gm0502.TabStop = False
        Me.Gpb_gm0502.Text = "杭形式"
        '
        'Rbt_gm0506
        '
        Me.Rbt_gm0506.AutoSize = True
        Me.Rbt_gm0506.Location = New System.Drawing.Point(14, 38)
        Me.Rbt_gm0506.Name = "Rbt_gm0506"
        Me.Rbt_gm0506.Size = New System.Drawing.Size(80, 19)
        Me.Rbt_gm0506.TabIndex = 1
        Me.Rbt_gm0506.TabStop = True
        Me.Rbt_gm0506.Text = "H形鋼杭"
        Me.Rbt_gm0506.UseVisualStyleBackColor = True
        '
        'Rbt_gm0505
        '
        Me.Rbt_gm0505.AutoSize = True
        Me.Rbt_gm0505.Location = New System.Drawing.Point(14, 16)
        Me.Rbt_gm0505.Name = "Rbt_gm0505"
        Me.Rbt_gm0505.Size = New System.Drawing.Size(70, 19)
        Me.Rbt_gm0505.TabIndex = 0
        Me.Rbt_gm0505.TabStop = True
        Me.Rbt_gm0505.Text = "鋼管杭"
        Me.Rbt_gm0505.UseVisualStyleBackColor = True
        '
        'Gpb_gm0503
        '
        Me.Gpb_gm0503.Controls.Add(Me.Label108)
        Me.Gpb_gm0503.Controls.Add(Me.Txt_gm0500)
        Me.Gpb_gm0503.Controls.Add(Me.Label84)
        Me.Gpb_gm0503.Location = New System.Drawing.Point(39, 203)
        Me.Gpb_gm0503.Name = "Gpb_gm0503"
        Me.Gpb_gm0503.Size = New System.Drawing.Size(373, 46)
        Me.Gpb_gm0503.TabIndex = 3
        Me.Gpb_gm0503.TabStop = False
        '
        'Label108
        '
        Me.Label108.AutoSize = True
        Me.Label108.Location = New System.Drawing.Point(198, 20)
        Me.Label108.Name = "Label108"
        Me.Label108.Size = New System.Drawing.Size(73, 15)
        Me.Label108.TabIndex = 40
        Me.Label108.Text = " (kN/mm²)"
        '
        'Txt_gm0500
        '
        Me.Txt_gm0500.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Txt_gm0500.Location = New System.Drawing.Point(273, 16)
        Me.Txt_gm0500.Name = "Txt_gm0500"
        Me.Txt_gm0500.Size = New System.Drawing.Size(83, 22)
        Me.Txt_gm0500.TabIndex = 2
        '
        'Label84
        '
        Me.Label84.AutoSize = True
        Me.Label84.Location = New System.Drawing.Point(15, 18)
        Me.Label84.Name = "Label84"
        Me.Label84.Size = New System.Drawing.Size(72, 15)
        Me.Label84.TabIndex = 3
        Me.Label84.Text = "ヤング係数"
        '
        'Gpb_gm0501
        '
        Me.Gpb_gm0501.Controls.Add(Me.Rbt_gm0504)
        Me.Gpb_gm0501.Controls.Add(Me.Rbt_gm0503)
        Me.Gpb_gm0501.Location = New System.Drawing.Point(39, 134)
        Me.Gpb_gm0501.Name = "Gpb_gm0501"
        Me.Gpb_gm0501.Size = New System.Drawing.Size(185, 69)
        Me.Gpb_gm0501.TabIndex = 1
        Me.Gpb_gm0501.TabStop = False
        Me.Gpb_gm0501.Text = "杭先端の支持条件"
        '
        'Rbt_gm0504
        '
        Me.Rbt_gm0504.AutoSize = True
        Me.Rbt_gm0504.Location = New System.Drawing.Point(14, 38)
        Me.Rbt_gm0504.Name = "Rbt_gm0504"
        Me.Rbt_gm0504.Size = New System.Drawing.Size(55, 19)
        Me.Rbt_gm0504.TabIndex = 1
        Me.Rbt_gm0504.TabStop = True
        Me.Rbt_gm0504.Text = "自由"
        Me.Rbt_gm0504.UseVisualStyleBackColor = True
        '
        'Rbt_gm0503
        '
        Me.Rbt_gm0503.AutoSize = True
        Me.Rbt_gm0503.Location = New System.Drawing.Point(14, 16)
        Me.Rbt_gm0503.Name = "Rbt_gm0503"
        Me.Rbt_gm0503.Size = New System.Drawing.Size(58, 19)
        Me.Rbt_gm0503.TabIndex = 0
        Me.Rbt_gm0503.TabStop = True
        Me.Rbt_gm0503.Text = "ヒンジ"
        Me.Rbt_gm0503.UseVisualStyleBackColor = True
        '
        'Gpb_gm0500
        '
        Me.Gpb_gm0500.Controls.Add(Me.Rbt_gm0502)
        Me.Gpb_gm0500.Controls.Add(Me.Rbt_gm0501)
        Me.Gpb_gm0500.Controls.Add(Me.Rbt_gm0500)
        Me.Gpb_gm0500.Location = New System.Drawing.Point(39, 37)
        Me.Gpb_gm0500.Name = "Gpb_gm0500"
        Me.Gpb_gm0500.Size = New System.Drawing.Size(373, 93)
        Me.Gpb_gm0500.TabIndex = 0
        Me.Gpb_gm0500.TabStop = False
        Me.Gpb_gm0500.Text = "計算方法"
        '
        'Rbt_gm0502
        '
        Me.Rbt_gm0502.AutoSize = True
        Me.Rbt_gm0502.Location = New System.Drawing.Point(14, 63)
        Me.Rbt_gm0502.Name = "Rbt_gm0502"
        Me.Rbt_gm0502.Size = New System.Drawing.Size(140, 19)
        Me.Rbt_gm0502.TabIndex = 2
        Me.Rbt_gm0502.TabStop = True
        Me.Rbt_gm0502.Text = "変位法(有限長杭)"
        Me.Rbt_gm0502.UseVisualStyleBackColor = True
        '
        'Rbt_gm0501
        '
        Me.Rbt_gm0501.AutoSize = True
        Me.Rbt_gm0501.Location = New System.Drawing.Point(14, 41)
        Me.Rbt_gm0501.Name = "Rbt_gm0501"
        Me.Rbt_gm0501.Size = New System.Drawing.Size(140, 19)
        Me.Rbt_gm0501.TabIndex = 1
        Me.Rbt_gm0501.TabStop = True
        Me.Rbt_gm0501.Text = "変位法(無限長杭)"
        Me.Rbt_gm0501.UseVisualStyleBackColor = True
        '
        'Rbt_gm0500
        '
        Me.Rbt_gm0500.AutoSize = True
        Me.Rbt_gm0500.Location = New System.Drawing.Point(14, 19)
        Me.Rbt_gm0500.Name = "Rbt_gm0500"
        Me.Rbt_gm0500.Size = New System.Drawing.Size(227, 19)
        Me.Rbt_gm0500.TabIndex = 0
        Me.Rbt_gm0500.TabStop = True
        Me.Rbt_gm0500.Text = "設計基準の方法(仮想固定点法)"
        Me.Rbt_gm0500.UseVisualStyleBackColor = True
        '
        'Bt_Help013
        '
        Me.Bt_Help013.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Bt_Help013.Location = New System.Drawing.Point(874, 4)
        Me.Bt_Help013.Name = "Bt_Help013"
        Me.Bt_Help013.Size = New System.Drawing.Size(54, 22)
        Me.Bt_Help013.TabIndex = 39
        Me.Bt_Help013.Text = "ヘルプ"
        Me.Bt_Help013.UseVisualStyleBackColor = True
        '
        'ImageList1
        '
        Me.ImageList1.ImageStream = CType(resources.GetObject("ImageList1.ImageStream"), System.Windows.Forms.ImageListStreamer)
        Me.ImageList1.TransparentColor = System.Drawing.Color.Transparent
        Me.ImageList1.Images.SetKeyName(0, "g010.png")
        Me.ImageList1.Images.SetKeyName(1, "g011.png")
        '
        'ImageList2
        '
        Me.ImageList2.ImageStream = CType(resources.GetObject("ImageList2.ImageStream"), System.Windows.Forms.ImageListStreamer)
        Me.ImageList2.TransparentColor = System.Drawing.Color.Transparent
        Me.ImageList2.Images.SetKeyName(0, "g012.png")
        Me.ImageList2.Images.SetKeyName(1, "g013.png")
        '
        'FrmM_CalJkn
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(8.0!, 15.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(1131, 1227)
        Me.Controls.Add(Me.Tab_C001)
        Me.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Margin = New System.Windows.Forms.Padding(4)
        Me.Name = "FrmM_CalJkn"
        Me.Text = "FrmM_CalJkn"
        Me.Tab_C001.ResumeLayout(False)
        Me.Tab_P100.ResumeLayout(False)
        Me.Gpb_gm0313.ResumeLayout(False)
        Me.Gpb_gm0304.ResumeLayout(False)
        Me.Gpb_gm0304.PerformLayout()
        Me.Gpb_gm0309.ResumeLayout(False)
        Me.Gpb_gm0309.PerformLayout()
        Me.Gpb_gm0310.ResumeLayout(False)
        Me.Gpb_gm0310.PerformLayout()
        Me.Gpb_gm0305.ResumeLayout(False)
        Me.Gpb_gm0308.ResumeLayout(False)
        Me.Gpb_gm0308.PerformLayout()
        Me.Gpb_gm0307.ResumeLayout(False)
        Me.Gpb_gm0307.PerformLayout()
        Me.Gpb_gm0306.ResumeLayout(False)
        Me.Gpb_gm0306.PerformLayout()
        Me.Gpb_gm0300.ResumeLayout(False)
        Me.Gpb_gm0300.PerformLayout()
        Me.Tab_P101.ResumeLayout(False)
        Me.Tab_P101.PerformLayout()
        Me.Gpb_gm0701.ResumeLayout(False)
        Me.Gpb_gm0701.PerformLayout()
        Me.Gpb_gm0013.ResumeLayout(False)
        Me.Gpb_gm0312.ResumeLayout(False)
        Me.GroupBox2.ResumeLayout(False)
        Me.Gpb_gm0109.ResumeLayout(False)
        Me.Gpb_gm0109.PerformLayout()
        Me.Panel3.ResumeLayout(False)
        Me.Pnl_gm0113.ResumeLayout(False)
        Me.Pnl_gm0113.PerformLayout()
        Me.Pnl_gm0114.ResumeLayout(False)
        Me.Pnl_gm0114.PerformLayout()
        Me.Pnl_gm0112.ResumeLayout(False)
        Me.Pnl_gm0112.PerformLayout()
        Me.GroupBox5.ResumeLayout(False)
        Me.Gpb_gm0015.ResumeLayout(False)
        Me.Gpb_gm0015.PerformLayout()
        Me.Panel64.ResumeLayout(False)
        Me.Pnl_gm0111.ResumeLayout(False)
        Me.Pnl_gm0111.PerformLayout()
        Me.Pnl_gm0110.ResumeLayout(False)
        Me.Pnl_gm0110.PerformLayout()
        Me.Gpb_gm0016.ResumeLayout(False)
        Me.Gpb_gm0016.PerformLayout()
        Me.Gpb_gm0014.ResumeLayout(False)
        Me.Gpb_gm0014.PerformLayout()
        Me.Gpb_gm0703.ResumeLayout(False)
        Me.Gpb_gm0703.PerformLayout()
        Me.Gpb_gm0311.ResumeLayout(False)
        Me.Gpb_gm0311.PerformLayout()
        Me.Gpb_gm0700.ResumeLayout(False)
        Me.Gpb_gm0700.PerformLayout()
        Me.Tab_P102.ResumeLayout(False)
        Me.GroupBox6.ResumeLayout(False)
        Me.Gpb_gm0101.ResumeLayout(False)
        Me.Gpb_gm0101.PerformLayout()
        Me.Gpb_gm0104.ResumeLayout(False)
        Me.Gpb_gm0104.PerformLayout()
        Me.Pnl_gm0100.ResumeLayout(False)
        Me.Panel94.ResumeLayout(False)
        Me.Panel94.PerformLayout()
        CType(Me.Pic_gm0101, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel81.ResumeLayout(False)
        Me.Panel81.PerformLayout()
        CType(Me.Pic_gm0100, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Gpb_gm0108.ResumeLayout(False)
        Me.Gpb_gm0111.ResumeLayout(False)
        Me.Gpb_gm0111.PerformLayout()
        Me.Gpb_gm0110.ResumeLayout(False)
        Me.Gpb_gm0110.PerformLayout()
        CType(Me.Pic_gm0800, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Gpb_gm0105.ResumeLayout(False)
        Me.Gpb_gm0107.ResumeLayout(False)
        Me.Gpb_gm0107.PerformLayout()
        Me.Gpb_gm0106.ResumeLayout(False)
        Me.Gpb_gm0106.PerformLayout()
        Me.Gpb_gm0100.ResumeLayout(False)
        Me.Gpb_gm0100.PerformLayout()
        Me.Gpb_gm0102.ResumeLayout(False)
        Me.Gpb_gm0102.PerformLayout()
        Me.Gpb_gm0103.ResumeLayout(False)
        Me.Gpb_gm0103.PerformLayout()
        Me.Tab_P103.ResumeLayout(False)
        Me.Gpb_gm0505.ResumeLayout(False)
        Me.Gpb_gm0509.ResumeLayout(False)
        Me.Gpb_gm0509.PerformLayout()
        Me.Gpb_gm0508.ResumeLayout(False)
        Me.Gpb_gm0508.PerformLayout()
        Me.Gpb_gm0507.ResumeLayout(False)
        Me.Gpb_gm0507.PerformLayout()
        Me.Gpb_gm0506.ResumeLayout(False)
        Me.Gpb_gm0506.PerformLayout()
        Me.Gpb_gm0516.ResumeLayout(False)
        Me.Gpb_gm0516.PerformLayout()
        Me.Gpb_gm0515.ResumeLayout(False)
        Me.Gpb_gm0515.PerformLayout()
        Me.Gpb_gm0514.ResumeLayout(False)
        Me.Gpb_gm0514.PerformLayout()
        Me.Gpb_gm0510.ResumeLayout(False)
        Me.Gpb_gm0513.ResumeLayout(False)
        Me.Gpb_gm0513.PerformLayout()
        Me.Gpb_gm0512.ResumeLayout(False)
        Me.Gpb_gm0512.PerformLayout()
        Me.Gpb_gm0511.ResumeLayout(False)
        Me.Gpb_gm0511.PerformLayout()
        Me.Gpb_gm0504.ResumeLayout(False)
        Me.Gpb_gm0504.PerformLayout()
        Me.Gpb_gm0502.ResumeLayout(False)
        Me.Gpb_gm0502.PerformLayout()
        Me.Gpb_gm0503.ResumeLayout(False)
        Me.Gpb_gm0503.PerformLayout()
        Me.Gpb_gm0501.ResumeLayout(False)
        Me.Gpb_gm0501.PerformLayout()
        Me.Gpb_gm0500.ResumeLayout(False)
        Me.Gpb_gm0500.PerformLayout()
        Me.ResumeLayout(False)

    End Sub

End Class
