Partial Class frmMain
    Inherits System.Windows.Forms.Form

    'メモ: 以下のプロシージャは Windows フォーム デザイナーで必要です。
    'Windows フォーム デザイナーを使用して変更できます。  
    'コード エディターを使って変更しないでください。
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmMain))
        Me.ToolStrip2 = New System.Windows.Forms.ToolStrip()
        Me.Tool_Bt00 = New System.Windows.Forms.ToolStripButton()
        Me.Tool_Bt01 = New System.Windows.Forms.ToolStripButton()
        Me.Tool_Bt02 = New System.Windows.Forms.ToolStripButton()
        Me.Tool_Bt03 = New System.Windows.Forms.ToolStripButton()
        Me.Tool_Bt04 = New System.Windows.Forms.ToolStripButton()
        Me.Tool_Bt05 = New System.Windows.Forms.ToolStripButton()
        Me.Tool_Bt06 = New System.Windows.Forms.ToolStripButton()
        Me.Tool_Bt07 = New System.Windows.Forms.ToolStripButton()
        Me.Tool_Bt11 = New System.Windows.Forms.ToolStripButton()
        Me.Tool_Bt08 = New System.Windows.Forms.ToolStripButton()
        Me.Tool_Bt09 = New System.Windows.Forms.ToolStripButton()
        Me.Tool_Bt10 = New System.Windows.Forms.ToolStripButton()
        Me.ToolStrip1 = New System.Windows.Forms.ToolStrip()
        Me.ToolStripButton1 = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripButton2 = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripButton3 = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripSeparator1 = New System.Windows.Forms.ToolStripSeparator()
        Me.ToolStripButton4 = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripButton5 = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripSeparator2 = New System.Windows.Forms.ToolStripSeparator()
        Me.ToolStripButton6 = New System.Windows.Forms.ToolStripButton()
        Me.MenuStrip1 = New System.Windows.Forms.MenuStrip()
        Me.F_ToolStripMenuItem00 = New System.Windows.Forms.ToolStripMenuItem()
        Me.MenuItem_New = New System.Windows.Forms.ToolStripMenuItem()
        Me.MenuItem_Open = New System.Windows.Forms.ToolStripMenuItem()
        Me.MenuItem_Save = New System.Windows.Forms.ToolStripMenuItem()
        Me.MenuItem_SaveAs = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator3 = New System.Windows.Forms.ToolStripSeparator()
        Me.MenuItem_Print = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator4 = New System.Windows.Forms.ToolStripSeparator()
        Me.MenuItem_RecentFile00 = New System.Windows.Forms.ToolStripMenuItem()
        Me.MenuItem_RecentFile01 = New System.Windows.Forms.ToolStripMenuItem()
        Me.MenuItem_RecentFile02 = New System.Windows.Forms.ToolStripMenuItem()
        Me.MenuItem_RecentFile03 = New System.Windows.Forms.ToolStripMenuItem()
        Me.MenuItem_RecentFile04 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator5 = New System.Windows.Forms.ToolStripSeparator()
        Me.MenuItem_End = New System.Windows.Forms.ToolStripMenuItem()
        Me.F_ToolStripMenuItem01 = New System.Windows.Forms.ToolStripMenuItem()
        Me.MenuItem_Input000 = New System.Windows.Forms.ToolStripMenuItem()
        Me.MenuItem_Input001 = New System.Windows.Forms.ToolStripMenuItem()
        Me.MenuItem_Input002 = New System.Windows.Forms.ToolStripMenuItem()
        Me.MenuItem_Input003 = New System.Windows.Forms.ToolStripMenuItem()
        Me.MenuItem_Input004 = New System.Windows.Forms.ToolStripMenuItem()
        Me.MenuItem_Input005 = New System.Windows.Forms.ToolStripMenuItem()
        Me.MenuItem_Input006 = New System.Windows.Forms.ToolStripMenuItem()
        Me.MenuItem_Input007 = New System.Windows.Forms.ToolStripMenuItem()
        Me.MenuItem_Input011 = New System.Windows.Forms.ToolStripMenuItem()
        Me.MenuItem_Input008 = New System.Windows.Forms.ToolStripMenuItem()
        Me.MenuItem_Input009 = New System.Windows.Forms.ToolStripMenuItem()
        Me.MenuItem_Input010 = New System.Windows.Forms.ToolStripMenuItem()
        Me.F_ToolStripMenuItem02 = New System.Windows.Forms.ToolStripMenuItem()
        Me.MenuItem_APD00 = New System.Windows.Forms.ToolStripMenuItem()
        Me.MenuItem_APD01 = New System.Windows.Forms.ToolStripMenuItem()
        Me.F_ToolStripMenuItem03 = New System.Windows.Forms.ToolStripMenuItem()
        Me.MenuItem_RunCal = New System.Windows.Forms.ToolStripMenuItem()
        Me.MenuItem_RunDsp = New System.Windows.Forms.ToolStripMenuItem()
        Me.F_ToolStripMenuItem04 = New System.Windows.Forms.ToolStripMenuItem()
        Me.MenuItem_HelpM = New System.Windows.Forms.ToolStripMenuItem()
        Me.MenuItem_HelpN = New System.Windows.Forms.ToolStripMenuItem()
        Me.MenuItem_QandA = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator6 = New System.Windows.Forms.ToolStripSeparator()
        Me.MenuItem_HelpV = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator7 = New System.Windows.Forms.ToolStripSeparator()
        Me.MenuItem_User_Page = New System.Windows.Forms.ToolStripMenuItem()
        Me.MenuItem_RevRec = New System.Windows.Forms.ToolStripMenuItem()
        Me.MenuItem_Update = New System.Windows.Forms.ToolStripMenuItem()
        Me.MenuItem_NewVer = New System.Windows.Forms.ToolStripMenuItem()
        Me.Tab_C000 = New System.Windows.Forms.TabControl()
        Me.Tab_P000 = New System.Windows.Forms.TabPage()
        Me.Gpb_gm0004 = New System.Windows.Forms.GroupBox()
        Me.Rbt_gm0006 = New System.Windows.Forms.RadioButton()
        Me.Rbt_gm0005 = New System.Windows.Forms.RadioButton()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.RadioButton1 = New System.Windows.Forms.RadioButton()
        Me.RadioButton2 = New System.Windows.Forms.RadioButton()
        Me.Bt_Help000 = New System.Windows.Forms.Button()
        Me.PictureBox8 = New System.Windows.Forms.PictureBox()
        Me.Gpb_gm0003 = New System.Windows.Forms.GroupBox()
        Me.Rbt_gm0004 = New System.Windows.Forms.RadioButton()
        Me.Rbt_gm0003 = New System.Windows.Forms.RadioButton()
        Me.Gpb_gm0000 = New System.Windows.Forms.GroupBox()
        Me.Txt_gm0000 = New System.Windows.Forms.TextBox()
        Me.Gpb_gm0006 = New System.Windows.Forms.GroupBox()
        Me.Rbt_gm0008 = New System.Windows.Forms.RadioButton()
        Me.Rbt_gm0007 = New System.Windows.Forms.RadioButton()
        Me.Gpb_gm0001 = New System.Windows.Forms.GroupBox()
        Me.Rbt_gm0002 = New System.Windows.Forms.RadioButton()
        Me.Rbt_gm0001 = New System.Windows.Forms.RadioButton()
        Me.Rbt_gm0000 = New System.Windows.Forms.RadioButton()
        Me.Gpb_gm0005 = New System.Windows.Forms.GroupBox()
        Me.Label91 = New System.Windows.Forms.Label()
        Me.Label90 = New System.Windows.Forms.Label()
        Me.Label89 = New System.Windows.Forms.Label()
        Me.Label88 = New System.Windows.Forms.Label()
        Me.Label82 = New System.Windows.Forms.Label()
        Me.Label81 = New System.Windows.Forms.Label()
        Me.Label80 = New System.Windows.Forms.Label()
        Me.Label79 = New System.Windows.Forms.Label()
        Me.Label78 = New System.Windows.Forms.Label()
        Me.Label77 = New System.Windows.Forms.Label()
        Me.Txt_gm0009 = New System.Windows.Forms.TextBox()
        Me.Txt_gm0008 = New System.Windows.Forms.TextBox()
        Me.Label258 = New System.Windows.Forms.Label()
        Me.Txt_gm0007 = New System.Windows.Forms.TextBox()
        Me.Label259 = New System.Windows.Forms.Label()
        Me.Txt_gm0006 = New System.Windows.Forms.TextBox()
        Me.Label260 = New System.Windows.Forms.Label()
        Me.Txt_gm0005 = New System.Windows.Forms.TextBox()
        Me.Label261 = New System.Windows.Forms.Label()
        Me.Txt_gm0004 = New System.Windows.Forms.TextBox()
        Me.Label262 = New System.Windows.Forms.Label()
        Me.Txt_gm0003 = New System.Windows.Forms.TextBox()
        Me.Label263 = New System.Windows.Forms.Label()
        Me.Txt_gm0002 = New System.Windows.Forms.TextBox()
        Me.Label264 = New System.Windows.Forms.Label()
        Me.Txt_gm0001 = New System.Windows.Forms.TextBox()
        Me.Label266 = New System.Windows.Forms.Label()
        Me.Gpb_gm0002 = New System.Windows.Forms.GroupBox()
        Me.Chk_gm0000 = New System.Windows.Forms.CheckBox()
        Me.Chk_gm0002 = New System.Windows.Forms.CheckBox()
        Me.Chk_gm0001 = New System.Windows.Forms.CheckBox()
        Me.Tab_P001 = New System.Windows.Forms.TabPage()
        Me.Bt_Help001 = New System.Windows.Forms.Button()
        Me.Gpb_gm0011 = New System.Windows.Forms.GroupBox()
        Me.Label66 = New System.Windows.Forms.Label()
        Me.Txt_gm0016 = New System.Windows.Forms.TextBox()
        Me.Label298 = New System.Windows.Forms.Label()
        Me.Gpb_gm0010 = New System.Windows.Forms.GroupBox()
        Me.Label65 = New System.Windows.Forms.Label()
        Me.Txt_gm0015 = New System.Windows.Forms.TextBox()
        Me.Label299 = New System.Windows.Forms.Label()
        Me.Gpb_gm0009 = New System.Windows.Forms.GroupBox()
        Me.Label69 = New System.Windows.Forms.Label()
        Me.Label68 = New System.Windows.Forms.Label()
        Me.Txt_gm0014 = New System.Windows.Forms.TextBox()
        Me.Label300 = New System.Windows.Forms.Label()
        Me.Txt_gm0013 = New System.Windows.Forms.TextBox()
        Me.Label301 = New System.Windows.Forms.Label()
        Me.Gpb_gm0008 = New System.Windows.Forms.GroupBox()
        Me.Txt_gm0012 = New System.Windows.Forms.TextBox()
        Me.Label302 = New System.Windows.Forms.Label()
        Me.Rbt_gm0011 = New System.Windows.Forms.RadioButton()
        Me.Rbt_gm0010 = New System.Windows.Forms.RadioButton()
        Me.Rbt_gm0009 = New System.Windows.Forms.RadioButton()
        Me.Gpb_gm0007 = New System.Windows.Forms.GroupBox()
        Me.Txt_gm0011 = New System.Windows.Forms.TextBox()
        Me.Label303 = New System.Windows.Forms.Label()
        Me.Txt_gm0010 = New System.Windows.Forms.TextBox()
        Me.Label304 = New System.Windows.Forms.Label()
        Me.Tab_P002 = New System.Windows.Forms.TabPage()
        Me.Btn_gm0001 = New System.Windows.Forms.Button()
        Me.Btn_gm0000 = New System.Windows.Forms.Button()
        Me.Gpb_bk0010 = New System.Windows.Forms.GroupBox()
        Me.Label305 = New System.Windows.Forms.Label()
        Me.Label306 = New System.Windows.Forms.Label()
        Me.Txt_bk0045 = New System.Windows.Forms.TextBox()
        Me.Label307 = New System.Windows.Forms.Label()
        Me.Label308 = New System.Windows.Forms.Label()
        Me.Txt_bk0046 = New System.Windows.Forms.TextBox()
        Me.Txt_bk0050 = New System.Windows.Forms.TextBox()
        Me.Label309 = New System.Windows.Forms.Label()
        Me.Txt_bk0049 = New System.Windows.Forms.TextBox()
        Me.Txt_bk0047 = New System.Windows.Forms.TextBox()
        Me.Txt_bk0048 = New System.Windows.Forms.TextBox()
        Me.Gpb_bk0013 = New System.Windows.Forms.GroupBox()
        Me.Label310 = New System.Windows.Forms.Label()
        Me.Label311 = New System.Windows.Forms.Label()
        Me.Txt_bk0065 = New System.Windows.Forms.TextBox()
        Me.Label312 = New System.Windows.Forms.Label()
        Me.Label313 = New System.Windows.Forms.Label()
        Me.Txt_bk0066 = New System.Windows.Forms.TextBox()
        Me.Txt_bk0070 = New System.Windows.Forms.TextBox()
        Me.Label314 = New System.Windows.Forms.Label()
        Me.Txt_bk0069 = New System.Windows.Forms.TextBox()
        Me.Txt_bk0067 = New System.Windows.Forms.TextBox()
        Me.Txt_bk0068 = New System.Windows.Forms.TextBox()
        Me.Gpb_bk0009 = New System.Windows.Forms.GroupBox()
        Me.Label315 = New System.Windows.Forms.Label()
        Me.Label316 = New System.Windows.Forms.Label()
        Me.Txt_bk0039 = New System.Windows.Forms.TextBox()
        Me.Label317 = New System.Windows.Forms.Label()
        Me.Label318 = New System.Windows.Forms.Label()
        Me.Txt_bk0040 = New System.Windows.Forms.TextBox()
        Me.Txt_bk0044 = New System.Windows.Forms.TextBox()
        Me.Label319 = New System.Windows.Forms.Label()
        Me.Txt_bk0043 = New System.Windows.Forms.TextBox()
        Me.Txt_bk0041 = New System.Windows.Forms.TextBox()
        Me.Txt_bk0042 = New System.Windows.Forms.TextBox()
        Me.Gpb_bk0012 = New System.Windows.Forms.GroupBox()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Txt_bk0064 = New System.Windows.Forms.TextBox()
        Me.Txt_bk0060 = New System.Windows.Forms.TextBox()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Label320 = New System.Windows.Forms.Label()
        Me.Label321 = New System.Windows.Forms.Label()
        Me.Txt_bk0057 = New System.Windows.Forms.TextBox()
        Me.Label322 = New System.Windows.Forms.Label()
        Me.Label323 = New System.Windows.Forms.Label()
        Me.Txt_bk0058 = New System.Windows.Forms.TextBox()
        Me.Txt_bk0063 = New System.Windows.Forms.TextBox()
        Me.Label324 = New System.Windows.Forms.Label()
        Me.Txt_bk0062 = New System.Windows.Forms.TextBox()
        Me.Txt_bk0059 = New System.Windows.Forms.TextBox()
        Me.Txt_bk0061 = New System.Windows.Forms.TextBox()
        Me.Gpb_bk0008 = New System.Windows.Forms.GroupBox()
        Me.Label325 = New System.Windows.Forms.Label()
        Me.Label326 = New System.Windows.Forms.Label()
        Me.Txt_bk0033 = New System.Windows.Forms.TextBox()
        Me.Label327 = New System.Windows.Forms.Label()
        Me.Label328 = New System.Windows.Forms.Label()
        Me.Txt_bk0034 = New System.Windows.Forms.TextBox()
        Me.Txt_bk0038 = New System.Windows.Forms.TextBox()
        Me.Label329 = New System.Windows.Forms.Label()
        Me.Txt_bk0037 = New System.Windows.Forms.TextBox()
        Me.Txt_bk0035 = New System.Windows.Forms.TextBox()
        Me.Txt_bk0036 = New System.Windows.Forms.TextBox()
        Me.Gpb_bk0011 = New System.Windows.Forms.GroupBox()
        Me.Label330 = New System.Windows.Forms.Label()
        Me.Label331 = New System.Windows.Forms.Label()
        Me.Txt_bk0051 = New System.Windows.Forms.TextBox()
        Me.Label332 = New System.Windows.Forms.Label()
        Me.Label333 = New System.Windows.Forms.Label()
        Me.Txt_bk0052 = New System.Windows.Forms.TextBox()
        Me.Txt_bk0056 = New System.Windows.Forms.TextBox()
        Me.Label334 = New System.Windows.Forms.Label()
        Me.Txt_bk0055 = New System.Windows.Forms.TextBox()
        Me.Txt_bk0053 = New System.Windows.Forms.TextBox()
        Me.Txt_bk0054 = New System.Windows.Forms.TextBox()
        Me.Gpb_bk0007 = New System.Windows.Forms.GroupBox()
        Me.Label335 = New System.Windows.Forms.Label()
        Me.Label336 = New System.Windows.Forms.Label()
        Me.Txt_bk0027 = New System.Windows.Forms.TextBox()
        Me.Label337 = New System.Windows.Forms.Label()
        Me.Label339 = New System.Windows.Forms.Label()
        Me.Txt_bk0028 = New System.Windows.Forms.TextBox()
        Me.Txt_bk0032 = New System.Windows.Forms.TextBox()
        Me.Label340 = New System.Windows.Forms.Label()
        Me.Txt_bk0031 = New System.Windows.Forms.TextBox()
        Me.Txt_bk0029 = New System.Windows.Forms.TextBox()
        Me.Txt_bk0030 = New System.Windows.Forms.TextBox()
        Me.Gpb_bk0004 = New System.Windows.Forms.GroupBox()
        Me.Gpb_bk0006 = New System.Windows.Forms.GroupBox()
        Me.Label341 = New System.Windows.Forms.Label()
        Me.Label342 = New System.Windows.Forms.Label()
        Me.Txt_bk0021 = New System.Windows.Forms.TextBox()
        Me.Label343 = New System.Windows.Forms.Label()
        Me.Label344 = New System.Windows.Forms.Label()
        Me.Txt_bk0022 = New System.Windows.Forms.TextBox()
        Me.Txt_bk0026 = New System.Windows.Forms.TextBox()
        Me.Label345 = New System.Windows.Forms.Label()
        Me.Txt_bk0025 = New System.Windows.Forms.TextBox()
        Me.Txt_bk0023 = New System.Windows.Forms.TextBox()
        Me.Txt_bk0024 = New System.Windows.Forms.TextBox()
        Me.Gpb_bk0005 = New System.Windows.Forms.GroupBox()
        Me.Label346 = New System.Windows.Forms.Label()
        Me.Label348 = New System.Windows.Forms.Label()
        Me.Txt_bk0015 = New System.Windows.Forms.TextBox()
        Me.Label349 = New System.Windows.Forms.Label()
        Me.Label350 = New System.Windows.Forms.Label()
        Me.Txt_bk0016 = New System.Windows.Forms.TextBox()
        Me.Txt_bk0020 = New System.Windows.Forms.TextBox()
        Me.Label351 = New System.Windows.Forms.Label()
        Me.Txt_bk0019 = New System.Windows.Forms.TextBox()
        Me.Txt_bk0017 = New System.Windows.Forms.TextBox()
        Me.Txt_bk0018 = New System.Windows.Forms.TextBox()
        Me.Bt_Help002 = New System.Windows.Forms.Button()
        Me.Gpb_bk0000 = New System.Windows.Forms.GroupBox()
        Me.Gpb_bk0003 = New System.Windows.Forms.GroupBox()
        Me.Label352 = New System.Windows.Forms.Label()
        Me.Label353 = New System.Windows.Forms.Label()
        Me.Txt_bk0009 = New System.Windows.Forms.TextBox()
        Me.Label354 = New System.Windows.Forms.Label()
        Me.Label355 = New System.Windows.Forms.Label()
        Me.Txt_bk0010 = New System.Windows.Forms.TextBox()
        Me.Txt_bk0014 = New System.Windows.Forms.TextBox()
        Me.Label356 = New System.Windows.Forms.Label()
        Me.Txt_bk0013 = New System.Windows.Forms.TextBox()
        Me.Txt_bk0011 = New System.Windows.Forms.TextBox()
        Me.Txt_bk0012 = New System.Windows.Forms.TextBox()
        Me.Gpb_bk0001 = New System.Windows.Forms.GroupBox()
        Me.Label357 = New System.Windows.Forms.Label()
        Me.Gpb_bk0002 = New System.Windows.Forms.GroupBox()
        Me.Rbt_bk0001 = New System.Windows.Forms.RadioButton()
        Me.Rbt_bk0000 = New System.Windows.Forms.RadioButton()
        Me.Label358 = New System.Windows.Forms.Label()
        Me.Txt_bk0006 = New System.Windows.Forms.TextBox()
        Me.Txt_bk0008 = New System.Windows.Forms.TextBox()
        Me.Txt_bk0000 = New System.Windows.Forms.TextBox()
        Me.Txt_bk0007 = New System.Windows.Forms.TextBox()
        Me.Label359 = New System.Windows.Forms.Label()
        Me.Label360 = New System.Windows.Forms.Label()
        Me.Label361 = New System.Windows.Forms.Label()
        Me.Txt_bk0001 = New System.Windows.Forms.TextBox()
        Me.Txt_bk0005 = New System.Windows.Forms.TextBox()
        Me.Label362 = New System.Windows.Forms.Label()
        Me.Txt_bk0004 = New System.Windows.Forms.TextBox()
        Me.Txt_bk0002 = New System.Windows.Forms.TextBox()
        Me.Txt_bk0003 = New System.Windows.Forms.TextBox()
        Me.Label363 = New System.Windows.Forms.Label()
        Me.Tab_P003 = New System.Windows.Forms.TabPage()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.Label62 = New System.Windows.Forms.Label()
        Me.Bt_Help003 = New System.Windows.Forms.Button()
        Me.Gpb_gm0301 = New System.Windows.Forms.GroupBox()
        Me.Gpb_gm0303 = New System.Windows.Forms.GroupBox()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.Txt_sf0003 = New System.Windows.Forms.TextBox()
        Me.Lbl_gm0301_Tawami = New System.Windows.Forms.Label()
        Me.Txt_sf0002 = New System.Windows.Forms.TextBox()
        Me.Lbl_gm0300_Tawami = New System.Windows.Forms.Label()
        Me.Gpb_gm0302 = New System.Windows.Forms.GroupBox()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Txt_sf0001 = New System.Windows.Forms.TextBox()
        Me.Lbl_gm0301_FreeArs = New System.Windows.Forms.Label()
        Me.Txt_sf0000 = New System.Windows.Forms.TextBox()
        Me.Lbl_gm0300_FreeArs = New System.Windows.Forms.Label()
        Me.Rbt_sf0001 = New System.Windows.Forms.RadioButton()
        Me.Rbt_sf0000 = New System.Windows.Forms.RadioButton()
        Me.BackgroundWorker1 = New System.ComponentModel.BackgroundWorker()
        Me.OpenFileDialog1 = New System.Windows.Forms.OpenFileDialog()
        Me.SaveFileDialog1 = New System.Windows.Forms.SaveFileDialog()
        Me.StatusStrip1 = New System.Windows.Forms.StatusStrip()
        Me.stb1 = New System.Windows.Forms.ToolStripStatusLabel()
        Me.stb2 = New System.Windows.Forms.ToolStripStatusLabel()
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.ToolStrip2.SuspendLayout()
        Me.ToolStrip1.SuspendLayout()
        Me.MenuStrip1.SuspendLayout()
        Me.Tab_C000.SuspendLayout()
        Me.Tab_P000.SuspendLayout()
        Me.Gpb_gm0004.SuspendLayout()
        Me.GroupBox1.SuspendLayout()
        CType(Me.PictureBox8, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Gpb_gm0003.SuspendLayout()
        Me.Gpb_gm0000.SuspendLayout()
        Me.Gpb_gm0006.SuspendLayout()
        Me.Gpb_gm0001.SuspendLayout()
        Me.Gpb_gm0005.SuspendLayout()
        Me.Gpb_gm0002.SuspendLayout()
        Me.Tab_P001.SuspendLayout()
        Me.Gpb_gm0011.SuspendLayout()
        Me.Gpb_gm0010.SuspendLayout()
        Me.Gpb_gm0009.SuspendLayout()
        Me.Gpb_gm0008.SuspendLayout()
        Me.Gpb_gm0007.SuspendLayout()
        Me.Tab_P002.SuspendLayout()
        Me.Gpb_bk0010.SuspendLayout()
        Me.Gpb_bk0013.SuspendLayout()
        Me.Gpb_bk0009.SuspendLayout()
        Me.Gpb_bk0012.SuspendLayout()
        Me.Gpb_bk0008.SuspendLayout()
        Me.Gpb_bk0011.SuspendLayout()
        Me.Gpb_bk0007.SuspendLayout()
        Me.Gpb_bk0004.SuspendLayout()
        Me.Gpb_bk0006.SuspendLayout()
        Me.Gpb_bk0005.SuspendLayout()
        Me.Gpb_bk0000.SuspendLayout()
        Me.Gpb_bk0003.SuspendLayout()
        Me.Gpb_bk0001.SuspendLayout()
        Me.Gpb_bk0002.SuspendLayout()
        Me.Tab_P003.SuspendLayout()
        Me.Gpb_gm0301.SuspendLayout()
        Me.Gpb_gm0303.SuspendLayout()
        Me.Gpb_gm0302.SuspendLayout()
        Me.StatusStrip1.SuspendLayout()
        Me.SuspendLayout()
        'ToolStrip2
        Me.ToolStrip2.Font = New System.Drawing.Font("Yu Gothic UI", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.ToolStrip2.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.Tool_Bt00, Me.Tool_Bt01, Me.Tool_Bt02, Me.Tool_Bt03, Me.Tool_Bt04, Me.Tool_Bt05, Me.Tool_Bt06, Me.Tool_Bt07, Me.Tool_Bt11, Me.Tool_Bt08, Me.Tool_Bt09, Me.Tool_Bt10})
        Me.ToolStrip2.Location = New System.Drawing.Point(0, 49)
        Me.ToolStrip2.Name = "ToolStrip2"
        Me.ToolStrip2.Size = New System.Drawing.Size(4264, 43)
        Me.ToolStrip2.TabIndex = 1
        Me.ToolStrip2.Text = "ToolStrip2"
        'Tool_Bt00
        Me.Tool_Bt00.AutoSize = False
        Me.Tool_Bt00.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Tool_Bt00.Image = CType(resources.GetObject("Tool_Bt00.Image"), System.Drawing.Image)
        Me.Tool_Bt00.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.Tool_Bt00.Name = "Tool_Bt00"
        Me.Tool_Bt00.Size = New System.Drawing.Size(70, 40)
        Me.Tool_Bt00.Text = "基本条件"
        Me.Tool_Bt00.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        'Tool_Bt01
        Me.Tool_Bt01.AutoSize = False
        Me.Tool_Bt01.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Tool_Bt01.Image = CType(resources.GetObject("Tool_Bt01.Image"), System.Drawing.Image)
        Me.Tool_Bt01.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.Tool_Bt01.Name = "Tool_Bt01"
        Me.Tool_Bt01.Size = New System.Drawing.Size(70, 40)
        Me.Tool_Bt01.Text = "計算条件"
        Me.Tool_Bt01.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        'Tool_Bt02
        Me.Tool_Bt02.AutoSize = False
        Me.Tool_Bt02.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Tool_Bt02.Image = CType(resources.GetObject("Tool_Bt02.Image"), System.Drawing.Image)
        Me.Tool_Bt02.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.Tool_Bt02.Name = "Tool_Bt02"
        Me.Tool_Bt02.Size = New System.Drawing.Size(70, 40)
        Me.Tool_Bt02.Text = "上部工"
        Me.Tool_Bt02.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        'Tool_Bt03
        Me.Tool_Bt03.AutoSize = False
        Me.Tool_Bt03.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Tool_Bt03.Image = CType(resources.GetObject("Tool_Bt03.Image"), System.Drawing.Image)
        Me.Tool_Bt03.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.Tool_Bt03.Name = "Tool_Bt03"
        Me.Tool_Bt03.Size = New System.Drawing.Size(70, 40)
        Me.Tool_Bt03.Text = "前面矢板"
        Me.Tool_Bt03.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        'Tool_Bt04
        Me.Tool_Bt04.AutoSize = False
        Me.Tool_Bt04.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Tool_Bt04.Image = CType(resources.GetObject("Tool_Bt04.Image"), System.Drawing.Image)
        Me.Tool_Bt04.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.Tool_Bt04.Name = "Tool_Bt04"
        Me.Tool_Bt04.Size = New System.Drawing.Size(70, 40)
        Me.Tool_Bt04.Text = "タイ材"
        Me.Tool_Bt04.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        'Tool_Bt05
        Me.Tool_Bt05.AutoSize = False
        Me.Tool_Bt05.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Tool_Bt05.Image = CType(resources.GetObject("Tool_Bt05.Image"), System.Drawing.Image)
        Me.Tool_Bt05.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.Tool_Bt05.Name = "Tool_Bt05"
        Me.Tool_Bt05.Size = New System.Drawing.Size(70, 40)
        Me.Tool_Bt05.Text = "杭寸法"
        Me.Tool_Bt05.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        'Tool_Bt06
        Me.Tool_Bt06.AutoSize = False
        Me.Tool_Bt06.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Tool_Bt06.Image = CType(resources.GetObject("Tool_Bt06.Image"), System.Drawing.Image)
        Me.Tool_Bt06.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.Tool_Bt06.Name = "Tool_Bt06"
        Me.Tool_Bt06.Size = New System.Drawing.Size(70, 40)
        Me.Tool_Bt06.Text = "腐食"
        Me.Tool_Bt06.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        'Tool_Bt07
        Me.Tool_Bt07.AutoSize = False
        Me.Tool_Bt07.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Tool_Bt07.Image = CType(resources.GetObject("Tool_Bt07.Image"), System.Drawing.Image)
        Me.Tool_Bt07.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.Tool_Bt07.Name = "Tool_Bt07"
        Me.Tool_Bt07.Size = New System.Drawing.Size(70, 40)
        Me.Tool_Bt07.Text = "土質条件"
        Me.Tool_Bt07.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        'Tool_Bt11
        Me.Tool_Bt11.AutoSize = False
        Me.Tool_Bt11.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Tool_Bt11.Image = CType(resources.GetObject("Tool_Bt11.Image"), System.Drawing.Image)
        Me.Tool_Bt11.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.Tool_Bt11.Name = "Tool_Bt11"
        Me.Tool_Bt11.Size = New System.Drawing.Size(70, 40)
        Me.Tool_Bt11.Text = "任意土圧"
        Me.Tool_Bt11.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        'Tool_Bt08
        Me.Tool_Bt08.AutoSize = False
        Me.Tool_Bt08.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Tool_Bt08.Image = CType(resources.GetObject("Tool_Bt08.Image"), System.Drawing.Image)
        Me.Tool_Bt08.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.Tool_Bt08.Name = "Tool_Bt08"
        Me.Tool_Bt08.Size = New System.Drawing.Size(70, 40)
        Me.Tool_Bt08.Text = "他外力"
        Me.Tool_Bt08.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        'Tool_Bt09
        Me.Tool_Bt09.AutoSize = False
        Me.Tool_Bt09.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Tool_Bt09.Image = CType(resources.GetObject("Tool_Bt09.Image"), System.Drawing.Image)
        Me.Tool_Bt09.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.Tool_Bt09.Name = "Tool_Bt09"
        Me.Tool_Bt09.Size = New System.Drawing.Size(70, 40)
        Me.Tool_Bt09.Text = "限界状態"
        Me.Tool_Bt09.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        'Tool_Bt10
        Me.Tool_Bt10.AutoSize = False
        Me.Tool_Bt10.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Tool_Bt10.Image = CType(resources.GetObject("Tool_Bt10.Image"), System.Drawing.Image)
        Me.Tool_Bt10.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.Tool_Bt10.Name = "Tool_Bt10"
        Me.Tool_Bt10.Size = New System.Drawing.Size(70, 40)
        Me.Tool_Bt10.Text = "模式図"
        Me.Tool_Bt10.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        'ToolStrip1
        Me.ToolStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripButton1, Me.ToolStripButton2, Me.ToolStripButton3, Me.ToolStripSeparator1, Me.ToolStripButton4, Me.ToolStripButton5, Me.ToolStripSeparator2, Me.ToolStripButton6})
        Me.ToolStrip1.Location = New System.Drawing.Point(0, 24)
        Me.ToolStrip1.Name = "ToolStrip1"
        Me.ToolStrip1.Size = New System.Drawing.Size(4264, 25)
        Me.ToolStrip1.TabIndex = 29
        Me.ToolStrip1.Text = "ToolStrip1"
        'ToolStripButton1
        Me.ToolStripButton1.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.ToolStripButton1.Font = New System.Drawing.Font("Yu Gothic UI", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.ToolStripButton1.Image = CType(resources.GetObject("ToolStripButton1.Image"), System.Drawing.Image)
        Me.ToolStripButton1.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ToolStripButton1.Name = "ToolStripButton1"
        Me.ToolStripButton1.Size = New System.Drawing.Size(23, 22)
        Me.ToolStripButton1.Text = "新規"
        'ToolStripButton2
        Me.ToolStripButton2.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.ToolStripButton2.Image = CType(resources.GetObject("ToolStripButton2.Image"), System.Drawing.Image)
        Me.ToolStripButton2.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ToolStripButton2.Name = "ToolStripButton2"
        Me.ToolStripButton2.Size = New System.Drawing.Size(23, 22)
        Me.ToolStripButton2.Text = "開く"
        'ToolStripButton3
        Me.ToolStripButton3.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.ToolStripButton3.Image = CType(resources.GetObject("ToolStripButton3.Image"), System.Drawing.Image)
        Me.ToolStripButton3.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ToolStripButton3.Name = "ToolStripButton3"
        Me.ToolStripButton3.Size = New System.Drawing.Size(23, 22)
        Me.ToolStripButton3.Text = "上書き保存"
        'ToolStripSeparator1
        Me.ToolStripSeparator1.Name = "ToolStripSeparator1"
        Me.ToolStripSeparator1.Size = New System.Drawing.Size(6, 25)
        'ToolStripButton4
        Me.ToolStripButton4.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.ToolStripButton4.Font = New System.Drawing.Font("Yu Gothic UI", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.ToolStripButton4.Image = CType(resources.GetObject("ToolStripButton4.Image"), System.Drawing.Image)
        Me.ToolStripButton4.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ToolStripButton4.Name = "ToolStripButton4"
        Me.ToolStripButton4.Size = New System.Drawing.Size(23, 22)
        Me.ToolStripButton4.Text = "計算実行"
        'ToolStripButton5
        Me.ToolStripButton5.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.ToolStripButton5.Image = CType(resources.GetObject("ToolStripButton5.Image"), System.Drawing.Image)
        Me.ToolStripButton5.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ToolStripButton5.Name = "ToolStripButton5"
        Me.ToolStripButton5.Size = New System.Drawing.Size(23, 22)
        Me.ToolStripButton5.Text = "帳票印刷"
        'ToolStripSeparator2
        Me.ToolStripSeparator2.Name = "ToolStripSeparator2"
        Me.ToolStripSeparator2.Size = New System.Drawing.Size(6, 25)
        'ToolStripButton6
        Me.ToolStripButton6.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.ToolStripButton6.Image = CType(resources.GetObject("ToolStripButton6.Image"), System.Drawing.Image)
        Me.ToolStripButton6.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ToolStripButton6.Name = "ToolStripButton6"
        Me.ToolStripButton6.Size = New System.Drawing.Size(23, 22)
        Me.ToolStripButton6.Text = "ヘルプ"
        'MenuStrip1
        Me.MenuStrip1.Font = New System.Drawing.Font("Yu Gothic UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.MenuStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.F_ToolStripMenuItem00, Me.F_ToolStripMenuItem01, Me.F_ToolStripMenuItem02, Me.F_ToolStripMenuItem03, Me.F_ToolStripMenuItem04})
        Me.MenuStrip1.Location = New System.Drawing.Point(0, 0)
        Me.MenuStrip1.Name = "MenuStrip1"
        Me.MenuStrip1.Size = New System.Drawing.Size(4264, 24)
        Me.MenuStrip1.TabIndex = 28
        Me.MenuStrip1.Text = "MenuStrip1"
        'F_ToolStripMenuItem00
        Me.F_ToolStripMenuItem00.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.MenuItem_New, Me.MenuItem_Open, Me.MenuItem_Save, Me.MenuItem_SaveAs, Me.ToolStripSeparator3, Me.MenuItem_Print, Me.ToolStripSeparator4, Me.MenuItem_RecentFile00, Me.MenuItem_RecentFile01, Me.MenuItem_RecentFile02, Me.MenuItem_RecentFile03, Me.MenuItem_RecentFile04, Me.ToolStripSeparator5, Me.MenuItem_End})
        Me.F_ToolStripMenuItem00.Font = New System.Drawing.Font("Yu Gothic UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.F_ToolStripMenuItem00.Name = "F_ToolStripMenuItem00"
        Me.F_ToolStripMenuItem00.Size = New System.Drawing.Size(67, 20)
        Me.F_ToolStripMenuItem00.Text = "ファイル(&F)"
        'MenuItem_New
        Me.MenuItem_New.Name = "MenuItem_New"
        Me.MenuItem_New.Size = New System.Drawing.Size(177, 22)
        Me.MenuItem_New.Text = "新規(&N)"
        'MenuItem_Open
        Me.MenuItem_Open.Name = "MenuItem_Open"
        Me.MenuItem_Open.Size = New System.Drawing.Size(177, 22)
        Me.MenuItem_Open.Text = "開く(&O)"
        'MenuItem_Save
        Me.MenuItem_Save.Name = "MenuItem_Save"
        Me.MenuItem_Save.Size = New System.Drawing.Size(177, 22)
        Me.MenuItem_Save.Text = "上書き保存(&S)"
        'MenuItem_SaveAs
        Me.MenuItem_SaveAs.Name = "MenuItem_SaveAs"
        Me.MenuItem_SaveAs.Size = New System.Drawing.Size(177, 22)
        Me.MenuItem_SaveAs.Text = "名前を付けて保存(&A)"
        'ToolStripSeparator3
        Me.ToolStripSeparator3.Name = "ToolStripSeparator3"
        Me.ToolStripSeparator3.Size = New System.Drawing.Size(174, 6)
        'MenuItem_Print
        Me.MenuItem_Print.Name = "MenuItem_Print"
        Me.MenuItem_Print.Size = New System.Drawing.Size(177, 22)
        Me.MenuItem_Print.Text = "帳票印刷(&P)"
        'ToolStripSeparator4
        Me.ToolStripSeparator4.Name = "ToolStripSeparator4"
        Me.ToolStripSeparator4.Size = New System.Drawing.Size(174, 6)
        'MenuItem_RecentFile00
        Me.MenuItem_RecentFile00.Name = "MenuItem_RecentFile00"
        Me.MenuItem_RecentFile00.Size = New System.Drawing.Size(177, 22)
        Me.MenuItem_RecentFile00.Text = "RecentFile0"
        'MenuItem_RecentFile01
        Me.MenuItem_RecentFile01.Name = "MenuItem_RecentFile01"
        Me.MenuItem_RecentFile01.Size = New System.Drawing.Size(177, 22)
        Me.MenuItem_RecentFile01.Text = "RecentFile1"
        'MenuItem_RecentFile02
        Me.MenuItem_RecentFile02.Name = "MenuItem_RecentFile02"
        Me.MenuItem_RecentFile02.Size = New System.Drawing.Size(177, 22)
        Me.MenuItem_RecentFile02.Text = "RecentFile2"
        'MenuItem_RecentFile03
        Me.MenuItem_RecentFile03.Name = "MenuItem_RecentFile03"
        Me.MenuItem_RecentFile03.Size = New System.Drawing.Size(177, 22)
        Me.MenuItem_RecentFile03.Text = "RecentFile3"
        'MenuItem_RecentFile04
        Me.MenuItem_RecentFile04.Name = "MenuItem_RecentFile04"
        Me.MenuItem_RecentFile04.Size = New System.Drawing.Size(177, 22)
        Me.MenuItem_RecentFile04.Text = "RecentFile4"
        'ToolStripSeparator5
        Me.ToolStripSeparator5.Name = "ToolStripSeparator5"
        Me.ToolStripSeparator5.Size = New System.Drawing.Size(174, 6)
        'MenuItem_End
        Me.MenuItem_End.Name = "MenuItem_End"
        Me.MenuItem_End.Size = New System.Drawing.Size(177, 22)
        Me.MenuItem_End.Text = "終了(&F)"
        'F_ToolStripMenuItem01
        Me.F_ToolStripMenuItem01.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.MenuItem_Input000, Me.MenuItem_Input001, Me.MenuItem_Input002, Me.MenuItem_Input003, Me.MenuItem_Input004, Me.MenuItem_Input005, Me.MenuItem_Input006, Me.MenuItem_Input007, Me.MenuItem_Input011, Me.MenuItem_Input008, Me.MenuItem_Input009, Me.MenuItem_Input010})
        Me.F_ToolStripMenuItem01.Font = New System.Drawing.Font("Yu Gothic UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.F_ToolStripMenuItem01.Name = "F_ToolStripMenuItem01"
        Me.F_ToolStripMenuItem01.Size = New System.Drawing.Size(80, 20)
        Me.F_ToolStripMenuItem01.Text = "データ入力(&I)"
        'MenuItem_Input000
        Me.MenuItem_Input000.Name = "MenuItem_Input000"
        Me.MenuItem_Input000.Size = New System.Drawing.Size(139, 22)
        Me.MenuItem_Input000.Text = "基本条件(&A)"
        'MenuItem_Input001
        Me.MenuItem_Input001.Name = "MenuItem_Input001"
        Me.MenuItem_Input001.Size = New System.Drawing.Size(139, 22)
        Me.MenuItem_Input001.Text = "計算条件(&B)"
        'MenuItem_Input002
        Me.MenuItem_Input002.Name = "MenuItem_Input002"
        Me.MenuItem_Input002.Size = New System.Drawing.Size(139, 22)
        Me.MenuItem_Input002.Text = "上部工(&C)"
        'MenuItem_Input003
        Me.MenuItem_Input003.Name = "MenuItem_Input003"
        Me.MenuItem_Input003.Size = New System.Drawing.Size(139, 22)
        Me.MenuItem_Input003.Text = "前面矢板(&D)"
        'MenuItem_Input004
        Me.MenuItem_Input004.Name = "MenuItem_Input004"
        Me.MenuItem_Input004.Size = New System.Drawing.Size(139, 22)
        Me.MenuItem_Input004.Text = "タイ材(&E)"
        'MenuItem_Input005
        Me.MenuItem_Input005.Name = "MenuItem_Input005"
        Me.MenuItem_Input005.Size = New System.Drawing.Size(139, 22)
        Me.MenuItem_Input005.Text = "杭条件(&F)"
        'MenuItem_Input006
        Me.MenuItem_Input006.Name = "MenuItem_Input006"
        Me.MenuItem_Input006.Size = New System.Drawing.Size(139, 22)
        Me.MenuItem_Input006.Text = "腐食(&G)"
        'MenuItem_Input007
        Me.MenuItem_Input007.Name = "MenuItem_Input007"
        Me.MenuItem_Input007.Size = New System.Drawing.Size(139, 22)
        Me.MenuItem_Input007.Text = "土質条件(&H)"
        'MenuItem_Input011
        Me.MenuItem_Input011.Name = "MenuItem_Input011"
        Me.MenuItem_Input011.Size = New System.Drawing.Size(139, 22)
        Me.MenuItem_Input011.Text = "任意土圧(I)"
        'MenuItem_Input008
        Me.MenuItem_Input008.Name = "MenuItem_Input008"
        Me.MenuItem_Input008.Size = New System.Drawing.Size(139, 22)
        Me.MenuItem_Input008.Text = "他外力(&J)"
        'MenuItem_Input009
        Me.MenuItem_Input009.Name = "MenuItem_Input009"
        Me.MenuItem_Input009.Size = New System.Drawing.Size(139, 22)
        Me.MenuItem_Input009.Text = "限界状態(&K)"
        'MenuItem_Input010
        Me.MenuItem_Input010.Name = "MenuItem_Input010"
        Me.MenuItem_Input010.Size = New System.Drawing.Size(139, 22)
        Me.MenuItem_Input010.Text = "模式図(&L)"
        'F_ToolStripMenuItem02
        Me.F_ToolStripMenuItem02.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.MenuItem_APD00, Me.MenuItem_APD01})
        Me.F_ToolStripMenuItem02.Font = New System.Drawing.Font("Yu Gothic UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.F_ToolStripMenuItem02.Name = "F_ToolStripMenuItem02"
        Me.F_ToolStripMenuItem02.Size = New System.Drawing.Size(57, 20)
        Me.F_ToolStripMenuItem02.Text = "設定(&E)"
        'MenuItem_APD00
        Me.MenuItem_APD00.Name = "MenuItem_APD00"
        Me.MenuItem_APD00.Size = New System.Drawing.Size(201, 22)
        Me.MenuItem_APD00.Text = "任意矢板の追加(&A)"
        'MenuItem_APD01
        Me.MenuItem_APD01.Name = "MenuItem_APD01"
        Me.MenuItem_APD01.Size = New System.Drawing.Size(201, 22)
        Me.MenuItem_APD01.Text = "任意腹起こし材の追加(&H)"
        'F_ToolStripMenuItem03
        Me.F_ToolStripMenuItem03.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.MenuItem_RunCal, Me.MenuItem_RunDsp})
        Me.F_ToolStripMenuItem03.Font = New System.Drawing.Font("Yu Gothic UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.F_ToolStripMenuItem03.Name = "F_ToolStripMenuItem03"
        Me.F_ToolStripMenuItem03.Size = New System.Drawing.Size(58, 20)
        Me.F_ToolStripMenuItem03.Text = "計算(&C)"
        'MenuItem_RunCal
        Me.MenuItem_RunCal.Name = "MenuItem_RunCal"
        Me.MenuItem_RunCal.Size = New System.Drawing.Size(138, 22)
        Me.MenuItem_RunCal.Text = "実行(&S)"
        'MenuItem_RunDsp
        Me.MenuItem_RunDsp.Name = "MenuItem_RunDsp"
        Me.MenuItem_RunDsp.Size = New System.Drawing.Size(138, 22)
        Me.MenuItem_RunDsp.Text = "結果表示(&D)"
        'F_ToolStripMenuItem04
        Me.F_ToolStripMenuItem04.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.MenuItem_HelpM, Me.MenuItem_HelpN, Me.MenuItem_QandA, Me.ToolStripSeparator6, Me.MenuItem_HelpV, Me.ToolStripSeparator7, Me.MenuItem_User_Page, Me.MenuItem_RevRec, Me.MenuItem_Update, Me.MenuItem_NewVer})
        Me.F_ToolStripMenuItem04.Font = New System.Drawing.Font("Yu Gothic UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.F_ToolStripMenuItem04.Name = "F_ToolStripMenuItem04"
        Me.F_ToolStripMenuItem04.Size = New System.Drawing.Size(65, 20)
        Me.F_ToolStripMenuItem04.Text = "ヘルプ(&H)"
        'MenuItem_HelpM
        Me.MenuItem_HelpM.Name = "MenuItem_HelpM"
        Me.MenuItem_HelpM.Size = New System.Drawing.Size(244, 22)
        Me.MenuItem_HelpM.Text = "操作説明(&M)"
        'MenuItem_HelpN
        Me.MenuItem_HelpN.Name = "MenuItem_HelpN"
        Me.MenuItem_HelpN.Size = New System.Drawing.Size(244, 22)
        Me.MenuItem_HelpN.Text = "商品概説(&N)"
        'MenuItem_QandA
        Me.MenuItem_QandA.Name = "MenuItem_QandA"
        Me.MenuItem_QandA.Size = New System.Drawing.Size(244, 22)
        Me.MenuItem_QandA.Text = "よくある質問(&Q)"
        'ToolStripSeparator6
        Me.ToolStripSeparator6.Name = "ToolStripSeparator6"
        Me.ToolStripSeparator6.Size = New System.Drawing.Size(241, 6)
        'MenuItem_HelpV
        Me.MenuItem_HelpV.Name = "MenuItem_HelpV"
        Me.MenuItem_HelpV.Size = New System.Drawing.Size(244, 22)
        Me.MenuItem_HelpV.Text = "バージョン情報(&A)"
        'ToolStripSeparator7
        Me.ToolStripSeparator7.Name = "ToolStripSeparator7"
        Me.ToolStripSeparator7.Size = New System.Drawing.Size(241, 6)
        'MenuItem_User_Page
        Me.MenuItem_User_Page.Name = "MenuItem_User_Page"
        Me.MenuItem_User_Page.Size = New System.Drawing.Size(244, 22)
        Me.MenuItem_User_Page.Text = "ライセンス認証ユーザーページ(&W)"
        'MenuItem_RevRec
        Me.MenuItem_RevRec.Name = "MenuItem_RevRec"
        Me.MenuItem_RevRec.Size = New System.Drawing.Size(244, 22)
        Me.MenuItem_RevRec.Text = "更新履歴の確認(&R)"
        'MenuItem_Update
        Me.MenuItem_Update.Name = "MenuItem_Update"
        Me.MenuItem_Update.Size = New System.Drawing.Size(244, 22)
        Me.MenuItem_Update.Text = "最新バージョンの確認(&U)"
        'MenuItem_NewVer
        Me.MenuItem_NewVer.Name = "MenuItem_NewVer"
        Me.MenuItem_NewVer.Size = New System.Drawing.Size(244, 22)
        Me.MenuItem_NewVer.Text = "起動時に最新バージョンをチェック(&V)"
        'Tab_C000
        Me.Tab_C000.Controls.Add(Me.Tab_P000)
        Me.Tab_C000.Controls.Add(Me.Tab_P001)
        Me.Tab_C000.Controls.Add(Me.Tab_P002)
        Me.Tab_C000.Controls.Add(Me.Tab_P003)
        Me.Tab_C000.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Tab_C000.ItemSize = New System.Drawing.Size(186, 24)
        Me.Tab_C000.Location = New System.Drawing.Point(34, 115)
        Me.Tab_C000.Name = "Tab_C000"
        Me.Tab_C000.SelectedIndex = 0
        Me.Tab_C000.Size = New System.Drawing.Size(944, 563)
        Me.Tab_C000.SizeMode = System.Windows.Forms.TabSizeMode.Fixed
        Me.Tab_C000.TabIndex = 64
        'Tab_P000
        Me.Tab_P000.Controls.Add(Me.Gpb_gm0004)
        Me.Tab_P000.Controls.Add(Me.GroupBox1)
        Me.Tab_P000.Controls.Add(Me.Bt_Help000)
        Me.Tab_P000.Controls.Add(Me.PictureBox8)
        Me.Tab_P000.Controls.Add(Me.Gpb_gm0003)
        Me.Tab_P000.Controls.Add(Me.Gpb_gm0000)
        Me.Tab_P000.Controls.Add(Me.Gpb_gm0006)
        Me.Tab_P000.Controls.Add(Me.Gpb_gm0001)
        Me.Tab_P000.Controls.Add(Me.Gpb_gm0005)
        Me.Tab_P000.Controls.Add(Me.Gpb_gm0002)
        Me.Tab_P000.Location = New System.Drawing.Point(4, 28)
        Me.Tab_P000.Name = "Tab_P000"
        Me.Tab_P000.Size = New System.Drawing.Size(936, 531)
        Me.Tab_P000.TabIndex = 3
        Me.Tab_P000.Text = "条件その1"
        Me.Tab_P000.UseVisualStyleBackColor = True
        'Gpb_gm0004
        Me.Gpb_gm0004.Controls.Add(Me.Rbt_gm0006)
        Me.Gpb_gm0004.Controls.Add(Me.Rbt_gm0005)
        Me.Gpb_gm0004.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Gpb_gm0004.Location = New System.Drawing.Point(261, 353)
        Me.Gpb_gm0004.Name = "Gpb_gm0004"
        Me.Gpb_gm0004.Size = New System.Drawing.Size(314, 72)
        Me.Gpb_gm0004.TabIndex = 4
        Me.Gpb_gm0004.TabStop = False
        Me.Gpb_gm0004.Text = "丸め方法"
        'Rbt_gm0006
        Me.Rbt_gm0006.AutoSize = True
        Me.Rbt_gm0006.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Rbt_gm0006.Location = New System.Drawing.Point(13, 42)
        Me.Rbt_gm0006.Name = "Rbt_gm0006"
        Me.Rbt_gm0006.Size = New System.Drawing.Size(206, 19)
        Me.Rbt_gm0006.TabIndex = 1
        Me.Rbt_gm0006.TabStop = True
        Me.Rbt_gm0006.Text = "四捨五入(JIS Z8401 規則B)"
        Me.Rbt_gm0006.UseVisualStyleBackColor = True
        'Rbt_gm0005
        Me.Rbt_gm0005.AutoSize = True
        Me.Rbt_gm0005.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Rbt_gm0005.Location = New System.Drawing.Point(13, 19)
        Me.Rbt_gm0005.Name = "Rbt_gm0005"
        Me.Rbt_gm0005.Size = New System.Drawing.Size(205, 19)
        Me.Rbt_gm0005.TabIndex = 0
        Me.Rbt_gm0005.TabStop = True
        Me.Rbt_gm0005.Text = "五捨五入(JIS Z8401 規則A)"
        Me.Rbt_gm0005.UseVisualStyleBackColor = True
        'GroupBox1
        Me.GroupBox1.Controls.Add(Me.RadioButton1)
        Me.GroupBox1.Controls.Add(Me.RadioButton2)
        Me.GroupBox1.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.GroupBox1.Location = New System.Drawing.Point(668, 446)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(315, 71)
        Me.GroupBox1.TabIndex = 7
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "津波-引き波時の考え方"
        Me.GroupBox1.Visible = False
        'RadioButton1
        Me.RadioButton1.AutoSize = True
        Me.RadioButton1.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.RadioButton1.Location = New System.Drawing.Point(13, 42)
        Me.RadioButton1.Name = "RadioButton1"
        Me.RadioButton1.Size = New System.Drawing.Size(97, 19)
        Me.RadioButton1.TabIndex = 1
        Me.RadioButton1.TabStop = True
        Me.RadioButton1.Text = "異常時扱い"
        Me.RadioButton1.UseVisualStyleBackColor = True
        'RadioButton2
        Me.RadioButton2.AutoSize = True
        Me.RadioButton2.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.RadioButton2.Location = New System.Drawing.Point(13, 19)
        Me.RadioButton2.Name = "RadioButton2"
        Me.RadioButton2.Size = New System.Drawing.Size(82, 19)
        Me.RadioButton2.TabIndex = 0
        Me.RadioButton2.TabStop = True
        Me.RadioButton2.Text = "常時扱い"
        Me.RadioButton2.UseVisualStyleBackColor = True
        'Bt_Help000
        Me.Bt_Help000.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Bt_Help000.Location = New System.Drawing.Point(874, 4)
        Me.Bt_Help000.Name = "Bt_Help000"
        Me.Bt_Help000.Size = New System.Drawing.Size(54, 22)
        Me.Bt_Help000.TabIndex = 44
        Me.Bt_Help000.Text = "ヘルプ"
        Me.Bt_Help000.UseVisualStyleBackColor = True
        'PictureBox8
        Me.PictureBox8.BackColor = System.Drawing.Color.Black
        Me.PictureBox8.Image = CType(resources.GetObject("PictureBox8.Image"), System.Drawing.Image)
        Me.PictureBox8.Location = New System.Drawing.Point(587, 41)
        Me.PictureBox8.Name = "PictureBox8"
        Me.PictureBox8.Size = New System.Drawing.Size(324, 382)
        Me.PictureBox8.TabIndex = 43
        Me.PictureBox8.TabStop = False
        'Gpb_gm0003
        Me.Gpb_gm0003.Controls.Add(Me.Rbt_gm0004)
        Me.Gpb_gm0003.Controls.Add(Me.Rbt_gm0003)
        Me.Gpb_gm0003.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Gpb_gm0003.Location = New System.Drawing.Point(26, 280)
        Me.Gpb_gm0003.Name = "Gpb_gm0003"
        Me.Gpb_gm0003.Size = New System.Drawing.Size(226, 71)
        Me.Gpb_gm0003.TabIndex = 3
        Me.Gpb_gm0003.TabStop = False
        Me.Gpb_gm0003.Text = "結合計算設計方法"
        'Rbt_gm0004
        Me.Rbt_gm0004.AutoSize = True
        Me.Rbt_gm0004.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Rbt_gm0004.Location = New System.Drawing.Point(13, 42)
        Me.Rbt_gm0004.Name = "Rbt_gm0004"
        Me.Rbt_gm0004.Size = New System.Drawing.Size(130, 19)
        Me.Rbt_gm0004.TabIndex = 1
        Me.Rbt_gm0004.TabStop = True
        Me.Rbt_gm0004.Text = "限界状態設計法"
        Me.Rbt_gm0004.UseVisualStyleBackColor = True
        'Rbt_gm0003
        Me.Rbt_gm0003.AutoSize = True
        Me.Rbt_gm0003.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Rbt_gm0003.Location = New System.Drawing.Point(13, 19)
        Me.Rbt_gm0003.Name = "Rbt_gm0003"
        Me.Rbt_gm0003.Size = New System.Drawing.Size(115, 19)
        Me.Rbt_gm0003.TabIndex = 0
        Me.Rbt_gm0003.TabStop = True
        Me.Rbt_gm0003.Text = "許容応力度法"
        Me.Rbt_gm0003.UseVisualStyleBackColor = True
        'Gpb_gm0000
        Me.Gpb_gm0000.Controls.Add(Me.Txt_gm0000)
        Me.Gpb_gm0000.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Gpb_gm0000.Location = New System.Drawing.Point(26, 33)
        Me.Gpb_gm0000.Name = "Gpb_gm0000"
        Me.Gpb_gm0000.Size = New System.Drawing.Size(547, 51)
        Me.Gpb_gm0000.TabIndex = 0
        Me.Gpb_gm0000.TabStop = False
        Me.Gpb_gm0000.Text = "業務名称（半角６０文字まで）"
        'Txt_gm0000
        Me.Txt_gm0000.Location = New System.Drawing.Point(10, 19)
        Me.Txt_gm0000.MaxLength = 60
        Me.Txt_gm0000.Name = "Txt_gm0000"
        Me.Txt_gm0000.Size = New System.Drawing.Size(524, 22)
        Me.Txt_gm0000.TabIndex = 0
        'Gpb_gm0006
        Me.Gpb_gm0006.Controls.Add(Me.Rbt_gm0008)
        Me.Gpb_gm0006.Controls.Add(Me.Rbt_gm0007)
        Me.Gpb_gm0006.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Gpb_gm0006.Location = New System.Drawing.Point(27, 354)
        Me.Gpb_gm0006.Name = "Gpb_gm0006"
        Me.Gpb_gm0006.Size = New System.Drawing.Size(226, 71)
        Me.Gpb_gm0006.TabIndex = 6
        Me.Gpb_gm0006.TabStop = False
        Me.Gpb_gm0006.Text = "タイ材・腹起こし材"
        'Rbt_gm0008
        Me.Rbt_gm0008.AutoSize = True
        Me.Rbt_gm0008.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Rbt_gm0008.Location = New System.Drawing.Point(13, 42)
        Me.Rbt_gm0008.Name = "Rbt_gm0008"
        Me.Rbt_gm0008.Size = New System.Drawing.Size(49, 19)
        Me.Rbt_gm0008.TabIndex = 1
        Me.Rbt_gm0008.TabStop = True
        Me.Rbt_gm0008.Text = "なし"
        Me.Rbt_gm0008.UseVisualStyleBackColor = True
        'Rbt_gm0007
        Me.Rbt_gm0007.AutoSize = True
        Me.Rbt_gm0007.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Rbt_gm0007.Location = New System.Drawing.Point(13, 19)
        Me.Rbt_gm0007.Name = "Rbt_gm0007"
        Me.Rbt_gm0007.Size = New System.Drawing.Size(46, 19)
        Me.Rbt_gm0007.TabIndex = 0
        Me.Rbt_gm0007.TabStop = True
        Me.Rbt_gm0007.Text = "あり"
        Me.Rbt_gm0007.UseVisualStyleBackColor = True
        'Gpb_gm0001
        Me.Gpb_gm0001.Controls.Add(Me.Rbt_gm0002)
        Me.Gpb_gm0001.Controls.Add(Me.Rbt_gm0001)
        Me.Gpb_gm0001.Controls.Add(Me.Rbt_gm0000)
        Me.Gpb_gm0001.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Gpb_gm0001.Location = New System.Drawing.Point(26, 86)
        Me.Gpb_gm0001.Name = "Gpb_gm0001"
        Me.Gpb_gm0001.Size = New System.Drawing.Size(226, 94)
        Me.Gpb_gm0001.TabIndex = 1
        Me.Gpb_gm0001.TabStop = False
        Me.Gpb_gm0001.Text = "設計基準"
        'Rbt_gm0002
        Me.Rbt_gm0002.AutoSize = True
        Me.Rbt_gm0002.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Rbt_gm0002.Location = New System.Drawing.Point(13, 65)
        Me.Rbt_gm0002.Name = "Rbt_gm0002"
        Me.Rbt_gm0002.Size = New System.Drawing.Size(185, 19)
        Me.Rbt_gm0002.TabIndex = 2
        Me.Rbt_gm0002.TabStop = True
        Me.Rbt_gm0002.Text = "許容応力度法(漁港基準)"
        Me.Rbt_gm0002.UseVisualStyleBackColor = True
        'Rbt_gm0001
        Me.Rbt_gm0001.AutoSize = True
        Me.Rbt_gm0001.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Rbt_gm0001.Location = New System.Drawing.Point(13, 42)
        Me.Rbt_gm0001.Name = "Rbt_gm0001"
        Me.Rbt_gm0001.Size = New System.Drawing.Size(121, 19)
        Me.Rbt_gm0001.TabIndex = 1
        Me.Rbt_gm0001.TabStop = True
        Me.Rbt_gm0001.Text = "港湾基準(H11)"
        Me.Rbt_gm0001.UseVisualStyleBackColor = True
        'Rbt_gm0000
        Me.Rbt_gm0000.AutoSize = True
        Me.Rbt_gm0000.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Rbt_gm0000.Location = New System.Drawing.Point(13, 19)
        Me.Rbt_gm0000.Name = "Rbt_gm0000"
        Me.Rbt_gm0000.Size = New System.Drawing.Size(121, 19)
        Me.Rbt_gm0000.TabIndex = 0
        Me.Rbt_gm0000.TabStop = True
        Me.Rbt_gm0000.Text = "港湾基準(H30)"
        Me.Rbt_gm0000.UseVisualStyleBackColor = True
        'Gpb_gm0005
        Me.Gpb_gm0005.Controls.Add(Me.Label91)
        Me.Gpb_gm0005.Controls.Add(Me.Label90)
        Me.Gpb_gm0005.Controls.Add(Me.Label89)
        Me.Gpb_gm0005.Controls.Add(Me.Label88)
        Me.Gpb_gm0005.Controls.Add(Me.Label82)
        Me.Gpb_gm0005.Controls.Add(Me.Label81)
        Me.Gpb_gm0005.Controls.Add(Me.Label80)
        Me.Gpb_gm0005.Controls.Add(Me.Label79)
        Me.Gpb_gm0005.Controls.Add(Me.Label78)
        Me.Gpb_gm0005.Controls.Add(Me.Label77)
        Me.Gpb_gm0005.Controls.Add(Me.Txt_gm0009)
        Me.Gpb_gm0005.Controls.Add(Me.Txt_gm0008)
        Me.Gpb_gm0005.Controls.Add(Me.Label258)
        Me.Gpb_gm0005.Controls.Add(Me.Txt_gm0007)
        Me.Gpb_gm0005.Controls.Add(Me.Label259)
        Me.Gpb_gm0005.Controls.Add(Me.Txt_gm0006)
        Me.Gpb_gm0005.Controls.Add(Me.Label260)
        Me.Gpb_gm0005.Controls.Add(Me.Txt_gm0005)
        Me.Gpb_gm0005.Controls.Add(Me.Label261)
        Me.Gpb_gm0005.Controls.Add(Me.Txt_gm0004)
        Me.Gpb_gm0005.Controls.Add(Me.Label262)
        Me.Gpb_gm0005.Controls.Add(Me.Txt_gm0003)
        Me.Gpb_gm0005.Controls.Add(Me.Label263)
        Me.Gpb_gm0005.Controls.Add(Me.Txt_gm0002)
        Me.Gpb_gm0005.Controls.Add(Me.Label264)
        Me.Gpb_gm0005.Controls.Add(Me.Txt_gm0001)
        Me.Gpb_gm0005.Controls.Add(Me.Label266)
        Me.Gpb_gm0005.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Gpb_gm0005.Location = New System.Drawing.Point(258, 86)
        Me.Gpb_gm0005.Name = "Gpb_gm0005"
        Me.Gpb_gm0005.Size = New System.Drawing.Size(315, 240)
        Me.Gpb_gm0005.TabIndex = 5
        Me.Gpb_gm0005.TabStop = False
        Me.Gpb_gm0005.Text = "形状寸法"
        'Label91
        Me.Label91.AutoSize = True
        Me.Label91.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label91.Location = New System.Drawing.Point(184, 213)
        Me.Label91.Name = "Label91"
        Me.Label91.Size = New System.Drawing.Size(33, 15)
        Me.Label91.TabIndex = 26
        Me.Label91.Text = " (m)"
        'Label90
        Me.Label90.AutoSize = True
        Me.Label90.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label90.Location = New System.Drawing.Point(184, 189)
        Me.Label90.Name = "Label90"
        Me.Label90.Size = New System.Drawing.Size(33, 15)
        Me.Label90.TabIndex = 25
        Me.Label90.Text = " (m)"
        'Label89
        Me.Label89.AutoSize = True
        Me.Label89.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label89.Location = New System.Drawing.Point(180, 165)
        Me.Label89.Name = "Label89"
        Me.Label89.Size = New System.Drawing.Size(37, 15)
        Me.Label89.TabIndex = 24
        Me.Label89.Text = " (度)"
        'Label88
        Me.Label88.AutoSize = True
        Me.Label88.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label88.Location = New System.Drawing.Point(184, 141)
        Me.Label88.Name = "Label88"
        Me.Label88.Size = New System.Drawing.Size(33, 15)
        Me.Label88.TabIndex = 23
        Me.Label88.Text = " (m)"
        'Label82
        Me.Label82.AutoSize = True
        Me.Label82.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label82.Location = New System.Drawing.Point(184, 117)
        Me.Label82.Name = "Label82"
        Me.Label82.Size = New System.Drawing.Size(33, 15)
        Me.Label82.TabIndex = 22
        Me.Label82.Text = " (m)"
        'Label81
        Me.Label81.AutoSize = True
        Me.Label81.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label81.Location = New System.Drawing.Point(184, 93)
        Me.Label81.Name = "Label81"
        Me.Label81.Size = New System.Drawing.Size(33, 15)
        Me.Label81.TabIndex = 21
        Me.Label81.Text = " (m)"
        'Label80
        Me.Label80.AutoSize = True
        Me.Label80.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label80.Location = New System.Drawing.Point(184, 69)
        Me.Label80.Name = "Label80"
        Me.Label80.Size = New System.Drawing.Size(33, 15)
        Me.Label80.TabIndex = 20
        Me.Label80.Text = " (m)"
        'Label79
        Me.Label79.AutoSize = True
        Me.Label79.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label79.Location = New System.Drawing.Point(184, 45)
        Me.Label79.Name = "Label79"
        Me.Label79.Size = New System.Drawing.Size(33, 15)
        Me.Label79.TabIndex = 19
        Me.Label79.Text = " (m)"
        'Label78
        Me.Label78.AutoSize = True
        Me.Label78.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label78.Location = New System.Drawing.Point(184, 21)
        Me.Label78.Name = "Label78"
        Me.Label78.Size = New System.Drawing.Size(33, 15)
        Me.Label78.TabIndex = 18
        Me.Label78.Text = " (m)"
        'Label77
        Me.Label77.AutoSize = True
        Me.Label77.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label77.Location = New System.Drawing.Point(9, 187)
        Me.Label77.Name = "Label77"
        Me.Label77.Size = New System.Drawing.Size(170, 15)
        Me.Label77.TabIndex = 17
        Me.Label77.Text = "h. 矢板：棚前面からの距離"
        'Txt_gm0009
        Me.Txt_gm0009.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Txt_gm0009.Location = New System.Drawing.Point(219, 209)
        Me.Txt_gm0009.Name = "Txt_gm0009"
        Me.Txt_gm0009.Size = New System.Drawing.Size(83, 22)
        Me.Txt_gm0009.TabIndex = 16
        'Txt_gm0008
        Me.Txt_gm0008.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Txt_gm0008.Location = New System.Drawing.Point(219, 185)
        Me.Txt_gm0008.Name = "Txt_gm0008"
        Me.Txt_gm0008.Size = New System.Drawing.Size(83, 22)
        Me.Txt_gm0008.TabIndex = 14
        'Label258
        Me.Label258.AutoSize = True
        Me.Label258.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label258.Location = New System.Drawing.Point(9, 211)
        Me.Label258.Name = "Label258"
        Me.Label258.Size = New System.Drawing.Size(142, 15)
        Me.Label258.TabIndex = 15
        Me.Label258.Text = "土圧計算範囲下限高"
        'Txt_gm0007
        Me.Txt_gm0007.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Txt_gm0007.Location = New System.Drawing.Point(219, 161)
        Me.Txt_gm0007.Name = "Txt_gm0007"
        Me.Txt_gm0007.Size = New System.Drawing.Size(83, 22)
        Me.Txt_gm0007.TabIndex = 12
        'Label259
        Me.Label259.AutoSize = True
        Me.Label259.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label259.Location = New System.Drawing.Point(9, 164)
        Me.Label259.Name = "Label259"
        Me.Label259.Size = New System.Drawing.Size(124, 15)
        Me.Label259.TabIndex = 13
        Me.Label259.Text = "g. 海底面の傾斜角"
        'Txt_gm0006
        Me.Txt_gm0006.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Txt_gm0006.Location = New System.Drawing.Point(219, 137)
        Me.Txt_gm0006.Name = "Txt_gm0006"
        Me.Txt_gm0006.Size = New System.Drawing.Size(83, 22)
        Me.Txt_gm0006.TabIndex = 10
        'Label260
        Me.Label260.AutoSize = True
        Me.Label260.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label260.Location = New System.Drawing.Point(9, 140)
        Me.Label260.Name = "Label260"
        Me.Label260.Size = New System.Drawing.Size(110, 15)
        Me.Label260.TabIndex = 11
        Me.Label260.Text = "f. 設計海底面高"
        'Txt_gm0005
        Me.Txt_gm0005.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Txt_gm0005.Location = New System.Drawing.Point(219, 113)
        Me.Txt_gm0005.Name = "Txt_gm0005"
        Me.Txt_gm0005.Size = New System.Drawing.Size(83, 22)
        Me.Txt_gm0005.TabIndex = 8
        'Label261
        Me.Label261.AutoSize = True
        Me.Label261.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label261.Location = New System.Drawing.Point(9, 116)
        Me.Label261.Name = "Label261"
        Me.Label261.Size = New System.Drawing.Size(83, 15)
        Me.Label261.TabIndex = 9
        Me.Label261.Text = "e. 棚底版幅"
        'Txt_gm0004
        Me.Txt_gm0004.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Txt_gm0004.Location = New System.Drawing.Point(219, 89)
        Me.Txt_gm0004.Name = "Txt_gm0004"
        Me.Txt_gm0004.Size = New System.Drawing.Size(83, 22)
        Me.Txt_gm0004.TabIndex = 6
        'Label262
        Me.Label262.AutoSize = True
        Me.Label262.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label262.Location = New System.Drawing.Point(9, 92)
        Me.Label262.Name = "Label262"
        Me.Label262.Size = New System.Drawing.Size(82, 15)
        Me.Label262.TabIndex = 7
        Me.Label262.Text = "d. 棚底面高"
        'Txt_gm0003
        Me.Txt_gm0003.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Txt_gm0003.Location = New System.Drawing.Point(219, 65)
        Me.Txt_gm0003.Name = "Txt_gm0003"
        Me.Txt_gm0003.Size = New System.Drawing.Size(83, 22)
        Me.Txt_gm0003.TabIndex = 4
        'Label263
        Me.Label263.AutoSize = True
        Me.Label263.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label263.Location = New System.Drawing.Point(9, 68)
        Me.Label263.Name = "Label263"
        Me.Label263.Size = New System.Drawing.Size(83, 15)
        Me.Label263.TabIndex = 5
        Me.Label263.Text = "c. 棚天端高"
        'Txt_gm0002
        Me.Txt_gm0002.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Txt_gm0002.Location = New System.Drawing.Point(219, 41)
        Me.Txt_gm0002.Name = "Txt_gm0002"
        Me.Txt_gm0002.Size = New System.Drawing.Size(83, 22)
        Me.Txt_gm0002.TabIndex = 2
        'Label264
        Me.Label264.AutoSize = True
        Me.Label264.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label264.Location = New System.Drawing.Point(9, 44)
        Me.Label264.Name = "Label264"
        Me.Label264.Size = New System.Drawing.Size(97, 15)
        Me.Label264.TabIndex = 3
        Me.Label264.Text = "b. 矢板天端高"
        'Txt_gm0001
        Me.Txt_gm0001.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Txt_gm0001.Location = New System.Drawing.Point(219, 17)
        Me.Txt_gm0001.Name = "Txt_gm0001"
        Me.Txt_gm0001.Size = New System.Drawing.Size(83, 22)
        Me.Txt_gm0001.TabIndex = 0
        'Label266
        Me.Label266.AutoSize = True
        Me.Label266.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label266.Location = New System.Drawing.Point(9, 20)
        Me.Label266.Name = "Label266"
        Me.Label266.Size = New System.Drawing.Size(112, 15)
        Me.Label266.TabIndex = 1
        Me.Label266.Text = "a. 地表面天端高"
        'Gpb_gm0002
        Me.Gpb_gm0002.Controls.Add(Me.Chk_gm0000)
        Me.Gpb_gm0002.Controls.Add(Me.Chk_gm0002)
        Me.Gpb_gm0002.Controls.Add(Me.Chk_gm0001)
        Me.Gpb_gm0002.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Gpb_gm0002.Location = New System.Drawing.Point(26, 183)
        Me.Gpb_gm0002.Name = "Gpb_gm0002"
        Me.Gpb_gm0002.Size = New System.Drawing.Size(226, 94)
        Me.Gpb_gm0002.TabIndex = 2
        Me.Gpb_gm0002.TabStop = False
        Me.Gpb_gm0002.Text = "検討ケース"
        'Chk_gm0000
        Me.Chk_gm0000.AutoSize = True
        Me.Chk_gm0000.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Chk_gm0000.Location = New System.Drawing.Point(13, 22)
        Me.Chk_gm0000.Name = "Chk_gm0000"
        Me.Chk_gm0000.Size = New System.Drawing.Size(56, 19)
        Me.Chk_gm0000.TabIndex = 3
        Me.Chk_gm0000.Text = "常時"
        Me.Chk_gm0000.UseVisualStyleBackColor = True
        'Chk_gm0002
        Me.Chk_gm0002.AutoSize = True
        Me.Chk_gm0002.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Chk_gm0002.Location = New System.Drawing.Point(13, 68)
        Me.Chk_gm0002.Name = "Chk_gm0002"
        Me.Chk_gm0002.Size = New System.Drawing.Size(120, 19)
        Me.Chk_gm0002.TabIndex = 5
        Me.Chk_gm0002.Text = "津波-引き波時"
        Me.Chk_gm0002.UseVisualStyleBackColor = True
        'Chk_gm0001
        Me.Chk_gm0001.AutoSize = True
        Me.Chk_gm0001.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Chk_gm0001.Location = New System.Drawing.Point(13, 45)
        Me.Chk_gm0001.Name = "Chk_gm0001"
        Me.Chk_gm0001.Size = New System.Drawing.Size(87, 19)
        Me.Chk_gm0001.TabIndex = 4
        Me.Chk_gm0001.Text = "L1地震動"
        Me.Chk_gm0001.UseVisualStyleBackColor = True
        'Tab_P001
        Me.Tab_P001.Controls.Add(Me.Bt_Help001)
        Me.Tab_P001.Controls.Add(Me.Gpb_gm0011)
        Me.Tab_P001.Controls.Add(Me.Gpb_gm0010)
        Me.Tab_P001.Controls.Add(Me.Gpb_gm0009)
        Me.Tab_P001.Controls.Add(Me.Gpb_gm0008)
        Me.Tab_P001.Controls.Add(Me.Gpb_gm0007)
        Me.Tab_P001.Location = New System.Drawing.Point(4, 28)
        Me.Tab_P001.Name = "Tab_P001"
        Me.Tab_P001.Padding = New System.Windows.Forms.Padding(3)
        Me.Tab_P001.Size = New System.Drawing.Size(936, 531)
        Me.Tab_P001.TabIndex = 1
        Me.Tab_P001.Text = "条件その2"
        Me.Tab_P001.UseVisualStyleBackColor = True
        'Bt_Help001
        Me.Bt_Help001.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Bt_Help001.Location = New System.Drawing.Point(874, 4)
        Me.Bt_Help001.Name = "Bt_Help001"
        Me.Bt_Help001.Size = New System.Drawing.Size(54, 22)
        Me.Bt_Help001.TabIndex = 38
        Me.Bt_Help001.Text = "ヘルプ"
        Me.Bt_Help001.UseVisualStyleBackColor = True
        'Gpb_gm0011
        Me.Gpb_gm0011.Controls.Add(Me.Label66)
        Me.Gpb_gm0011.Controls.Add(Me.Txt_gm0016)
        Me.Gpb_gm0011.Controls.Add(Me.Label298)
        Me.Gpb_gm0011.Location = New System.Drawing.Point(28, 327)
        Me.Gpb_gm0011.Name = "Gpb_gm0011"
        Me.Gpb_gm0011.Size = New System.Drawing.Size(445, 47)
        Me.Gpb_gm0011.TabIndex = 4
        Me.Gpb_gm0011.TabStop = False
        Me.Gpb_gm0011.Text = "強度"
        'Label66
        Me.Label66.AutoSize = True
        Me.Label66.Location = New System.Drawing.Point(277, 20)
        Me.Label66.Name = "Label66"
        Me.Label66.Size = New System.Drawing.Size(66, 15)
        Me.Label66.TabIndex = 39
        Me.Label66.Text = " (N/mm²)"
        'Txt_gm0016
        Me.Txt_gm0016.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Txt_gm0016.Location = New System.Drawing.Point(345, 16)
        Me.Txt_gm0016.Name = "Txt_gm0016"
        Me.Txt_gm0016.Size = New System.Drawing.Size(83, 22)
        Me.Txt_gm0016.TabIndex = 0
        'Label298
        Me.Label298.AutoSize = True
        Me.Label298.Location = New System.Drawing.Point(20, 21)
        Me.Label298.Name = "Label298"
        Me.Label298.Size = New System.Drawing.Size(130, 15)
        Me.Label298.TabIndex = 1
        Me.Label298.Text = "コンクリート基準強度"
        'Gpb_gm0010
        Me.Gpb_gm0010.Controls.Add(Me.Label65)
        Me.Gpb_gm0010.Controls.Add(Me.Txt_gm0015)
        Me.Gpb_gm0010.Controls.Add(Me.Label299)
        Me.Gpb_gm0010.Location = New System.Drawing.Point(28, 277)
        Me.Gpb_gm0010.Name = "Gpb_gm0010"
        Me.Gpb_gm0010.Size = New System.Drawing.Size(445, 47)
        Me.Gpb_gm0010.TabIndex = 3
        Me.Gpb_gm0010.TabStop = False
        Me.Gpb_gm0010.Text = "単位体積重量"
        'Label65
        Me.Label65.AutoSize = True
        Me.Label65.Location = New System.Drawing.Point(282, 20)
        Me.Label65.Name = "Label65"
        Me.Label65.Size = New System.Drawing.Size(62, 15)
        Me.Label65.TabIndex = 4
        Me.Label65.Text = " (kN/m³)"
        'Txt_gm0015
        Me.Txt_gm0015.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Txt_gm0015.Location = New System.Drawing.Point(345, 16)
        Me.Txt_gm0015.Name = "Txt_gm0015"
        Me.Txt_gm0015.Size = New System.Drawing.Size(83, 22)
        Me.Txt_gm0015.TabIndex = 0
        'Label299
        Me.Label299.AutoSize = True
        Me.Label299.Location = New System.Drawing.Point(20, 21)
        Me.Label299.Name = "Label299"
        Me.Label299.Size = New System.Drawing.Size(124, 15)
        Me.Label299.TabIndex = 1
        Me.Label299.Text = "水の単位体積重量"
        'Gpb_gm0009
        Me.Gpb_gm0009.Controls.Add(Me.Label69)
        Me.Gpb_gm0009.Controls.Add(Me.Label68)
        Me.Gpb_gm0009.Controls.Add(Me.Txt_gm0014)
        Me.Gpb_gm0009.Controls.Add(Me.Label300)
        Me.Gpb_gm0009.Controls.Add(Me.Txt_gm0013)
        Me.Gpb_gm0009.Controls.Add(Me.Label301)
        Me.Gpb_gm0009.Location = New System.Drawing.Point(28, 203)
        Me.Gpb_gm0009.Name = "Gpb_gm0009"
        Me.Gpb_gm0009.Size = New System.Drawing.Size(445, 71)
        Me.Gpb_gm0009.TabIndex = 2
        Me.Gpb_gm0009.TabStop = False
        Me.Gpb_gm0009.Text = "津波-引き波時"
        'Label69
        Me.Label69.AutoSize = True
        Me.Label69.Location = New System.Drawing.Point(315, 45)
        Me.Label69.Name = "Label69"
        Me.Label69.Size = New System.Drawing.Size(28, 15)
        Me.Label69.TabIndex = 6
        Me.Label69.Text = "(m)"
        'Label68
        Me.Label68.AutoSize = True
        Me.Label68.Location = New System.Drawing.Point(315, 21)
        Me.Label68.Name = "Label68"
        Me.Label68.Size = New System.Drawing.Size(28, 15)
        Me.Label68.TabIndex = 5
        Me.Label68.Text = "(m)"
        'Txt_gm0014
        Me.Txt_gm0014.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Txt_gm0014.Location = New System.Drawing.Point(345, 41)
        Me.Txt_gm0014.Name = "Txt_gm0014"
        Me.Txt_gm0014.Size = New System.Drawing.Size(83, 22)
        Me.Txt_gm0014.TabIndex = 2
        'Label300
        Me.Label300.AutoSize = True
        Me.Label300.Location = New System.Drawing.Point(20, 44)
        Me.Label300.Name = "Label300"
        Me.Label300.Size = New System.Drawing.Size(67, 15)
        Me.Label300.TabIndex = 3
        Me.Label300.Text = "背面水位"
        'Txt_gm0013
        Me.Txt_gm0013.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Txt_gm0013.Location = New System.Drawing.Point(345, 17)
        Me.Txt_gm0013.Name = "Txt_gm0013"
        Me.Txt_gm0013.Size = New System.Drawing.Size(83, 22)
        Me.Txt_gm0013.TabIndex = 0
        'Label301
        Me.Label301.AutoSize = True
        Me.Label301.Location = New System.Drawing.Point(20, 20)
        Me.Label301.Name = "Label301"
        Me.Label301.Size = New System.Drawing.Size(67, 15)
        Me.Label301.TabIndex = 1
        Me.Label301.Text = "前面水位"
        'Gpb_gm0008
        Me.Gpb_gm0008.Controls.Add(Me.Txt_gm0012)
        Me.Gpb_gm0008.Controls.Add(Me.Label302)
        Me.Gpb_gm0008.Controls.Add(Me.Rbt_gm0011)
        Me.Gpb_gm0008.Controls.Add(Me.Rbt_gm0010)
        Me.Gpb_gm0008.Controls.Add(Me.Rbt_gm0009)
        Me.Gpb_gm0008.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Gpb_gm0008.Location = New System.Drawing.Point(28, 98)
        Me.Gpb_gm0008.Name = "Gpb_gm0008"
        Me.Gpb_gm0008.Size = New System.Drawing.Size(445, 100)
        Me.Gpb_gm0008.TabIndex = 1
        Me.Gpb_gm0008.TabStop = False
        Me.Gpb_gm0008.Text = "残留水位"
        'Txt_gm0012
        Me.Txt_gm0012.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Txt_gm0012.Location = New System.Drawing.Point(345, 71)
        Me.Txt_gm0012.Name = "Txt_gm0012"
        Me.Txt_gm0012.Size = New System.Drawing.Size(83, 22)
        Me.Txt_gm0012.TabIndex = 3
        'Label302
        Me.Label302.AutoSize = True
        Me.Label302.Location = New System.Drawing.Point(273, 75)
        Me.Label302.Name = "Label302"
        Me.Label302.Size = New System.Drawing.Size(70, 15)
        Me.Label302.TabIndex = 4
        Me.Label302.Text = "R.W.L. (m)"
        'Rbt_gm0011
        Me.Rbt_gm0011.AutoSize = True
        Me.Rbt_gm0011.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Rbt_gm0011.Location = New System.Drawing.Point(14, 74)
        Me.Rbt_gm0011.Name = "Rbt_gm0011"
        Me.Rbt_gm0011.Size = New System.Drawing.Size(111, 19)
        Me.Rbt_gm0011.TabIndex = 2
        Me.Rbt_gm0011.TabStop = True
        Me.Rbt_gm0011.Text = "入力値を使用"
        Me.Rbt_gm0011.UseVisualStyleBackColor = True
        'Rbt_gm0010
        Me.Rbt_gm0010.AutoSize = True
        Me.Rbt_gm0010.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Rbt_gm0010.Location = New System.Drawing.Point(14, 49)
        Me.Rbt_gm0010.Name = "Rbt_gm0010"
        Me.Rbt_gm0010.Size = New System.Drawing.Size(239, 19)
        Me.Rbt_gm0010.TabIndex = 1
        Me.Rbt_gm0010.TabStop = True
        Me.Rbt_gm0010.Text = "1・(H.W.L.-L.W.L.)+L.W.L.により計算"
        Me.Rbt_gm0010.UseVisualStyleBackColor = True
        'Rbt_gm0009
        Me.Rbt_gm0009.AutoSize = True
        Me.Rbt_gm0009.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Rbt_gm0009.Location = New System.Drawing.Point(14, 24)
        Me.Rbt_gm0009.Name = "Rbt_gm0009"
        Me.Rbt_gm0009.Size = New System.Drawing.Size(255, 19)
        Me.Rbt_gm0009.TabIndex = 0
        Me.Rbt_gm0009.TabStop = True
        Me.Rbt_gm0009.Text = "2/3・(H.W.L.-L.W.L.)+L.W.L.により計算"
        Me.Rbt_gm0009.UseVisualStyleBackColor = True
        'Gpb_gm0007
        Me.Gpb_gm0007.Controls.Add(Me.Txt_gm0011)
        Me.Gpb_gm0007.Controls.Add(Me.Label303)
        Me.Gpb_gm0007.Controls.Add(Me.Txt_gm0010)
        Me.Gpb_gm0007.Controls.Add(Me.Label304)
        Me.Gpb_gm0007.Location = New System.Drawing.Point(28, 24)
        Me.Gpb_gm0007.Name = "Gpb_gm0007"
        Me.Gpb_gm0007.Size = New System.Drawing.Size(445, 70)
        Me.Gpb_gm0007.TabIndex = 0
        Me.Gpb_gm0007.TabStop = False
        Me.Gpb_gm0007.Text = "設計潮位(m)"
        'Txt_gm0011
        Me.Txt_gm0011.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Txt_gm0011.Location = New System.Drawing.Point(345, 41)
        Me.Txt_gm0011.Name = "Txt_gm0011"
        Me.Txt_gm0011.Size = New System.Drawing.Size(83, 22)
        Me.Txt_gm0011.TabIndex = 2
        'Label303
        Me.Label303.AutoSize = True
        Me.Label303.Location = New System.Drawing.Point(20, 44)
        Me.Label303.Name = "Label303"
        Me.Label303.Size = New System.Drawing.Size(43, 15)
        Me.Label303.TabIndex = 3
        Me.Label303.Text = "L.W.L."
        'Txt_gm0010
        Me.Txt_gm0010.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Txt_gm0010.Location = New System.Drawing.Point(345, 17)
        Me.Txt_gm0010.Name = "Txt_gm0010"
        Me.Txt_gm0010.Size = New System.Drawing.Size(83, 22)
        Me.Txt_gm0010.TabIndex = 0
        'Label304
        Me.Label304.AutoSize = True
        Me.Label304.Location = New System.Drawing.Point(20, 20)
        Me.Label304.Name = "Label304"
        Me.Label304.Size = New System.Drawing.Size(45, 15)
        Me.Label304.TabIndex = 1
        Me.Label304.Text = "H.W.L."
        'Tab_P002
        Me.Tab_P002.Controls.Add(Me.Btn_gm0001)
        Me.Tab_P002.Controls.Add(Me.Btn_gm0000)
        Me.Tab_P002.Controls.Add(Me.Gpb_bk0010)
        Me.Tab_P002.Controls.Add(Me.Gpb_bk0013)
        Me.Tab_P002.Controls.Add(Me.Gpb_bk0009)
        Me.Tab_P002.Controls.Add(Me.Gpb_bk0012)
        Me.Tab_P002.Controls.Add(Me.Gpb_bk0008)
        Me.Tab_P002.Controls.Add(Me.Gpb_bk0011)
        Me.Tab_P002.Controls.Add(Me.Gpb_bk0007)
        Me.Tab_P002.Controls.Add(Me.Gpb_bk0004)
        Me.Tab_P002.Controls.Add(Me.Bt_Help002)
        Me.Tab_P002.Controls.Add(Me.Gpb_bk0000)
        Me.Tab_P002.Location = New System.Drawing.Point(4, 28)
        Me.Tab_P002.Name = "Tab_P002"
        Me.Tab_P002.Padding = New System.Windows.Forms.Padding(3)
        Me.Tab_P002.Size = New System.Drawing.Size(936, 531)
        Me.Tab_P002.TabIndex = 2
        Me.Tab_P002.Text = "部分係数"
        Me.Tab_P002.UseVisualStyleBackColor = True
        'Btn_gm0001
        Me.Btn_gm0001.Location = New System.Drawing.Point(816, 487)
        Me.Btn_gm0001.Name = "Btn_gm0001"
        Me.Btn_gm0001.Size = New System.Drawing.Size(100, 30)
        Me.Btn_gm0001.TabIndex = 41
        Me.Btn_gm0001.Text = "エクスポート"
        Me.Btn_gm0001.UseVisualStyleBackColor = True
        Me.Btn_gm0001.Visible = False
        'Btn_gm0000
        Me.Btn_gm0000.Location = New System.Drawing.Point(714, 487)
        Me.Btn_gm0000.Name = "Btn_gm0000"
        Me.Btn_gm0000.Size = New System.Drawing.Size(100, 30)
        Me.Btn_gm0000.TabIndex = 40
        Me.Btn_gm0000.Text = "インポート"
        Me.Btn_gm0000.UseVisualStyleBackColor = True
        Me.Btn_gm0000.Visible = False
        'Gpb_bk0010
        Me.Gpb_bk0010.Controls.Add(Me.Label305)
        Me.Gpb_bk0010.Controls.Add(Me.Label306)
        Me.Gpb_bk0010.Controls.Add(Me.Txt_bk0045)
        Me.Gpb_bk0010.Controls.Add(Me.Label307)
        Me.Gpb_bk0010.Controls.Add(Me.Label308)
        Me.Gpb_bk0010.Controls.Add(Me.Txt_bk0046)
        Me.Gpb_bk0010.Controls.Add(Me.Txt_bk0050)
        Me.Gpb_bk0010.Controls.Add(Me.Label309)
        Me.Gpb_bk0010.Controls.Add(Me.Txt_bk0049)
        Me.Gpb_bk0010.Controls.Add(Me.Txt_bk0047)
        Me.Gpb_bk0010.Controls.Add(Me.Txt_bk0048)
        Me.Gpb_bk0010.Location = New System.Drawing.Point(332, 359)
        Me.Gpb_bk0010.Name = "Gpb_bk0010"
        Me.Gpb_bk0010.Size = New System.Drawing.Size(285, 102)
        Me.Gpb_bk0010.TabIndex = 5
        Me.Gpb_bk0010.TabStop = False
        Me.Gpb_bk0010.Text = "転倒"
        'Label305
        Me.Label305.AutoSize = True
        Me.Label305.Location = New System.Drawing.Point(150, 11)
        Me.Label305.Name = "Label305"
        Me.Label305.Size = New System.Drawing.Size(67, 15)
        Me.Label305.TabIndex = 48
        Me.Label305.Text = "永続状態"
        'Label306
        Me.Label306.AutoSize = True
        Me.Label306.Location = New System.Drawing.Point(214, 11)
        Me.Label306.Name = "Label306"
        Me.Label306.Size = New System.Drawing.Size(68, 15)
        Me.Label306.TabIndex = 47
        Me.Label306.Text = "L1地震動"
        'Txt_bk0045
        Me.Txt_bk0045.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Txt_bk0045.Location = New System.Drawing.Point(153, 29)
        Me.Txt_bk0045.Name = "Txt_bk0045"
        Me.Txt_bk0045.Size = New System.Drawing.Size(61, 22)
        Me.Txt_bk0045.TabIndex = 7
        'Label307
        Me.Label307.AutoSize = True
        Me.Label307.Location = New System.Drawing.Point(14, 55)
        Me.Label307.Name = "Label307"
        Me.Label307.Size = New System.Drawing.Size(52, 15)
        Me.Label307.TabIndex = 9
        Me.Label307.Text = "荷重項"
        'Label308
        Me.Label308.AutoSize = True
        Me.Label308.Location = New System.Drawing.Point(14, 32)
        Me.Label308.Name = "Label308"
        Me.Label308.Size = New System.Drawing.Size(52, 15)
        Me.Label308.TabIndex = 6
        Me.Label308.Text = "抵抗項"
        'Txt_bk0046
        Me.Txt_bk0046.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Txt_bk0046.Location = New System.Drawing.Point(153, 52)
        Me.Txt_bk0046.Name = "Txt_bk0046"
        Me.Txt_bk0046.Size = New System.Drawing.Size(61, 22)
        Me.Txt_bk0046.TabIndex = 10
        'Txt_bk0050
        Me.Txt_bk0050.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Txt_bk0050.Location = New System.Drawing.Point(217, 75)
        Me.Txt_bk0050.Name = "Txt_bk0050"
        Me.Txt_bk0050.Size = New System.Drawing.Size(61, 22)
        Me.Txt_bk0050.TabIndex = 42
        'Label309
        Me.Label309.AutoSize = True
        Me.Label309.Location = New System.Drawing.Point(14, 78)
        Me.Label309.Name = "Label309"
        Me.Label309.Size = New System.Drawing.Size(67, 15)
        Me.Label309.TabIndex = 12
        Me.Label309.Text = "調整係数"
        'Txt_bk0049
        Me.Txt_bk0049.Enabled = False
        Me.Txt_bk0049.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Txt_bk0049.Location = New System.Drawing.Point(217, 52)
        Me.Txt_bk0049.Name = "Txt_bk0049"
        Me.Txt_bk0049.Size = New System.Drawing.Size(61, 22)
        Me.Txt_bk0049.TabIndex = 41
        'Txt_bk0047
        Me.Txt_bk0047.Enabled = False
        Me.Txt_bk0047.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Txt_bk0047.Location = New System.Drawing.Point(153, 75)
        Me.Txt_bk0047.Name = "Txt_bk0047"
        Me.Txt_bk0047.Size = New System.Drawing.Size(61, 22)
        Me.Txt_bk0047.TabIndex = 13
        'Txt_bk0048
        Me.Txt_bk0048.Enabled = False
        Me.Txt_bk0048.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Txt_bk0048.Location = New System.Drawing.Point(217, 29)
        Me.Txt_bk0048.Name = "Txt_bk0048"
        Me.Txt_bk0048.Size = New System.Drawing.Size(61, 22)
        Me.Txt_bk0048.TabIndex = 40
        'Gpb_bk0013
        Me.Gpb_bk0013.Controls.Add(Me.Label310)
        Me.Gpb_bk0013.Controls.Add(Me.Label311)
        Me.Gpb_bk0013.Controls.Add(Me.Txt_bk0065)
        Me.Gpb_bk0013.Controls.Add(Me.Label312)
        Me.Gpb_bk0013.Controls.Add(Me.Label313)
        Me.Gpb_bk0013.Controls.Add(Me.Txt_bk0066)
        Me.Gpb_bk0013.Controls.Add(Me.Txt_bk0070)
        Me.Gpb_bk0013.Controls.Add(Me.Label314)
        Me.Gpb_bk0013.Controls.Add(Me.Txt_bk0069)
        Me.Gpb_bk0013.Controls.Add(Me.Txt_bk0067)
        Me.Gpb_bk0013.Controls.Add(Me.Txt_bk0068)
        Me.Gpb_bk0013.Location = New System.Drawing.Point(635, 280)
        Me.Gpb_bk0013.Name = "Gpb_bk0013"
        Me.Gpb_bk0013.Size = New System.Drawing.Size(285, 119)
        Me.Gpb_bk0013.TabIndex = 8
        Me.Gpb_bk0013.TabStop = False
        Me.Gpb_bk0013.Text = "負の周面摩擦の検討"
        'Label310
        Me.Label310.AutoSize = True
        Me.Label310.Location = New System.Drawing.Point(158, 11)
        Me.Label310.Name = "Label310"
        Me.Label310.Size = New System.Drawing.Size(52, 30)
        Me.Label310.TabIndex = 48
        Me.Label310.Text = "杭先端" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "支持力"
        'Label311
        Me.Label311.AutoSize = True
        Me.Label311.Location = New System.Drawing.Point(221, 11)
        Me.Label311.Name = "Label311"
        Me.Label311.Size = New System.Drawing.Size(52, 30)
        Me.Label311.TabIndex = 47
        Me.Label311.Text = "降伏" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "応力度"
        'Txt_bk0065
        Me.Txt_bk0065.Enabled = False
        Me.Txt_bk0065.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Txt_bk0065.Location = New System.Drawing.Point(153, 45)
        Me.Txt_bk0065.Name = "Txt_bk0065"
        Me.Txt_bk0065.Size = New System.Drawing.Size(61, 22)
        Me.Txt_bk0065.TabIndex = 7
        'Label312
        Me.Label312.AutoSize = True
        Me.Label312.Location = New System.Drawing.Point(14, 71)
        Me.Label312.Name = "Label312"
        Me.Label312.Size = New System.Drawing.Size(52, 15)
        Me.Label312.TabIndex = 9
        Me.Label312.Text = "荷重項"
        'Label313
        Me.Label313.AutoSize = True
        Me.Label313.Location = New System.Drawing.Point(14, 48)
        Me.Label313.Name = "Label313"
        Me.Label313.Size = New System.Drawing.Size(52, 15)
        Me.Label313.TabIndex = 6
        Me.Label313.Text = "抵抗項"
        'Txt_bk0066
        Me.Txt_bk0066.Enabled = False
        Me.Txt_bk0066.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Txt_bk0066.Location = New System.Drawing.Point(153, 68)
        Me.Txt_bk0066.Name = "Txt_bk0066"
        Me.Txt_bk0066.Size = New System.Drawing.Size(61, 22)
        Me.Txt_bk0066.TabIndex = 10
        'Txt_bk0070
        Me.Txt_bk0070.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Txt_bk0070.Location = New System.Drawing.Point(217, 91)
        Me.Txt_bk0070.Name = "Txt_bk0070"
        Me.Txt_bk0070.Size = New System.Drawing.Size(61, 22)
        Me.Txt_bk0070.TabIndex = 42
        'Label314
        Me.Label314.AutoSize = True
        Me.Label314.Location = New System.Drawing.Point(14, 94)
        Me.Label314.Name = "Label314"
        Me.Label314.Size = New System.Drawing.Size(67, 15)
        Me.Label314.TabIndex = 12
        Me.Label314.Text = "調整係数"
        'Txt_bk0069
        Me.Txt_bk0069.Enabled = False
        Me.Txt_bk0069.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Txt_bk0069.Location = New System.Drawing.Point(217, 68)
        Me.Txt_bk0069.Name = "Txt_bk0069"
        Me.Txt_bk0069.Size = New System.Drawing.Size(61, 22)
        Me.Txt_bk0069.TabIndex = 41
        'Txt_bk0067
        Me.Txt_bk0067.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Txt_bk0067.Location = New System.Drawing.Point(153, 91)
        Me.Txt_bk0067.Name = "Txt_bk0067"
        Me.Txt_bk0067.Size = New System.Drawing.Size(61, 22)
        Me.Txt_bk0067.TabIndex = 13
        'Txt_bk0068
        Me.Txt_bk0068.Enabled = False
        Me.Txt_bk0068.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Txt_bk0068.Location = New System.Drawing.Point(217, 45)
        Me.Txt_bk0068.Name = "Txt_bk0068"
        Me.Txt_bk0068.Size = New System.Drawing.Size(61, 22)
        Me.Txt_bk0068.TabIndex = 40
        'Gpb_bk0009
        Me.Gpb_bk0009.Controls.Add(Me.Label315)
        Me.Gpb_bk0009.Controls.Add(Me.Label316)
        Me.Gpb_bk0009.Controls.Add(Me.Txt_bk0039)
        Me.Gpb_bk0009.Controls.Add(Me.Label317)
        Me.Gpb_bk0009.Controls.Add(Me.Label318)
        Me.Gpb_bk0009.Controls.Add(Me.Txt_bk0040)
        Me.Gpb_bk0009.Controls.Add(Me.Txt_bk0044)
        Me.Gpb_bk0009.Controls.Add(Me.Label319)
        Me.Gpb_bk0009.Controls.Add(Me.Txt_bk0043)
        Me.Gpb_bk0009.Controls.Add(Me.Txt_bk0041)
        Me.Gpb_bk0009.Controls.Add(Me.Txt_bk0042)
        Me.Gpb_bk0009.Location = New System.Drawing.Point(332, 247)
        Me.Gpb_bk0009.Name = "Gpb_bk0009"
        Me.Gpb_bk0009.Size = New System.Drawing.Size(285, 102)
        Me.Gpb_bk0009.TabIndex = 4
        Me.Gpb_bk0009.TabStop = False
        Me.Gpb_bk0009.Text = "滑動"
        'Label315
        Me.Label315.AutoSize = True
        Me.Label315.Location = New System.Drawing.Point(150, 11)
        Me.Label315.Name = "Label315"
        Me.Label315.Size = New System.Drawing.Size(67, 15)
        Me.Label315.TabIndex = 48
        Me.Label315.Text = "永続状態"
        'Label316
        Me.Label316.AutoSize = True
        Me.Label316.Location = New System.Drawing.Point(214, 11)
        Me.Label316.Name = "Label316"
        Me.Label316.Size = New System.Drawing.Size(68, 15)
        Me.Label316.TabIndex = 47
        Me.Label316.Text = "L1地震動"
        'Txt_bk0039
        Me.Txt_bk0039.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Txt_bk0039.Location = New System.Drawing.Point(153, 29)
        Me.Txt_bk0039.Name = "Txt_bk0039"
        Me.Txt_bk0039.Size = New System.Drawing.Size(61, 22)
        Me.Txt_bk0039.TabIndex = 7
        'Label317
        Me.Label317.AutoSize = True
        Me.Label317.Location = New System.Drawing.Point(14, 55)
        Me.Label317.Name = "Label317"
        Me.Label317.Size = New System.Drawing.Size(52, 15)
        Me.Label317.TabIndex = 9
        Me.Label317.Text = "荷重項"
        'Label318
        Me.Label318.AutoSize = True
        Me.Label318.Location = New System.Drawing.Point(14, 32)
        Me.Label318.Name = "Label318"
        Me.Label318.Size = New System.Drawing.Size(52, 15)
        Me.Label318.TabIndex = 6
        Me.Label318.Text = "抵抗項"
        'Txt_bk0040
        Me.Txt_bk0040.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Txt_bk0040.Location = New System.Drawing.Point(153, 52)
        Me.Txt_bk0040.Name = "Txt_bk0040"
        Me.Txt_bk0040.Size = New System.Drawing.Size(61, 22)
        Me.Txt_bk0040.TabIndex = 10
        'Txt_bk0044
        Me.Txt_bk0044.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Txt_bk0044.Location = New System.Drawing.Point(217, 75)
        Me.Txt_bk0044.Name = "Txt_bk0044"
        Me.Txt_bk0044.Size = New System.Drawing.Size(61, 22)
        Me.Txt_bk0044.TabIndex = 42
        'Label319
        Me.Label319.AutoSize = True
        Me.Label319.Location = New System.Drawing.Point(14, 78)
        Me.Label319.Name = "Label319"
        Me.Label319.Size = New System.Drawing.Size(67, 15)
        Me.Label319.TabIndex = 12
        Me.Label319.Text = "調整係数"
        'Txt_bk0043
        Me.Txt_bk0043.Enabled = False
        Me.Txt_bk0043.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Txt_bk0043.Location = New System.Drawing.Point(217, 52)
        Me.Txt_bk0043.Name = "Txt_bk0043"
        Me.Txt_bk0043.Size = New System.Drawing.Size(61, 22)
        Me.Txt_bk0043.TabIndex = 41
        'Txt_bk0041
        Me.Txt_bk0041.Enabled = False
        Me.Txt_bk0041.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Txt_bk0041.Location = New System.Drawing.Point(153, 75)
        Me.Txt_bk0041.Name = "Txt_bk0041"
        Me.Txt_bk0041.Size = New System.Drawing.Size(61, 22)
        Me.Txt_bk0041.TabIndex = 13
        'Txt_bk0042
        Me.Txt_bk0042.Enabled = False
        Me.Txt_bk0042.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Txt_bk0042.Location = New System.Drawing.Point(217, 29)
        Me.Txt_bk0042.Name = "Txt_bk0042"
        Me.Txt_bk0042.Size = New System.Drawing.Size(61, 22)
        Me.Txt_bk0042.TabIndex = 40
        'Gpb_bk0012
        Me.Gpb_bk0012.Controls.Add(Me.Label2)
        Me.Gpb_bk0012.Controls.Add(Me.Txt_bk0064)
        Me.Gpb_bk0012.Controls.Add(Me.Txt_bk0060)
        Me.Gpb_bk0012.Controls.Add(Me.Label1)
        Me.Gpb_bk0012.Controls.Add(Me.Label320)
        Me.Gpb_bk0012.Controls.Add(Me.Label321)
        Me.Gpb_bk0012.Controls.Add(Me.Txt_bk0057)
        Me.Gpb_bk0012.Controls.Add(Me.Label322)
        Me.Gpb_bk0012.Controls.Add(Me.Label323)
        Me.Gpb_bk0012.Controls.Add(Me.Txt_bk0058)
        Me.Gpb_bk0012.Controls.Add(Me.Txt_bk0063)
        Me.Gpb_bk0012.Controls.Add(Me.Label324)
        Me.Gpb_bk0012.Controls.Add(Me.Txt_bk0062)
        Me.Gpb_bk0012.Controls.Add(Me.Txt_bk0059)
        Me.Gpb_bk0012.Controls.Add(Me.Txt_bk0061)
        Me.Gpb_bk0012.Location = New System.Drawing.Point(635, 138)
        Me.Gpb_bk0012.Name = "Gpb_bk0012"
        Me.Gpb_bk0012.Size = New System.Drawing.Size(285, 134)
        Me.Gpb_bk0012.TabIndex = 7
        Me.Gpb_bk0012.TabStop = False
        Me.Gpb_bk0012.Text = "杭の支持力"
        'Label2
        Me.Label2.AutoSize = True
        Me.Label2.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label2.Location = New System.Drawing.Point(98, 101)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(55, 15)
        Me.Label2.TabIndex = 52
        Me.Label2.Text = "引抜杭"
        'Txt_bk0064
        Me.Txt_bk0064.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Txt_bk0064.Location = New System.Drawing.Point(217, 98)
        Me.Txt_bk0064.Name = "Txt_bk0064"
        Me.Txt_bk0064.Size = New System.Drawing.Size(61, 22)
        Me.Txt_bk0064.TabIndex = 51
        'Txt_bk0060
        Me.Txt_bk0060.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Txt_bk0060.Location = New System.Drawing.Point(153, 98)
        Me.Txt_bk0060.Name = "Txt_bk0060"
        Me.Txt_bk0060.Size = New System.Drawing.Size(61, 22)
        Me.Txt_bk0060.TabIndex = 50
        'Label1
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label1.Location = New System.Drawing.Point(98, 78)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(55, 15)
        Me.Label1.TabIndex = 49
        Me.Label1.Text = "押込杭"
        'Label320
        Me.Label320.AutoSize = True
        Me.Label320.Location = New System.Drawing.Point(150, 11)
        Me.Label320.Name = "Label320"
        Me.Label320.Size = New System.Drawing.Size(67, 15)
        Me.Label320.TabIndex = 48
        Me.Label320.Text = "永続状態"
        'Label321
        Me.Label321.AutoSize = True
        Me.Label321.Location = New System.Drawing.Point(214, 11)
        Me.Label321.Name = "Label321"
        Me.Label321.Size = New System.Drawing.Size(68, 15)
        Me.Label321.TabIndex = 47
        Me.Label321.Text = "L1地震動"
        'Txt_bk0057
        Me.Txt_bk0057.Enabled = False
        Me.Txt_bk0057.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Txt_bk0057.Location = New System.Drawing.Point(153, 29)
        Me.Txt_bk0057.Name = "Txt_bk0057"
        Me.Txt_bk0057.Size = New System.Drawing.Size(61, 22)
        Me.Txt_bk0057.TabIndex = 7
        'Label322
        Me.Label322.AutoSize = True
        Me.Label322.Location = New System.Drawing.Point(14, 55)
        Me.Label322.Name = "Label322"
        Me.Label322.Size = New System.Drawing.Size(52, 15)
        Me.Label322.TabIndex = 9
        Me.Label322.Text = "荷重項"
        'Label323
        Me.Label323.AutoSize = True
        Me.Label323.Location = New System.Drawing.Point(14, 32)
        Me.Label323.Name = "Label323"
        Me.Label323.Size = New System.Drawing.Size(52, 15)
        Me.Label323.TabIndex = 6
        Me.Label323.Text = "抵抗項"
        'Txt_bk0058
        Me.Txt_bk0058.Enabled = False
        Me.Txt_bk0058.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Txt_bk0058.Location = New System.Drawing.Point(153, 52)
        Me.Txt_bk0058.Name = "Txt_bk0058"
        Me.Txt_bk0058.Size = New System.Drawing.Size(61, 22)
        Me.Txt_bk0058.TabIndex = 10
        'Txt_bk0063
        Me.Txt_bk0063.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Txt_bk0063.Location = New System.Drawing.Point(217, 75)
        Me.Txt_bk0063.Name = "Txt_bk0063"
        Me.Txt_bk0063.Size = New System.Drawing.Size(61, 22)
        Me.Txt_bk0063.TabIndex = 42
        'Label324
        Me.Label324.AutoSize = True
        Me.Label324.Location = New System.Drawing.Point(14, 78)
        Me.Label324.Name = "Label324"
        Me.Label324.Size = New System.Drawing.Size(67, 15)
        Me.Label324.TabIndex = 12
        Me.Label324.Text = "調整係数"
        'Txt_bk0062
        Me.Txt_bk0062.Enabled = False
        Me.Txt_bk0062.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Txt_bk0062.Location = New System.Drawing.Point(217, 52)
        Me.Txt_bk0062.Name = "Txt_bk0062"
        Me.Txt_bk0062.Size = New System.Drawing.Size(61, 22)
        Me.Txt_bk0062.TabIndex = 41
        'Txt_bk0059
        Me.Txt_bk0059.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Txt_bk0059.Location = New System.Drawing.Point(153, 75)
        Me.Txt_bk0059.Name = "Txt_bk0059"
        Me.Txt_bk0059.Size = New System.Drawing.Size(61, 22)
        Me.Txt_bk0059.TabIndex = 13
        'Txt_bk0061
        Me.Txt_bk0061.Enabled = False
        Me.Txt_bk0061.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Txt_bk0061.Location = New System.Drawing.Point(217, 29)
        Me.Txt_bk0061.Name = "Txt_bk0061"
        Me.Txt_bk0061.Size = New System.Drawing.Size(61, 22)
        Me.Txt_bk0061.TabIndex = 40
        'Gpb_bk0008
        Me.Gpb_bk0008.Controls.Add(Me.Label325)
        Me.Gpb_bk0008.Controls.Add(Me.Label326)
        Me.Gpb_bk0008.Controls.Add(Me.Txt_bk0033)
        Me.Gpb_bk0008.Controls.Add(Me.Label327)
        Me.Gpb_bk0008.Controls.Add(Me.Label328)
        Me.Gpb_bk0008.Controls.Add(Me.Txt_bk0034)
        Me.Gpb_bk0008.Controls.Add(Me.Txt_bk0038)
        Me.Gpb_bk0008.Controls.Add(Me.Label329)
        Me.Gpb_bk0008.Controls.Add(Me.Txt_bk0037)
        Me.Gpb_bk0008.Controls.Add(Me.Txt_bk0035)
        Me.Gpb_bk0008.Controls.Add(Me.Txt_bk0036)
        Me.Gpb_bk0008.Location = New System.Drawing.Point(332, 138)
        Me.Gpb_bk0008.Name = "Gpb_bk0008"
        Me.Gpb_bk0008.Size = New System.Drawing.Size(285, 102)
        Me.Gpb_bk0008.TabIndex = 3
        Me.Gpb_bk0008.TabStop = False
        Me.Gpb_bk0008.Text = "腹起こし"
        'Label325
        Me.Label325.AutoSize = True
        Me.Label325.Location = New System.Drawing.Point(150, 11)
        Me.Label325.Name = "Label325"
        Me.Label325.Size = New System.Drawing.Size(67, 15)
        Me.Label325.TabIndex = 48
        Me.Label325.Text = "永続状態"
        'Label326
        Me.Label326.AutoSize = True
        Me.Label326.Location = New System.Drawing.Point(214, 11)
        Me.Label326.Name = "Label326"
        Me.Label326.Size = New System.Drawing.Size(68, 15)
        Me.Label326.TabIndex = 47
        Me.Label326.Text = "L1地震動"
        'Txt_bk0033
        Me.Txt_bk0033.Enabled = False
        Me.Txt_bk0033.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Txt_bk0033.Location = New System.Drawing.Point(153, 29)
        Me.Txt_bk0033.Name = "Txt_bk0033"
        Me.Txt_bk0033.Size = New System.Drawing.Size(61, 22)
        Me.Txt_bk0033.TabIndex = 7
        'Label327
        Me.Label327.AutoSize = True
        Me.Label327.Location = New System.Drawing.Point(14, 55)
        Me.Label327.Name = "Label327"
        Me.Label327.Size = New System.Drawing.Size(52, 15)
        Me.Label327.TabIndex = 9
        Me.Label327.Text = "荷重項"
        'Label328
        Me.Label328.AutoSize = True
        Me.Label328.Location = New System.Drawing.Point(14, 32)
        Me.Label328.Name = "Label328"
        Me.Label328.Size = New System.Drawing.Size(52, 15)
        Me.Label328.TabIndex = 6
        Me.Label328.Text = "抵抗項"
        'Txt_bk0034
        Me.Txt_bk0034.Enabled = False
        Me.Txt_bk0034.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Txt_bk0034.Location = New System.Drawing.Point(153, 52)
        Me.Txt_bk0034.Name = "Txt_bk0034"
        Me.Txt_bk0034.Size = New System.Drawing.Size(61, 22)
        Me.Txt_bk0034.TabIndex = 10
        'Txt_bk0038
        Me.Txt_bk0038.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Txt_bk0038.Location = New System.Drawing.Point(217, 75)
        Me.Txt_bk0038.Name = "Txt_bk0038"
        Me.Txt_bk0038.Size = New System.Drawing.Size(61, 22)
        Me.Txt_bk0038.TabIndex = 42
        'Label329
        Me.Label329.AutoSize = True
        Me.Label329.Location = New System.Drawing.Point(14, 78)
        Me.Label329.Name = "Label329"
        Me.Label329.Size = New System.Drawing.Size(67, 15)
        Me.Label329.TabIndex = 12
        Me.Label329.Text = "調整係数"
        'Txt_bk0037
        Me.Txt_bk0037.Enabled = False
        Me.Txt_bk0037.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Txt_bk0037.Location = New System.Drawing.Point(217, 52)
        Me.Txt_bk0037.Name = "Txt_bk0037"
        Me.Txt_bk0037.Size = New System.Drawing.Size(61, 22)
        Me.Txt_bk0037.TabIndex = 41
        'Txt_bk0035
        Me.Txt_bk0035.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Txt_bk0035.Location = New System.Drawing.Point(153, 75)
        Me.Txt_bk0035.Name = "Txt_bk0035"
        Me.Txt_bk0035.Size = New System.Drawing.Size(61, 22)
        Me.Txt_bk0035.TabIndex = 13
        'Txt_bk0036
        Me.Txt_bk0036.Enabled = False
        Me.Txt_bk0036.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Txt_bk0036.Location = New System.Drawing.Point(217, 29)
        Me.Txt_bk0036.Name = "Txt_bk0036"
        Me.Txt_bk0036.Size = New System.Drawing.Size(61, 22)
        Me.Txt_bk0036.TabIndex = 40
        'Gpb_bk0011
        Me.Gpb_bk0011.Controls.Add(Me.Label330)
        Me.Gpb_bk0011.Controls.Add(Me.Label331)
        Me.Gpb_bk0011.Controls.Add(Me.Txt_bk0051)
        Me.Gpb_bk0011.Controls.Add(Me.Label332)
        Me.Gpb_bk0011.Controls.Add(Me.Label333)
        Me.Gpb_bk0011.Controls.Add(Me.Txt_bk0052)
        Me.Gpb_bk0011.Controls.Add(Me.Txt_bk0056)
        Me.Gpb_bk0011.Controls.Add(Me.Label334)
        Me.Gpb_bk0011.Controls.Add(Me.Txt_bk0055)
        Me.Gpb_bk0011.Controls.Add(Me.Txt_bk0053)
        Me.Gpb_bk0011.Controls.Add(Me.Txt_bk0054)
        Me.Gpb_bk0011.Location = New System.Drawing.Point(635, 26)
        Me.Gpb_bk0011.Name = "Gpb_bk0011"
        Me.Gpb_bk0011.Size = New System.Drawing.Size(285, 102)
        Me.Gpb_bk0011.TabIndex = 6
        Me.Gpb_bk0011.TabStop = False
        Me.Gpb_bk0011.Text = "杭の応力"
        'Label330
        Me.Label330.AutoSize = True
        Me.Label330.Location = New System.Drawing.Point(150, 11)
        Me.Label330.Name = "Label330"
        Me.Label330.Size = New System.Drawing.Size(67, 15)
        Me.Label330.TabIndex = 48
        Me.Label330.Text = "永続状態"
        'Label331
        Me.Label331.AutoSize = True
        Me.Label331.Location = New System.Drawing.Point(214, 11)
        Me.Label331.Name = "Label331"
        Me.Label331.Size = New System.Drawing.Size(68, 15)
        Me.Label331.TabIndex = 47
        Me.Label331.Text = "L1地震動"
        'Txt_bk0051
        Me.Txt_bk0051.Enabled = False
        Me.Txt_bk0051.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Txt_bk0051.Location = New System.Drawing.Point(153, 29)
        Me.Txt_bk0051.Name = "Txt_bk0051"
        Me.Txt_bk0051.Size = New System.Drawing.Size(61, 22)
        Me.Txt_bk0051.TabIndex = 7
        'Label332
        Me.Label332.AutoSize = True
        Me.Label332.Location = New System.Drawing.Point(14, 55)
        Me.Label332.Name = "Label332"
        Me.Label332.Size = New System.Drawing.Size(52, 15)
        Me.Label332.TabIndex = 9
        Me.Label332.Text = "荷重項"
        'Label333
        Me.Label333.AutoSize = True
        Me.Label333.Location = New System.Drawing.Point(14, 32)
        Me.Label333.Name = "Label333"
        Me.Label333.Size = New System.Drawing.Size(52, 15)
        Me.Label333.TabIndex = 6
        Me.Label333.Text = "抵抗項"
        'Txt_bk0052
        Me.Txt_bk0052.Enabled = False
        Me.Txt_bk0052.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Txt_bk0052.Location = New System.Drawing.Point(153, 52)
        Me.Txt_bk0052.Name = "Txt_bk0052"
        Me.Txt_bk0052.Size = New System.Drawing.Size(61, 22)
        Me.Txt_bk0052.TabIndex = 10
        'Txt_bk0056
        Me.Txt_bk0056.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Txt_bk0056.Location = New System.Drawing.Point(217, 75)
        Me.Txt_bk0056.Name = "Txt_bk0056"
        Me.Txt_bk0056.Size = New System.Drawing.Size(61, 22)
        Me.Txt_bk0056.TabIndex = 42
        'Label334
        Me.Label334.AutoSize = True
        Me.Label334.Location = New System.Drawing.Point(14, 78)
        Me.Label334.Name = "Label334"
        Me.Label334.Size = New System.Drawing.Size(67, 15)
        Me.Label334.TabIndex = 12
        Me.Label334.Text = "調整係数"
        'Txt_bk0055
        Me.Txt_bk0055.Enabled = False
        Me.Txt_bk0055.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Txt_bk0055.Location = New System.Drawing.Point(217, 52)
        Me.Txt_bk0055.Name = "Txt_bk0055"
        Me.Txt_bk0055.Size = New System.Drawing.Size(61, 22)
        Me.Txt_bk0055.TabIndex = 41
        'Txt_bk0053
        Me.Txt_bk0053.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Txt_bk0053.Location = New System.Drawing.Point(153, 75)
        Me.Txt_bk0053.Name = "Txt_bk0053"
        Me.Txt_bk0053.Size = New System.Drawing.Size(61, 22)
        Me.Txt_bk0053.TabIndex = 13
        'Txt_bk0054
        Me.Txt_bk0054.Enabled = False
        Me.Txt_bk0054.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Txt_bk0054.Location = New System.Drawing.Point(217, 29)
        Me.Txt_bk0054.Name = "Txt_bk0054"
        Me.Txt_bk0054.Size = New System.Drawing.Size(61, 22)
        Me.Txt_bk0054.TabIndex = 40
        'Gpb_bk0007
        Me.Gpb_bk0007.Controls.Add(Me.Label335)
        Me.Gpb_bk0007.Controls.Add(Me.Label336)
        Me.Gpb_bk0007.Controls.Add(Me.Txt_bk0027)
        Me.Gpb_bk0007.Controls.Add(Me.Label337)
        Me.Gpb_bk0007.Controls.Add(Me.Label339)
        Me.Gpb_bk0007.Controls.Add(Me.Txt_bk0028)
        Me.Gpb_bk0007.Controls.Add(Me.Txt_bk0032)
        Me.Gpb_bk0007.Controls.Add(Me.Label340)
        Me.Gpb_bk0007.Controls.Add(Me.Txt_bk0031)
        Me.Gpb_bk0007.Controls.Add(Me.Txt_bk0029)
        Me.Gpb_bk0007.Controls.Add(Me.Txt_bk0030)
        Me.Gpb_bk0007.Location = New System.Drawing.Point(332, 26)
        Me.Gpb_bk0007.Name = "Gpb_bk0007"
        Me.Gpb_bk0007.Size = New System.Drawing.Size(285, 102)
        Me.Gpb_bk0007.TabIndex = 2
        Me.Gpb_bk0007.TabStop = False
        Me.Gpb_bk0007.Text = "タイ材"
        'Label335
        Me.Label335.AutoSize = True
        Me.Label335.Location = New System.Drawing.Point(150, 11)
        Me.Label335.Name = "Label335"
        Me.Label335.Size = New System.Drawing.Size(67, 15)
        Me.Label335.TabIndex = 48
        Me.Label335.Text = "永続状態"
        'Label336
        Me.Label336.AutoSize = True
        Me.Label336.Location = New System.Drawing.Point(214, 11)
        Me.Label336.Name = "Label336"
        Me.Label336.Size = New System.Drawing.Size(68, 15)
        Me.Label336.TabIndex = 47
        Me.Label336.Text = "L1地震動"
        'Txt_bk0027
        Me.Txt_bk0027.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Txt_bk0027.Location = New System.Drawing.Point(153, 29)
        Me.Txt_bk0027.Name = "Txt_bk0027"
        Me.Txt_bk0027.Size = New System.Drawing.Size(61, 22)
        Me.Txt_bk0027.TabIndex = 7
        'Label337
        Me.Label337.AutoSize = True
        Me.Label337.Location = New System.Drawing.Point(14, 55)
        Me.Label337.Name = "Label337"
        Me.Label337.Size = New System.Drawing.Size(52, 15)
        Me.Label337.TabIndex = 9
        Me.Label337.Text = "荷重項"
        'Label339
        Me.Label339.AutoSize = True
        Me.Label339.Location = New System.Drawing.Point(14, 32)
        Me.Label339.Name = "Label339"
        Me.Label339.Size = New System.Drawing.Size(52, 15)
        Me.Label339.TabIndex = 6
        Me.Label339.Text = "抵抗項"
        'Txt_bk0028
        Me.Txt_bk0028.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Txt_bk0028.Location = New System.Drawing.Point(153, 52)
        Me.Txt_bk0028.Name = "Txt_bk0028"
        Me.Txt_bk0028.Size = New System.Drawing.Size(61, 22)
        Me.Txt_bk0028.TabIndex = 10
        'Txt_bk0032
        Me.Txt_bk0032.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Txt_bk0032.Location = New System.Drawing.Point(217, 75)
        Me.Txt_bk0032.Name = "Txt_bk0032"
        Me.Txt_bk0032.Size = New System.Drawing.Size(61, 22)
        Me.Txt_bk0032.TabIndex = 42
        'Label340
        Me.Label340.AutoSize = True
        Me.Label340.Location = New System.Drawing.Point(14, 78)
        Me.Label340.Name = "Label340"
        Me.Label340.Size = New System.Drawing.Size(67, 15)
        Me.Label340.TabIndex = 12
        Me.Label340.Text = "調整係数"
        'Txt_bk0031
        Me.Txt_bk0031.Enabled = False
        Me.Txt_bk0031.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Txt_bk0031.Location = New System.Drawing.Point(217, 52)
        Me.Txt_bk0031.Name = "Txt_bk0031"
        Me.Txt_bk0031.Size = New System.Drawing.Size(61, 22)
        Me.Txt_bk0031.TabIndex = 41
        'Txt_bk0029
        Me.Txt_bk0029.Enabled = False
        Me.Txt_bk0029.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Txt_bk0029.Location = New System.Drawing.Point(153, 75)
        Me.Txt_bk0029.Name = "Txt_bk0029"
        Me.Txt_bk0029.Size = New System.Drawing.Size(61, 22)
        Me.Txt_bk0029.TabIndex = 13
        'Txt_bk0030
        Me.Txt_bk0030.Enabled = False
        Me.Txt_bk0030.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Txt_bk0030.Location = New System.Drawing.Point(217, 29)
        Me.Txt_bk0030.Name = "Txt_bk0030"
        Me.Txt_bk0030.Size = New System.Drawing.Size(61, 22)
        Me.Txt_bk0030.TabIndex = 40
        'Gpb_bk0004
        Me.Gpb_bk0004.Controls.Add(Me.Gpb_bk0006)
        Me.Gpb_bk0004.Controls.Add(Me.Gpb_bk0005)
        Me.Gpb_bk0004.Location = New System.Drawing.Point(17, 297)
        Me.Gpb_bk0004.Name = "Gpb_bk0004"
        Me.Gpb_bk0004.Size = New System.Drawing.Size(302, 231)
        Me.Gpb_bk0004.TabIndex = 1
        Me.Gpb_bk0004.TabStop = False
        Me.Gpb_bk0004.Text = "矢板壁の応力度"
        'Gpb_bk0006
        Me.Gpb_bk0006.Controls.Add(Me.Label341)
        Me.Gpb_bk0006.Controls.Add(Me.Label342)
        Me.Gpb_bk0006.Controls.Add(Me.Txt_bk0021)
        Me.Gpb_bk0006.Controls.Add(Me.Label343)
        Me.Gpb_bk0006.Controls.Add(Me.Label344)
        Me.Gpb_bk0006.Controls.Add(Me.Txt_bk0022)
        Me.Gpb_bk0006.Controls.Add(Me.Txt_bk0026)
        Me.Gpb_bk0006.Controls.Add(Me.Label345)
        Me.Gpb_bk0006.Controls.Add(Me.Txt_bk0025)
        Me.Gpb_bk0006.Controls.Add(Me.Txt_bk0023)
        Me.Gpb_bk0006.Controls.Add(Me.Txt_bk0024)
        Me.Gpb_bk0006.Location = New System.Drawing.Point(6, 123)
        Me.Gpb_bk0006.Name = "Gpb_bk0006"
        Me.Gpb_bk0006.Size = New System.Drawing.Size(285, 103)
        Me.Gpb_bk0006.TabIndex = 5
        Me.Gpb_bk0006.TabStop = False
        Me.Gpb_bk0006.Text = "たわみ曲線法"
        'Label341
        Me.Label341.AutoSize = True
        Me.Label341.Location = New System.Drawing.Point(150, 11)
        Me.Label341.Name = "Label341"
        Me.Label341.Size = New System.Drawing.Size(67, 15)
        Me.Label341.TabIndex = 48
        Me.Label341.Text = "永続状態"
        'Label342
        Me.Label342.AutoSize = True
        Me.Label342.Location = New System.Drawing.Point(214, 11)
        Me.Label342.Name = "Label342"
        Me.Label342.Size = New System.Drawing.Size(68, 15)
        Me.Label342.TabIndex = 47
        Me.Label342.Text = "L1地震動"
        'Txt_bk0021
        Me.Txt_bk0021.Enabled = False
        Me.Txt_bk0021.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Txt_bk0021.Location = New System.Drawing.Point(153, 29)
        Me.Txt_bk0021.Name = "Txt_bk0021"
        Me.Txt_bk0021.Size = New System.Drawing.Size(61, 22)
        Me.Txt_bk0021.TabIndex = 0
        'Label343
        Me.Label343.AutoSize = True
        Me.Label343.Location = New System.Drawing.Point(14, 55)
        Me.Label343.Name = "Label343"
        Me.Label343.Size = New System.Drawing.Size(52, 15)
        Me.Label343.TabIndex = 9
        Me.Label343.Text = "荷重項"
        'Label344
        Me.Label344.AutoSize = True
        Me.Label344.Location = New System.Drawing.Point(14, 32)
        Me.Label344.Name = "Label344"
        Me.Label344.Size = New System.Drawing.Size(52, 15)
        Me.Label344.TabIndex = 6
        Me.Label344.Text = "抵抗項"
        'Txt_bk0022
        Me.Txt_bk0022.Enabled = False
        Me.Txt_bk0022.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Txt_bk0022.Location = New System.Drawing.Point(153, 52)
        Me.Txt_bk0022.Name = "Txt_bk0022"
        Me.Txt_bk0022.Size = New System.Drawing.Size(61, 22)
        Me.Txt_bk0022.TabIndex = 2
        'Txt_bk0026
        Me.Txt_bk0026.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Txt_bk0026.Location = New System.Drawing.Point(217, 75)
        Me.Txt_bk0026.Name = "Txt_bk0026"
        Me.Txt_bk0026.Size = New System.Drawing.Size(61, 22)
        Me.Txt_bk0026.TabIndex = 5
        'Label345
        Me.Label345.AutoSize = True
        Me.Label345.Location = New System.Drawing.Point(14, 78)
        Me.Label345.Name = "Label345"
        Me.Label345.Size = New System.Drawing.Size(67, 15)
        Me.Label345.TabIndex = 12
        Me.Label345.Text = "調整係数"
        'Txt_bk0025
        Me.Txt_bk0025.Enabled = False
        Me.Txt_bk0025.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Txt_bk0025.Location = New System.Drawing.Point(217, 52)
        Me.Txt_bk0025.Name = "Txt_bk0025"
        Me.Txt_bk0025.Size = New System.Drawing.Size(61, 22)
        Me.Txt_bk0025.TabIndex = 3
        'Txt_bk0023
        Me.Txt_bk0023.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Txt_bk0023.Location = New System.Drawing.Point(153, 75)
        Me.Txt_bk0023.Name = "Txt_bk0023"
        Me.Txt_bk0023.Size = New System.Drawing.Size(61, 22)
        Me.Txt_bk0023.TabIndex = 4
        'Txt_bk0024
        Me.Txt_bk0024.Enabled = False
        Me.Txt_bk0024.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Txt_bk0024.Location = New System.Drawing.Point(217, 29)
        Me.Txt_bk0024.Name = "Txt_bk0024"
        Me.Txt_bk0024.Size = New System.Drawing.Size(61, 22)
        Me.Txt_bk0024.TabIndex = 1
        'Gpb_bk0005
        Me.Gpb_bk0005.Controls.Add(Me.Label346)
        Me.Gpb_bk0005.Controls.Add(Me.Label348)
        Me.Gpb_bk0005.Controls.Add(Me.Txt_bk0015)
        Me.Gpb_bk0005.Controls.Add(Me.Label349)
        Me.Gpb_bk0005.Controls.Add(Me.Label350)
        Me.Gpb_bk0005.Controls.Add(Me.Txt_bk0016)
        Me.Gpb_bk0005.Controls.Add(Me.Txt_bk0020)
        Me.Gpb_bk0005.Controls.Add(Me.Label351)
        Me.Gpb_bk0005.Controls.Add(Me.Txt_bk0019)
        Me.Gpb_bk0005.Controls.Add(Me.Txt_bk0017)
        Me.Gpb_bk0005.Controls.Add(Me.Txt_bk0018)
        Me.Gpb_bk0005.Location = New System.Drawing.Point(6, 18)
        Me.Gpb_bk0005.Name = "Gpb_bk0005"
        Me.Gpb_bk0005.Size = New System.Drawing.Size(285, 102)
        Me.Gpb_bk0005.TabIndex = 4
        Me.Gpb_bk0005.TabStop = False
        Me.Gpb_bk0005.Text = "フリーアースサポート法"
        'Label346
        Me.Label346.AutoSize = True
        Me.Label346.Location = New System.Drawing.Point(150, 11)
        Me.Label346.Name = "Label346"
        Me.Label346.Size = New System.Drawing.Size(67, 15)
        Me.Label346.TabIndex = 48
        Me.Label346.Text = "永続状態"
        'Label348
        Me.Label348.AutoSize = True
        Me.Label348.Location = New System.Drawing.Point(214, 11)
        Me.Label348.Name = "Label348"
        Me.Label348.Size = New System.Drawing.Size(68, 15)
        Me.Label348.TabIndex = 47
        Me.Label348.Text = "L1地震動"
        'Txt_bk0015
        Me.Txt_bk0015.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Txt_bk0015.Location = New System.Drawing.Point(153, 29)
        Me.Txt_bk0015.Name = "Txt_bk0015"
        Me.Txt_bk0015.Size = New System.Drawing.Size(61, 22)
        Me.Txt_bk0015.TabIndex = 0
        'Label349
        Me.Label349.AutoSize = True
        Me.Label349.Location = New System.Drawing.Point(14, 55)
        Me.Label349.Name = "Label349"
        Me.Label349.Size = New System.Drawing.Size(52, 15)
        Me.Label349.TabIndex = 9
        Me.Label349.Text = "荷重項"
        'Label350
        Me.Label350.AutoSize = True
        Me.Label350.Location = New System.Drawing.Point(14, 32)
        Me.Label350.Name = "Label350"
        Me.Label350.Size = New System.Drawing.Size(52, 15)
        Me.Label350.TabIndex = 6
        Me.Label350.Text = "抵抗項"
        'Txt_bk0016
        Me.Txt_bk0016.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Txt_bk0016.Location = New System.Drawing.Point(153, 52)
        Me.Txt_bk0016.Name = "Txt_bk0016"
        Me.Txt_bk0016.Size = New System.Drawing.Size(61, 22)
        Me.Txt_bk0016.TabIndex = 2
        'Txt_bk0020
        Me.Txt_bk0020.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Txt_bk0020.Location = New System.Drawing.Point(217, 75)
        Me.Txt_bk0020.Name = "Txt_bk0020"
        Me.Txt_bk0020.Size = New System.Drawing.Size(61, 22)
        Me.Txt_bk0020.TabIndex = 5
        'Label351
        Me.Label351.AutoSize = True
        Me.Label351.Location = New System.Drawing.Point(14, 78)
        Me.Label351.Name = "Label351"
        Me.Label351.Size = New System.Drawing.Size(67, 15)
        Me.Label351.TabIndex = 12
        Me.Label351.Text = "調整係数"
        'Txt_bk0019
        Me.Txt_bk0019.Enabled = False
        Me.Txt_bk0019.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Txt_bk0019.Location = New System.Drawing.Point(217, 52)
        Me.Txt_bk0019.Name = "Txt_bk0019"
        Me.Txt_bk0019.Size = New System.Drawing.Size(61, 22)
        Me.Txt_bk0019.TabIndex = 3
        'Txt_bk0017
        Me.Txt_bk0017.Enabled = False
        Me.Txt_bk0017.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Txt_bk0017.Location = New System.Drawing.Point(153, 75)
        Me.Txt_bk0017.Name = "Txt_bk0017"
        Me.Txt_bk0017.Size = New System.Drawing.Size(61, 22)
        Me.Txt_bk0017.TabIndex = 4
        'Txt_bk0018
        Me.Txt_bk0018.Enabled = False
        Me.Txt_bk0018.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Txt_bk0018.Location = New System.Drawing.Point(217, 29)
        Me.Txt_bk0018.Name = "Txt_bk0018"
        Me.Txt_bk0018.Size = New System.Drawing.Size(61, 22)
        Me.Txt_bk0018.TabIndex = 1
        'Bt_Help002
        Me.Bt_Help002.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Bt_Help002.Location = New System.Drawing.Point(874, 4)
        Me.Bt_Help002.Name = "Bt_Help002"
        Me.Bt_Help002.Size = New System.Drawing.Size(54, 22)
        Me.Bt_Help002.TabIndex = 39
        Me.Bt_Help002.Text = "ヘルプ"
        Me.Bt_Help002.UseVisualStyleBackColor = True
        'Gpb_bk0000
        Me.Gpb_bk0000.Controls.Add(Me.Gpb_bk0003)
        Me.Gpb_bk0000.Controls.Add(Me.Gpb_bk0001)
        Me.Gpb_bk0000.Location = New System.Drawing.Point(17, 6)
        Me.Gpb_bk0000.Name = "Gpb_bk0000"
        Me.Gpb_bk0000.Size = New System.Drawing.Size(300, 290)
        Me.Gpb_bk0000.TabIndex = 0
        Me.Gpb_bk0000.TabStop = False
        Me.Gpb_bk0000.Text = "矢板壁の根入れ長"
        'Gpb_bk0003
        Me.Gpb_bk0003.Controls.Add(Me.Label352)
        Me.Gpb_bk0003.Controls.Add(Me.Label353)
        Me.Gpb_bk0003.Controls.Add(Me.Txt_bk0009)
        Me.Gpb_bk0003.Controls.Add(Me.Label354)
        Me.Gpb_bk0003.Controls.Add(Me.Label355)
        Me.Gpb_bk0003.Controls.Add(Me.Txt_bk0010)
        Me.Gpb_bk0003.Controls.Add(Me.Txt_bk0014)
        Me.Gpb_bk0003.Controls.Add(Me.Label356)
        Me.Gpb_bk0003.Controls.Add(Me.Txt_bk0013)
        Me.Gpb_bk0003.Controls.Add(Me.Txt_bk0011)
        Me.Gpb_bk0003.Controls.Add(Me.Txt_bk0012)
        Me.Gpb_bk0003.Location = New System.Drawing.Point(6, 182)
        Me.Gpb_bk0003.Name = "Gpb_bk0003"
        Me.Gpb_bk0003.Size = New System.Drawing.Size(285, 103)
        Me.Gpb_bk0003.TabIndex = 2
        Me.Gpb_bk0003.TabStop = False
        Me.Gpb_bk0003.Text = "たわみ曲線法"
        'Label352
        Me.Label352.AutoSize = True
        Me.Label352.Location = New System.Drawing.Point(150, 11)
        Me.Label352.Name = "Label352"
        Me.Label352.Size = New System.Drawing.Size(67, 15)
        Me.Label352.TabIndex = 48
        Me.Label352.Text = "永続状態"
        'Label353
        Me.Label353.AutoSize = True
        Me.Label353.Location = New System.Drawing.Point(214, 11)
        Me.Label353.Name = "Label353"
        Me.Label353.Size = New System.Drawing.Size(68, 15)
        Me.Label353.TabIndex = 47
        Me.Label353.Text = "L1地震動"
        'Txt_bk0009
        Me.Txt_bk0009.Enabled = False
        Me.Txt_bk0009.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Txt_bk0009.Location = New System.Drawing.Point(153, 29)
        Me.Txt_bk0009.Name = "Txt_bk0009"
        Me.Txt_bk0009.Size = New System.Drawing.Size(61, 22)
        Me.Txt_bk0009.TabIndex = 0
        'Label354
        Me.Label354.AutoSize = True
        Me.Label354.Location = New System.Drawing.Point(14, 55)
        Me.Label354.Name = "Label354"
        Me.Label354.Size = New System.Drawing.Size(52, 15)
        Me.Label354.TabIndex = 9
        Me.Label354.Text = "荷重項"
        'Label355
        Me.Label355.AutoSize = True
        Me.Label355.Location = New System.Drawing.Point(14, 32)
        Me.Label355.Name = "Label355"
        Me.Label355.Size = New System.Drawing.Size(52, 15)
        Me.Label355.TabIndex = 6
        Me.Label355.Text = "抵抗項"
        'Txt_bk0010
        Me.Txt_bk0010.Enabled = False
        Me.Txt_bk0010.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Txt_bk0010.Location = New System.Drawing.Point(153, 52)
        Me.Txt_bk0010.Name = "Txt_bk0010"
        Me.Txt_bk0010.Size = New System.Drawing.Size(61, 22)
        Me.Txt_bk0010.TabIndex = 2
        'Txt_bk0014
        Me.Txt_bk0014.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Txt_bk0014.Location = New System.Drawing.Point(217, 75)
        Me.Txt_bk0014.Name = "Txt_bk0014"
        Me.Txt_bk0014.Size = New System.Drawing.Size(61, 22)
        Me.Txt_bk0014.TabIndex = 5
        'Label356
        Me.Label356.AutoSize = True
        Me.Label356.Location = New System.Drawing.Point(14, 78)
        Me.Label356.Name = "Label356"
        Me.Label356.Size = New System.Drawing.Size(67, 15)
        Me.Label356.TabIndex = 12
        Me.Label356.Text = "調整係数"
        'Txt_bk0013
        Me.Txt_bk0013.Enabled = False
        Me.Txt_bk0013.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Txt_bk0013.Location = New System.Drawing.Point(217, 52)
        Me.Txt_bk0013.Name = "Txt_bk0013"
        Me.Txt_bk0013.Size = New System.Drawing.Size(61, 22)
        Me.Txt_bk0013.TabIndex = 3
        'Txt_bk0011
        Me.Txt_bk0011.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Txt_bk0011.Location = New System.Drawing.Point(153, 75)
        Me.Txt_bk0011.Name = "Txt_bk0011"
        Me.Txt_bk0011.Size = New System.Drawing.Size(61, 22)
        Me.Txt_bk0011.TabIndex = 4
        'Txt_bk0012
        Me.Txt_bk0012.Enabled = False
        Me.Txt_bk0012.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Txt_bk0012.Location = New System.Drawing.Point(217, 29)
        Me.Txt_bk0012.Name = "Txt_bk0012"
        Me.Txt_bk0012.Size = New System.Drawing.Size(61, 22)
        Me.Txt_bk0012.TabIndex = 1
        'Gpb_bk0001
        Me.Gpb_bk0001.Controls.Add(Me.Label357)
        Me.Gpb_bk0001.Controls.Add(Me.Gpb_bk0002)
        Me.Gpb_bk0001.Controls.Add(Me.Label358)
        Me.Gpb_bk0001.Controls.Add(Me.Txt_bk0006)
        Me.Gpb_bk0001.Controls.Add(Me.Txt_bk0008)
        Me.Gpb_bk0001.Controls.Add(Me.Txt_bk0000)
        Me.Gpb_bk0001.Controls.Add(Me.Txt_bk0007)
        Me.Gpb_bk0001.Controls.Add(Me.Label359)
        Me.Gpb_bk0001.Controls.Add(Me.Label360)
        Me.Gpb_bk0001.Controls.Add(Me.Label361)
        Me.Gpb_bk0001.Controls.Add(Me.Txt_bk0001)
        Me.Gpb_bk0001.Controls.Add(Me.Txt_bk0005)
        Me.Gpb_bk0001.Controls.Add(Me.Label362)
        Me.Gpb_bk0001.Controls.Add(Me.Txt_bk0004)
        Me.Gpb_bk0001.Controls.Add(Me.Txt_bk0002)
        Me.Gpb_bk0001.Controls.Add(Me.Txt_bk0003)
        Me.Gpb_bk0001.Controls.Add(Me.Label363)
        Me.Gpb_bk0001.Location = New System.Drawing.Point(6, 18)
        Me.Gpb_bk0001.Name = "Gpb_bk0001"
        Me.Gpb_bk0001.Size = New System.Drawing.Size(285, 161)
        Me.Gpb_bk0001.TabIndex = 0
        Me.Gpb_bk0001.TabStop = False
        Me.Gpb_bk0001.Text = "フリーアースサポート法"
        'Label357
        Me.Label357.AutoSize = True
        Me.Label357.Location = New System.Drawing.Point(118, 52)
        Me.Label357.Name = "Label357"
        Me.Label357.Size = New System.Drawing.Size(67, 15)
        Me.Label357.TabIndex = 48
        Me.Label357.Text = "永続状態"
        'Gpb_bk0002
        Me.Gpb_bk0002.Controls.Add(Me.Rbt_bk0001)
        Me.Gpb_bk0002.Controls.Add(Me.Rbt_bk0000)
        Me.Gpb_bk0002.Location = New System.Drawing.Point(16, 19)
        Me.Gpb_bk0002.Name = "Gpb_bk0002"
        Me.Gpb_bk0002.Size = New System.Drawing.Size(262, 32)
        Me.Gpb_bk0002.TabIndex = 1
        Me.Gpb_bk0002.TabStop = False
        Me.Gpb_bk0002.Text = "支配土層"
        'Rbt_bk0001
        Me.Rbt_bk0001.AutoSize = True
        Me.Rbt_bk0001.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Rbt_bk0001.Location = New System.Drawing.Point(177, 10)
        Me.Rbt_bk0001.Name = "Rbt_bk0001"
        Me.Rbt_bk0001.Size = New System.Drawing.Size(70, 19)
        Me.Rbt_bk0001.TabIndex = 0
        Me.Rbt_bk0001.TabStop = True
        Me.Rbt_bk0001.Text = "粘性土"
        Me.Rbt_bk0001.UseVisualStyleBackColor = True
        'Rbt_bk0000
        Me.Rbt_bk0000.AutoSize = True
        Me.Rbt_bk0000.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Rbt_bk0000.Location = New System.Drawing.Point(85, 10)
        Me.Rbt_bk0000.Name = "Rbt_bk0000"
        Me.Rbt_bk0000.Size = New System.Drawing.Size(70, 19)
        Me.Rbt_bk0000.TabIndex = 0
        Me.Rbt_bk0000.TabStop = True
        Me.Rbt_bk0000.Text = "砂質土"
        Me.Rbt_bk0000.UseVisualStyleBackColor = True
        'Label358
        Me.Label358.AutoSize = True
        Me.Label358.Location = New System.Drawing.Point(213, 59)
        Me.Label358.Name = "Label358"
        Me.Label358.Size = New System.Drawing.Size(68, 15)
        Me.Label358.TabIndex = 47
        Me.Label358.Text = "L1地震動"
        'Txt_bk0006
        Me.Txt_bk0006.Enabled = False
        Me.Txt_bk0006.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Txt_bk0006.Location = New System.Drawing.Point(217, 87)
        Me.Txt_bk0006.Name = "Txt_bk0006"
        Me.Txt_bk0006.Size = New System.Drawing.Size(61, 22)
        Me.Txt_bk0006.TabIndex = 2
        'Txt_bk0008
        Me.Txt_bk0008.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Txt_bk0008.Location = New System.Drawing.Point(217, 133)
        Me.Txt_bk0008.Name = "Txt_bk0008"
        Me.Txt_bk0008.Size = New System.Drawing.Size(61, 22)
        Me.Txt_bk0008.TabIndex = 8
        'Txt_bk0000
        Me.Txt_bk0000.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Txt_bk0000.Location = New System.Drawing.Point(89, 87)
        Me.Txt_bk0000.Name = "Txt_bk0000"
        Me.Txt_bk0000.Size = New System.Drawing.Size(61, 22)
        Me.Txt_bk0000.TabIndex = 1
        'Txt_bk0007
        Me.Txt_bk0007.Enabled = False
        Me.Txt_bk0007.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Txt_bk0007.Location = New System.Drawing.Point(217, 110)
        Me.Txt_bk0007.Name = "Txt_bk0007"
        Me.Txt_bk0007.Size = New System.Drawing.Size(61, 22)
        Me.Txt_bk0007.TabIndex = 5
        'Label359
        Me.Label359.AutoSize = True
        Me.Label359.Location = New System.Drawing.Point(14, 113)
        Me.Label359.Name = "Label359"
        Me.Label359.Size = New System.Drawing.Size(52, 15)
        Me.Label359.TabIndex = 9
        Me.Label359.Text = "荷重項"
        'Label360
        Me.Label360.AutoSize = True
        Me.Label360.Location = New System.Drawing.Point(14, 90)
        Me.Label360.Name = "Label360"
        Me.Label360.Size = New System.Drawing.Size(52, 15)
        Me.Label360.TabIndex = 6
        Me.Label360.Text = "抵抗項"
        'Label361
        Me.Label361.AutoSize = True
        Me.Label361.Location = New System.Drawing.Point(158, 70)
        Me.Label361.Name = "Label361"
        Me.Label361.Size = New System.Drawing.Size(52, 15)
        Me.Label361.TabIndex = 43
        Me.Label361.Text = "粘性土"
        'Txt_bk0001
        Me.Txt_bk0001.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Txt_bk0001.Location = New System.Drawing.Point(89, 110)
        Me.Txt_bk0001.Name = "Txt_bk0001"
        Me.Txt_bk0001.Size = New System.Drawing.Size(61, 22)
        Me.Txt_bk0001.TabIndex = 3
        'Txt_bk0005
        Me.Txt_bk0005.Enabled = False
        Me.Txt_bk0005.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Txt_bk0005.Location = New System.Drawing.Point(153, 133)
        Me.Txt_bk0005.Name = "Txt_bk0005"
        Me.Txt_bk0005.Size = New System.Drawing.Size(61, 22)
        Me.Txt_bk0005.TabIndex = 7
        'Label362
        Me.Label362.AutoSize = True
        Me.Label362.Location = New System.Drawing.Point(14, 136)
        Me.Label362.Name = "Label362"
        Me.Label362.Size = New System.Drawing.Size(67, 15)
        Me.Label362.TabIndex = 12
        Me.Label362.Text = "調整係数"
        'Txt_bk0004
        Me.Txt_bk0004.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Txt_bk0004.Location = New System.Drawing.Point(153, 110)
        Me.Txt_bk0004.Name = "Txt_bk0004"
        Me.Txt_bk0004.Size = New System.Drawing.Size(61, 22)
        Me.Txt_bk0004.TabIndex = 4
        'Txt_bk0002
        Me.Txt_bk0002.Enabled = False
        Me.Txt_bk0002.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Txt_bk0002.Location = New System.Drawing.Point(89, 133)
        Me.Txt_bk0002.Name = "Txt_bk0002"
        Me.Txt_bk0002.Size = New System.Drawing.Size(61, 22)
        Me.Txt_bk0002.TabIndex = 6
        'Txt_bk0003
        Me.Txt_bk0003.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Txt_bk0003.Location = New System.Drawing.Point(153, 87)
        Me.Txt_bk0003.Name = "Txt_bk0003"
        Me.Txt_bk0003.Size = New System.Drawing.Size(61, 22)
        Me.Txt_bk0003.TabIndex = 2
        'Label363
        Me.Label363.AutoSize = True
        Me.Label363.Location = New System.Drawing.Point(94, 70)
        Me.Label363.Name = "Label363"
        Me.Label363.Size = New System.Drawing.Size(52, 15)
        Me.Label363.TabIndex = 14
        Me.Label363.Text = "砂質土"
        'Tab_P003
        Me.Tab_P003.Controls.Add(Me.Label7)
        Me.Tab_P003.Controls.Add(Me.Label62)
        Me.Tab_P003.Controls.Add(Me.Bt_Help003)
        Me.Tab_P003.Controls.Add(Me.Gpb_gm0301)
        Me.Tab_P003.Location = New System.Drawing.Point(4, 28)
        Me.Tab_P003.Name = "Tab_P003"
        Me.Tab_P003.Size = New System.Drawing.Size(936, 531)
        Me.Tab_P003.TabIndex = 4
        Me.Tab_P003.Text = "安全率"
        Me.Tab_P003.UseVisualStyleBackColor = True
        'Label7
        Me.Label7.AutoSize = True
        Me.Label7.ForeColor = System.Drawing.Color.Red
        Me.Label7.Location = New System.Drawing.Point(49, 308)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(287, 15)
        Me.Label7.TabIndex = 41
        Me.Label7.Text = "※2．「0.0」を設定した場合、1.2が設定されます"
        'Label62
        Me.Label62.AutoSize = True
        Me.Label62.ForeColor = System.Drawing.Color.Red
        Me.Label62.Location = New System.Drawing.Point(49, 286)
        Me.Label62.Name = "Label62"
        Me.Label62.Size = New System.Drawing.Size(355, 15)
        Me.Label62.TabIndex = 6
        Me.Label62.Text = "※1．「0.0」を設定した場合、選択項目の値が設定されます"
        'Bt_Help003
        Me.Bt_Help003.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Bt_Help003.Location = New System.Drawing.Point(874, 4)
        Me.Bt_Help003.Name = "Bt_Help003"
        Me.Bt_Help003.Size = New System.Drawing.Size(54, 22)
        Me.Bt_Help003.TabIndex = 40
        Me.Bt_Help003.Text = "ヘルプ"
        Me.Bt_Help003.UseVisualStyleBackColor = True
        'Gpb_gm0301
        Me.Gpb_gm0301.Controls.Add(Me.Gpb_gm0303)
        Me.Gpb_gm0301.Controls.Add(Me.Gpb_gm0302)
        Me.Gpb_gm0301.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Gpb_gm0301.Location = New System.Drawing.Point(39, 34)
        Me.Gpb_gm0301.Name = "Gpb_gm0301"
        Me.Gpb_gm0301.Size = New System.Drawing.Size(317, 247)
        Me.Gpb_gm0301.TabIndex = 1
        Me.Gpb_gm0301.TabStop = False
        Me.Gpb_gm0301.Text = "根入れ安全率(※)"
        'Gpb_gm0303
        Me.Gpb_gm0303.Controls.Add(Me.Label6)
        Me.Gpb_gm0303.Controls.Add(Me.Label5)
        Me.Gpb_gm0303.Controls.Add(Me.Txt_sf0003)
        Me.Gpb_gm0303.Controls.Add(Me.Lbl_gm0301_Tawami)
        Me.Gpb_gm0303.Controls.Add(Me.Txt_sf0002)
        Me.Gpb_gm0303.Controls.Add(Me.Lbl_gm0300_Tawami)
        Me.Gpb_gm0303.Location = New System.Drawing.Point(13, 160)
        Me.Gpb_gm0303.Name = "Gpb_gm0303"
        Me.Gpb_gm0303.Size = New System.Drawing.Size(292, 77)
        Me.Gpb_gm0303.TabIndex = 1
        Me.Gpb_gm0303.TabStop = False
        Me.Gpb_gm0303.Text = "たわみ曲線法"
        'Label6
        Me.Label6.AutoSize = True
        Me.Label6.ForeColor = System.Drawing.Color.Red
        Me.Label6.Location = New System.Drawing.Point(256, 48)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(30, 15)
        Me.Label6.TabIndex = 44
        Me.Label6.Text = "※2"
        'Label5
        Me.Label5.AutoSize = True
        Me.Label5.ForeColor = System.Drawing.Color.Red
        Me.Label5.Location = New System.Drawing.Point(256, 24)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(30, 15)
        Me.Label5.TabIndex = 43
        Me.Label5.Text = "※2"
        'Txt_sf0003
        Me.Txt_sf0003.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Txt_sf0003.Location = New System.Drawing.Point(169, 45)
        Me.Txt_sf0003.Name = "Txt_sf0003"
        Me.Txt_sf0003.Size = New System.Drawing.Size(83, 22)
        Me.Txt_sf0003.TabIndex = 1
        'Lbl_gm0301_Tawami
        Me.Lbl_gm0301_Tawami.AutoSize = True
        Me.Lbl_gm0301_Tawami.Location = New System.Drawing.Point(20, 51)
        Me.Lbl_gm0301_Tawami.Name = "Lbl_gm0301_Tawami"
        Me.Lbl_gm0301_Tawami.Size = New System.Drawing.Size(68, 15)
        Me.Lbl_gm0301_Tawami.TabIndex = 3
        Me.Lbl_gm0301_Tawami.Text = "L1地震動"
        'Txt_sf0002
        Me.Txt_sf0002.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Txt_sf0002.Location = New System.Drawing.Point(169, 21)
        Me.Txt_sf0002.Name = "Txt_sf0002"
        Me.Txt_sf0002.Size = New System.Drawing.Size(83, 22)
        Me.Txt_sf0002.TabIndex = 0
        'Lbl_gm0300_Tawami
        Me.Lbl_gm0300_Tawami.AutoSize = True
        Me.Lbl_gm0300_Tawami.Location = New System.Drawing.Point(20, 27)
        Me.Lbl_gm0300_Tawami.Name = "Lbl_gm0300_Tawami"
        Me.Lbl_gm0300_Tawami.Size = New System.Drawing.Size(67, 15)
        Me.Lbl_gm0300_Tawami.TabIndex = 1
        Me.Lbl_gm0300_Tawami.Text = "永続状態"
        'Gpb_gm0302
        Me.Gpb_gm0302.Controls.Add(Me.Label4)
        Me.Gpb_gm0302.Controls.Add(Me.Label3)
        Me.Gpb_gm0302.Controls.Add(Me.Txt_sf0001)
        Me.Gpb_gm0302.Controls.Add(Me.Lbl_gm0301_FreeArs)
        Me.Gpb_gm0302.Controls.Add(Me.Txt_sf0000)
        Me.Gpb_gm0302.Controls.Add(Me.Lbl_gm0300_FreeArs)
        Me.Gpb_gm0302.Controls.Add(Me.Rbt_sf0001)
        Me.Gpb_gm0302.Controls.Add(Me.Rbt_sf0000)
        Me.Gpb_gm0302.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Gpb_gm0302.Location = New System.Drawing.Point(13, 23)
        Me.Gpb_gm0302.Name = "Gpb_gm0302"
        Me.Gpb_gm0302.Size = New System.Drawing.Size(292, 131)
        Me.Gpb_gm0302.TabIndex = 0
        Me.Gpb_gm0302.TabStop = False
        Me.Gpb_gm0302.Text = "フリーアースサポート法"
        'Label4
        Me.Label4.AutoSize = True
        Me.Label4.ForeColor = System.Drawing.Color.Red
        Me.Label4.Location = New System.Drawing.Point(256, 102)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(30, 15)
        Me.Label4.TabIndex = 42
        Me.Label4.Text = "※2"
        'Label3
        Me.Label3.AutoSize = True
        Me.Label3.ForeColor = System.Drawing.Color.Red
        Me.Label3.Location = New System.Drawing.Point(256, 78)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(30, 15)
        Me.Label3.TabIndex = 41
        Me.Label3.Text = "※1"
        'Txt_sf0001
        Me.Txt_sf0001.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Txt_sf0001.Location = New System.Drawing.Point(169, 99)
        Me.Txt_sf0001.Name = "Txt_sf0001"
        Me.Txt_sf0001.Size = New System.Drawing.Size(83, 22)
        Me.Txt_sf0001.TabIndex = 3
        'Lbl_gm0301_FreeArs
        Me.Lbl_gm0301_FreeArs.AutoSize = True
        Me.Lbl_gm0301_FreeArs.Location = New System.Drawing.Point(20, 102)
        Me.Lbl_gm0301_FreeArs.Name = "Lbl_gm0301_FreeArs"
        Me.Lbl_gm0301_FreeArs.Size = New System.Drawing.Size(68, 15)
        Me.Lbl_gm0301_FreeArs.TabIndex = 7
        Me.Lbl_gm0301_FreeArs.Text = "L1地震動"
        'Txt_sf0000
        Me.Txt_sf0000.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Txt_sf0000.Location = New System.Drawing.Point(169, 75)
        Me.Txt_sf0000.Name = "Txt_sf0000"
        Me.Txt_sf0000.Size = New System.Drawing.Size(83, 22)
        Me.Txt_sf0000.TabIndex = 2
        'Lbl_gm0300_FreeArs
        Me.Lbl_gm0300_FreeArs.AutoSize = True
        Me.Lbl_gm0300_FreeArs.Location = New System.Drawing.Point(20, 78)
        Me.Lbl_gm0300_FreeArs.Name = "Lbl_gm0300_FreeArs"
        Me.Lbl_gm0300_FreeArs.Size = New System.Drawing.Size(67, 15)
        Me.Lbl_gm0300_FreeArs.TabIndex = 5
        Me.Lbl_gm0300_FreeArs.Text = "永続状態"
        'Rbt_sf0001
        Me.Rbt_sf0001.AutoSize = True
        Me.Rbt_sf0001.Location = New System.Drawing.Point(14, 44)
        Me.Rbt_sf0001.Name = "Rbt_sf0001"
        Me.Rbt_sf0001.Size = New System.Drawing.Size(110, 19)
        Me.Rbt_sf0001.TabIndex = 1
        Me.Rbt_sf0001.TabStop = True
        Me.Rbt_sf0001.Text = "粘性土 F=1.2"
        Me.Rbt_sf0001.UseVisualStyleBackColor = True
        'Rbt_sf0000
        Me.Rbt_sf0000.AutoSize = True
        Me.Rbt_sf0000.Location = New System.Drawing.Point(14, 21)
        Me.Rbt_sf0000.Name = "Rbt_sf0000"
        Me.Rbt_sf0000.Size = New System.Drawing.Size(110, 19)
        Me.Rbt_sf0000.TabIndex = 0
        Me.Rbt_sf0000.TabStop = True
        Me.Rbt_sf0000.Text = "砂質土 F=1.5"
        Me.Rbt_sf0000.UseVisualStyleBackColor = True
        'OpenFileDialog1
        Me.OpenFileDialog1.FileName = "OpenFileDialog1"
        'StatusStrip1
        Me.StatusStrip1.Font = New System.Drawing.Font("Yu Gothic UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.StatusStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.stb1, Me.stb2})
        Me.StatusStrip1.Location = New System.Drawing.Point(0, 2519)
        Me.StatusStrip1.Name = "StatusStrip1"
        Me.StatusStrip1.Size = New System.Drawing.Size(4264, 22)
        Me.StatusStrip1.TabIndex = 75
        Me.StatusStrip1.Text = "StatusStrip1"
        'stb1
        Me.stb1.Name = "stb1"
        Me.stb1.Size = New System.Drawing.Size(4049, 17)
        Me.stb1.Spring = True
        Me.stb1.Text = "ToolStripStatusLabel1"
        Me.stb1.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        'stb2
        Me.stb2.AutoSize = False
        Me.stb2.Name = "stb2"
        Me.stb2.Size = New System.Drawing.Size(200, 17)
        Me.stb2.Text = "ToolStripStatusLabel2"
        Me.stb2.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        'frmMain
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(4264, 2541)
        Me.Controls.Add(Me.Tab_C000)
        Me.Controls.Add(Me.StatusStrip1)
        Me.Controls.Add(Me.ToolStrip2)
        Me.Controls.Add(Me.ToolStrip1)
        Me.Controls.Add(Me.MenuStrip1)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MinimumSize = New System.Drawing.Size(960, 720)
        Me.Name = "frmMain"
        Me.Text = "棚式係船岸"
        Me.ToolStrip2.ResumeLayout(False)
        Me.ToolStrip2.PerformLayout()
        Me.ToolStrip1.ResumeLayout(False)
        Me.ToolStrip1.PerformLayout()
        Me.MenuStrip1.ResumeLayout(False)
        Me.MenuStrip1.PerformLayout()
        Me.Tab_C000.ResumeLayout(False)
        Me.Tab_P000.ResumeLayout(False)
        Me.Gpb_gm0004.ResumeLayout(False)
        Me.Gpb_gm0004.PerformLayout()
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        CType(Me.PictureBox8, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Gpb_gm0003.ResumeLayout(False)
        Me.Gpb_gm0003.PerformLayout()
        Me.Gpb_gm0000.ResumeLayout(False)
        Me.Gpb_gm0000.PerformLayout()
        Me.Gpb_gm0006.ResumeLayout(False)
        Me.Gpb_gm0006.PerformLayout()
        Me.Gpb_gm0001.ResumeLayout(False)
        Me.Gpb_gm0001.PerformLayout()
        Me.Gpb_gm0005.ResumeLayout(False)
        Me.Gpb_gm0005.PerformLayout()
        Me.Gpb_gm0002.ResumeLayout(False)
        Me.Gpb_gm0002.PerformLayout()
        Me.Tab_P001.ResumeLayout(False)
        Me.Gpb_gm0011.ResumeLayout(False)
        Me.Gpb_gm0011.PerformLayout()
        Me.Gpb_gm0010.ResumeLayout(False)
        Me.Gpb_gm0010.PerformLayout()
        Me.Gpb_gm0009.ResumeLayout(False)
        Me.Gpb_gm0009.PerformLayout()
        Me.Gpb_gm0008.ResumeLayout(False)
        Me.Gpb_gm0008.PerformLayout()
        Me.Gpb_gm0007.ResumeLayout(False)
        Me.Gpb_gm0007.PerformLayout()
        Me.Tab_P002.ResumeLayout(False)
        Me.Gpb_bk0010.ResumeLayout(False)
        Me.Gpb_bk0010.PerformLayout()
        Me.Gpb_bk0013.ResumeLayout(False)
        Me.Gpb_bk0013.PerformLayout()
        Me.Gpb_bk0009.ResumeLayout(False)
        Me.Gpb_bk0009.PerformLayout()
        Me.Gpb_bk0012.ResumeLayout(False)
        Me.Gpb_bk0012.PerformLayout()
        Me.Gpb_bk0008.ResumeLayout(False)
        Me.Gpb_bk0008.PerformLayout()
        Me.Gpb_bk0011.ResumeLayout(False)
        Me.Gpb_bk0011.PerformLayout()
        Me.Gpb_bk0007.ResumeLayout(False)
        Me.Gpb_bk0007.PerformLayout()
        Me.Gpb_bk0004.ResumeLayout(False)
        Me.Gpb_bk0006.ResumeLayout(False)
        Me.Gpb_bk0006.PerformLayout()
        Me.Gpb_bk0005.ResumeLayout(False)
        Me.Gpb_bk0005.PerformLayout()
        Me.Gpb_bk0000.ResumeLayout(False)
        Me.Gpb_bk0003.ResumeLayout(False)
        Me.Gpb_bk0003.PerformLayout()
        Me.Gpb_bk0001.ResumeLayout(False)
        Me.Gpb_bk0001.PerformLayout()
        Me.Gpb_bk0002.ResumeLayout(False)
        Me.Gpb_bk0002.PerformLayout()
        Me.Tab_P003.ResumeLayout(False)
        Me.Tab_P003.PerformLayout()
        Me.Gpb_gm0301.ResumeLayout(False)
        Me.Gpb_gm0303.ResumeLayout(False)
        Me.Gpb_gm0303.PerformLayout()
        Me.Gpb_gm0302.ResumeLayout(False)
        Me.Gpb_gm0302.PerformLayout()
        Me.StatusStrip1.ResumeLayout(False)
        Me.StatusStrip1.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

End Class
