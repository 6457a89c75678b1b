Partial Class FrmM_KuiSun
    Inherits System.Windows.Forms.Form

    'メモ: 以下のプロシージャは Windows フォーム デザイナーで必要です。
    'Windows フォーム デザイナーを使用して変更できます。  
    'コード エディターを使って変更しないでください。
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FrmM_KuiSun))
        Dim DataGridViewCellStyle1 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle2 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle3 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle4 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle5 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle6 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle7 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle8 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle9 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Me.Tab_C005 = New System.Windows.Forms.TabControl()
        Me.TabPage13 = New System.Windows.Forms.TabPage()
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
        Me.Bt_Help050 = New System.Windows.Forms.Button()
        Me.TabPage14 = New System.Windows.Forms.TabPage()
        Me.Pic_gm0501 = New System.Windows.Forms.PictureBox()
        Me.Bt_Help051 = New System.Windows.Forms.Button()
        Me.Gpb_gm0517 = New System.Windows.Forms.GroupBox()
        Me.Pnl_gm0503 = New System.Windows.Forms.Panel()
        Me.Panel100 = New System.Windows.Forms.Panel()
        Me.Label42 = New System.Windows.Forms.Label()
        Me.Panel49 = New System.Windows.Forms.Panel()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.Panel53 = New System.Windows.Forms.Panel()
        Me.Label34 = New System.Windows.Forms.Label()
        Me.Panel54 = New System.Windows.Forms.Panel()
        Me.Label14 = New System.Windows.Forms.Label()
        Me.Panel55 = New System.Windows.Forms.Panel()
        Me.Label13 = New System.Windows.Forms.Label()
        Me.Panel56 = New System.Windows.Forms.Panel()
        Me.Label12 = New System.Windows.Forms.Label()
        Me.Panel57 = New System.Windows.Forms.Panel()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.Panel63 = New System.Windows.Forms.Panel()
        Me.Label39 = New System.Windows.Forms.Label()
        Me.Panel67 = New System.Windows.Forms.Panel()
        Me.Label40 = New System.Windows.Forms.Label()
        Me.Panel98 = New System.Windows.Forms.Panel()
        Me.Label41 = New System.Windows.Forms.Label()
        Me.Pnl_gm0502 = New System.Windows.Forms.Panel()
        Me.Panel34 = New System.Windows.Forms.Panel()
        Me.Label161 = New System.Windows.Forms.Label()
        Me.Panel35 = New System.Windows.Forms.Panel()
        Me.Label164 = New System.Windows.Forms.Label()
        Me.Panel36 = New System.Windows.Forms.Panel()
        Me.Label165 = New System.Windows.Forms.Label()
        Me.Panel37 = New System.Windows.Forms.Panel()
        Me.Label166 = New System.Windows.Forms.Label()
        Me.Panel38 = New System.Windows.Forms.Panel()
        Me.Label167 = New System.Windows.Forms.Label()
        Me.Panel39 = New System.Windows.Forms.Panel()
        Me.Label168 = New System.Windows.Forms.Label()
        Me.Panel40 = New System.Windows.Forms.Panel()
        Me.Label169 = New System.Windows.Forms.Label()
        Me.Panel41 = New System.Windows.Forms.Panel()
        Me.Label170 = New System.Windows.Forms.Label()
        Me.Panel42 = New System.Windows.Forms.Panel()
        Me.Label186 = New System.Windows.Forms.Label()
        Me.Pnl_gm0501 = New System.Windows.Forms.Panel()
        Me.Panel18 = New System.Windows.Forms.Panel()
        Me.Label140 = New System.Windows.Forms.Label()
        Me.Panel19 = New System.Windows.Forms.Panel()
        Me.Label141 = New System.Windows.Forms.Label()
        Me.Panel11 = New System.Windows.Forms.Panel()
        Me.Label129 = New System.Windows.Forms.Label()
        Me.Panel12 = New System.Windows.Forms.Panel()
        Me.Label130 = New System.Windows.Forms.Label()
        Me.Panel13 = New System.Windows.Forms.Panel()
        Me.Label131 = New System.Windows.Forms.Label()
        Me.Panel14 = New System.Windows.Forms.Panel()
        Me.Label134 = New System.Windows.Forms.Label()
        Me.Panel8 = New System.Windows.Forms.Panel()
        Me.Label126 = New System.Windows.Forms.Label()
        Me.Panel10 = New System.Windows.Forms.Panel()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Panel4 = New System.Windows.Forms.Panel()
        Me.Label85 = New System.Windows.Forms.Label()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.Label137 = New System.Windows.Forms.Label()
        Me.Panel2 = New System.Windows.Forms.Panel()
        Me.Label86 = New System.Windows.Forms.Label()
        Me.Pnl_gm0500 = New System.Windows.Forms.Panel()
        Me.Panel9 = New System.Windows.Forms.Panel()
        Me.Label127 = New System.Windows.Forms.Label()
        Me.Panel21 = New System.Windows.Forms.Panel()
        Me.Label144 = New System.Windows.Forms.Label()
        Me.Panel22 = New System.Windows.Forms.Panel()
        Me.Label145 = New System.Windows.Forms.Label()
        Me.Panel23 = New System.Windows.Forms.Panel()
        Me.Label146 = New System.Windows.Forms.Label()
        Me.Panel24 = New System.Windows.Forms.Panel()
        Me.Label147 = New System.Windows.Forms.Label()
        Me.Panel25 = New System.Windows.Forms.Panel()
        Me.Label148 = New System.Windows.Forms.Label()
        Me.Panel26 = New System.Windows.Forms.Panel()
        Me.Label149 = New System.Windows.Forms.Label()
        Me.GridofkuiShgn = New SOLLAZA.AEC_GRID()
        Me.Pic_gm0505 = New System.Windows.Forms.PictureBox()
        Me.Pic_gm0500 = New System.Windows.Forms.PictureBox()
        Me.TabPage19 = New System.Windows.Forms.TabPage()
        Me.Gpb_gm0530 = New System.Windows.Forms.GroupBox()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Rbt_gm0558 = New System.Windows.Forms.RadioButton()
        Me.Rbt_gm0557 = New System.Windows.Forms.RadioButton()
        Me.Rbt_gm0556 = New System.Windows.Forms.RadioButton()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.Rbt_gm0555 = New System.Windows.Forms.RadioButton()
        Me.Rbt_gm0554 = New System.Windows.Forms.RadioButton()
        Me.Bt_Help052 = New System.Windows.Forms.Button()
        Me.Gpb_gm0524 = New System.Windows.Forms.GroupBox()
        Me.Label132 = New System.Windows.Forms.Label()
        Me.Rbt_gm0541 = New System.Windows.Forms.RadioButton()
        Me.Label189 = New System.Windows.Forms.Label()
        Me.Rbt_gm0543 = New System.Windows.Forms.RadioButton()
        Me.Label190 = New System.Windows.Forms.Label()
        Me.Label191 = New System.Windows.Forms.Label()
        Me.Rbt_gm0542 = New System.Windows.Forms.RadioButton()
        Me.Rbt_gm0540 = New System.Windows.Forms.RadioButton()
        Me.Gpb_gm0525 = New System.Windows.Forms.GroupBox()
        Me.Gpb_gm0526 = New System.Windows.Forms.GroupBox()
        Me.Rbt_gm0551 = New System.Windows.Forms.RadioButton()
        Me.Rbt_gm0550 = New System.Windows.Forms.RadioButton()
        Me.Label133 = New System.Windows.Forms.Label()
        Me.Label135 = New System.Windows.Forms.Label()
        Me.Label136 = New System.Windows.Forms.Label()
        Me.Label138 = New System.Windows.Forms.Label()
        Me.Rbt_gm0548 = New System.Windows.Forms.RadioButton()
        Me.Rbt_gm0549 = New System.Windows.Forms.RadioButton()
        Me.Rbt_gm0547 = New System.Windows.Forms.RadioButton()
        Me.Rbt_gm0546 = New System.Windows.Forms.RadioButton()
        Me.Label150 = New System.Windows.Forms.Label()
        Me.Label159 = New System.Windows.Forms.Label()
        Me.Rbt_gm0545 = New System.Windows.Forms.RadioButton()
        Me.Rbt_gm0544 = New System.Windows.Forms.RadioButton()
        Me.Gpb_gm0523 = New System.Windows.Forms.GroupBox()
        Me.Rbt_gm0539 = New System.Windows.Forms.RadioButton()
        Me.Rbt_gm0538 = New System.Windows.Forms.RadioButton()
        Me.Gpb_gm0520 = New System.Windows.Forms.GroupBox()
        Me.Gpb_gm0522 = New System.Windows.Forms.GroupBox()
        Me.Rbt_gm0537 = New System.Windows.Forms.RadioButton()
        Me.Rbt_gm0536 = New System.Windows.Forms.RadioButton()
        Me.Gpb_gm0521 = New System.Windows.Forms.GroupBox()
        Me.Rbt_gm0535 = New System.Windows.Forms.RadioButton()
        Me.Rbt_gm0534 = New System.Windows.Forms.RadioButton()
        Me.Gpb_gm0519 = New System.Windows.Forms.GroupBox()
        Me.Rbt_gm0531 = New System.Windows.Forms.RadioButton()
        Me.Rbt_gm0533 = New System.Windows.Forms.RadioButton()
        Me.Rbt_gm0532 = New System.Windows.Forms.RadioButton()
        Me.Rbt_gm0530 = New System.Windows.Forms.RadioButton()
        Me.Rbt_gm0529 = New System.Windows.Forms.RadioButton()
        Me.GridofKuiSntn = New SOLLAZA.AEC_GRID()
        Me.TabPage18 = New System.Windows.Forms.TabPage()
        Me.Pic_gm0504 = New System.Windows.Forms.PictureBox()
        Me.Pic_gm0503 = New System.Windows.Forms.PictureBox()
        Me.Gpb_gm0528 = New System.Windows.Forms.GroupBox()
        Me.Rbt_gm0553 = New System.Windows.Forms.RadioButton()
        Me.Rbt_gm0552 = New System.Windows.Forms.RadioButton()
        Me.Pic_gm0502 = New System.Windows.Forms.PictureBox()
        Me.Gpb_gm0527 = New System.Windows.Forms.GroupBox()
        Me.Chk_gm0503 = New System.Windows.Forms.CheckBox()
        Me.Chk_gm0502 = New System.Windows.Forms.CheckBox()
        Me.Chk_gm0501 = New System.Windows.Forms.CheckBox()
        Me.Chk_gm0500 = New System.Windows.Forms.CheckBox()
        Me.Gpb_gm0529 = New System.Windows.Forms.GroupBox()
        Me.Pnl_gm0504 = New System.Windows.Forms.Panel()
        Me.Panel119 = New System.Windows.Forms.Panel()
        Me.Label282 = New System.Windows.Forms.Label()
        Me.Panel120 = New System.Windows.Forms.Panel()
        Me.Label283 = New System.Windows.Forms.Label()
        Me.Panel122 = New System.Windows.Forms.Panel()
        Me.Label285 = New System.Windows.Forms.Label()
        Me.Panel123 = New System.Windows.Forms.Panel()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.Pnl_gm0505 = New System.Windows.Forms.Panel()
        Me.Panel43 = New System.Windows.Forms.Panel()
        Me.Label209 = New System.Windows.Forms.Label()
        Me.Panel33 = New System.Windows.Forms.Panel()
        Me.Label205 = New System.Windows.Forms.Label()
        Me.Panel20 = New System.Windows.Forms.Panel()
        Me.Label207 = New System.Windows.Forms.Label()
        Me.Panel7 = New System.Windows.Forms.Panel()
        Me.Label208 = New System.Windows.Forms.Label()
        Me.Panel16 = New System.Windows.Forms.Panel()
        Me.Label206 = New System.Windows.Forms.Label()
        Me.Panel27 = New System.Windows.Forms.Panel()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.Pnl_gm0506 = New System.Windows.Forms.Panel()
        Me.Panel116 = New System.Windows.Forms.Panel()
        Me.Label276 = New System.Windows.Forms.Label()
        Me.Panel111 = New System.Windows.Forms.Panel()
        Me.Label271 = New System.Windows.Forms.Label()
        Me.Panel79 = New System.Windows.Forms.Panel()
        Me.Label243 = New System.Windows.Forms.Label()
        Me.Panel112 = New System.Windows.Forms.Panel()
        Me.Label272 = New System.Windows.Forms.Label()
        Me.Panel82 = New System.Windows.Forms.Panel()
        Me.Label245 = New System.Windows.Forms.Label()
        Me.Panel113 = New System.Windows.Forms.Panel()
        Me.Label273 = New System.Windows.Forms.Label()
        Me.Panel106 = New System.Windows.Forms.Panel()
        Me.Label248 = New System.Windows.Forms.Label()
        Me.Panel114 = New System.Windows.Forms.Panel()
        Me.Label274 = New System.Windows.Forms.Label()
        Me.Panel107 = New System.Windows.Forms.Panel()
        Me.Label251 = New System.Windows.Forms.Label()
        Me.Panel115 = New System.Windows.Forms.Panel()
        Me.Label275 = New System.Windows.Forms.Label()
        Me.Panel108 = New System.Windows.Forms.Panel()
        Me.Label268 = New System.Windows.Forms.Label()
        Me.Panel109 = New System.Windows.Forms.Panel()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.GridofKuito = New SOLLAZA.AEC_GRID()
        Me.Bt_Help053 = New System.Windows.Forms.Button()
        Me.Tab_C005.SuspendLayout()
        Me.TabPage13.SuspendLayout()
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
        Me.TabPage14.SuspendLayout()
        CType(Me.Pic_gm0501, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Gpb_gm0517.SuspendLayout()
        Me.Pnl_gm0503.SuspendLayout()
        Me.Panel100.SuspendLayout()
        Me.Panel49.SuspendLayout()
        Me.Panel53.SuspendLayout()
        Me.Panel54.SuspendLayout()
        Me.Panel55.SuspendLayout()
        Me.Panel56.SuspendLayout()
        Me.Panel57.SuspendLayout()
        Me.Panel63.SuspendLayout()
        Me.Panel67.SuspendLayout()
        Me.Panel98.SuspendLayout()
        Me.Pnl_gm0502.SuspendLayout()
        Me.Panel34.SuspendLayout()
        Me.Panel35.SuspendLayout()
        Me.Panel36.SuspendLayout()
        Me.Panel37.SuspendLayout()
        Me.Panel38.SuspendLayout()
        Me.Panel39.SuspendLayout()
        Me.Panel40.SuspendLayout()
        Me.Panel41.SuspendLayout()
        Me.Panel42.SuspendLayout()
        Me.Pnl_gm0501.SuspendLayout()
        Me.Panel18.SuspendLayout()
        Me.Panel19.SuspendLayout()
        Me.Panel11.SuspendLayout()
        Me.Panel12.SuspendLayout()
        Me.Panel13.SuspendLayout()
        Me.Panel14.SuspendLayout()
        Me.Panel8.SuspendLayout()
        Me.Panel10.SuspendLayout()
        Me.Panel4.SuspendLayout()
        Me.Panel1.SuspendLayout()
        Me.Panel2.SuspendLayout()
        Me.Pnl_gm0500.SuspendLayout()
        Me.Panel9.SuspendLayout()
        Me.Panel21.SuspendLayout()
        Me.Panel22.SuspendLayout()
        Me.Panel23.SuspendLayout()
        Me.Panel24.SuspendLayout()
        Me.Panel25.SuspendLayout()
        Me.Panel26.SuspendLayout()
        CType(Me.GridofkuiShgn, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Pic_gm0505, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Pic_gm0500, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TabPage19.SuspendLayout()
        Me.Gpb_gm0530.SuspendLayout()
        Me.GroupBox1.SuspendLayout()
        Me.Gpb_gm0524.SuspendLayout()
        Me.Gpb_gm0525.SuspendLayout()
        Me.Gpb_gm0526.SuspendLayout()
        Me.Gpb_gm0523.SuspendLayout()
        Me.Gpb_gm0520.SuspendLayout()
        Me.Gpb_gm0522.SuspendLayout()
        Me.Gpb_gm0521.SuspendLayout()
        Me.Gpb_gm0519.SuspendLayout()
        CType(Me.GridofKuiSntn, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TabPage18.SuspendLayout()
        CType(Me.Pic_gm0504, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Pic_gm0503, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Gpb_gm0528.SuspendLayout()
        CType(Me.Pic_gm0502, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Gpb_gm0527.SuspendLayout()
        Me.Gpb_gm0529.SuspendLayout()
        Me.Pnl_gm0504.SuspendLayout()
        Me.Panel119.SuspendLayout()
        Me.Panel120.SuspendLayout()
        Me.Panel122.SuspendLayout()
        Me.Panel123.SuspendLayout()
        Me.Pnl_gm0505.SuspendLayout()
        Me.Panel43.SuspendLayout()
        Me.Panel33.SuspendLayout()
        Me.Panel20.SuspendLayout()
        Me.Panel7.SuspendLayout()
        Me.Panel16.SuspendLayout()
        Me.Panel27.SuspendLayout()
        Me.Pnl_gm0506.SuspendLayout()
        Me.Panel116.SuspendLayout()
        Me.Panel111.SuspendLayout()
        Me.Panel79.SuspendLayout()
        Me.Panel112.SuspendLayout()
        Me.Panel82.SuspendLayout()
        Me.Panel113.SuspendLayout()
        Me.Panel106.SuspendLayout()
        Me.Panel114.SuspendLayout()
        Me.Panel107.SuspendLayout()
        Me.Panel115.SuspendLayout()
        Me.Panel108.SuspendLayout()
        Me.Panel109.SuspendLayout()
        CType(Me.GridofKuito, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'Tab_C005
        '
        Me.Tab_C005.Controls.Add(Me.TabPage13)
        Me.Tab_C005.Controls.Add(Me.TabPage14)
        Me.Tab_C005.Controls.Add(Me.TabPage19)
        Me.Tab_C005.Controls.Add(Me.TabPage18)
        Me.Tab_C005.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Tab_C005.ItemSize = New System.Drawing.Size(186, 24)
        Me.Tab_C005.Location = New System.Drawing.Point(49, 58)
        Me.Tab_C005.Name = "Tab_C005"
        Me.Tab_C005.SelectedIndex = 0
        Me.Tab_C005.Size = New System.Drawing.Size(944, 563)
        Me.Tab_C005.SizeMode = System.Windows.Forms.TabSizeMode.Fixed
        Me.Tab_C005.TabIndex = 70
        '
        'TabPage13
        '
        Me.TabPage13.Controls.Add(Me.Gpb_gm0505)
        Me.TabPage13.Controls.Add(Me.Gpb_gm0516)
        Me.TabPage13.Controls.Add(Me.Gpb_gm0515)
        Me.TabPage13.Controls.Add(Me.Gpb_gm0514)
        Me.TabPage13.Controls.Add(Me.Gpb_gm0510)
        Me.TabPage13.Controls.Add(Me.Gpb_gm0504)
        Me.TabPage13.Controls.Add(Me.Gpb_gm0502)
        Me.TabPage13.Controls.Add(Me.Gpb_gm0503)
        Me.TabPage13.Controls.Add(Me.Gpb_gm0501)
        Me.TabPage13.Controls.Add(Me.Gpb_gm0500)
        Me.TabPage13.Controls.Add(Me.Bt_Help050)
        Me.TabPage13.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.TabPage13.Location = New System.Drawing.Point(4, 28)
        Me.TabPage13.Name = "TabPage13"
        Me.TabPage13.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage13.Size = New System.Drawing.Size(936, 531)
        Me.TabPage13.TabIndex = 0
        Me.TabPage13.Text = "計算条件"
        Me.TabPage13.UseVisualStyleBackColor = True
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
        Me.Gpb_gm0516.Location = New System.Drawing.Point(658, 414)
        Me.Gpb_gm0516.Name = "Gpb_gm0516"
        Me.Gpb_gm0516.Size = New System.Drawing.Size(244, 67)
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
        Me.Gpb_gm0515.Location = New System.Drawing.Point(440, 414)
        Me.Gpb_gm0515.Name = "Gpb_gm0515"
        Me.Gpb_gm0515.Size = New System.Drawing.Size(207, 67)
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
        Me.Gpb_gm0514.Size = New System.Drawing.Size(462, 67)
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
        Me.Gpb_gm0513.Size = New System.Drawing.Size(427, 111)
        Me.Gpb_gm0513.TabIndex = 13
        Me.Gpb_gm0513.TabStop = False
        Me.Gpb_gm0513.Text = "杭の軸方向バネ定数の設定"
        '
        'Rbt_gm0522
        '
        Me.Rbt_gm0522.AutoSize = True
        Me.Rbt_gm0522.Location = New System.Drawing.Point(14, 88)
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
        Me.Rbt_gm0521.Location = New System.Drawing.Point(14, 66)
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
        Me.Rbt_gm0520.Location = New System.Drawing.Point(14, 44)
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
        Me.Rbt_gm0519.Location = New System.Drawing.Point(14, 22)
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
        Me.Gpb_gm0512.Size = New System.Drawing.Size(427, 67)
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
        Me.Gpb_gm0511.Size = New System.Drawing.Size(427, 67)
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
        Me.Gpb_gm0502.Size = New System.Drawing.Size(182, 67)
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
        Me.Label108.Location = New System.Drawing.Point(192, 19)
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
        Me.Gpb_gm0501.Size = New System.Drawing.Size(185, 67)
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
        'Bt_Help050
        '
        Me.Bt_Help050.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Bt_Help050.Location = New System.Drawing.Point(874, 4)
        Me.Bt_Help050.Name = "Bt_Help050"
        Me.Bt_Help050.Size = New System.Drawing.Size(54, 22)
        Me.Bt_Help050.TabIndex = 39
        Me.Bt_Help050.Text = "ヘルプ"
        Me.Bt_Help050.UseVisualStyleBackColor = True
        '
        'TabPage14
        '
        Me.TabPage14.Controls.Add(Me.Pic_gm0501)
        Me.TabPage14.Controls.Add(Me.Bt_Help051)
        Me.TabPage14.Controls.Add(Me.Gpb_gm0517)
        Me.TabPage14.Controls.Add(Me.Pic_gm0505)
        Me.TabPage14.Controls.Add(Me.Pic_gm0500)
        Me.TabPage14.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.TabPage14.Location = New System.Drawing.Point(4, 28)
        Me.TabPage14.Name = "TabPage14"
        Me.TabPage14.Size = New System.Drawing.Size(936, 531)
        Me.TabPage14.TabIndex = 1
        Me.TabPage14.Text = "杭寸法"
        Me.TabPage14.UseVisualStyleBackColor = True
        '
        'Pic_gm0501
        '
        Me.Pic_gm0501.BackColor = System.Drawing.Color.Black
        Me.Pic_gm0501.Image = CType(resources.GetObject("Pic_gm0501.Image"), System.Drawing.Image)
        Me.Pic_gm0501.Location = New System.Drawing.Point(506, 300)
        Me.Pic_gm0501.Name = "Pic_gm0501"
        Me.Pic_gm0501.Size = New System.Drawing.Size(377, 209)
        Me.Pic_gm0501.TabIndex = 47
        Me.Pic_gm0501.TabStop = False
        '
        'Bt_Help051
        '
        Me.Bt_Help051.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Bt_Help051.Location = New System.Drawing.Point(874, 4)
        Me.Bt_Help051.Name = "Bt_Help051"
        Me.Bt_Help051.Size = New System.Drawing.Size(54, 22)
        Me.Bt_Help051.TabIndex = 44
        Me.Bt_Help051.Text = "ヘルプ"
        Me.Bt_Help051.UseVisualStyleBackColor = True
        '
        'Gpb_gm0517
        '
        Me.Gpb_gm0517.Controls.Add(Me.Pnl_gm0503)
        Me.Gpb_gm0517.Controls.Add(Me.Pnl_gm0502)
        Me.Gpb_gm0517.Controls.Add(Me.Pnl_gm0501)
        Me.Gpb_gm0517.Controls.Add(Me.Pnl_gm0500)
        Me.Gpb_gm0517.Controls.Add(Me.GridofkuiShgn)
        Me.Gpb_gm0517.Location = New System.Drawing.Point(14, 24)
        Me.Gpb_gm0517.Name = "Gpb_gm0517"
        Me.Gpb_gm0517.Size = New System.Drawing.Size(916, 265)
        Me.Gpb_gm0517.TabIndex = 43
        Me.Gpb_gm0517.TabStop = False
        Me.Gpb_gm0517.Text = "鋼管杭"
        '
        'Pnl_gm0503
        '
        Me.Pnl_gm0503.Controls.Add(Me.Panel100)
        Me.Pnl_gm0503.Controls.Add(Me.Panel49)
        Me.Pnl_gm0503.Controls.Add(Me.Panel53)
        Me.Pnl_gm0503.Controls.Add(Me.Panel54)
        Me.Pnl_gm0503.Controls.Add(Me.Panel55)
        Me.Pnl_gm0503.Controls.Add(Me.Panel56)
        Me.Pnl_gm0503.Controls.Add(Me.Panel57)
        Me.Pnl_gm0503.Controls.Add(Me.Panel63)
        Me.Pnl_gm0503.Controls.Add(Me.Panel67)
        Me.Pnl_gm0503.Controls.Add(Me.Panel98)
        Me.Pnl_gm0503.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Pnl_gm0503.Location = New System.Drawing.Point(41, 208)
        Me.Pnl_gm0503.Name = "Pnl_gm0503"
        Me.Pnl_gm0503.Size = New System.Drawing.Size(744, 58)
        Me.Pnl_gm0503.TabIndex = 38
        '
        'Panel100
        '
        Me.Panel100.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel100.Controls.Add(Me.Label42)
        Me.Panel100.Location = New System.Drawing.Point(592, 6)
        Me.Panel100.Name = "Panel100"
        Me.Panel100.Size = New System.Drawing.Size(76, 51)
        Me.Panel100.TabIndex = 39
        '
        'Label42
        '
        Me.Label42.Location = New System.Drawing.Point(10, 11)
        Me.Label42.Name = "Label42"
        Me.Label42.Size = New System.Drawing.Size(65, 39)
        Me.Label42.TabIndex = 0
        Me.Label42.Text = "傾斜角" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "  (度)"
        '
        'Panel49
        '
        Me.Panel49.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel49.Controls.Add(Me.Label4)
        Me.Panel49.Location = New System.Drawing.Point(667, 6)
        Me.Panel49.Name = "Panel49"
        Me.Panel49.Size = New System.Drawing.Size(76, 51)
        Me.Panel49.TabIndex = 37
        '
        'Label4
        '
        Me.Label4.Location = New System.Drawing.Point(1, 9)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(72, 42)
        Me.Label4.TabIndex = 0
        Me.Label4.Text = "腐食速度" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & " (mm/年)"
        '
        'Panel53
        '
        Me.Panel53.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel53.Controls.Add(Me.Label34)
        Me.Panel53.Location = New System.Drawing.Point(502, 6)
        Me.Panel53.Name = "Panel53"
        Me.Panel53.Size = New System.Drawing.Size(91, 51)
        Me.Panel53.TabIndex = 36
        '
        'Label34
        '
        Me.Label34.Location = New System.Drawing.Point(25, 17)
        Me.Label34.Name = "Label34"
        Me.Label34.Size = New System.Drawing.Size(51, 31)
        Me.Label34.TabIndex = 0
        Me.Label34.Text = "材質"
        '
        'Panel54
        '
        Me.Panel54.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel54.Controls.Add(Me.Label14)
        Me.Panel54.Location = New System.Drawing.Point(427, 6)
        Me.Panel54.Name = "Panel54"
        Me.Panel54.Size = New System.Drawing.Size(76, 51)
        Me.Panel54.TabIndex = 35
        '
        'Label14
        '
        Me.Label14.Location = New System.Drawing.Point(1, 11)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(73, 38)
        Me.Label14.TabIndex = 1
        Me.Label14.Text = "フランジ t2" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "   (mm)"
        '
        'Panel55
        '
        Me.Panel55.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel55.Controls.Add(Me.Label13)
        Me.Panel55.Location = New System.Drawing.Point(352, 6)
        Me.Panel55.Name = "Panel55"
        Me.Panel55.Size = New System.Drawing.Size(76, 51)
        Me.Panel55.TabIndex = 34
        '
        'Label13
        '
        Me.Label13.Location = New System.Drawing.Point(6, 11)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(62, 34)
        Me.Label13.TabIndex = 1
        Me.Label13.Text = "ウェブ t1" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "  (mm)"
        '
        'Panel56
        '
        Me.Panel56.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel56.Controls.Add(Me.Label12)
        Me.Panel56.Location = New System.Drawing.Point(277, 6)
        Me.Panel56.Name = "Panel56"
        Me.Panel56.Size = New System.Drawing.Size(76, 51)
        Me.Panel56.TabIndex = 33
        '
        'Label12
        '
        Me.Label12.Location = New System.Drawing.Point(11, 11)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(53, 36)
        Me.Label12.TabIndex = 1
        Me.Label12.Text = "高さ H " & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & " (mm)"
        '
        'Panel57
        '
        Me.Panel57.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel57.Controls.Add(Me.Label11)
        Me.Panel57.Location = New System.Drawing.Point(202, 6)
        Me.Panel57.Name = "Panel57"
        Me.Panel57.Size = New System.Drawing.Size(76, 51)
        Me.Panel57.TabIndex = 32
        '
        'Label11
        '
        Me.Label11.Location = New System.Drawing.Point(12, 11)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(51, 31)
        Me.Label11.TabIndex = 1
        Me.Label11.Text = "  幅 B" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "  (mm)"
        '
        'Panel63
        '
        Me.Panel63.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel63.Controls.Add(Me.Label39)
        Me.Panel63.Location = New System.Drawing.Point(127, 6)
        Me.Panel63.Name = "Panel63"
        Me.Panel63.Size = New System.Drawing.Size(76, 51)
        Me.Panel63.TabIndex = 31
        '
        'Label39
        '
        Me.Label39.Location = New System.Drawing.Point(20, 11)
        Me.Label39.Name = "Label39"
        Me.Label39.Size = New System.Drawing.Size(51, 31)
        Me.Label39.TabIndex = 0
        Me.Label39.Text = "杭長" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & " (m)"
        '
        'Panel67
        '
        Me.Panel67.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel67.Controls.Add(Me.Label40)
        Me.Panel67.Location = New System.Drawing.Point(3, 6)
        Me.Panel67.Name = "Panel67"
        Me.Panel67.Size = New System.Drawing.Size(50, 51)
        Me.Panel67.TabIndex = 30
        '
        'Label40
        '
        Me.Label40.Location = New System.Drawing.Point(13, 11)
        Me.Label40.Name = "Label40"
        Me.Label40.Size = New System.Drawing.Size(27, 23)
        Me.Label40.TabIndex = 1
        Me.Label40.Text = "No"
        '
        'Panel98
        '
        Me.Panel98.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel98.Controls.Add(Me.Label41)
        Me.Panel98.Location = New System.Drawing.Point(52, 6)
        Me.Panel98.Name = "Panel98"
        Me.Panel98.Size = New System.Drawing.Size(76, 51)
        Me.Panel98.TabIndex = 24
        '
        'Label41
        '
        Me.Label41.Location = New System.Drawing.Point(20, 11)
        Me.Label41.Name = "Label41"
        Me.Label41.Size = New System.Drawing.Size(51, 31)
        Me.Label41.TabIndex = 0
        Me.Label41.Text = "距離" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & " (m)"
        '
        'Pnl_gm0502
        '
        Me.Pnl_gm0502.Controls.Add(Me.Panel34)
        Me.Pnl_gm0502.Controls.Add(Me.Panel35)
        Me.Pnl_gm0502.Controls.Add(Me.Panel36)
        Me.Pnl_gm0502.Controls.Add(Me.Panel37)
        Me.Pnl_gm0502.Controls.Add(Me.Panel38)
        Me.Pnl_gm0502.Controls.Add(Me.Panel39)
        Me.Pnl_gm0502.Controls.Add(Me.Panel40)
        Me.Pnl_gm0502.Controls.Add(Me.Panel41)
        Me.Pnl_gm0502.Controls.Add(Me.Panel42)
        Me.Pnl_gm0502.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Pnl_gm0502.Location = New System.Drawing.Point(41, 143)
        Me.Pnl_gm0502.Name = "Pnl_gm0502"
        Me.Pnl_gm0502.Size = New System.Drawing.Size(669, 58)
        Me.Pnl_gm0502.TabIndex = 2
        '
        'Panel34
        '
        Me.Panel34.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel34.Controls.Add(Me.Label161)
        Me.Panel34.Location = New System.Drawing.Point(592, 6)
        Me.Panel34.Name = "Panel34"
        Me.Panel34.Size = New System.Drawing.Size(76, 51)
        Me.Panel34.TabIndex = 37
        '
        'Label161
        '
        Me.Label161.Location = New System.Drawing.Point(1, 9)
        Me.Label161.Name = "Label161"
        Me.Label161.Size = New System.Drawing.Size(72, 42)
        Me.Label161.TabIndex = 0
        Me.Label161.Text = "腐食速度" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & " (mm/年)"
        '
        'Panel35
        '
        Me.Panel35.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel35.Controls.Add(Me.Label164)
        Me.Panel35.Location = New System.Drawing.Point(502, 6)
        Me.Panel35.Name = "Panel35"
        Me.Panel35.Size = New System.Drawing.Size(91, 51)
        Me.Panel35.TabIndex = 36
        '
        'Label164
        '
        Me.Label164.Location = New System.Drawing.Point(25, 17)
        Me.Label164.Name = "Label164"
        Me.Label164.Size = New System.Drawing.Size(51, 31)
        Me.Label164.TabIndex = 0
        Me.Label164.Text = "材質"
        '
        'Panel36
        '
        Me.Panel36.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel36.Controls.Add(Me.Label165)
        Me.Panel36.Location = New System.Drawing.Point(427, 6)
        Me.Panel36.Name = "Panel36"
        Me.Panel36.Size = New System.Drawing.Size(76, 51)
        Me.Panel36.TabIndex = 35
        '
        'Label165
        '
        Me.Label165.Location = New System.Drawing.Point(1, 11)
        Me.Label165.Name = "Label165"
        Me.Label165.Size = New System.Drawing.Size(73, 38)
        Me.Label165.TabIndex = 0
        Me.Label165.Text = "フランジ t2" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "   (mm)"
        '
        'Panel37
        '
        Me.Panel37.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel37.Controls.Add(Me.Label166)
        Me.Panel37.Location = New System.Drawing.Point(352, 6)
        Me.Panel37.Name = "Panel37"
        Me.Panel37.Size = New System.Drawing.Size(76, 51)
        Me.Panel37.TabIndex = 34
        '
        'Label166
        '
        Me.Label166.Location = New System.Drawing.Point(8, 11)
        Me.Label166.Name = "Label166"
        Me.Label166.Size = New System.Drawing.Size(62, 34)
        Me.Label166.TabIndex = 0
        Me.Label166.Text = "ウェブ t1" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "  (mm)"
        '
        'Panel38
        '
        Me.Panel38.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel38.Controls.Add(Me.Label167)
        Me.Panel38.Location = New System.Drawing.Point(277, 6)
        Me.Panel38.Name = "Panel38"
        Me.Panel38.Size = New System.Drawing.Size(76, 51)
        Me.Panel38.TabIndex = 33
        '
        'Label167
        '
        Me.Label167.Location = New System.Drawing.Point(11, 11)
        Me.Label167.Name = "Label167"
        Me.Label167.Size = New System.Drawing.Size(53, 36)
        Me.Label167.TabIndex = 0
        Me.Label167.Text = "高さ H " & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & " (mm)"
        '
        'Panel39
        '
        Me.Panel39.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel39.Controls.Add(Me.Label168)
        Me.Panel39.Location = New System.Drawing.Point(202, 6)
        Me.Panel39.Name = "Panel39"
        Me.Panel39.Size = New System.Drawing.Size(76, 51)
        Me.Panel39.TabIndex = 32
        '
        'Label168
        '
        Me.Label168.Location = New System.Drawing.Point(9, 11)
        Me.Label168.Name = "Label168"
        Me.Label168.Size = New System.Drawing.Size(51, 31)
        Me.Label168.TabIndex = 0
        Me.Label168.Text = "  幅 B" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "  (mm)"
        '
        'Panel40
        '
        Me.Panel40.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel40.Controls.Add(Me.Label169)
        Me.Panel40.Location = New System.Drawing.Point(127, 6)
        Me.Panel40.Name = "Panel40"
        Me.Panel40.Size = New System.Drawing.Size(76, 51)
        Me.Panel40.TabIndex = 31
        '
        'Label169
        '
        Me.Label169.Location = New System.Drawing.Point(20, 11)
        Me.Label169.Name = "Label169"
        Me.Label169.Size = New System.Drawing.Size(51, 31)
        Me.Label169.TabIndex = 0
        Me.Label169.Text = "杭長" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & " (m)"
        '
        'Panel41
        '
        Me.Panel41.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel41.Controls.Add(Me.Label170)
        Me.Panel41.Location = New System.Drawing.Point(3, 6)
        Me.Panel41.Name = "Panel41"
        Me.Panel41.Size = New System.Drawing.Size(50, 51)
        Me.Panel41.TabIndex = 30
        '
        'Label170
        '
        Me.Label170.Location = New System.Drawing.Point(13, 11)
        Me.Label170.Name = "Label170"
        Me.Label170.Size = New System.Drawing.Size(27, 23)
        Me.Label170.TabIndex = 1
        Me.Label170.Text = "No"
        '
        'Panel42
        '
        Me.Panel42.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel42.Controls.Add(Me.Label186)
        Me.Panel42.Location = New System.Drawing.Point(52, 6)
        Me.Panel42.Name = "Panel42"
        Me.Panel42.Size = New System.Drawing.Size(76, 51)
        Me.Panel42.TabIndex = 24
        '
        'Label186
        '
        Me.Label186.Location = New System.Drawing.Point(20, 11)
        Me.Label186.Name = "Label186"
        Me.Label186.Size = New System.Drawing.Size(51, 31)
        Me.Label186.TabIndex = 0
        Me.Label186.Text = "距離" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & " (m)"
        '
        'Pnl_gm0501
        '
        Me.Pnl_gm0501.Controls.Add(Me.Panel18)
        Me.Pnl_gm0501.Controls.Add(Me.Panel19)
        Me.Pnl_gm0501.Controls.Add(Me.Panel11)
        Me.Pnl_gm0501.Controls.Add(Me.Panel12)
        Me.Pnl_gm0501.Controls.Add(Me.Panel13)
        Me.Pnl_gm0501.Controls.Add(Me.Panel14)
        Me.Pnl_gm0501.Controls.Add(Me.Panel8)
        Me.Pnl_gm0501.Controls.Add(Me.Panel10)
        Me.Pnl_gm0501.Controls.Add(Me.Panel4)
        Me.Pnl_gm0501.Controls.Add(Me.Panel1)
        Me.Pnl_gm0501.Controls.Add(Me.Panel2)
        Me.Pnl_gm0501.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Pnl_gm0501.Location = New System.Drawing.Point(42, 83)
        Me.Pnl_gm0501.Name = "Pnl_gm0501"
        Me.Pnl_gm0501.Size = New System.Drawing.Size(834, 58)
        Me.Pnl_gm0501.TabIndex = 2
        '
        'Panel18
        '
        Me.Panel18.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel18.Controls.Add(Me.Label140)
        Me.Panel18.Location = New System.Drawing.Point(757, 6)
        Me.Panel18.Name = "Panel18"
        Me.Panel18.Size = New System.Drawing.Size(76, 51)
        Me.Panel18.TabIndex = 39
        '
        'Label140
        '
        Me.Label140.Location = New System.Drawing.Point(1, 10)
        Me.Label140.Name = "Label140"
        Me.Label140.Size = New System.Drawing.Size(72, 42)
        Me.Label140.TabIndex = 0
        Me.Label140.Text = "腐食速度" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & " (mm/年)"
        '
        'Panel19
        '
        Me.Panel19.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel19.Controls.Add(Me.Label141)
        Me.Panel19.Location = New System.Drawing.Point(682, 6)
        Me.Panel19.Name = "Panel19"
        Me.Panel19.Size = New System.Drawing.Size(76, 51)
        Me.Panel19.TabIndex = 38
        '
        'Label141
        '
        Me.Label141.Location = New System.Drawing.Point(10, 11)
        Me.Label141.Name = "Label141"
        Me.Label141.Size = New System.Drawing.Size(65, 39)
        Me.Label141.TabIndex = 0
        Me.Label141.Text = "傾斜角" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "  (度)"
        '
        'Panel11
        '
        Me.Panel11.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel11.Controls.Add(Me.Label129)
        Me.Panel11.Location = New System.Drawing.Point(607, 6)
        Me.Panel11.Name = "Panel11"
        Me.Panel11.Size = New System.Drawing.Size(76, 51)
        Me.Panel11.TabIndex = 37
        '
        'Label129
        '
        Me.Label129.Location = New System.Drawing.Point(2, 3)
        Me.Label129.Name = "Label129"
        Me.Label129.Size = New System.Drawing.Size(69, 45)
        Me.Label129.TabIndex = 0
        Me.Label129.Text = "  杭厚さ" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "変化位置" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "    (m)"
        '
        'Panel12
        '
        Me.Panel12.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel12.Controls.Add(Me.Label130)
        Me.Panel12.Location = New System.Drawing.Point(517, 6)
        Me.Panel12.Name = "Panel12"
        Me.Panel12.Size = New System.Drawing.Size(91, 51)
        Me.Panel12.TabIndex = 36
        '
        'Label130
        '
        Me.Label130.Location = New System.Drawing.Point(21, 17)
        Me.Label130.Name = "Label130"
        Me.Label130.Size = New System.Drawing.Size(51, 31)
        Me.Label130.TabIndex = 0
        Me.Label130.Text = "材質2"
        '
        'Panel13
        '
        Me.Panel13.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel13.Controls.Add(Me.Label131)
        Me.Panel13.Location = New System.Drawing.Point(442, 6)
        Me.Panel13.Name = "Panel13"
        Me.Panel13.Size = New System.Drawing.Size(76, 51)
        Me.Panel13.TabIndex = 35
        '
        'Label131
        '
        Me.Label131.Location = New System.Drawing.Point(11, 11)
        Me.Label131.Name = "Label131"
        Me.Label131.Size = New System.Drawing.Size(51, 31)
        Me.Label131.TabIndex = 0
        Me.Label131.Text = " 厚さ2" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & " (mm)"
        '
        'Panel14
        '
        Me.Panel14.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel14.Controls.Add(Me.Label134)
        Me.Panel14.Location = New System.Drawing.Point(352, 6)
        Me.Panel14.Name = "Panel14"
        Me.Panel14.Size = New System.Drawing.Size(91, 51)
        Me.Panel14.TabIndex = 34
        '
        'Label134
        '
        Me.Label134.Location = New System.Drawing.Point(25, 17)
        Me.Label134.Name = "Label134"
        Me.Label134.Size = New System.Drawing.Size(51, 31)
        Me.Label134.TabIndex = 0
        Me.Label134.Text = "材質1"
        '
        'Panel8
        '
        Me.Panel8.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel8.Controls.Add(Me.Label126)
        Me.Panel8.Location = New System.Drawing.Point(277, 6)
        Me.Panel8.Name = "Panel8"
        Me.Panel8.Size = New System.Drawing.Size(76, 51)
        Me.Panel8.TabIndex = 33
        '
        'Label126
        '
        Me.Label126.Location = New System.Drawing.Point(13, 11)
        Me.Label126.Name = "Label126"
        Me.Label126.Size = New System.Drawing.Size(51, 31)
        Me.Label126.TabIndex = 0
        Me.Label126.Text = " 厚さ1" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & " (mm)"
        '
        'Panel10
        '
        Me.Panel10.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel10.Controls.Add(Me.Label3)
        Me.Panel10.Location = New System.Drawing.Point(202, 6)
        Me.Panel10.Name = "Panel10"
        Me.Panel10.Size = New System.Drawing.Size(76, 51)
        Me.Panel10.TabIndex = 32
        '
        'Label3
        '
        Me.Label3.Location = New System.Drawing.Point(12, 9)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(51, 31)
        Me.Label3.TabIndex = 1
        Me.Label3.Text = " 杭径" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & " (mm)"
        '
        'Panel4
        '
        Me.Panel4.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel4.Controls.Add(Me.Label85)
        Me.Panel4.Location = New System.Drawing.Point(127, 6)
        Me.Panel4.Name = "Panel4"
        Me.Panel4.Size = New System.Drawing.Size(76, 51)
        Me.Panel4.TabIndex = 31
        '
        'Label85
        '
        Me.Label85.Location = New System.Drawing.Point(20, 11)
        Me.Label85.Name = "Label85"
        Me.Label85.Size = New System.Drawing.Size(51, 31)
        Me.Label85.TabIndex = 0
        Me.Label85.Text = "杭長" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & " (m)"
        '
        'Panel1
        '
        Me.Panel1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel1.Controls.Add(Me.Label137)
        Me.Panel1.Location = New System.Drawing.Point(3, 6)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(50, 51)
        Me.Panel1.TabIndex = 30
        '
        'Label137
        '
        Me.Label137.Location = New System.Drawing.Point(13, 11)
        Me.Label137.Name = "Label137"
        Me.Label137.Size = New System.Drawing.Size(27, 23)
        Me.Label137.TabIndex = 1
        Me.Label137.Text = "No"
        '
        'Panel2
        '
        Me.Panel2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel2.Controls.Add(Me.Label86)
        Me.Panel2.Location = New System.Drawing.Point(52, 6)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(76, 51)
        Me.Panel2.TabIndex = 24
        '
        'Label86
        '
        Me.Label86.Location = New System.Drawing.Point(20, 11)
        Me.Label86.Name = "Label86"
        Me.Label86.Size = New System.Drawing.Size(51, 31)
        Me.Label86.TabIndex = 0
        Me.Label86.Text = "距離" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & " (m)"
        '
        'Pnl_gm0500
        '
        Me.Pnl_gm0500.Controls.Add(Me.Panel9)
        Me.Pnl_gm0500.Controls.Add(Me.Panel21)
        Me.Pnl_gm0500.Controls.Add(Me.Panel22)
        Me.Pnl_gm0500.Controls.Add(Me.Panel23)
        Me.Pnl_gm0500.Controls.Add(Me.Panel24)
        Me.Pnl_gm0500.Controls.Add(Me.Panel25)
        Me.Pnl_gm0500.Controls.Add(Me.Panel26)
        Me.Pnl_gm0500.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Pnl_gm0500.Location = New System.Drawing.Point(42, 23)
        Me.Pnl_gm0500.Name = "Pnl_gm0500"
        Me.Pnl_gm0500.Size = New System.Drawing.Size(519, 58)
        Me.Pnl_gm0500.TabIndex = 41
        '
        'Panel9
        '
        Me.Panel9.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel9.Controls.Add(Me.Label127)
        Me.Panel9.Location = New System.Drawing.Point(442, 6)
        Me.Panel9.Name = "Panel9"
        Me.Panel9.Size = New System.Drawing.Size(76, 51)
        Me.Panel9.TabIndex = 37
        '
        'Label127
        '
        Me.Label127.Location = New System.Drawing.Point(2, 12)
        Me.Label127.Name = "Label127"
        Me.Label127.Size = New System.Drawing.Size(72, 42)
        Me.Label127.TabIndex = 1
        Me.Label127.Text = "腐食速度" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & " (mm/年)"
        '
        'Panel21
        '
        Me.Panel21.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel21.Controls.Add(Me.Label144)
        Me.Panel21.Location = New System.Drawing.Point(352, 6)
        Me.Panel21.Name = "Panel21"
        Me.Panel21.Size = New System.Drawing.Size(91, 51)
        Me.Panel21.TabIndex = 34
        '
        'Label144
        '
        Me.Label144.Location = New System.Drawing.Point(27, 18)
        Me.Label144.Name = "Label144"
        Me.Label144.Size = New System.Drawing.Size(51, 31)
        Me.Label144.TabIndex = 0
        Me.Label144.Text = "材質"
        '
        'Panel22
        '
        Me.Panel22.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel22.Controls.Add(Me.Label145)
        Me.Panel22.Location = New System.Drawing.Point(277, 6)
        Me.Panel22.Name = "Panel22"
        Me.Panel22.Size = New System.Drawing.Size(76, 51)
        Me.Panel22.TabIndex = 33
        '
        'Label145
        '
        Me.Label145.Location = New System.Drawing.Point(11, 11)
        Me.Label145.Name = "Label145"
        Me.Label145.Size = New System.Drawing.Size(51, 31)
        Me.Label145.TabIndex = 0
        Me.Label145.Text = "  厚さ" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & " (mm)"
        '
        'Panel23
        '
        Me.Panel23.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel23.Controls.Add(Me.Label146)
        Me.Panel23.Location = New System.Drawing.Point(202, 6)
        Me.Panel23.Name = "Panel23"
        Me.Panel23.Size = New System.Drawing.Size(76, 51)
        Me.Panel23.TabIndex = 32
        '
        'Label146
        '
        Me.Label146.Location = New System.Drawing.Point(13, 11)
        Me.Label146.Name = "Label146"
        Me.Label146.Size = New System.Drawing.Size(51, 31)
        Me.Label146.TabIndex = 0
        Me.Label146.Text = " 杭径" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & " (mm)"
        '
        'Panel24
        '
        Me.Panel24.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel24.Controls.Add(Me.Label147)
        Me.Panel24.Location = New System.Drawing.Point(127, 6)
        Me.Panel24.Name = "Panel24"
        Me.Panel24.Size = New System.Drawing.Size(76, 51)
        Me.Panel24.TabIndex = 31
        '
        'Label147
        '
        Me.Label147.Location = New System.Drawing.Point(20, 11)
        Me.Label147.Name = "Label147"
        Me.Label147.Size = New System.Drawing.Size(51, 31)
        Me.Label147.TabIndex = 0
        Me.Label147.Text = "杭長" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & " (m)"
        '
        'Panel25
        '
        Me.Panel25.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel25.Controls.Add(Me.Label148)
        Me.Panel25.Location = New System.Drawing.Point(3, 6)
        Me.Panel25.Name = "Panel25"
        Me.Panel25.Size = New System.Drawing.Size(50, 51)
        Me.Panel25.TabIndex = 30
        '
        'Label148
        '
        Me.Label148.Location = New System.Drawing.Point(13, 11)
        Me.Label148.Name = "Label148"
        Me.Label148.Size = New System.Drawing.Size(27, 23)
        Me.Label148.TabIndex = 1
        Me.Label148.Text = "No"
        '
        'Panel26
        '
        Me.Panel26.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel26.Controls.Add(Me.Label149)
        Me.Panel26.Location = New System.Drawing.Point(52, 6)
        Me.Panel26.Name = "Panel26"
        Me.Panel26.Size = New System.Drawing.Size(76, 51)
        Me.Panel26.TabIndex = 24
        '
        'Label149
        '
        Me.Label149.Location = New System.Drawing.Point(20, 11)
        Me.Label149.Name = "Label149"
        Me.Label149.Size = New System.Drawing.Size(51, 31)
        Me.Label149.TabIndex = 0
        Me.Label149.Text = "距離" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & " (m)"
        '
        'GridofkuiShgn
        '
        Me.GridofkuiShgn.AEC_Cell_Col_Flg = True
        Me.GridofkuiShgn.AEC_Cell_EditFlg = True
        Me.GridofkuiShgn.AEC_Cell_MAX_Value = 0.0R
        Me.GridofkuiShgn.AEC_Cell_MIN_Value = 0.0R
        Me.GridofkuiShgn.AEC_CellBackColorNotEdit = System.Drawing.Color.LightGray
        Me.GridofkuiShgn.AEC_CellColorCheckOn = System.Drawing.Color.LightGreen
        Me.GridofkuiShgn.AEC_CellForeColorNotEdit = System.Drawing.Color.Black
        Me.GridofkuiShgn.AEC_CellPst_ReadOnlyFlg = False
        Me.GridofkuiShgn.AEC_EnterFlg = False
        Me.GridofkuiShgn.AEC_GridName = ""
        Me.GridofkuiShgn.AEC_Gyo_CFlg = False
        Me.GridofkuiShgn.AEC_Gyo_Nmax = 0I
        Me.GridofkuiShgn.AEC_HelpMsgCtl = Nothing
        Me.GridofkuiShgn.AEC_HelpMsgFlag = False
        Me.GridofkuiShgn.Aec_Img_Click_Flg = True
        Me.GridofkuiShgn.AEC_Img_Enb_Change = 0S
        Me.GridofkuiShgn.AEC_KeyCmdDelFlg = False
        Me.GridofkuiShgn.AEC_LeaveEv_Flg = 0S
        Me.GridofkuiShgn.AEC_LineMenuFlag = False
        Me.GridofkuiShgn.AEC_LineNoFlag = False
        Me.GridofkuiShgn.AEC_ReadOnly_Flg = False
        Me.GridofkuiShgn.AEC_RowCount = 0S
        Me.GridofkuiShgn.AEC_SelectCellColor_Flg = False
        Me.GridofkuiShgn.AEC_Txt_Enb_Change = 0S
        Me.GridofkuiShgn.AllowUserToAddRows = False
        Me.GridofkuiShgn.AllowUserToDeleteRows = False
        Me.GridofkuiShgn.AllowUserToResizeColumns = False
        Me.GridofkuiShgn.AllowUserToResizeRows = False
        Me.GridofkuiShgn.ClipboardCopyMode = System.Windows.Forms.DataGridViewClipboardCopyMode.EnableWithoutHeaderText
        DataGridViewCellStyle1.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle1.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle1.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        DataGridViewCellStyle1.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle1.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle1.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle1.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.GridofkuiShgn.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle1
        Me.GridofkuiShgn.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        DataGridViewCellStyle2.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle2.BackColor = System.Drawing.Color.White
        DataGridViewCellStyle2.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        DataGridViewCellStyle2.ForeColor = System.Drawing.Color.Black
        DataGridViewCellStyle2.SelectionBackColor = System.Drawing.Color.Navy
        DataGridViewCellStyle2.SelectionForeColor = System.Drawing.Color.White
        DataGridViewCellStyle2.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.GridofkuiShgn.DefaultCellStyle = DataGridViewCellStyle2
        Me.GridofkuiShgn.Location = New System.Drawing.Point(20, 21)
        Me.GridofkuiShgn.Name = "GridofkuiShgn"
        DataGridViewCellStyle3.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle3.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle3.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        DataGridViewCellStyle3.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle3.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle3.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle3.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.GridofkuiShgn.RowHeadersDefaultCellStyle = DataGridViewCellStyle3
        Me.GridofkuiShgn.RowHeadersWidthSizeMode = System.Windows.Forms.DataGridViewRowHeadersWidthSizeMode.DisableResizing
        Me.GridofkuiShgn.RowTemplate.Height = 21
        Me.GridofkuiShgn.ShowCellToolTips = False
        Me.GridofkuiShgn.Size = New System.Drawing.Size(877, 233)
        Me.GridofkuiShgn.StandardTab = True
        Me.GridofkuiShgn.TabIndex = 58
        '
        'Pic_gm0505
        '
        Me.Pic_gm0505.BackColor = System.Drawing.Color.Black
        Me.Pic_gm0505.Image = CType(resources.GetObject("Pic_gm0505.Image"), System.Drawing.Image)
        Me.Pic_gm0505.Location = New System.Drawing.Point(53, 301)
        Me.Pic_gm0505.Name = "Pic_gm0505"
        Me.Pic_gm0505.Size = New System.Drawing.Size(410, 209)
        Me.Pic_gm0505.TabIndex = 48
        Me.Pic_gm0505.TabStop = False
        '
        'Pic_gm0500
        '
        Me.Pic_gm0500.BackColor = System.Drawing.Color.Black
        Me.Pic_gm0500.Image = CType(resources.GetObject("Pic_gm0500.Image"), System.Drawing.Image)
        Me.Pic_gm0500.Location = New System.Drawing.Point(53, 300)
        Me.Pic_gm0500.Name = "Pic_gm0500"
        Me.Pic_gm0500.Size = New System.Drawing.Size(410, 209)
        Me.Pic_gm0500.TabIndex = 42
        Me.Pic_gm0500.TabStop = False
        '
        'TabPage19
        '
        Me.TabPage19.Controls.Add(Me.Gpb_gm0530)
        Me.TabPage19.Controls.Add(Me.GroupBox1)
        Me.TabPage19.Controls.Add(Me.Bt_Help052)
        Me.TabPage19.Controls.Add(Me.Gpb_gm0524)
        Me.TabPage19.Controls.Add(Me.Gpb_gm0525)
        Me.TabPage19.Controls.Add(Me.Gpb_gm0523)
        Me.TabPage19.Controls.Add(Me.Gpb_gm0520)
        Me.TabPage19.Controls.Add(Me.Gpb_gm0519)
        Me.TabPage19.Controls.Add(Me.GridofKuiSntn)
        Me.TabPage19.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.TabPage19.Location = New System.Drawing.Point(4, 28)
        Me.TabPage19.Name = "TabPage19"
        Me.TabPage19.Size = New System.Drawing.Size(936, 531)
        Me.TabPage19.TabIndex = 5
        Me.TabPage19.Text = "支持力"
        Me.TabPage19.UseVisualStyleBackColor = True
        '
        'Gpb_gm0530
        '
        Me.Gpb_gm0530.Controls.Add(Me.Label8)
        Me.Gpb_gm0530.Controls.Add(Me.Label2)
        Me.Gpb_gm0530.Controls.Add(Me.Label1)
        Me.Gpb_gm0530.Controls.Add(Me.Rbt_gm0558)
        Me.Gpb_gm0530.Controls.Add(Me.Rbt_gm0557)
        Me.Gpb_gm0530.Controls.Add(Me.Rbt_gm0556)
        Me.Gpb_gm0530.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Gpb_gm0530.Location = New System.Drawing.Point(438, 414)
        Me.Gpb_gm0530.Name = "Gpb_gm0530"
        Me.Gpb_gm0530.Size = New System.Drawing.Size(456, 87)
        Me.Gpb_gm0530.TabIndex = 37
        Me.Gpb_gm0530.TabStop = False
        Me.Gpb_gm0530.Text = "バイブロハンマ工法"
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.Location = New System.Drawing.Point(319, 62)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(73, 15)
        Me.Label8.TabIndex = 7
        Me.Label8.Text = "[qd=90・N]"
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(319, 40)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(81, 15)
        Me.Label2.TabIndex = 6
        Me.Label2.Text = "[qd=130・N]"
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(318, 18)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(73, 15)
        Me.Label1.TabIndex = 5
        Me.Label1.Text = "[qd=80・N]"
        '
        'Rbt_gm0558
        '
        Me.Rbt_gm0558.AutoSize = True
        Me.Rbt_gm0558.Location = New System.Drawing.Point(14, 60)
        Me.Rbt_gm0558.Name = "Rbt_gm0558"
        Me.Rbt_gm0558.Size = New System.Drawing.Size(221, 19)
        Me.Rbt_gm0558.TabIndex = 3
        Me.Rbt_gm0558.TabStop = True
        Me.Rbt_gm0558.Text = "併用最終打撃工法（粘性土層）"
        Me.Rbt_gm0558.UseVisualStyleBackColor = True
        '
        'Rbt_gm0557
        '
        Me.Rbt_gm0557.AutoSize = True
        Me.Rbt_gm0557.Location = New System.Drawing.Point(14, 38)
        Me.Rbt_gm0557.Name = "Rbt_gm0557"
        Me.Rbt_gm0557.Size = New System.Drawing.Size(229, 19)
        Me.Rbt_gm0557.TabIndex = 2
        Me.Rbt_gm0557.TabStop = True
        Me.Rbt_gm0557.Text = "併用最終打撃工法（砂・砂礫層）"
        Me.Rbt_gm0557.UseVisualStyleBackColor = True
        '
        'Rbt_gm0556
        '
        Me.Rbt_gm0556.AutoSize = True
        Me.Rbt_gm0556.Location = New System.Drawing.Point(14, 16)
        Me.Rbt_gm0556.Name = "Rbt_gm0556"
        Me.Rbt_gm0556.Size = New System.Drawing.Size(220, 19)
        Me.Rbt_gm0556.TabIndex = 1
        Me.Rbt_gm0556.TabStop = True
        Me.Rbt_gm0556.Text = "バイブロハンマ工法（砂・砂礫層）"
        Me.Rbt_gm0556.UseVisualStyleBackColor = True
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.Rbt_gm0555)
        Me.GroupBox1.Controls.Add(Me.Rbt_gm0554)
        Me.GroupBox1.Location = New System.Drawing.Point(228, 266)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(166, 67)
        Me.GroupBox1.TabIndex = 36
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "押込／引抜の判定"
        '
        'Rbt_gm0555
        '
        Me.Rbt_gm0555.AutoSize = True
        Me.Rbt_gm0555.Location = New System.Drawing.Point(14, 38)
        Me.Rbt_gm0555.Name = "Rbt_gm0555"
        Me.Rbt_gm0555.Size = New System.Drawing.Size(73, 19)
        Me.Rbt_gm0555.TabIndex = 1
        Me.Rbt_gm0555.TabStop = True
        Me.Rbt_gm0555.Text = "杭頭部"
        Me.Rbt_gm0555.UseVisualStyleBackColor = True
        '
        'Rbt_gm0554
        '
        Me.Rbt_gm0554.AutoSize = True
        Me.Rbt_gm0554.Location = New System.Drawing.Point(14, 16)
        Me.Rbt_gm0554.Name = "Rbt_gm0554"
        Me.Rbt_gm0554.Size = New System.Drawing.Size(73, 19)
        Me.Rbt_gm0554.TabIndex = 0
        Me.Rbt_gm0554.TabStop = True
        Me.Rbt_gm0554.Text = "杭先端"
        Me.Rbt_gm0554.UseVisualStyleBackColor = True
        '
        'Bt_Help052
        '
        Me.Bt_Help052.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Bt_Help052.Location = New System.Drawing.Point(874, 4)
        Me.Bt_Help052.Name = "Bt_Help052"
        Me.Bt_Help052.Size = New System.Drawing.Size(54, 22)
        Me.Bt_Help052.TabIndex = 35
        Me.Bt_Help052.Text = "ヘルプ"
        Me.Bt_Help052.UseVisualStyleBackColor = True
        '
        'Gpb_gm0524
        '
        Me.Gpb_gm0524.Controls.Add(Me.Label132)
        Me.Gpb_gm0524.Controls.Add(Me.Rbt_gm0541)
        Me.Gpb_gm0524.Controls.Add(Me.Label189)
        Me.Gpb_gm0524.Controls.Add(Me.Rbt_gm0543)
        Me.Gpb_gm0524.Controls.Add(Me.Label190)
        Me.Gpb_gm0524.Controls.Add(Me.Label191)
        Me.Gpb_gm0524.Controls.Add(Me.Rbt_gm0542)
        Me.Gpb_gm0524.Controls.Add(Me.Rbt_gm0540)
        Me.Gpb_gm0524.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Gpb_gm0524.Location = New System.Drawing.Point(438, 37)
        Me.Gpb_gm0524.Name = "Gpb_gm0524"
        Me.Gpb_gm0524.Size = New System.Drawing.Size(456, 112)
        Me.Gpb_gm0524.TabIndex = 5
        Me.Gpb_gm0524.TabStop = False
        Me.Gpb_gm0524.Text = "中掘鋼管（H29年道路橋示方書）"
        '
        'Label132
        '
        Me.Label132.AutoSize = True
        Me.Label132.Location = New System.Drawing.Point(319, 40)
        Me.Label132.Name = "Label132"
        Me.Label132.Size = New System.Drawing.Size(81, 15)
        Me.Label132.TabIndex = 11
        Me.Label132.Text = "[qd=130・N]"
        '
        'Rbt_gm0541
        '
        Me.Rbt_gm0541.AutoSize = True
        Me.Rbt_gm0541.Location = New System.Drawing.Point(14, 38)
        Me.Rbt_gm0541.Name = "Rbt_gm0541"
        Me.Rbt_gm0541.Size = New System.Drawing.Size(257, 19)
        Me.Rbt_gm0541.TabIndex = 1
        Me.Rbt_gm0541.TabStop = True
        Me.Rbt_gm0541.Text = "最終打撃方式(先端砂層及び砂礫層)"
        Me.Rbt_gm0541.UseVisualStyleBackColor = True
        '
        'Label189
        '
        Me.Label189.AutoSize = True
        Me.Label189.Location = New System.Drawing.Point(318, 84)
        Me.Label189.Name = "Label189"
        Me.Label189.Size = New System.Drawing.Size(81, 15)
        Me.Label189.TabIndex = 9
        Me.Label189.Text = "[qd=250・N]"
        '
        'Rbt_gm0543
        '
        Me.Rbt_gm0543.AutoSize = True
        Me.Rbt_gm0543.Location = New System.Drawing.Point(14, 82)
        Me.Rbt_gm0543.Name = "Rbt_gm0543"
        Me.Rbt_gm0543.Size = New System.Drawing.Size(264, 19)
        Me.Rbt_gm0543.TabIndex = 3
        Me.Rbt_gm0543.TabStop = True
        Me.Rbt_gm0543.Text = "ｾﾒﾝﾄﾐﾙｸ噴出撹拌方式（先端砂礫層）"
        Me.Rbt_gm0543.UseVisualStyleBackColor = True
        '
        'Label190
        '
        Me.Label190.AutoSize = True
        Me.Label190.Location = New System.Drawing.Point(319, 62)
        Me.Label190.Name = "Label190"
        Me.Label190.Size = New System.Drawing.Size(81, 15)
        Me.Label190.TabIndex = 4
        Me.Label190.Text = "[qd=220・N]"
        '
        'Label191
        '
        Me.Label191.AutoSize = True
        Me.Label191.Location = New System.Drawing.Point(319, 18)
        Me.Label191.Name = "Label191"
        Me.Label191.Size = New System.Drawing.Size(78, 15)
        Me.Label191.TabIndex = 3
        Me.Label191.Text = "[qd= 90・N]"
        '
        'Rbt_gm0542
        '
        Me.Rbt_gm0542.AutoSize = True
        Me.Rbt_gm0542.Location = New System.Drawing.Point(14, 60)
        Me.Rbt_gm0542.Name = "Rbt_gm0542"
        Me.Rbt_gm0542.Size = New System.Drawing.Size(249, 19)
        Me.Rbt_gm0542.TabIndex = 2
        Me.Rbt_gm0542.TabStop = True
        Me.Rbt_gm0542.Text = "ｾﾒﾝﾄﾐﾙｸ噴出撹拌方式（先端砂層）"
        Me.Rbt_gm0542.UseVisualStyleBackColor = True
        '
        'Rbt_gm0540
        '
        Me.Rbt_gm0540.AutoSize = True
        Me.Rbt_gm0540.Location = New System.Drawing.Point(14, 16)
        Me.Rbt_gm0540.Name = "Rbt_gm0540"
        Me.Rbt_gm0540.Size = New System.Drawing.Size(215, 19)
        Me.Rbt_gm0540.TabIndex = 0
        Me.Rbt_gm0540.TabStop = True
        Me.Rbt_gm0540.Text = "最終打撃方式(先端粘性土層)"
        Me.Rbt_gm0540.UseVisualStyleBackColor = True
        '
        'Gpb_gm0525
        '
        Me.Gpb_gm0525.Controls.Add(Me.Gpb_gm0526)
        Me.Gpb_gm0525.Controls.Add(Me.Label133)
        Me.Gpb_gm0525.Controls.Add(Me.Label135)
        Me.Gpb_gm0525.Controls.Add(Me.Label136)
        Me.Gpb_gm0525.Controls.Add(Me.Label138)
        Me.Gpb_gm0525.Controls.Add(Me.Rbt_gm0548)
        Me.Gpb_gm0525.Controls.Add(Me.Rbt_gm0549)
        Me.Gpb_gm0525.Controls.Add(Me.Rbt_gm0547)
        Me.Gpb_gm0525.Controls.Add(Me.Rbt_gm0546)
        Me.Gpb_gm0525.Controls.Add(Me.Label150)
        Me.Gpb_gm0525.Controls.Add(Me.Label159)
        Me.Gpb_gm0525.Controls.Add(Me.Rbt_gm0545)
        Me.Gpb_gm0525.Controls.Add(Me.Rbt_gm0544)
        Me.Gpb_gm0525.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Gpb_gm0525.Location = New System.Drawing.Point(438, 163)
        Me.Gpb_gm0525.Name = "Gpb_gm0525"
        Me.Gpb_gm0525.Size = New System.Drawing.Size(456, 234)
        Me.Gpb_gm0525.TabIndex = 6
        Me.Gpb_gm0525.TabStop = False
        Me.Gpb_gm0525.Text = "中掘鋼管（H24年道路橋示方書）"
        '
        'Gpb_gm0526
        '
        Me.Gpb_gm0526.Controls.Add(Me.Rbt_gm0551)
        Me.Gpb_gm0526.Controls.Add(Me.Rbt_gm0550)
        Me.Gpb_gm0526.Location = New System.Drawing.Point(15, 159)
        Me.Gpb_gm0526.Name = "Gpb_gm0526"
        Me.Gpb_gm0526.Size = New System.Drawing.Size(428, 67)
        Me.Gpb_gm0526.TabIndex = 7
        Me.Gpb_gm0526.TabStop = False
        Me.Gpb_gm0526.Text = "杭周面に働く最大周面摩擦力度の推定"
        '
        'Rbt_gm0551
        '
        Me.Rbt_gm0551.AutoSize = True
        Me.Rbt_gm0551.Location = New System.Drawing.Point(14, 38)
        Me.Rbt_gm0551.Name = "Rbt_gm0551"
        Me.Rbt_gm0551.Size = New System.Drawing.Size(332, 19)
        Me.Rbt_gm0551.TabIndex = 1
        Me.Rbt_gm0551.TabStop = True
        Me.Rbt_gm0551.Text = "(H14)  砂質土  2N(≦100), 粘性土  0.8c(≦100)"
        Me.Rbt_gm0551.UseVisualStyleBackColor = True
        '
        'Rbt_gm0550
        '
        Me.Rbt_gm0550.AutoSize = True
        Me.Rbt_gm0550.Location = New System.Drawing.Point(14, 16)
        Me.Rbt_gm0550.Name = "Rbt_gm0550"
        Me.Rbt_gm0550.Size = New System.Drawing.Size(333, 19)
        Me.Rbt_gm0550.TabIndex = 0
        Me.Rbt_gm0550.TabStop = True
        Me.Rbt_gm0550.Text = "(H8)    砂質土   N(≦  50), 粘性土  0.5c(≦100)"
        Me.Rbt_gm0550.UseVisualStyleBackColor = True
        '
        'Label133
        '
        Me.Label133.AutoSize = True
        Me.Label133.Location = New System.Drawing.Point(316, 131)
        Me.Label133.Name = "Label133"
        Me.Label133.Size = New System.Drawing.Size(70, 15)
        Me.Label133.TabIndex = 12
        Me.Label133.Text = "[qd=3・qu]"
        '
        'Label135
        '
        Me.Label135.AutoSize = True
        Me.Label135.Location = New System.Drawing.Point(316, 111)
        Me.Label135.Name = "Label135"
        Me.Label135.Size = New System.Drawing.Size(71, 15)
        Me.Label135.TabIndex = 11
        Me.Label135.Text = "[qd=5000]"
        '
        'Label136
        '
        Me.Label136.AutoSize = True
        Me.Label136.Location = New System.Drawing.Point(316, 88)
        Me.Label136.Name = "Label136"
        Me.Label136.Size = New System.Drawing.Size(71, 15)
        Me.Label136.TabIndex = 10
        Me.Label136.Text = "[qd=3000]"
        '
        'Label138
        '
        Me.Label138.AutoSize = True
        Me.Label138.Location = New System.Drawing.Point(316, 65)
        Me.Label138.Name = "Label138"
        Me.Label138.Size = New System.Drawing.Size(81, 15)
        Me.Label138.TabIndex = 9
        Me.Label138.Text = "[qd=200・N]"
        '
        'Rbt_gm0548
        '
        Me.Rbt_gm0548.AutoSize = True
        Me.Rbt_gm0548.Location = New System.Drawing.Point(14, 104)
        Me.Rbt_gm0548.Name = "Rbt_gm0548"
        Me.Rbt_gm0548.Size = New System.Drawing.Size(238, 19)
        Me.Rbt_gm0548.TabIndex = 4
        Me.Rbt_gm0548.TabStop = True
        Me.Rbt_gm0548.Text = "ｺﾝｸﾘｰﾄ打設方式（良質な砂礫層）"
        Me.Rbt_gm0548.UseVisualStyleBackColor = True
        '
        'Rbt_gm0549
        '
        Me.Rbt_gm0549.AutoSize = True
        Me.Rbt_gm0549.Location = New System.Drawing.Point(14, 126)
        Me.Rbt_gm0549.Name = "Rbt_gm0549"
        Me.Rbt_gm0549.Size = New System.Drawing.Size(240, 19)
        Me.Rbt_gm0549.TabIndex = 5
        Me.Rbt_gm0549.TabStop = True
        Me.Rbt_gm0549.Text = "ｺﾝｸﾘｰﾄ打設方式（硬質粘性土層）"
        Me.Rbt_gm0549.UseVisualStyleBackColor = True
        '
        'Rbt_gm0547
        '
        Me.Rbt_gm0547.AutoSize = True
        Me.Rbt_gm0547.Location = New System.Drawing.Point(14, 82)
        Me.Rbt_gm0547.Name = "Rbt_gm0547"
        Me.Rbt_gm0547.Size = New System.Drawing.Size(252, 19)
        Me.Rbt_gm0547.TabIndex = 3
        Me.Rbt_gm0547.TabStop = True
        Me.Rbt_gm0547.Text = "ｺﾝｸﾘｰﾄ打設方式（砂礫層及び砂層）"
        Me.Rbt_gm0547.UseVisualStyleBackColor = True
        '
        'Rbt_gm0546
        '
        Me.Rbt_gm0546.AutoSize = True
        Me.Rbt_gm0546.Location = New System.Drawing.Point(14, 60)
        Me.Rbt_gm0546.Name = "Rbt_gm0546"
        Me.Rbt_gm0546.Size = New System.Drawing.Size(264, 19)
        Me.Rbt_gm0546.TabIndex = 2
        Me.Rbt_gm0546.TabStop = True
        Me.Rbt_gm0546.Text = "ｾﾒﾝﾄﾐﾙｸ噴出撹拌方式（先端砂礫層）"
        Me.Rbt_gm0546.UseVisualStyleBackColor = True
        '
        'Label150
        '
        Me.Label150.AutoSize = True
        Me.Label150.Location = New System.Drawing.Point(316, 42)
        Me.Label150.Name = "Label150"
        Me.Label150.Size = New System.Drawing.Size(81, 15)
        Me.Label150.TabIndex = 4
        Me.Label150.Text = "[qd=150・N]"
        '
        'Label159
        '
        Me.Label159.AutoSize = True
        Me.Label159.Location = New System.Drawing.Point(316, 20)
        Me.Label159.Name = "Label159"
        Me.Label159.Size = New System.Drawing.Size(112, 15)
        Me.Label159.TabIndex = 3
        Me.Label159.Text = "[qd=300/5・N・a]"
        '
        'Rbt_gm0545
        '
        Me.Rbt_gm0545.AutoSize = True
        Me.Rbt_gm0545.Location = New System.Drawing.Point(14, 38)
        Me.Rbt_gm0545.Name = "Rbt_gm0545"
        Me.Rbt_gm0545.Size = New System.Drawing.Size(249, 19)
        Me.Rbt_gm0545.TabIndex = 1
        Me.Rbt_gm0545.TabStop = True
        Me.Rbt_gm0545.Text = "ｾﾒﾝﾄﾐﾙｸ噴出撹拌方式（先端砂層）"
        Me.Rbt_gm0545.UseVisualStyleBackColor = True
        '
        'Rbt_gm0544
        '
        Me.Rbt_gm0544.AutoSize = True
        Me.Rbt_gm0544.Location = New System.Drawing.Point(14, 16)
        Me.Rbt_gm0544.Name = "Rbt_gm0544"
        Me.Rbt_gm0544.Size = New System.Drawing.Size(115, 19)
        Me.Rbt_gm0544.TabIndex = 0
        Me.Rbt_gm0544.TabStop = True
        Me.Rbt_gm0544.Text = "最終打撃方式"
        Me.Rbt_gm0544.UseVisualStyleBackColor = True
        '
        'Gpb_gm0523
        '
        Me.Gpb_gm0523.Controls.Add(Me.Rbt_gm0539)
        Me.Gpb_gm0523.Controls.Add(Me.Rbt_gm0538)
        Me.Gpb_gm0523.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Gpb_gm0523.Location = New System.Drawing.Point(23, 266)
        Me.Gpb_gm0523.Name = "Gpb_gm0523"
        Me.Gpb_gm0523.Size = New System.Drawing.Size(199, 67)
        Me.Gpb_gm0523.TabIndex = 4
        Me.Gpb_gm0523.TabStop = False
        Me.Gpb_gm0523.Text = "周面摩擦の算出に用いる長さ"
        '
        'Rbt_gm0539
        '
        Me.Rbt_gm0539.AutoSize = True
        Me.Rbt_gm0539.Location = New System.Drawing.Point(14, 38)
        Me.Rbt_gm0539.Name = "Rbt_gm0539"
        Me.Rbt_gm0539.Size = New System.Drawing.Size(110, 19)
        Me.Rbt_gm0539.TabIndex = 1
        Me.Rbt_gm0539.TabStop = True
        Me.Rbt_gm0539.Text = "鉛直方向長さ"
        Me.Rbt_gm0539.UseVisualStyleBackColor = True
        '
        'Rbt_gm0538
        '
        Me.Rbt_gm0538.AutoSize = True
        Me.Rbt_gm0538.Location = New System.Drawing.Point(14, 16)
        Me.Rbt_gm0538.Name = "Rbt_gm0538"
        Me.Rbt_gm0538.Size = New System.Drawing.Size(70, 19)
        Me.Rbt_gm0538.TabIndex = 0
        Me.Rbt_gm0538.TabStop = True
        Me.Rbt_gm0538.Text = "実寸長"
        Me.Rbt_gm0538.UseVisualStyleBackColor = True
        '
        'Gpb_gm0520
        '
        Me.Gpb_gm0520.Controls.Add(Me.Gpb_gm0522)
        Me.Gpb_gm0520.Controls.Add(Me.Gpb_gm0521)
        Me.Gpb_gm0520.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Gpb_gm0520.Location = New System.Drawing.Point(23, 170)
        Me.Gpb_gm0520.Name = "Gpb_gm0520"
        Me.Gpb_gm0520.Size = New System.Drawing.Size(368, 92)
        Me.Gpb_gm0520.TabIndex = 1
        Me.Gpb_gm0520.TabStop = False
        Me.Gpb_gm0520.Text = "支持力計算で使用する杭重量"
        '
        'Gpb_gm0522
        '
        Me.Gpb_gm0522.Controls.Add(Me.Rbt_gm0537)
        Me.Gpb_gm0522.Controls.Add(Me.Rbt_gm0536)
        Me.Gpb_gm0522.Location = New System.Drawing.Point(191, 20)
        Me.Gpb_gm0522.Name = "Gpb_gm0522"
        Me.Gpb_gm0522.Size = New System.Drawing.Size(164, 67)
        Me.Gpb_gm0522.TabIndex = 3
        Me.Gpb_gm0522.TabStop = False
        Me.Gpb_gm0522.Text = "引抜杭"
        '
        'Rbt_gm0537
        '
        Me.Rbt_gm0537.AutoSize = True
        Me.Rbt_gm0537.Location = New System.Drawing.Point(14, 38)
        Me.Rbt_gm0537.Name = "Rbt_gm0537"
        Me.Rbt_gm0537.Size = New System.Drawing.Size(70, 19)
        Me.Rbt_gm0537.TabIndex = 1
        Me.Rbt_gm0537.TabStop = True
        Me.Rbt_gm0537.Text = "腐食後"
        Me.Rbt_gm0537.UseVisualStyleBackColor = True
        '
        'Rbt_gm0536
        '
        Me.Rbt_gm0536.AutoSize = True
        Me.Rbt_gm0536.Location = New System.Drawing.Point(14, 16)
        Me.Rbt_gm0536.Name = "Rbt_gm0536"
        Me.Rbt_gm0536.Size = New System.Drawing.Size(70, 19)
        Me.Rbt_gm0536.TabIndex = 0
        Me.Rbt_gm0536.TabStop = True
        Me.Rbt_gm0536.Text = "腐食前"
        Me.Rbt_gm0536.UseVisualStyleBackColor = True
        '
        'Gpb_gm0521
        '
        Me.Gpb_gm0521.Controls.Add(Me.Rbt_gm0535)
        Me.Gpb_gm0521.Controls.Add(Me.Rbt_gm0534)
        Me.Gpb_gm0521.Location = New System.Drawing.Point(14, 20)
        Me.Gpb_gm0521.Name = "Gpb_gm0521"
        Me.Gpb_gm0521.Size = New System.Drawing.Size(164, 67)
        Me.Gpb_gm0521.TabIndex = 2
        Me.Gpb_gm0521.TabStop = False
        Me.Gpb_gm0521.Text = "押込杭"
        '
        'Rbt_gm0535
        '
        Me.Rbt_gm0535.AutoSize = True
        Me.Rbt_gm0535.Location = New System.Drawing.Point(14, 38)
        Me.Rbt_gm0535.Name = "Rbt_gm0535"
        Me.Rbt_gm0535.Size = New System.Drawing.Size(70, 19)
        Me.Rbt_gm0535.TabIndex = 1
        Me.Rbt_gm0535.TabStop = True
        Me.Rbt_gm0535.Text = "腐食後"
        Me.Rbt_gm0535.UseVisualStyleBackColor = True
        '
        'Rbt_gm0534
        '
        Me.Rbt_gm0534.AutoSize = True
        Me.Rbt_gm0534.Location = New System.Drawing.Point(14, 16)
        Me.Rbt_gm0534.Name = "Rbt_gm0534"
        Me.Rbt_gm0534.Size = New System.Drawing.Size(70, 19)
        Me.Rbt_gm0534.TabIndex = 0
        Me.Rbt_gm0534.TabStop = True
        Me.Rbt_gm0534.Text = "腐食前"
        Me.Rbt_gm0534.UseVisualStyleBackColor = True
        '
        'Gpb_gm0519
        '
        Me.Gpb_gm0519.Controls.Add(Me.Rbt_gm0531)
        Me.Gpb_gm0519.Controls.Add(Me.Rbt_gm0533)
        Me.Gpb_gm0519.Controls.Add(Me.Rbt_gm0532)
        Me.Gpb_gm0519.Controls.Add(Me.Rbt_gm0530)
        Me.Gpb_gm0519.Controls.Add(Me.Rbt_gm0529)
        Me.Gpb_gm0519.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Gpb_gm0519.Location = New System.Drawing.Point(23, 37)
        Me.Gpb_gm0519.Name = "Gpb_gm0519"
        Me.Gpb_gm0519.Size = New System.Drawing.Size(368, 130)
        Me.Gpb_gm0519.TabIndex = 0
        Me.Gpb_gm0519.TabStop = False
        Me.Gpb_gm0519.Text = "打設工法"
        '
        'Rbt_gm0531
        '
        Me.Rbt_gm0531.AutoSize = True
        Me.Rbt_gm0531.Location = New System.Drawing.Point(14, 60)
        Me.Rbt_gm0531.Name = "Rbt_gm0531"
        Me.Rbt_gm0531.Size = New System.Drawing.Size(252, 19)
        Me.Rbt_gm0531.TabIndex = 2
        Me.Rbt_gm0531.TabStop = True
        Me.Rbt_gm0531.Text = "中掘鋼管（平成29年道路橋示方書）"
        Me.Rbt_gm0531.UseVisualStyleBackColor = True
        '
        'Rbt_gm0533
        '
        Me.Rbt_gm0533.AutoSize = True
        Me.Rbt_gm0533.Location = New System.Drawing.Point(14, 104)
        Me.Rbt_gm0533.Name = "Rbt_gm0533"
        Me.Rbt_gm0533.Size = New System.Drawing.Size(250, 19)
        Me.Rbt_gm0533.TabIndex = 4
        Me.Rbt_gm0533.TabStop = True
        Me.Rbt_gm0533.Text = "埋込み杭（漁港構造物の設計ガイド）"
        Me.Rbt_gm0533.UseVisualStyleBackColor = True
        '
        'Rbt_gm0532
        '
        Me.Rbt_gm0532.AutoSize = True
        Me.Rbt_gm0532.Location = New System.Drawing.Point(14, 82)
        Me.Rbt_gm0532.Name = "Rbt_gm0532"
        Me.Rbt_gm0532.Size = New System.Drawing.Size(252, 19)
        Me.Rbt_gm0532.TabIndex = 3
        Me.Rbt_gm0532.TabStop = True
        Me.Rbt_gm0532.Text = "中掘鋼管（平成24年道路橋示方書）"
        Me.Rbt_gm0532.UseVisualStyleBackColor = True
        '
        'Rbt_gm0530
        '
        Me.Rbt_gm0530.AutoSize = True
        Me.Rbt_gm0530.Location = New System.Drawing.Point(14, 38)
        Me.Rbt_gm0530.Name = "Rbt_gm0530"
        Me.Rbt_gm0530.Size = New System.Drawing.Size(212, 19)
        Me.Rbt_gm0530.TabIndex = 1
        Me.Rbt_gm0530.TabStop = True
        Me.Rbt_gm0530.Text = "打込鋼管（バイブロハンマ工法）"
        Me.Rbt_gm0530.UseVisualStyleBackColor = True
        '
        'Rbt_gm0529
        '
        Me.Rbt_gm0529.AutoSize = True
        Me.Rbt_gm0529.Location = New System.Drawing.Point(14, 16)
        Me.Rbt_gm0529.Name = "Rbt_gm0529"
        Me.Rbt_gm0529.Size = New System.Drawing.Size(161, 19)
        Me.Rbt_gm0529.TabIndex = 0
        Me.Rbt_gm0529.TabStop = True
        Me.Rbt_gm0529.Text = "打込鋼管（打撃工法）"
        Me.Rbt_gm0529.UseVisualStyleBackColor = True
        '
        'GridofKuiSntn
        '
        Me.GridofKuiSntn.AEC_Cell_Col_Flg = True
        Me.GridofKuiSntn.AEC_Cell_EditFlg = True
        Me.GridofKuiSntn.AEC_Cell_MAX_Value = 0.0R
        Me.GridofKuiSntn.AEC_Cell_MIN_Value = 0.0R
        Me.GridofKuiSntn.AEC_CellBackColorNotEdit = System.Drawing.Color.LightGray
        Me.GridofKuiSntn.AEC_CellColorCheckOn = System.Drawing.Color.LightGreen
        Me.GridofKuiSntn.AEC_CellForeColorNotEdit = System.Drawing.Color.Black
        Me.GridofKuiSntn.AEC_CellPst_ReadOnlyFlg = False
        Me.GridofKuiSntn.AEC_EnterFlg = False
        Me.GridofKuiSntn.AEC_GridName = ""
        Me.GridofKuiSntn.AEC_Gyo_CFlg = False
        Me.GridofKuiSntn.AEC_Gyo_Nmax = 0I
        Me.GridofKuiSntn.AEC_HelpMsgCtl = Nothing
        Me.GridofKuiSntn.AEC_HelpMsgFlag = False
        Me.GridofKuiSntn.Aec_Img_Click_Flg = True
        Me.GridofKuiSntn.AEC_Img_Enb_Change = 0S
        Me.GridofKuiSntn.AEC_KeyCmdDelFlg = False
        Me.GridofKuiSntn.AEC_LeaveEv_Flg = 0S
        Me.GridofKuiSntn.AEC_LineMenuFlag = False
        Me.GridofKuiSntn.AEC_LineNoFlag = False
        Me.GridofKuiSntn.AEC_ReadOnly_Flg = False
        Me.GridofKuiSntn.AEC_RowCount = 0S
        Me.GridofKuiSntn.AEC_SelectCellColor_Flg = False
        Me.GridofKuiSntn.AEC_Txt_Enb_Change = 0S
        Me.GridofKuiSntn.AllowUserToAddRows = False
        Me.GridofKuiSntn.AllowUserToDeleteRows = False
        Me.GridofKuiSntn.AllowUserToResizeColumns = False
        Me.GridofKuiSntn.AllowUserToResizeRows = False
        Me.GridofKuiSntn.ClipboardCopyMode = System.Windows.Forms.DataGridViewClipboardCopyMode.EnableWithoutHeaderText
        DataGridViewCellStyle4.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle4.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle4.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        DataGridViewCellStyle4.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle4.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle4.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle4.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.GridofKuiSntn.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle4
        Me.GridofKuiSntn.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        DataGridViewCellStyle5.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle5.BackColor = System.Drawing.Color.White
        DataGridViewCellStyle5.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        DataGridViewCellStyle5.ForeColor = System.Drawing.Color.Black
        DataGridViewCellStyle5.SelectionBackColor = System.Drawing.Color.Navy
        DataGridViewCellStyle5.SelectionForeColor = System.Drawing.Color.White
        DataGridViewCellStyle5.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.GridofKuiSntn.DefaultCellStyle = DataGridViewCellStyle5
        Me.GridofKuiSntn.Location = New System.Drawing.Point(23, 341)
        Me.GridofKuiSntn.Name = "GridofKuiSntn"
        DataGridViewCellStyle6.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle6.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle6.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        DataGridViewCellStyle6.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle6.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle6.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle6.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.GridofKuiSntn.RowHeadersDefaultCellStyle = DataGridViewCellStyle6
        Me.GridofKuiSntn.RowHeadersWidthSizeMode = System.Windows.Forms.DataGridViewRowHeadersWidthSizeMode.DisableResizing
        Me.GridofKuiSntn.RowTemplate.Height = 21
        Me.GridofKuiSntn.ShowCellToolTips = False
        Me.GridofKuiSntn.Size = New System.Drawing.Size(371, 160)
        Me.GridofKuiSntn.StandardTab = True
        Me.GridofKuiSntn.TabIndex = 7
        '
        'TabPage18
        '
        Me.TabPage18.Controls.Add(Me.Pic_gm0504)
        Me.TabPage18.Controls.Add(Me.Pic_gm0503)
        Me.TabPage18.Controls.Add(Me.Gpb_gm0528)
        Me.TabPage18.Controls.Add(Me.Pic_gm0502)
        Me.TabPage18.Controls.Add(Me.Gpb_gm0527)
        Me.TabPage18.Controls.Add(Me.Gpb_gm0529)
        Me.TabPage18.Controls.Add(Me.Bt_Help053)
        Me.TabPage18.Location = New System.Drawing.Point(4, 28)
        Me.TabPage18.Name = "TabPage18"
        Me.TabPage18.Size = New System.Drawing.Size(936, 531)
        Me.TabPage18.TabIndex = 4
        Me.TabPage18.Text = "杭頭部"
        Me.TabPage18.UseVisualStyleBackColor = True
        '
        'Pic_gm0504
        '
        Me.Pic_gm0504.BackColor = System.Drawing.Color.Black
        Me.Pic_gm0504.Image = CType(resources.GetObject("Pic_gm0504.Image"), System.Drawing.Image)
        Me.Pic_gm0504.Location = New System.Drawing.Point(397, 42)
        Me.Pic_gm0504.Name = "Pic_gm0504"
        Me.Pic_gm0504.Size = New System.Drawing.Size(280, 220)
        Me.Pic_gm0504.TabIndex = 51
        Me.Pic_gm0504.TabStop = False
        '
        'Pic_gm0503
        '
        Me.Pic_gm0503.BackColor = System.Drawing.Color.Black
        Me.Pic_gm0503.Image = CType(resources.GetObject("Pic_gm0503.Image"), System.Drawing.Image)
        Me.Pic_gm0503.Location = New System.Drawing.Point(586, 42)
        Me.Pic_gm0503.Name = "Pic_gm0503"
        Me.Pic_gm0503.Size = New System.Drawing.Size(336, 220)
        Me.Pic_gm0503.TabIndex = 46
        Me.Pic_gm0503.TabStop = False
        '
        'Gpb_gm0528
        '
        Me.Gpb_gm0528.Controls.Add(Me.Rbt_gm0553)
        Me.Gpb_gm0528.Controls.Add(Me.Rbt_gm0552)
        Me.Gpb_gm0528.Location = New System.Drawing.Point(10, 183)
        Me.Gpb_gm0528.Name = "Gpb_gm0528"
        Me.Gpb_gm0528.Size = New System.Drawing.Size(248, 80)
        Me.Gpb_gm0528.TabIndex = 1
        Me.Gpb_gm0528.TabStop = False
        Me.Gpb_gm0528.Text = "水平方向押抜きせん断応力計算"
        '
        'Rbt_gm0553
        '
        Me.Rbt_gm0553.AutoSize = True
        Me.Rbt_gm0553.Location = New System.Drawing.Point(27, 48)
        Me.Rbt_gm0553.Name = "Rbt_gm0553"
        Me.Rbt_gm0553.Size = New System.Drawing.Size(61, 19)
        Me.Rbt_gm0553.TabIndex = 1
        Me.Rbt_gm0553.TabStop = True
        Me.Rbt_gm0553.Text = "しない"
        Me.Rbt_gm0553.UseVisualStyleBackColor = True
        '
        'Rbt_gm0552
        '
        Me.Rbt_gm0552.AutoSize = True
        Me.Rbt_gm0552.Location = New System.Drawing.Point(27, 22)
        Me.Rbt_gm0552.Name = "Rbt_gm0552"
        Me.Rbt_gm0552.Size = New System.Drawing.Size(49, 19)
        Me.Rbt_gm0552.TabIndex = 0
        Me.Rbt_gm0552.TabStop = True
        Me.Rbt_gm0552.Text = "する"
        Me.Rbt_gm0552.UseVisualStyleBackColor = True
        '
        'Pic_gm0502
        '
        Me.Pic_gm0502.BackColor = System.Drawing.Color.Black
        Me.Pic_gm0502.Image = CType(resources.GetObject("Pic_gm0502.Image"), System.Drawing.Image)
        Me.Pic_gm0502.Location = New System.Drawing.Point(263, 42)
        Me.Pic_gm0502.Name = "Pic_gm0502"
        Me.Pic_gm0502.Size = New System.Drawing.Size(318, 220)
        Me.Pic_gm0502.TabIndex = 49
        Me.Pic_gm0502.TabStop = False
        '
        'Gpb_gm0527
        '
        Me.Gpb_gm0527.Controls.Add(Me.Chk_gm0503)
        Me.Gpb_gm0527.Controls.Add(Me.Chk_gm0502)
        Me.Gpb_gm0527.Controls.Add(Me.Chk_gm0501)
        Me.Gpb_gm0527.Controls.Add(Me.Chk_gm0500)
        Me.Gpb_gm0527.Location = New System.Drawing.Point(10, 34)
        Me.Gpb_gm0527.Name = "Gpb_gm0527"
        Me.Gpb_gm0527.Size = New System.Drawing.Size(248, 143)
        Me.Gpb_gm0527.TabIndex = 0
        Me.Gpb_gm0527.TabStop = False
        '
        'Chk_gm0503
        '
        Me.Chk_gm0503.AutoSize = True
        Me.Chk_gm0503.Location = New System.Drawing.Point(12, 108)
        Me.Chk_gm0503.Name = "Chk_gm0503"
        Me.Chk_gm0503.Size = New System.Drawing.Size(232, 19)
        Me.Chk_gm0503.TabIndex = 3
        Me.Chk_gm0503.Text = "水平方向の押し抜きせん断の検討"
        Me.Chk_gm0503.UseVisualStyleBackColor = True
        '
        'Chk_gm0502
        '
        Me.Chk_gm0502.AutoSize = True
        Me.Chk_gm0502.Location = New System.Drawing.Point(12, 80)
        Me.Chk_gm0502.Name = "Chk_gm0502"
        Me.Chk_gm0502.Size = New System.Drawing.Size(189, 19)
        Me.Chk_gm0502.TabIndex = 2
        Me.Chk_gm0502.Text = "曲げモーメントに対する検討"
        Me.Chk_gm0502.UseVisualStyleBackColor = True
        '
        'Chk_gm0501
        '
        Me.Chk_gm0501.AutoSize = True
        Me.Chk_gm0501.Location = New System.Drawing.Point(12, 52)
        Me.Chk_gm0501.Name = "Chk_gm0501"
        Me.Chk_gm0501.Size = New System.Drawing.Size(167, 19)
        Me.Chk_gm0501.TabIndex = 1
        Me.Chk_gm0501.Text = "軸方向力に対する検討"
        Me.Chk_gm0501.UseVisualStyleBackColor = True
        '
        'Chk_gm0500
        '
        Me.Chk_gm0500.AutoSize = True
        Me.Chk_gm0500.Location = New System.Drawing.Point(12, 24)
        Me.Chk_gm0500.Name = "Chk_gm0500"
        Me.Chk_gm0500.Size = New System.Drawing.Size(207, 19)
        Me.Chk_gm0500.TabIndex = 0
        Me.Chk_gm0500.Text = "押込み／引抜きせん断の検討"
        Me.Chk_gm0500.UseVisualStyleBackColor = True
        '
        'Gpb_gm0529
        '
        Me.Gpb_gm0529.Controls.Add(Me.Pnl_gm0504)
        Me.Gpb_gm0529.Controls.Add(Me.Pnl_gm0505)
        Me.Gpb_gm0529.Controls.Add(Me.Pnl_gm0506)
        Me.Gpb_gm0529.Controls.Add(Me.GridofKuito)
        Me.Gpb_gm0529.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Gpb_gm0529.Location = New System.Drawing.Point(10, 265)
        Me.Gpb_gm0529.Name = "Gpb_gm0529"
        Me.Gpb_gm0529.Size = New System.Drawing.Size(910, 258)
        Me.Gpb_gm0529.TabIndex = 2
        Me.Gpb_gm0529.TabStop = False
        Me.Gpb_gm0529.Text = "寸法"
        '
        'Pnl_gm0504
        '
        Me.Pnl_gm0504.Controls.Add(Me.Panel119)
        Me.Pnl_gm0504.Controls.Add(Me.Panel120)
        Me.Pnl_gm0504.Controls.Add(Me.Panel122)
        Me.Pnl_gm0504.Controls.Add(Me.Panel123)
        Me.Pnl_gm0504.Location = New System.Drawing.Point(8, 24)
        Me.Pnl_gm0504.Name = "Pnl_gm0504"
        Me.Pnl_gm0504.Size = New System.Drawing.Size(278, 72)
        Me.Pnl_gm0504.TabIndex = 38
        '
        'Panel119
        '
        Me.Panel119.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel119.Controls.Add(Me.Label282)
        Me.Panel119.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Panel119.Location = New System.Drawing.Point(201, 4)
        Me.Panel119.Name = "Panel119"
        Me.Panel119.Size = New System.Drawing.Size(76, 67)
        Me.Panel119.TabIndex = 26
        '
        'Label282
        '
        Me.Label282.Location = New System.Drawing.Point(3, 1)
        Me.Label282.Name = "Label282"
        Me.Label282.Size = New System.Drawing.Size(68, 61)
        Me.Label282.TabIndex = 0
        Me.Label282.Text = "引抜" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "有効厚" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "ht (m)"
        Me.Label282.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Panel120
        '
        Me.Panel120.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel120.Controls.Add(Me.Label283)
        Me.Panel120.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Panel120.Location = New System.Drawing.Point(126, 4)
        Me.Panel120.Name = "Panel120"
        Me.Panel120.Size = New System.Drawing.Size(76, 67)
        Me.Panel120.TabIndex = 25
        '
        'Label283
        '
        Me.Label283.Location = New System.Drawing.Point(3, 1)
        Me.Label283.Name = "Label283"
        Me.Label283.Size = New System.Drawing.Size(68, 61)
        Me.Label283.TabIndex = 1
        Me.Label283.Text = "押込" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "有効厚" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "h (m)"
        Me.Label283.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Panel122
        '
        Me.Panel122.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel122.Controls.Add(Me.Label285)
        Me.Panel122.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Panel122.Location = New System.Drawing.Point(51, 4)
        Me.Panel122.Name = "Panel122"
        Me.Panel122.Size = New System.Drawing.Size(76, 67)
        Me.Panel122.TabIndex = 24
        '
        'Label285
        '
        Me.Label285.Location = New System.Drawing.Point(3, 1)
        Me.Label285.Name = "Label285"
        Me.Label285.Size = New System.Drawing.Size(68, 61)
        Me.Label285.TabIndex = 0
        Me.Label285.Text = "埋込長 " & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "l   (m)"
        Me.Label285.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Panel123
        '
        Me.Panel123.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel123.Controls.Add(Me.Label5)
        Me.Panel123.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Panel123.Location = New System.Drawing.Point(2, 4)
        Me.Panel123.Name = "Panel123"
        Me.Panel123.Size = New System.Drawing.Size(50, 67)
        Me.Panel123.TabIndex = 30
        '
        'Label5
        '
        Me.Label5.Location = New System.Drawing.Point(12, 21)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(27, 23)
        Me.Label5.TabIndex = 2
        Me.Label5.Text = "No"
        '
        'Pnl_gm0505
        '
        Me.Pnl_gm0505.Controls.Add(Me.Panel43)
        Me.Pnl_gm0505.Controls.Add(Me.Panel33)
        Me.Pnl_gm0505.Controls.Add(Me.Panel20)
        Me.Pnl_gm0505.Controls.Add(Me.Panel7)
        Me.Pnl_gm0505.Controls.Add(Me.Panel16)
        Me.Pnl_gm0505.Controls.Add(Me.Panel27)
        Me.Pnl_gm0505.Location = New System.Drawing.Point(9, 98)
        Me.Pnl_gm0505.Name = "Pnl_gm0505"
        Me.Pnl_gm0505.Size = New System.Drawing.Size(428, 72)
        Me.Pnl_gm0505.TabIndex = 36
        '
        'Panel43
        '
        Me.Panel43.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel43.Controls.Add(Me.Label209)
        Me.Panel43.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Panel43.Location = New System.Drawing.Point(351, 4)
        Me.Panel43.Name = "Panel43"
        Me.Panel43.Size = New System.Drawing.Size(76, 67)
        Me.Panel43.TabIndex = 27
        '
        'Label209
        '
        Me.Label209.Location = New System.Drawing.Point(3, 1)
        Me.Label209.Name = "Label209"
        Me.Label209.Size = New System.Drawing.Size(68, 61)
        Me.Label209.TabIndex = 0
        Me.Label209.Text = "鉛直方向" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "引抜" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "鉄筋比" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Pw'" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10)
        Me.Label209.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Panel33
        '
        Me.Panel33.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel33.Controls.Add(Me.Label205)
        Me.Panel33.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Panel33.Location = New System.Drawing.Point(201, 4)
        Me.Panel33.Name = "Panel33"
        Me.Panel33.Size = New System.Drawing.Size(76, 67)
        Me.Panel33.TabIndex = 26
        '
        'Label205
        '
        Me.Label205.Location = New System.Drawing.Point(3, 1)
        Me.Label205.Name = "Label205"
        Me.Label205.Size = New System.Drawing.Size(68, 61)
        Me.Label205.TabIndex = 0
        Me.Label205.Text = "鉛直方向" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "押込" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "鉄筋比" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Pw" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10)
        Me.Label205.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Panel20
        '
        Me.Panel20.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel20.Controls.Add(Me.Label207)
        Me.Panel20.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Panel20.Location = New System.Drawing.Point(126, 4)
        Me.Panel20.Name = "Panel20"
        Me.Panel20.Size = New System.Drawing.Size(76, 67)
        Me.Panel20.TabIndex = 25
        '
        'Label207
        '
        Me.Label207.Location = New System.Drawing.Point(3, 1)
        Me.Label207.Name = "Label207"
        Me.Label207.Size = New System.Drawing.Size(68, 61)
        Me.Label207.TabIndex = 1
        Me.Label207.Text = "押込" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "有効厚" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "d(m)"
        Me.Label207.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Panel7
        '
        Me.Panel7.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel7.Controls.Add(Me.Label208)
        Me.Panel7.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Panel7.Location = New System.Drawing.Point(276, 4)
        Me.Panel7.Name = "Panel7"
        Me.Panel7.Size = New System.Drawing.Size(76, 67)
        Me.Panel7.TabIndex = 32
        '
        'Label208
        '
        Me.Label208.Location = New System.Drawing.Point(3, 1)
        Me.Label208.Name = "Label208"
        Me.Label208.Size = New System.Drawing.Size(68, 61)
        Me.Label208.TabIndex = 2
        Me.Label208.Text = "引抜" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "有効厚" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "d'(m)"
        Me.Label208.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Panel16
        '
        Me.Panel16.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel16.Controls.Add(Me.Label206)
        Me.Panel16.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Panel16.Location = New System.Drawing.Point(51, 4)
        Me.Panel16.Name = "Panel16"
        Me.Panel16.Size = New System.Drawing.Size(76, 67)
        Me.Panel16.TabIndex = 24
        '
        'Label206
        '
        Me.Label206.Location = New System.Drawing.Point(3, 1)
        Me.Label206.Name = "Label206"
        Me.Label206.Size = New System.Drawing.Size(68, 61)
        Me.Label206.TabIndex = 0
        Me.Label206.Text = "埋込長" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & " l   (m)"
        Me.Label206.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Panel27
        '
        Me.Panel27.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel27.Controls.Add(Me.Label6)
        Me.Panel27.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Panel27.Location = New System.Drawing.Point(2, 4)
        Me.Panel27.Name = "Panel27"
        Me.Panel27.Size = New System.Drawing.Size(50, 67)
        Me.Panel27.TabIndex = 30
        '
        'Label6
        '
        Me.Label6.Location = New System.Drawing.Point(12, 21)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(27, 23)
        Me.Label6.TabIndex = 2
        Me.Label6.Text = "No"
        '
        'Pnl_gm0506
        '
        Me.Pnl_gm0506.Controls.Add(Me.Panel116)
        Me.Pnl_gm0506.Controls.Add(Me.Panel111)
        Me.Pnl_gm0506.Controls.Add(Me.Panel79)
        Me.Pnl_gm0506.Controls.Add(Me.Panel112)
        Me.Pnl_gm0506.Controls.Add(Me.Panel82)
        Me.Pnl_gm0506.Controls.Add(Me.Panel113)
        Me.Pnl_gm0506.Controls.Add(Me.Panel106)
        Me.Pnl_gm0506.Controls.Add(Me.Panel114)
        Me.Pnl_gm0506.Controls.Add(Me.Panel107)
        Me.Pnl_gm0506.Controls.Add(Me.Panel115)
        Me.Pnl_gm0506.Controls.Add(Me.Panel108)
        Me.Pnl_gm0506.Controls.Add(Me.Panel109)
        Me.Pnl_gm0506.Location = New System.Drawing.Point(9, 171)
        Me.Pnl_gm0506.Name = "Pnl_gm0506"
        Me.Pnl_gm0506.Size = New System.Drawing.Size(878, 72)
        Me.Pnl_gm0506.TabIndex = 37
        '
        'Panel116
        '
        Me.Panel116.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel116.Controls.Add(Me.Label276)
        Me.Panel116.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Panel116.Location = New System.Drawing.Point(801, 4)
        Me.Panel116.Name = "Panel116"
        Me.Panel116.Size = New System.Drawing.Size(76, 67)
        Me.Panel116.TabIndex = 37
        '
        'Label276
        '
        Me.Label276.Location = New System.Drawing.Point(3, 1)
        Me.Label276.Name = "Label276"
        Me.Label276.Size = New System.Drawing.Size(68, 61)
        Me.Label276.TabIndex = 0
        Me.Label276.Text = "プレート幅" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "(mm)"
        Me.Label276.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Panel111
        '
        Me.Panel111.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel111.Controls.Add(Me.Label271)
        Me.Panel111.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Panel111.Location = New System.Drawing.Point(726, 4)
        Me.Panel111.Name = "Panel111"
        Me.Panel111.Size = New System.Drawing.Size(76, 67)
        Me.Panel111.TabIndex = 36
        '
        'Label271
        '
        Me.Label271.Location = New System.Drawing.Point(3, 1)
        Me.Label271.Name = "Label271"
        Me.Label271.Size = New System.Drawing.Size(68, 61)
        Me.Label271.TabIndex = 0
        Me.Label271.Text = "プレート長" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "(mm)"
        Me.Label271.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Panel79
        '
        Me.Panel79.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel79.Controls.Add(Me.Label243)
        Me.Panel79.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Panel79.Location = New System.Drawing.Point(351, 4)
        Me.Panel79.Name = "Panel79"
        Me.Panel79.Size = New System.Drawing.Size(76, 67)
        Me.Panel79.TabIndex = 27
        '
        'Label243
        '
        Me.Label243.Location = New System.Drawing.Point(3, 1)
        Me.Label243.Name = "Label243"
        Me.Label243.Size = New System.Drawing.Size(68, 61)
        Me.Label243.TabIndex = 0
        Me.Label243.Text = "鉛直方向" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "引抜" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "鉄筋比" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Pw'"
        Me.Label243.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Panel112
        '
        Me.Panel112.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel112.Controls.Add(Me.Label272)
        Me.Panel112.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Panel112.Location = New System.Drawing.Point(576, 4)
        Me.Panel112.Name = "Panel112"
        Me.Panel112.Size = New System.Drawing.Size(76, 67)
        Me.Panel112.TabIndex = 35
        '
        'Label272
        '
        Me.Label272.Location = New System.Drawing.Point(3, 1)
        Me.Label272.Name = "Label272"
        Me.Label272.Size = New System.Drawing.Size(68, 61)
        Me.Label272.TabIndex = 0
        Me.Label272.Text = "水平方向" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "せん断" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "抵抗面積" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "(m²)"
        Me.Label272.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Panel82
        '
        Me.Panel82.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel82.Controls.Add(Me.Label245)
        Me.Panel82.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Panel82.Location = New System.Drawing.Point(201, 4)
        Me.Panel82.Name = "Panel82"
        Me.Panel82.Size = New System.Drawing.Size(76, 67)
        Me.Panel82.TabIndex = 26
        '
        'Label245
        '
        Me.Label245.Location = New System.Drawing.Point(3, 1)
        Me.Label245.Name = "Label245"
        Me.Label245.Size = New System.Drawing.Size(68, 61)
        Me.Label245.TabIndex = 0
        Me.Label245.Text = "鉛直方向" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "押込" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "鉄筋比" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Pw"
        Me.Label245.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Panel113
        '
        Me.Panel113.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel113.Controls.Add(Me.Label273)
        Me.Panel113.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Panel113.Location = New System.Drawing.Point(501, 4)
        Me.Panel113.Name = "Panel113"
        Me.Panel113.Size = New System.Drawing.Size(76, 67)
        Me.Panel113.TabIndex = 34
        '
        'Label273
        '
        Me.Label273.Location = New System.Drawing.Point(3, 1)
        Me.Label273.Name = "Label273"
        Me.Label273.Size = New System.Drawing.Size(68, 61)
        Me.Label273.TabIndex = 1
        Me.Label273.Text = "水平方向" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "有効高さ" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "(m)"
        Me.Label273.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Panel106
        '
        Me.Panel106.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel106.Controls.Add(Me.Label248)
        Me.Panel106.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Panel106.Location = New System.Drawing.Point(126, 4)
        Me.Panel106.Name = "Panel106"
        Me.Panel106.Size = New System.Drawing.Size(76, 67)
        Me.Panel106.TabIndex = 25
        '
        'Label248
        '
        Me.Label248.Location = New System.Drawing.Point(3, 1)
        Me.Label248.Name = "Label248"
        Me.Label248.Size = New System.Drawing.Size(68, 61)
        Me.Label248.TabIndex = 1
        Me.Label248.Text = "押込" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "有効厚" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "d(m)"
        Me.Label248.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Panel114
        '
        Me.Panel114.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel114.Controls.Add(Me.Label274)
        Me.Panel114.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Panel114.Location = New System.Drawing.Point(651, 4)
        Me.Panel114.Name = "Panel114"
        Me.Panel114.Size = New System.Drawing.Size(76, 67)
        Me.Panel114.TabIndex = 37
        '
        'Label274
        '
        Me.Label274.Location = New System.Drawing.Point(3, 1)
        Me.Label274.Name = "Label274"
        Me.Label274.Size = New System.Drawing.Size(68, 61)
        Me.Label274.TabIndex = 2
        Me.Label274.Text = "縦リブ" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "枚数"
        Me.Label274.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Panel107
        '
        Me.Panel107.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel107.Controls.Add(Me.Label251)
        Me.Panel107.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Panel107.Location = New System.Drawing.Point(276, 4)
        Me.Panel107.Name = "Panel107"
        Me.Panel107.Size = New System.Drawing.Size(76, 67)
        Me.Panel107.TabIndex = 32
        '
        'Label251
        '
        Me.Label251.Location = New System.Drawing.Point(3, 1)
        Me.Label251.Name = "Label251"
        Me.Label251.Size = New System.Drawing.Size(68, 61)
        Me.Label251.TabIndex = 2
        Me.Label251.Text = "引抜" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "有効厚" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "d'(m)"
        Me.Label251.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Panel115
        '
        Me.Panel115.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel115.Controls.Add(Me.Label275)
        Me.Panel115.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Panel115.Location = New System.Drawing.Point(426, 4)
        Me.Panel115.Name = "Panel115"
        Me.Panel115.Size = New System.Drawing.Size(76, 67)
        Me.Panel115.TabIndex = 33
        '
        'Label275
        '
        Me.Label275.Location = New System.Drawing.Point(3, 1)
        Me.Label275.Name = "Label275"
        Me.Label275.Size = New System.Drawing.Size(68, 61)
        Me.Label275.TabIndex = 0
        Me.Label275.Text = "水平方向" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "鉄筋比"
        Me.Label275.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Panel108
        '
        Me.Panel108.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel108.Controls.Add(Me.Label268)
        Me.Panel108.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Panel108.Location = New System.Drawing.Point(51, 4)
        Me.Panel108.Name = "Panel108"
        Me.Panel108.Size = New System.Drawing.Size(76, 67)
        Me.Panel108.TabIndex = 24
        '
        'Label268
        '
        Me.Label268.Location = New System.Drawing.Point(3, 1)
        Me.Label268.Name = "Label268"
        Me.Label268.Size = New System.Drawing.Size(68, 61)
        Me.Label268.TabIndex = 0
        Me.Label268.Text = "埋込長" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & " l   (m)"
        Me.Label268.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Panel109
        '
        Me.Panel109.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel109.Controls.Add(Me.Label7)
        Me.Panel109.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Panel109.Location = New System.Drawing.Point(2, 4)
        Me.Panel109.Name = "Panel109"
        Me.Panel109.Size = New System.Drawing.Size(50, 67)
        Me.Panel109.TabIndex = 30
        '
        'Label7
        '
        Me.Label7.Location = New System.Drawing.Point(12, 21)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(27, 23)
        Me.Label7.TabIndex = 2
        Me.Label7.Text = "No"
        '
        'GridofKuito
        '
        Me.GridofKuito.AEC_Cell_Col_Flg = True
        Me.GridofKuito.AEC_Cell_EditFlg = True
        Me.GridofKuito.AEC_Cell_MAX_Value = 0.0R
        Me.GridofKuito.AEC_Cell_MIN_Value = 0.0R
        Me.GridofKuito.AEC_CellBackColorNotEdit = System.Drawing.Color.LightGray
        Me.GridofKuito.AEC_CellColorCheckOn = System.Drawing.Color.LightGreen
        Me.GridofKuito.AEC_CellForeColorNotEdit = System.Drawing.Color.Black
        Me.GridofKuito.AEC_CellPst_ReadOnlyFlg = False
        Me.GridofKuito.AEC_EnterFlg = False
        Me.GridofKuito.AEC_GridName = ""
        Me.GridofKuito.AEC_Gyo_CFlg = False
        Me.GridofKuito.AEC_Gyo_Nmax = 0I
        Me.GridofKuito.AEC_HelpMsgCtl = Nothing
        Me.GridofKuito.AEC_HelpMsgFlag = False
        Me.GridofKuito.Aec_Img_Click_Flg = True
        Me.GridofKuito.AEC_Img_Enb_Change = 0S
        Me.GridofKuito.AEC_KeyCmdDelFlg = False
        Me.GridofKuito.AEC_LeaveEv_Flg = 0S
        Me.GridofKuito.AEC_LineMenuFlag = False
        Me.GridofKuito.AEC_LineNoFlag = False
        Me.GridofKuito.AEC_ReadOnly_Flg = False
        Me.GridofKuito.AEC_RowCount = 0S
        Me.GridofKuito.AEC_SelectCellColor_Flg = False
        Me.GridofKuito.AEC_Txt_Enb_Change = 0S
        Me.GridofKuito.AllowUserToAddRows = False
        Me.GridofKuito.AllowUserToDeleteRows = False
        Me.GridofKuito.AllowUserToResizeColumns = False
        Me.GridofKuito.AllowUserToResizeRows = False
        Me.GridofKuito.ClipboardCopyMode = System.Windows.Forms.DataGridViewClipboardCopyMode.EnableWithoutHeaderText
        DataGridViewCellStyle7.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle7.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle7.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        DataGridViewCellStyle7.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle7.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle7.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle7.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.GridofKuito.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle7
        Me.GridofKuito.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        DataGridViewCellStyle8.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle8.BackColor = System.Drawing.Color.White
        DataGridViewCellStyle8.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        DataGridViewCellStyle8.ForeColor = System.Drawing.Color.Black
        DataGridViewCellStyle8.SelectionBackColor = System.Drawing.Color.Navy
        DataGridViewCellStyle8.SelectionForeColor = System.Drawing.Color.White
        DataGridViewCellStyle8.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.GridofKuito.DefaultCellStyle = DataGridViewCellStyle8
        Me.GridofKuito.Location = New System.Drawing.Point(9, 33)
        Me.GridofKuito.Name = "GridofKuito"
        DataGridViewCellStyle9.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle9.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle9.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        DataGridViewCellStyle9.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle9.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle9.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle9.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.GridofKuito.RowHeadersDefaultCellStyle = DataGridViewCellStyle9
        Me.GridofKuito.RowHeadersWidthSizeMode = System.Windows.Forms.DataGridViewRowHeadersWidthSizeMode.DisableResizing
        Me.GridofKuito.RowTemplate.Height = 21
        Me.GridofKuito.ShowCellToolTips = False
        Me.GridofKuito.Size = New System.Drawing.Size(889, 211)
        Me.GridofKuito.StandardTab = True
        Me.GridofKuito.TabIndex = 57
        '
        'Bt_Help053
        '
        Me.Bt_Help053.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Bt_Help053.Location = New System.Drawing.Point(874, 4)
        Me.Bt_Help053.Name = "Bt_Help053"
        Me.Bt_Help053.Size = New System.Drawing.Size(54, 22)
        Me.Bt_Help053.TabIndex = 35
        Me.Bt_Help053.Text = "ヘルプ"
        Me.Bt_Help053.UseVisualStyleBackColor = True
        '
        'FrmM_KuiSun
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(8.0!, 15.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(1577, 1294)
        Me.Controls.Add(Me.Tab_C005)
        Me.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Margin = New System.Windows.Forms.Padding(4)
        Me.Name = "FrmM_KuiSun"
        Me.Text = "FrmM_KuiSun"
        Me.Tab_C005.ResumeLayout(False)
        Me.TabPage13.ResumeLayout(False)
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
        Me.TabPage14.ResumeLayout(False)
        CType(Me.Pic_gm0501, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Gpb_gm0517.ResumeLayout(False)
        Me.Pnl_gm0503.ResumeLayout(False)
        Me.Panel100.ResumeLayout(False)
        Me.Panel49.ResumeLayout(False)
        Me.Panel53.ResumeLayout(False)
        Me.Panel54.ResumeLayout(False)
        Me.Panel55.ResumeLayout(False)
        Me.Panel56.ResumeLayout(False)
        Me.Panel57.ResumeLayout(False)
        Me.Panel63.ResumeLayout(False)
        Me.Panel67.ResumeLayout(False)
        Me.Panel98.ResumeLayout(False)
        Me.Pnl_gm0502.ResumeLayout(False)
        Me.Panel34.ResumeLayout(False)
        Me.Panel35.ResumeLayout(False)
        Me.Panel36.ResumeLayout(False)
        Me.Panel37.ResumeLayout(False)
        Me.Panel38.ResumeLayout(False)
        Me.Panel39.ResumeLayout(False)
        Me.Panel40.ResumeLayout(False)
        Me.Panel41.ResumeLayout(False)
        Me.Panel42.ResumeLayout(False)
        Me.Pnl_gm0501.ResumeLayout(False)
        Me.Panel18.ResumeLayout(False)
        Me.Panel19.ResumeLayout(False)
        Me.Panel11.ResumeLayout(False)
        Me.Panel12.ResumeLayout(False)
        Me.Panel13.ResumeLayout(False)
        Me.Panel14.ResumeLayout(False)
        Me.Panel8.ResumeLayout(False)
        Me.Panel10.ResumeLayout(False)
        Me.Panel4.ResumeLayout(False)
        Me.Panel1.ResumeLayout(False)
        Me.Panel2.ResumeLayout(False)
        Me.Pnl_gm0500.ResumeLayout(False)
        Me.Panel9.ResumeLayout(False)
        Me.Panel21.ResumeLayout(False)
        Me.Panel22.ResumeLayout(False)
        Me.Panel23.ResumeLayout(False)
        Me.Panel24.ResumeLayout(False)
        Me.Panel25.ResumeLayout(False)
        Me.Panel26.ResumeLayout(False)
        CType(Me.GridofkuiShgn, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Pic_gm0505, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Pic_gm0500, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TabPage19.ResumeLayout(False)
        Me.Gpb_gm0530.ResumeLayout(False)
        Me.Gpb_gm0530.PerformLayout()
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        Me.Gpb_gm0524.ResumeLayout(False)
        Me.Gpb_gm0524.PerformLayout()
        Me.Gpb_gm0525.ResumeLayout(False)
        Me.Gpb_gm0525.PerformLayout()
        Me.Gpb_gm0526.ResumeLayout(False)
        Me.Gpb_gm0526.PerformLayout()
        Me.Gpb_gm0523.ResumeLayout(False)
        Me.Gpb_gm0523.PerformLayout()
        Me.Gpb_gm0520.ResumeLayout(False)
        Me.Gpb_gm0522.ResumeLayout(False)
        Me.Gpb_gm0522.PerformLayout()
        Me.Gpb_gm0521.ResumeLayout(False)
        Me.Gpb_gm0521.PerformLayout()
        Me.Gpb_gm0519.ResumeLayout(False)
        Me.Gpb_gm0519.PerformLayout()
        CType(Me.GridofKuiSntn, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TabPage18.ResumeLayout(False)
        CType(Me.Pic_gm0504, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Pic_gm0503, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Gpb_gm0528.ResumeLayout(False)
        Me.Gpb_gm0528.PerformLayout()
        CType(Me.Pic_gm0502, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Gpb_gm0527.ResumeLayout(False)
        Me.Gpb_gm0527.PerformLayout()
        Me.Gpb_gm0529.ResumeLayout(False)
        Me.Pnl_gm0504.ResumeLayout(False)
        Me.Panel119.ResumeLayout(False)
        Me.Panel120.ResumeLayout(False)
        Me.Panel122.ResumeLayout(False)
        Me.Panel123.ResumeLayout(False)
        Me.Pnl_gm0505.ResumeLayout(False)
        Me.Panel43.ResumeLayout(False)
        Me.Panel33.ResumeLayout(False)
        Me.Panel20.ResumeLayout(False)
        Me.Panel7.ResumeLayout(False)
        Me.Panel16.ResumeLayout(False)
        Me.Panel27.ResumeLayout(False)
        Me.Pnl_gm0506.ResumeLayout(False)
        Me.Panel116.ResumeLayout(False)
        Me.Panel111.ResumeLayout(False)
        Me.Panel79.ResumeLayout(False)
        Me.Panel112.ResumeLayout(False)
        Me.Panel82.ResumeLayout(False)
        Me.Panel113.ResumeLayout(False)
        Me.Panel106.ResumeLayout(False)
        Me.Panel114.ResumeLayout(False)
        Me.Panel107.ResumeLayout(False)
        Me.Panel115.ResumeLayout(False)
        Me.Panel108.ResumeLayout(False)
        Me.Panel109.ResumeLayout(False)
        CType(Me.GridofKuito, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

End Class
