Partial Class frmRslt
    Inherits System.Windows.Forms.Form

    'メモ: 以下のプロシージャは Windows フォーム デザイナーで必要です。
    'Windows フォーム デザイナーを使用して変更できます。  
    'コード エディターを使って変更しないでください。
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim DataGridViewCellStyle1 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle2 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle3 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Me.Btn_kek02 = New System.Windows.Forms.Button()
        Me.Btn_kek00 = New System.Windows.Forms.Button()
        Me.Btn_kek01 = New System.Windows.Forms.Button()
        Me.Panel48 = New System.Windows.Forms.Panel()
        Me.Lbl_Kui_Rst_Title = New System.Windows.Forms.Label()
        Me.Panel32 = New System.Windows.Forms.Panel()
        Me.Lbl_Hroks_Rst_Title = New System.Windows.Forms.Label()
        Me.Panel25 = New System.Windows.Forms.Panel()
        Me.Lbl_Kuitou_Sendan_Title = New System.Windows.Forms.Label()
        Me.Panel24 = New System.Windows.Forms.Panel()
        Me.Label50 = New System.Windows.Forms.Label()
        Me.Lbl_Kui_Number = New System.Windows.Forms.Label()
        Me.Btn_KuiChange01 = New System.Windows.Forms.Button()
        Me.Btn_KuiChange00 = New System.Windows.Forms.Button()
        Me.Btn_gm_OK = New System.Windows.Forms.Button()
        Me.Pnl_Kuitou_Sendan = New System.Windows.Forms.Panel()
        Me.Lbl_Kuitou_Sendan_RstF = New System.Windows.Forms.Label()
        Me.Lbl_Kuitou_Sendan_RstR = New System.Windows.Forms.Label()
        Me.Lbl_Kuitou_Sendan_RstL = New System.Windows.Forms.Label()
        Me.Pnl_Kuitou_Mom = New System.Windows.Forms.Panel()
        Me.Lbl_Kuitou_Mom_RstF = New System.Windows.Forms.Label()
        Me.Lbl_Kuitou_Mom_RstR = New System.Windows.Forms.Label()
        Me.Lbl_Kuitou_Mom_RstL = New System.Windows.Forms.Label()
        Me.Pnl_Kuitou_Hsendan = New System.Windows.Forms.Panel()
        Me.Lbl_Kuitou_Hsendan_RstF = New System.Windows.Forms.Label()
        Me.Lbl_Kuitou_Hsendan_RstR = New System.Windows.Forms.Label()
        Me.Lbl_Kuitou_Hsendan_RstL = New System.Windows.Forms.Label()
        Me.Panel15 = New System.Windows.Forms.Panel()
        Me.Lbl_Kuitou_Mom_Title = New System.Windows.Forms.Label()
        Me.Panel16 = New System.Windows.Forms.Panel()
        Me.Lbl_Kuitou_Hsendan_Title = New System.Windows.Forms.Label()
        Me.Panel17 = New System.Windows.Forms.Panel()
        Me.Lbl_Kuitou_Pow_Title = New System.Windows.Forms.Label()
        Me.Panel13 = New System.Windows.Forms.Panel()
        Me.Lbl_Kuitou_Title = New System.Windows.Forms.Label()
        Me.Pnl_Kui_Heni = New System.Windows.Forms.Panel()
        Me.Lbl_Kui_Heni_Rst = New System.Windows.Forms.Label()
        Me.Pnl_Masatsu_A = New System.Windows.Forms.Panel()
        Me.Lbl_Masatsu_A_RstF = New System.Windows.Forms.Label()
        Me.Lbl_Masatsu_A_RstR = New System.Windows.Forms.Label()
        Me.Lbl_Masatsu_A_RstL = New System.Windows.Forms.Label()
        Me.Pnl_Masatsu_B = New System.Windows.Forms.Panel()
        Me.Lbl_Masatsu_B_RstF = New System.Windows.Forms.Label()
        Me.Lbl_Masatsu_B_RstR = New System.Windows.Forms.Label()
        Me.Lbl_Masatsu_B_RstL = New System.Windows.Forms.Label()
        Me.Panel10 = New System.Windows.Forms.Panel()
        Me.Lbl_Masatsu_B_Title = New System.Windows.Forms.Label()
        Me.Panel11 = New System.Windows.Forms.Panel()
        Me.Lbl_Masatsu_A_Title = New System.Windows.Forms.Label()
        Me.Panel4 = New System.Windows.Forms.Panel()
        Me.Lbl_Shiji_Kui_Title = New System.Windows.Forms.Label()
        Me.Panel12 = New System.Windows.Forms.Panel()
        Me.Lbl_Masatu_Title = New System.Windows.Forms.Label()
        Me.Panel2 = New System.Windows.Forms.Panel()
        Me.Lbl_Shiji_Title = New System.Windows.Forms.Label()
        Me.Lbl_Kui_Name = New System.Windows.Forms.Label()
        Me.Pnl_Shiji_Kui = New System.Windows.Forms.Panel()
        Me.Lbl_Shiji_Oshi_RstF = New System.Windows.Forms.Label()
        Me.Lbl_Shiji_Oshi_RstR = New System.Windows.Forms.Label()
        Me.Lbl_Shiji_Oshi_RstL = New System.Windows.Forms.Label()
        Me.Panel47 = New System.Windows.Forms.Panel()
        Me.Lbl_Kui_3beta_Title = New System.Windows.Forms.Label()
        Me.Pnl_Kui_3beta = New System.Windows.Forms.Panel()
        Me.Lbl_Kui_3beta_Rst = New System.Windows.Forms.Label()
        Me.Panel51 = New System.Windows.Forms.Panel()
        Me.Lbl_Kui_JimenHeni_Title = New System.Windows.Forms.Label()
        Me.Pnl_Kui_JimenHeni = New System.Windows.Forms.Panel()
        Me.Lbl_Kui_JimenHeni_Rst = New System.Windows.Forms.Label()
        Me.Pnl_Kui_Oryk = New System.Windows.Forms.Panel()
        Me.Lbl_Kui_Oryk_RstF = New System.Windows.Forms.Label()
        Me.Lbl_Kui_Oryk_RstR = New System.Windows.Forms.Label()
        Me.Lbl_Kui_Oryk_RstL = New System.Windows.Forms.Label()
        Me.Panel58 = New System.Windows.Forms.Panel()
        Me.Lbl_Kui_Heni_Title = New System.Windows.Forms.Label()
        Me.Panel59 = New System.Windows.Forms.Panel()
        Me.Lbl_Kui_Oryk_Title = New System.Windows.Forms.Label()
        Me.Panel60 = New System.Windows.Forms.Panel()
        Me.Lbl_Kui_Sunpo_Title = New System.Windows.Forms.Label()
        Me.Panel3 = New System.Windows.Forms.Panel()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.Panel6 = New System.Windows.Forms.Panel()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.Panel68 = New System.Windows.Forms.Panel()
        Me.Label32 = New System.Windows.Forms.Label()
        Me.Label33 = New System.Windows.Forms.Label()
        Me.Label34 = New System.Windows.Forms.Label()
        Me.Panel21 = New System.Windows.Forms.Panel()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.Panel49 = New System.Windows.Forms.Panel()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.Panel52 = New System.Windows.Forms.Panel()
        Me.Label12 = New System.Windows.Forms.Label()
        Me.Label13 = New System.Windows.Forms.Label()
        Me.Label14 = New System.Windows.Forms.Label()
        Me.Panel62 = New System.Windows.Forms.Panel()
        Me.Label16 = New System.Windows.Forms.Label()
        Me.Label17 = New System.Windows.Forms.Label()
        Me.Label18 = New System.Windows.Forms.Label()
        Me.Panel63 = New System.Windows.Forms.Panel()
        Me.Label19 = New System.Windows.Forms.Label()
        Me.Label20 = New System.Windows.Forms.Label()
        Me.Label21 = New System.Windows.Forms.Label()
        Me.Panel64 = New System.Windows.Forms.Panel()
        Me.Label22 = New System.Windows.Forms.Label()
        Me.Panel65 = New System.Windows.Forms.Panel()
        Me.Label23 = New System.Windows.Forms.Label()
        Me.Label24 = New System.Windows.Forms.Label()
        Me.Label25 = New System.Windows.Forms.Label()
        Me.Panel66 = New System.Windows.Forms.Panel()
        Me.Label26 = New System.Windows.Forms.Label()
        Me.Label27 = New System.Windows.Forms.Label()
        Me.Label28 = New System.Windows.Forms.Label()
        Me.Panel67 = New System.Windows.Forms.Panel()
        Me.Label29 = New System.Windows.Forms.Label()
        Me.Label30 = New System.Windows.Forms.Label()
        Me.Label31 = New System.Windows.Forms.Label()
        Me.Panel61 = New System.Windows.Forms.Panel()
        Me.Lbl_Kui_Title = New System.Windows.Forms.Label()
        Me.Pnl_Hroks_Oryk = New System.Windows.Forms.Panel()
        Me.Lbl_Hroks_Oryk_RstF = New System.Windows.Forms.Label()
        Me.Lbl_Hroks_Oryk_RstR = New System.Windows.Forms.Label()
        Me.Lbl_Hroks_Oryk_RstL = New System.Windows.Forms.Label()
        Me.Panel41 = New System.Windows.Forms.Panel()
        Me.Lbl_Hroks_Oryk_Title = New System.Windows.Forms.Label()
        Me.Panel44 = New System.Windows.Forms.Panel()
        Me.Lbl_Hroks_Name = New System.Windows.Forms.Label()
        Me.Panel45 = New System.Windows.Forms.Panel()
        Me.Lbl_Hroks_Title = New System.Windows.Forms.Label()
        Me.Pnl_Tai_Oryk = New System.Windows.Forms.Panel()
        Me.Lbl_Tai_Oryk_RstF = New System.Windows.Forms.Label()
        Me.Lbl_Tai_Oryk_RstR = New System.Windows.Forms.Label()
        Me.Lbl_Tai_Oryk_RstL = New System.Windows.Forms.Label()
        Me.Panel40 = New System.Windows.Forms.Panel()
        Me.Lbl_Tai_Oryk_Title = New System.Windows.Forms.Label()
        Me.Panel42 = New System.Windows.Forms.Panel()
        Me.Lbl_Tai_Name = New System.Windows.Forms.Label()
        Me.Panel43 = New System.Windows.Forms.Panel()
        Me.Lbl_Tai_Title = New System.Windows.Forms.Label()
        Me.Pnl_Yit_SekoNeire = New System.Windows.Forms.Panel()
        Me.Lbl_Yit_SekoNeire_Rst = New System.Windows.Forms.Label()
        Me.Pnl_Yit_Neire = New System.Windows.Forms.Panel()
        Me.Lbl_Yit_Neire_Rst = New System.Windows.Forms.Label()
        Me.Panel37 = New System.Windows.Forms.Panel()
        Me.Lbl_Yit_SekoNeire_Title = New System.Windows.Forms.Label()
        Me.Pnl_Yit_Oryk = New System.Windows.Forms.Panel()
        Me.Lbl_Yit_Oryk_RstF = New System.Windows.Forms.Label()
        Me.Lbl_Yit_Oryk_RstR = New System.Windows.Forms.Label()
        Me.Lbl_Yit_Oryk_RstL = New System.Windows.Forms.Label()
        Me.Panel33 = New System.Windows.Forms.Panel()
        Me.Lbl_Yit_Oryk_Title = New System.Windows.Forms.Label()
        Me.Panel35 = New System.Windows.Forms.Panel()
        Me.Lbl_Yit_Neire_Title = New System.Windows.Forms.Label()
        Me.Panel19 = New System.Windows.Forms.Panel()
        Me.Lbl_Yit_Name = New System.Windows.Forms.Label()
        Me.Panel9 = New System.Windows.Forms.Panel()
        Me.Lbl_Yit_Title = New System.Windows.Forms.Label()
        Me.Panel30 = New System.Windows.Forms.Panel()
        Me.Lbl_Title = New System.Windows.Forms.Label()
        Me.Pnl_Kuitou_Pow = New System.Windows.Forms.Panel()
        Me.Lbl_Kuitou_Pow_RstF = New System.Windows.Forms.Label()
        Me.Lbl_Kuitou_Pow_RstR = New System.Windows.Forms.Label()
        Me.Lbl_Kuitou_Pow_RstL = New System.Windows.Forms.Label()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.Panel53 = New System.Windows.Forms.Panel()
        Me.Lbl_Yit_Rst_Title = New System.Windows.Forms.Label()
        Me.Lbl_Tai_Rst_Title = New System.Windows.Forms.Label()
        Me.Panel31 = New System.Windows.Forms.Panel()
        Me.Panel28 = New System.Windows.Forms.Panel()
        Me.GridofRst = New AEC_GRID()
        Me.Panel48.SuspendLayout()
        Me.Panel32.SuspendLayout()
        Me.Panel25.SuspendLayout()
        Me.Panel24.SuspendLayout()
        Me.Pnl_Kuitou_Sendan.SuspendLayout()
        Me.Pnl_Kuitou_Mom.SuspendLayout()
        Me.Pnl_Kuitou_Hsendan.SuspendLayout()
        Me.Panel15.SuspendLayout()
        Me.Panel16.SuspendLayout()
        Me.Panel17.SuspendLayout()
        Me.Panel13.SuspendLayout()
        Me.Pnl_Kui_Heni.SuspendLayout()
        Me.Pnl_Masatsu_A.SuspendLayout()
        Me.Pnl_Masatsu_B.SuspendLayout()
        Me.Panel10.SuspendLayout()
        Me.Panel11.SuspendLayout()
        Me.Panel4.SuspendLayout()
        Me.Panel12.SuspendLayout()
        Me.Panel2.SuspendLayout()
        Me.Pnl_Shiji_Kui.SuspendLayout()
        Me.Panel47.SuspendLayout()
        Me.Pnl_Kui_3beta.SuspendLayout()
        Me.Panel51.SuspendLayout()
        Me.Pnl_Kui_JimenHeni.SuspendLayout()
        Me.Pnl_Kui_Oryk.SuspendLayout()
        Me.Panel58.SuspendLayout()
        Me.Panel59.SuspendLayout()
        Me.Panel60.SuspendLayout()
        Me.Panel3.SuspendLayout()
        Me.Panel6.SuspendLayout()
        Me.Panel68.SuspendLayout()
        Me.Panel21.SuspendLayout()
        Me.Panel49.SuspendLayout()
        Me.Panel52.SuspendLayout()
        Me.Panel62.SuspendLayout()
        Me.Panel63.SuspendLayout()
        Me.Panel64.SuspendLayout()
        Me.Panel65.SuspendLayout()
        Me.Panel66.SuspendLayout()
        Me.Panel67.SuspendLayout()
        Me.Panel61.SuspendLayout()
        Me.Pnl_Hroks_Oryk.SuspendLayout()
        Me.Panel41.SuspendLayout()
        Me.Panel44.SuspendLayout()
        Me.Panel45.SuspendLayout()
        Me.Pnl_Tai_Oryk.SuspendLayout()
        Me.Panel40.SuspendLayout()
        Me.Panel42.SuspendLayout()
        Me.Panel43.SuspendLayout()
        Me.Pnl_Yit_SekoNeire.SuspendLayout()
        Me.Pnl_Yit_Neire.SuspendLayout()
        Me.Panel37.SuspendLayout()
        Me.Pnl_Yit_Oryk.SuspendLayout()
        Me.Panel33.SuspendLayout()
        Me.Panel35.SuspendLayout()
        Me.Panel19.SuspendLayout()
        Me.Panel9.SuspendLayout()
        Me.Panel30.SuspendLayout()
        Me.Pnl_Kuitou_Pow.SuspendLayout()
        Me.Panel1.SuspendLayout()
        Me.Panel53.SuspendLayout()
        Me.Panel31.SuspendLayout()
        CType(Me.GridofRst, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'Btn_kek02
        '
        Me.Btn_kek02.Location = New System.Drawing.Point(270, 162)
        Me.Btn_kek02.Name = "Btn_kek02"
        Me.Btn_kek02.Size = New System.Drawing.Size(80, 30)
        Me.Btn_kek02.TabIndex = 156
        Me.Btn_kek02.Text = "津波時" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10)
        Me.Btn_kek02.UseVisualStyleBackColor = True
        '
        'Btn_kek00
        '
        Me.Btn_kek00.Location = New System.Drawing.Point(78, 162)
        Me.Btn_kek00.Name = "Btn_kek00"
        Me.Btn_kek00.Size = New System.Drawing.Size(80, 30)
        Me.Btn_kek00.TabIndex = 154
        Me.Btn_kek00.Text = "永続状態"
        Me.Btn_kek00.UseVisualStyleBackColor = True
        '
        'Btn_kek01
        '
        Me.Btn_kek01.Location = New System.Drawing.Point(173, 162)
        Me.Btn_kek01.Name = "Btn_kek01"
        Me.Btn_kek01.Size = New System.Drawing.Size(80, 30)
        Me.Btn_kek01.TabIndex = 155
        Me.Btn_kek01.Text = "L1地震時"
        Me.Btn_kek01.UseVisualStyleBackColor = True
        '
        'Panel48
        '
        Me.Panel48.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel48.Controls.Add(Me.Lbl_Kui_Rst_Title)
        Me.Panel48.Location = New System.Drawing.Point(338, 19)
        Me.Panel48.Margin = New System.Windows.Forms.Padding(4)
        Me.Panel48.Name = "Panel48"
        Me.Panel48.Size = New System.Drawing.Size(75, 40)
        Me.Panel48.TabIndex = 162
        '
        'Lbl_Kui_Rst_Title
        '
        Me.Lbl_Kui_Rst_Title.Location = New System.Drawing.Point(1, 9)
        Me.Lbl_Kui_Rst_Title.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Lbl_Kui_Rst_Title.Name = "Lbl_Kui_Rst_Title"
        Me.Lbl_Kui_Rst_Title.Size = New System.Drawing.Size(71, 21)
        Me.Lbl_Kui_Rst_Title.TabIndex = 0
        Me.Lbl_Kui_Rst_Title.Text = "棚杭"
        Me.Lbl_Kui_Rst_Title.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Panel32
        '
        Me.Panel32.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel32.Controls.Add(Me.Lbl_Hroks_Rst_Title)
        Me.Panel32.Location = New System.Drawing.Point(264, 19)
        Me.Panel32.Margin = New System.Windows.Forms.Padding(4)
        Me.Panel32.Name = "Panel32"
        Me.Panel32.Size = New System.Drawing.Size(75, 40)
        Me.Panel32.TabIndex = 161
        '
        'Lbl_Hroks_Rst_Title
        '
        Me.Lbl_Hroks_Rst_Title.Location = New System.Drawing.Point(1, 9)
        Me.Lbl_Hroks_Rst_Title.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Lbl_Hroks_Rst_Title.Name = "Lbl_Hroks_Rst_Title"
        Me.Lbl_Hroks_Rst_Title.Size = New System.Drawing.Size(71, 21)
        Me.Lbl_Hroks_Rst_Title.TabIndex = 0
        Me.Lbl_Hroks_Rst_Title.Text = "腹起こし材"
        Me.Lbl_Hroks_Rst_Title.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Panel25
        '
        Me.Panel25.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel25.Controls.Add(Me.Lbl_Kuitou_Sendan_Title)
        Me.Panel25.Location = New System.Drawing.Point(580, 279)
        Me.Panel25.Margin = New System.Windows.Forms.Padding(4)
        Me.Panel25.Name = "Panel25"
        Me.Panel25.Size = New System.Drawing.Size(181, 44)
        Me.Panel25.TabIndex = 149
        '
        'Lbl_Kuitou_Sendan_Title
        '
        Me.Lbl_Kuitou_Sendan_Title.Location = New System.Drawing.Point(1, 1)
        Me.Lbl_Kuitou_Sendan_Title.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Lbl_Kuitou_Sendan_Title.Name = "Lbl_Kuitou_Sendan_Title"
        Me.Lbl_Kuitou_Sendan_Title.Size = New System.Drawing.Size(179, 40)
        Me.Lbl_Kuitou_Sendan_Title.TabIndex = 0
        Me.Lbl_Kuitou_Sendan_Title.Text = "押し抜きせん断/ " & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "引き抜きせん断"
        Me.Lbl_Kuitou_Sendan_Title.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Panel24
        '
        Me.Panel24.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel24.Controls.Add(Me.Label50)
        Me.Panel24.Controls.Add(Me.Lbl_Kui_Number)
        Me.Panel24.Controls.Add(Me.Btn_KuiChange01)
        Me.Panel24.Controls.Add(Me.Btn_KuiChange00)
        Me.Panel24.Location = New System.Drawing.Point(427, 451)
        Me.Panel24.Margin = New System.Windows.Forms.Padding(4)
        Me.Panel24.Name = "Panel24"
        Me.Panel24.Size = New System.Drawing.Size(503, 44)
        Me.Panel24.TabIndex = 158
        '
        'Label50
        '
        Me.Label50.AutoSize = True
        Me.Label50.Location = New System.Drawing.Point(167, 14)
        Me.Label50.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label50.Name = "Label50"
        Me.Label50.Size = New System.Drawing.Size(37, 15)
        Me.Label50.TabIndex = 93
        Me.Label50.Text = "列目"
        '
        'Lbl_Kui_Number
        '
        Me.Lbl_Kui_Number.AutoSize = True
        Me.Lbl_Kui_Number.Location = New System.Drawing.Point(115, 14)
        Me.Lbl_Kui_Number.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Lbl_Kui_Number.Name = "Lbl_Kui_Number"
        Me.Lbl_Kui_Number.Size = New System.Drawing.Size(39, 15)
        Me.Lbl_Kui_Number.TabIndex = 0
        Me.Lbl_Kui_Number.Text = "1/10"
        '
        'Btn_KuiChange01
        '
        Me.Btn_KuiChange01.Location = New System.Drawing.Point(290, 6)
        Me.Btn_KuiChange01.Name = "Btn_KuiChange01"
        Me.Btn_KuiChange01.Size = New System.Drawing.Size(68, 30)
        Me.Btn_KuiChange01.TabIndex = 90
        Me.Btn_KuiChange01.Text = "＞"
        Me.Btn_KuiChange01.UseVisualStyleBackColor = True
        '
        'Btn_KuiChange00
        '
        Me.Btn_KuiChange00.Location = New System.Drawing.Point(223, 6)
        Me.Btn_KuiChange00.Name = "Btn_KuiChange00"
        Me.Btn_KuiChange00.Size = New System.Drawing.Size(68, 30)
        Me.Btn_KuiChange00.TabIndex = 89
        Me.Btn_KuiChange00.Text = "＜"
        Me.Btn_KuiChange00.UseVisualStyleBackColor = True
        '
        'Btn_gm_OK
        '
        Me.Btn_gm_OK.Location = New System.Drawing.Point(832, 502)
        Me.Btn_gm_OK.Name = "Btn_gm_OK"
        Me.Btn_gm_OK.Size = New System.Drawing.Size(100, 30)
        Me.Btn_gm_OK.TabIndex = 157
        Me.Btn_gm_OK.Text = "OK"
        Me.Btn_gm_OK.UseVisualStyleBackColor = True
        '
        'Pnl_Kuitou_Sendan
        '
        Me.Pnl_Kuitou_Sendan.BackColor = System.Drawing.Color.White
        Me.Pnl_Kuitou_Sendan.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Pnl_Kuitou_Sendan.Controls.Add(Me.Lbl_Kuitou_Sendan_RstF)
        Me.Pnl_Kuitou_Sendan.Controls.Add(Me.Lbl_Kuitou_Sendan_RstR)
        Me.Pnl_Kuitou_Sendan.Controls.Add(Me.Lbl_Kuitou_Sendan_RstL)
        Me.Pnl_Kuitou_Sendan.Location = New System.Drawing.Point(760, 279)
        Me.Pnl_Kuitou_Sendan.Margin = New System.Windows.Forms.Padding(4)
        Me.Pnl_Kuitou_Sendan.Name = "Pnl_Kuitou_Sendan"
        Me.Pnl_Kuitou_Sendan.Size = New System.Drawing.Size(170, 44)
        Me.Pnl_Kuitou_Sendan.TabIndex = 153
        '
        'Lbl_Kuitou_Sendan_RstF
        '
        Me.Lbl_Kuitou_Sendan_RstF.AutoSize = True
        Me.Lbl_Kuitou_Sendan_RstF.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Lbl_Kuitou_Sendan_RstF.Location = New System.Drawing.Point(73, 14)
        Me.Lbl_Kuitou_Sendan_RstF.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Lbl_Kuitou_Sendan_RstF.Name = "Lbl_Kuitou_Sendan_RstF"
        Me.Lbl_Kuitou_Sendan_RstF.Size = New System.Drawing.Size(23, 15)
        Me.Lbl_Kuitou_Sendan_RstF.TabIndex = 8
        Me.Lbl_Kuitou_Sendan_RstF.Text = "≦"
        '
        'Lbl_Kuitou_Sendan_RstR
        '
        Me.Lbl_Kuitou_Sendan_RstR.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Lbl_Kuitou_Sendan_RstR.Location = New System.Drawing.Point(98, 14)
        Me.Lbl_Kuitou_Sendan_RstR.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Lbl_Kuitou_Sendan_RstR.Name = "Lbl_Kuitou_Sendan_RstR"
        Me.Lbl_Kuitou_Sendan_RstR.Size = New System.Drawing.Size(65, 15)
        Me.Lbl_Kuitou_Sendan_RstR.TabIndex = 7
        Me.Lbl_Kuitou_Sendan_RstR.Text = "***.***"
        '
        'Lbl_Kuitou_Sendan_RstL
        '
        Me.Lbl_Kuitou_Sendan_RstL.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Lbl_Kuitou_Sendan_RstL.Location = New System.Drawing.Point(7, 15)
        Me.Lbl_Kuitou_Sendan_RstL.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Lbl_Kuitou_Sendan_RstL.Name = "Lbl_Kuitou_Sendan_RstL"
        Me.Lbl_Kuitou_Sendan_RstL.Size = New System.Drawing.Size(65, 15)
        Me.Lbl_Kuitou_Sendan_RstL.TabIndex = 6
        Me.Lbl_Kuitou_Sendan_RstL.Text = "***.***"
        Me.Lbl_Kuitou_Sendan_RstL.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'Pnl_Kuitou_Mom
        '
        Me.Pnl_Kuitou_Mom.BackColor = System.Drawing.Color.White
        Me.Pnl_Kuitou_Mom.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Pnl_Kuitou_Mom.Controls.Add(Me.Lbl_Kuitou_Mom_RstF)
        Me.Pnl_Kuitou_Mom.Controls.Add(Me.Lbl_Kuitou_Mom_RstR)
        Me.Pnl_Kuitou_Mom.Controls.Add(Me.Lbl_Kuitou_Mom_RstL)
        Me.Pnl_Kuitou_Mom.Location = New System.Drawing.Point(760, 365)
        Me.Pnl_Kuitou_Mom.Margin = New System.Windows.Forms.Padding(4)
        Me.Pnl_Kuitou_Mom.Name = "Pnl_Kuitou_Mom"
        Me.Pnl_Kuitou_Mom.Size = New System.Drawing.Size(170, 44)
        Me.Pnl_Kuitou_Mom.TabIndex = 151
        '
        'Lbl_Kuitou_Mom_RstF
        '
        Me.Lbl_Kuitou_Mom_RstF.AutoSize = True
        Me.Lbl_Kuitou_Mom_RstF.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Lbl_Kuitou_Mom_RstF.Location = New System.Drawing.Point(73, 14)
        Me.Lbl_Kuitou_Mom_RstF.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Lbl_Kuitou_Mom_RstF.Name = "Lbl_Kuitou_Mom_RstF"
        Me.Lbl_Kuitou_Mom_RstF.Size = New System.Drawing.Size(23, 15)
        Me.Lbl_Kuitou_Mom_RstF.TabIndex = 8
        Me.Lbl_Kuitou_Mom_RstF.Text = "≦"
        '
        'Lbl_Kuitou_Mom_RstR
        '
        Me.Lbl_Kuitou_Mom_RstR.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Lbl_Kuitou_Mom_RstR.Location = New System.Drawing.Point(98, 14)
        Me.Lbl_Kuitou_Mom_RstR.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Lbl_Kuitou_Mom_RstR.Name = "Lbl_Kuitou_Mom_RstR"
        Me.Lbl_Kuitou_Mom_RstR.Size = New System.Drawing.Size(65, 15)
        Me.Lbl_Kuitou_Mom_RstR.TabIndex = 7
        Me.Lbl_Kuitou_Mom_RstR.Text = "***.***"
        '
        'Lbl_Kuitou_Mom_RstL
        '
        Me.Lbl_Kuitou_Mom_RstL.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Lbl_Kuitou_Mom_RstL.Location = New System.Drawing.Point(7, 14)
        Me.Lbl_Kuitou_Mom_RstL.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Lbl_Kuitou_Mom_RstL.Name = "Lbl_Kuitou_Mom_RstL"
        Me.Lbl_Kuitou_Mom_RstL.Size = New System.Drawing.Size(65, 15)
        Me.Lbl_Kuitou_Mom_RstL.TabIndex = 6
        Me.Lbl_Kuitou_Mom_RstL.Text = "***.***"
        Me.Lbl_Kuitou_Mom_RstL.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'Pnl_Kuitou_Hsendan
        '
        Me.Pnl_Kuitou_Hsendan.BackColor = System.Drawing.Color.White
        Me.Pnl_Kuitou_Hsendan.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Pnl_Kuitou_Hsendan.Controls.Add(Me.Lbl_Kuitou_Hsendan_RstF)
        Me.Pnl_Kuitou_Hsendan.Controls.Add(Me.Lbl_Kuitou_Hsendan_RstR)
        Me.Pnl_Kuitou_Hsendan.Controls.Add(Me.Lbl_Kuitou_Hsendan_RstL)
        Me.Pnl_Kuitou_Hsendan.Location = New System.Drawing.Point(760, 408)
        Me.Pnl_Kuitou_Hsendan.Margin = New System.Windows.Forms.Padding(4)
        Me.Pnl_Kuitou_Hsendan.Name = "Pnl_Kuitou_Hsendan"
        Me.Pnl_Kuitou_Hsendan.Size = New System.Drawing.Size(170, 44)
        Me.Pnl_Kuitou_Hsendan.TabIndex = 141
        '
        'Lbl_Kuitou_Hsendan_RstF
        '
        Me.Lbl_Kuitou_Hsendan_RstF.AutoSize = True
        Me.Lbl_Kuitou_Hsendan_RstF.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Lbl_Kuitou_Hsendan_RstF.Location = New System.Drawing.Point(73, 14)
        Me.Lbl_Kuitou_Hsendan_RstF.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Lbl_Kuitou_Hsendan_RstF.Name = "Lbl_Kuitou_Hsendan_RstF"
        Me.Lbl_Kuitou_Hsendan_RstF.Size = New System.Drawing.Size(23, 15)
        Me.Lbl_Kuitou_Hsendan_RstF.TabIndex = 8
        Me.Lbl_Kuitou_Hsendan_RstF.Text = "≦"
        '
        'Lbl_Kuitou_Hsendan_RstR
        '
        Me.Lbl_Kuitou_Hsendan_RstR.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Lbl_Kuitou_Hsendan_RstR.Location = New System.Drawing.Point(98, 14)
        Me.Lbl_Kuitou_Hsendan_RstR.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Lbl_Kuitou_Hsendan_RstR.Name = "Lbl_Kuitou_Hsendan_RstR"
        Me.Lbl_Kuitou_Hsendan_RstR.Size = New System.Drawing.Size(65, 15)
        Me.Lbl_Kuitou_Hsendan_RstR.TabIndex = 7
        Me.Lbl_Kuitou_Hsendan_RstR.Text = "***.***"
        '
        'Lbl_Kuitou_Hsendan_RstL
        '
        Me.Lbl_Kuitou_Hsendan_RstL.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Lbl_Kuitou_Hsendan_RstL.Location = New System.Drawing.Point(7, 14)
        Me.Lbl_Kuitou_Hsendan_RstL.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Lbl_Kuitou_Hsendan_RstL.Name = "Lbl_Kuitou_Hsendan_RstL"
        Me.Lbl_Kuitou_Hsendan_RstL.Size = New System.Drawing.Size(65, 15)
        Me.Lbl_Kuitou_Hsendan_RstL.TabIndex = 6
        Me.Lbl_Kuitou_Hsendan_RstL.Text = "***.***"
        Me.Lbl_Kuitou_Hsendan_RstL.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'Panel15
        '
        Me.Panel15.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel15.Controls.Add(Me.Lbl_Kuitou_Mom_Title)
        Me.Panel15.Location = New System.Drawing.Point(580, 365)
        Me.Panel15.Margin = New System.Windows.Forms.Padding(4)
        Me.Panel15.Name = "Panel15"
        Me.Panel15.Size = New System.Drawing.Size(181, 44)
        Me.Panel15.TabIndex = 148
        '
        'Lbl_Kuitou_Mom_Title
        '
        Me.Lbl_Kuitou_Mom_Title.Location = New System.Drawing.Point(1, 2)
        Me.Lbl_Kuitou_Mom_Title.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Lbl_Kuitou_Mom_Title.Name = "Lbl_Kuitou_Mom_Title"
        Me.Lbl_Kuitou_Mom_Title.Size = New System.Drawing.Size(179, 40)
        Me.Lbl_Kuitou_Mom_Title.TabIndex = 0
        Me.Lbl_Kuitou_Mom_Title.Text = "曲げモーメント"
        Me.Lbl_Kuitou_Mom_Title.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Panel16
        '
        Me.Panel16.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel16.Controls.Add(Me.Lbl_Kuitou_Hsendan_Title)
        Me.Panel16.Location = New System.Drawing.Point(580, 408)
        Me.Panel16.Margin = New System.Windows.Forms.Padding(4)
        Me.Panel16.Name = "Panel16"
        Me.Panel16.Size = New System.Drawing.Size(181, 44)
        Me.Panel16.TabIndex = 150
        '
        'Lbl_Kuitou_Hsendan_Title
        '
        Me.Lbl_Kuitou_Hsendan_Title.Location = New System.Drawing.Point(1, 0)
        Me.Lbl_Kuitou_Hsendan_Title.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Lbl_Kuitou_Hsendan_Title.Name = "Lbl_Kuitou_Hsendan_Title"
        Me.Lbl_Kuitou_Hsendan_Title.Size = New System.Drawing.Size(179, 40)
        Me.Lbl_Kuitou_Hsendan_Title.TabIndex = 0
        Me.Lbl_Kuitou_Hsendan_Title.Text = "水平方向押し抜きせん断"
        Me.Lbl_Kuitou_Hsendan_Title.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Panel17
        '
        Me.Panel17.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel17.Controls.Add(Me.Lbl_Kuitou_Pow_Title)
        Me.Panel17.Location = New System.Drawing.Point(580, 322)
        Me.Panel17.Margin = New System.Windows.Forms.Padding(4)
        Me.Panel17.Name = "Panel17"
        Me.Panel17.Size = New System.Drawing.Size(181, 44)
        Me.Panel17.TabIndex = 147
        '
        'Lbl_Kuitou_Pow_Title
        '
        Me.Lbl_Kuitou_Pow_Title.Location = New System.Drawing.Point(1, 1)
        Me.Lbl_Kuitou_Pow_Title.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Lbl_Kuitou_Pow_Title.Name = "Lbl_Kuitou_Pow_Title"
        Me.Lbl_Kuitou_Pow_Title.Size = New System.Drawing.Size(179, 40)
        Me.Lbl_Kuitou_Pow_Title.TabIndex = 0
        Me.Lbl_Kuitou_Pow_Title.Text = "押し込み力/" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "引き抜き力"
        Me.Lbl_Kuitou_Pow_Title.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Panel13
        '
        Me.Panel13.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel13.Controls.Add(Me.Lbl_Kuitou_Title)
        Me.Panel13.Location = New System.Drawing.Point(505, 279)
        Me.Panel13.Margin = New System.Windows.Forms.Padding(4)
        Me.Panel13.Name = "Panel13"
        Me.Panel13.Size = New System.Drawing.Size(76, 173)
        Me.Panel13.TabIndex = 146
        '
        'Lbl_Kuitou_Title
        '
        Me.Lbl_Kuitou_Title.AutoSize = True
        Me.Lbl_Kuitou_Title.Location = New System.Drawing.Point(11, 77)
        Me.Lbl_Kuitou_Title.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Lbl_Kuitou_Title.Name = "Lbl_Kuitou_Title"
        Me.Lbl_Kuitou_Title.Size = New System.Drawing.Size(52, 15)
        Me.Lbl_Kuitou_Title.TabIndex = 0
        Me.Lbl_Kuitou_Title.Text = "杭頭部"
        '
        'Pnl_Kui_Heni
        '
        Me.Pnl_Kui_Heni.BackColor = System.Drawing.Color.White
        Me.Pnl_Kui_Heni.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Pnl_Kui_Heni.Controls.Add(Me.Lbl_Kui_Heni_Rst)
        Me.Pnl_Kui_Heni.Location = New System.Drawing.Point(760, 50)
        Me.Pnl_Kui_Heni.Margin = New System.Windows.Forms.Padding(4)
        Me.Pnl_Kui_Heni.Name = "Pnl_Kui_Heni"
        Me.Pnl_Kui_Heni.Size = New System.Drawing.Size(170, 32)
        Me.Pnl_Kui_Heni.TabIndex = 145
        '
        'Lbl_Kui_Heni_Rst
        '
        Me.Lbl_Kui_Heni_Rst.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Lbl_Kui_Heni_Rst.Location = New System.Drawing.Point(0, 8)
        Me.Lbl_Kui_Heni_Rst.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Lbl_Kui_Heni_Rst.Name = "Lbl_Kui_Heni_Rst"
        Me.Lbl_Kui_Heni_Rst.Size = New System.Drawing.Size(168, 15)
        Me.Lbl_Kui_Heni_Rst.TabIndex = 0
        Me.Lbl_Kui_Heni_Rst.Text = "****.***"
        Me.Lbl_Kui_Heni_Rst.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Pnl_Masatsu_A
        '
        Me.Pnl_Masatsu_A.BackColor = System.Drawing.Color.White
        Me.Pnl_Masatsu_A.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Pnl_Masatsu_A.Controls.Add(Me.Lbl_Masatsu_A_RstF)
        Me.Pnl_Masatsu_A.Controls.Add(Me.Lbl_Masatsu_A_RstR)
        Me.Pnl_Masatsu_A.Controls.Add(Me.Lbl_Masatsu_A_RstL)
        Me.Pnl_Masatsu_A.Location = New System.Drawing.Point(760, 205)
        Me.Pnl_Masatsu_A.Margin = New System.Windows.Forms.Padding(4)
        Me.Pnl_Masatsu_A.Name = "Pnl_Masatsu_A"
        Me.Pnl_Masatsu_A.Size = New System.Drawing.Size(170, 32)
        Me.Pnl_Masatsu_A.TabIndex = 144
        '
        'Lbl_Masatsu_A_RstF
        '
        Me.Lbl_Masatsu_A_RstF.AutoSize = True
        Me.Lbl_Masatsu_A_RstF.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Lbl_Masatsu_A_RstF.Location = New System.Drawing.Point(73, 8)
        Me.Lbl_Masatsu_A_RstF.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Lbl_Masatsu_A_RstF.Name = "Lbl_Masatsu_A_RstF"
        Me.Lbl_Masatsu_A_RstF.Size = New System.Drawing.Size(23, 15)
        Me.Lbl_Masatsu_A_RstF.TabIndex = 8
        Me.Lbl_Masatsu_A_RstF.Text = "≦"
        '
        'Lbl_Masatsu_A_RstR
        '
        Me.Lbl_Masatsu_A_RstR.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Lbl_Masatsu_A_RstR.Location = New System.Drawing.Point(98, 8)
        Me.Lbl_Masatsu_A_RstR.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Lbl_Masatsu_A_RstR.Name = "Lbl_Masatsu_A_RstR"
        Me.Lbl_Masatsu_A_RstR.Size = New System.Drawing.Size(65, 15)
        Me.Lbl_Masatsu_A_RstR.TabIndex = 7
        Me.Lbl_Masatsu_A_RstR.Text = "***.***"
        '
        'Lbl_Masatsu_A_RstL
        '
        Me.Lbl_Masatsu_A_RstL.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Lbl_Masatsu_A_RstL.Location = New System.Drawing.Point(7, 8)
        Me.Lbl_Masatsu_A_RstL.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Lbl_Masatsu_A_RstL.Name = "Lbl_Masatsu_A_RstL"
        Me.Lbl_Masatsu_A_RstL.Size = New System.Drawing.Size(65, 15)
        Me.Lbl_Masatsu_A_RstL.TabIndex = 6
        Me.Lbl_Masatsu_A_RstL.Text = "***.***"
        Me.Lbl_Masatsu_A_RstL.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'Pnl_Masatsu_B
        '
        Me.Pnl_Masatsu_B.BackColor = System.Drawing.Color.White
        Me.Pnl_Masatsu_B.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Pnl_Masatsu_B.Controls.Add(Me.Lbl_Masatsu_B_RstF)
        Me.Pnl_Masatsu_B.Controls.Add(Me.Lbl_Masatsu_B_RstR)
        Me.Pnl_Masatsu_B.Controls.Add(Me.Lbl_Masatsu_B_RstL)
        Me.Pnl_Masatsu_B.Location = New System.Drawing.Point(760, 236)
        Me.Pnl_Masatsu_B.Margin = New System.Windows.Forms.Padding(4)
        Me.Pnl_Masatsu_B.Name = "Pnl_Masatsu_B"
        Me.Pnl_Masatsu_B.Size = New System.Drawing.Size(170, 44)
        Me.Pnl_Masatsu_B.TabIndex = 139
        '
        'Lbl_Masatsu_B_RstF
        '
        Me.Lbl_Masatsu_B_RstF.AutoSize = True
        Me.Lbl_Masatsu_B_RstF.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Lbl_Masatsu_B_RstF.Location = New System.Drawing.Point(73, 14)
        Me.Lbl_Masatsu_B_RstF.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Lbl_Masatsu_B_RstF.Name = "Lbl_Masatsu_B_RstF"
        Me.Lbl_Masatsu_B_RstF.Size = New System.Drawing.Size(23, 15)
        Me.Lbl_Masatsu_B_RstF.TabIndex = 8
        Me.Lbl_Masatsu_B_RstF.Text = "≦"
        '
        'Lbl_Masatsu_B_RstR
        '
        Me.Lbl_Masatsu_B_RstR.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Lbl_Masatsu_B_RstR.Location = New System.Drawing.Point(98, 15)
        Me.Lbl_Masatsu_B_RstR.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Lbl_Masatsu_B_RstR.Name = "Lbl_Masatsu_B_RstR"
        Me.Lbl_Masatsu_B_RstR.Size = New System.Drawing.Size(65, 15)
        Me.Lbl_Masatsu_B_RstR.TabIndex = 7
        Me.Lbl_Masatsu_B_RstR.Text = "***.***"
        '
        'Lbl_Masatsu_B_RstL
        '
        Me.Lbl_Masatsu_B_RstL.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Lbl_Masatsu_B_RstL.Location = New System.Drawing.Point(7, 15)
        Me.Lbl_Masatsu_B_RstL.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Lbl_Masatsu_B_RstL.Name = "Lbl_Masatsu_B_RstL"
        Me.Lbl_Masatsu_B_RstL.Size = New System.Drawing.Size(65, 15)
        Me.Lbl_Masatsu_B_RstL.TabIndex = 6
        Me.Lbl_Masatsu_B_RstL.Text = "***.***"
        Me.Lbl_Masatsu_B_RstL.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'Panel10
        '
        Me.Panel10.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel10.Controls.Add(Me.Lbl_Masatsu_B_Title)
        Me.Panel10.Location = New System.Drawing.Point(580, 236)
        Me.Panel10.Margin = New System.Windows.Forms.Padding(4)
        Me.Panel10.Name = "Panel10"
        Me.Panel10.Size = New System.Drawing.Size(181, 44)
        Me.Panel10.TabIndex = 143
        '
        'Lbl_Masatsu_B_Title
        '
        Me.Lbl_Masatsu_B_Title.Location = New System.Drawing.Point(1, 1)
        Me.Lbl_Masatsu_B_Title.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Lbl_Masatsu_B_Title.Name = "Lbl_Masatsu_B_Title"
        Me.Lbl_Masatsu_B_Title.Size = New System.Drawing.Size(179, 40)
        Me.Lbl_Masatsu_B_Title.TabIndex = 0
        Me.Lbl_Masatsu_B_Title.Text = "m・(Rd+Rnf,max)/" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "(σf・Ae)"
        Me.Lbl_Masatsu_B_Title.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Panel11
        '
        Me.Panel11.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel11.Controls.Add(Me.Lbl_Masatsu_A_Title)
        Me.Panel11.Location = New System.Drawing.Point(580, 205)
        Me.Panel11.Margin = New System.Windows.Forms.Padding(4)
        Me.Panel11.Name = "Panel11"
        Me.Panel11.Size = New System.Drawing.Size(181, 32)
        Me.Panel11.TabIndex = 142
        '
        'Lbl_Masatsu_A_Title
        '
        Me.Lbl_Masatsu_A_Title.AutoSize = True
        Me.Lbl_Masatsu_A_Title.Location = New System.Drawing.Point(3, 7)
        Me.Lbl_Masatsu_A_Title.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Lbl_Masatsu_A_Title.Name = "Lbl_Masatsu_A_Title"
        Me.Lbl_Masatsu_A_Title.Size = New System.Drawing.Size(144, 15)
        Me.Lbl_Masatsu_A_Title.TabIndex = 0
        Me.Lbl_Masatsu_A_Title.Text = "m・(Rd+Rnf,max)/(Rp)"
        Me.Lbl_Masatsu_A_Title.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Panel4
        '
        Me.Panel4.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel4.Controls.Add(Me.Lbl_Shiji_Kui_Title)
        Me.Panel4.Location = New System.Drawing.Point(580, 174)
        Me.Panel4.Margin = New System.Windows.Forms.Padding(4)
        Me.Panel4.Name = "Panel4"
        Me.Panel4.Size = New System.Drawing.Size(181, 32)
        Me.Panel4.TabIndex = 136
        '
        'Lbl_Shiji_Kui_Title
        '
        Me.Lbl_Shiji_Kui_Title.AutoSize = True
        Me.Lbl_Shiji_Kui_Title.Location = New System.Drawing.Point(9, 7)
        Me.Lbl_Shiji_Kui_Title.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Lbl_Shiji_Kui_Title.Name = "Lbl_Shiji_Kui_Title"
        Me.Lbl_Shiji_Kui_Title.Size = New System.Drawing.Size(76, 15)
        Me.Lbl_Shiji_Kui_Title.TabIndex = 0
        Me.Lbl_Shiji_Kui_Title.Text = "押し込み杭"
        Me.Lbl_Shiji_Kui_Title.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Panel12
        '
        Me.Panel12.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel12.Controls.Add(Me.Lbl_Masatu_Title)
        Me.Panel12.Location = New System.Drawing.Point(505, 205)
        Me.Panel12.Margin = New System.Windows.Forms.Padding(4)
        Me.Panel12.Name = "Panel12"
        Me.Panel12.Size = New System.Drawing.Size(76, 75)
        Me.Panel12.TabIndex = 140
        '
        'Lbl_Masatu_Title
        '
        Me.Lbl_Masatu_Title.AutoSize = True
        Me.Lbl_Masatu_Title.Location = New System.Drawing.Point(3, 29)
        Me.Lbl_Masatu_Title.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Lbl_Masatu_Title.Name = "Lbl_Masatu_Title"
        Me.Lbl_Masatu_Title.Size = New System.Drawing.Size(67, 15)
        Me.Lbl_Masatu_Title.TabIndex = 0
        Me.Lbl_Masatu_Title.Text = "周面摩擦"
        '
        'Panel2
        '
        Me.Panel2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel2.Controls.Add(Me.Lbl_Shiji_Title)
        Me.Panel2.Location = New System.Drawing.Point(505, 174)
        Me.Panel2.Margin = New System.Windows.Forms.Padding(4)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(76, 32)
        Me.Panel2.TabIndex = 135
        '
        'Lbl_Shiji_Title
        '
        Me.Lbl_Shiji_Title.AutoSize = True
        Me.Lbl_Shiji_Title.Location = New System.Drawing.Point(13, 7)
        Me.Lbl_Shiji_Title.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Lbl_Shiji_Title.Name = "Lbl_Shiji_Title"
        Me.Lbl_Shiji_Title.Size = New System.Drawing.Size(52, 15)
        Me.Lbl_Shiji_Title.TabIndex = 0
        Me.Lbl_Shiji_Title.Text = "支持力"
        '
        'Lbl_Kui_Name
        '
        Me.Lbl_Kui_Name.Location = New System.Drawing.Point(1, 3)
        Me.Lbl_Kui_Name.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Lbl_Kui_Name.Name = "Lbl_Kui_Name"
        Me.Lbl_Kui_Name.Size = New System.Drawing.Size(319, 25)
        Me.Lbl_Kui_Name.TabIndex = 1
        Me.Lbl_Kui_Name.Text = "鋼管杭：φ1100.0×11.0t"
        Me.Lbl_Kui_Name.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Pnl_Shiji_Kui
        '
        Me.Pnl_Shiji_Kui.BackColor = System.Drawing.Color.White
        Me.Pnl_Shiji_Kui.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Pnl_Shiji_Kui.Controls.Add(Me.Lbl_Shiji_Oshi_RstF)
        Me.Pnl_Shiji_Kui.Controls.Add(Me.Lbl_Shiji_Oshi_RstR)
        Me.Pnl_Shiji_Kui.Controls.Add(Me.Lbl_Shiji_Oshi_RstL)
        Me.Pnl_Shiji_Kui.Location = New System.Drawing.Point(760, 174)
        Me.Pnl_Shiji_Kui.Margin = New System.Windows.Forms.Padding(4)
        Me.Pnl_Shiji_Kui.Name = "Pnl_Shiji_Kui"
        Me.Pnl_Shiji_Kui.Size = New System.Drawing.Size(170, 32)
        Me.Pnl_Shiji_Kui.TabIndex = 133
        '
        'Lbl_Shiji_Oshi_RstF
        '
        Me.Lbl_Shiji_Oshi_RstF.AutoSize = True
        Me.Lbl_Shiji_Oshi_RstF.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Lbl_Shiji_Oshi_RstF.Location = New System.Drawing.Point(73, 8)
        Me.Lbl_Shiji_Oshi_RstF.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Lbl_Shiji_Oshi_RstF.Name = "Lbl_Shiji_Oshi_RstF"
        Me.Lbl_Shiji_Oshi_RstF.Size = New System.Drawing.Size(23, 15)
        Me.Lbl_Shiji_Oshi_RstF.TabIndex = 8
        Me.Lbl_Shiji_Oshi_RstF.Text = "≦"
        '
        'Lbl_Shiji_Oshi_RstR
        '
        Me.Lbl_Shiji_Oshi_RstR.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Lbl_Shiji_Oshi_RstR.Location = New System.Drawing.Point(98, 7)
        Me.Lbl_Shiji_Oshi_RstR.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Lbl_Shiji_Oshi_RstR.Name = "Lbl_Shiji_Oshi_RstR"
        Me.Lbl_Shiji_Oshi_RstR.Size = New System.Drawing.Size(65, 15)
        Me.Lbl_Shiji_Oshi_RstR.TabIndex = 7
        Me.Lbl_Shiji_Oshi_RstR.Text = "****.*"
        '
        'Lbl_Shiji_Oshi_RstL
        '
        Me.Lbl_Shiji_Oshi_RstL.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Lbl_Shiji_Oshi_RstL.Location = New System.Drawing.Point(-3, 7)
        Me.Lbl_Shiji_Oshi_RstL.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Lbl_Shiji_Oshi_RstL.Name = "Lbl_Shiji_Oshi_RstL"
        Me.Lbl_Shiji_Oshi_RstL.Size = New System.Drawing.Size(75, 15)
        Me.Lbl_Shiji_Oshi_RstL.TabIndex = 6
        Me.Lbl_Shiji_Oshi_RstL.Text = "****.***"
        Me.Lbl_Shiji_Oshi_RstL.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'Panel47
        '
        Me.Panel47.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel47.Controls.Add(Me.Lbl_Kui_3beta_Title)
        Me.Panel47.Location = New System.Drawing.Point(505, 143)
        Me.Panel47.Margin = New System.Windows.Forms.Padding(4)
        Me.Panel47.Name = "Panel47"
        Me.Panel47.Size = New System.Drawing.Size(256, 32)
        Me.Panel47.TabIndex = 132
        '
        'Lbl_Kui_3beta_Title
        '
        Me.Lbl_Kui_3beta_Title.AutoSize = True
        Me.Lbl_Kui_3beta_Title.Location = New System.Drawing.Point(8, 7)
        Me.Lbl_Kui_3beta_Title.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Lbl_Kui_3beta_Title.Name = "Lbl_Kui_3beta_Title"
        Me.Lbl_Kui_3beta_Title.Size = New System.Drawing.Size(115, 15)
        Me.Lbl_Kui_3beta_Title.TabIndex = 0
        Me.Lbl_Kui_3beta_Title.Text = "3.0/β[深度] (m)"
        Me.Lbl_Kui_3beta_Title.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Pnl_Kui_3beta
        '
        Me.Pnl_Kui_3beta.BackColor = System.Drawing.Color.White
        Me.Pnl_Kui_3beta.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Pnl_Kui_3beta.Controls.Add(Me.Lbl_Kui_3beta_Rst)
        Me.Pnl_Kui_3beta.Location = New System.Drawing.Point(760, 143)
        Me.Pnl_Kui_3beta.Margin = New System.Windows.Forms.Padding(4)
        Me.Pnl_Kui_3beta.Name = "Pnl_Kui_3beta"
        Me.Pnl_Kui_3beta.Size = New System.Drawing.Size(170, 32)
        Me.Pnl_Kui_3beta.TabIndex = 131
        '
        'Lbl_Kui_3beta_Rst
        '
        Me.Lbl_Kui_3beta_Rst.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Lbl_Kui_3beta_Rst.Location = New System.Drawing.Point(-1, 8)
        Me.Lbl_Kui_3beta_Rst.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Lbl_Kui_3beta_Rst.Name = "Lbl_Kui_3beta_Rst"
        Me.Lbl_Kui_3beta_Rst.Size = New System.Drawing.Size(168, 15)
        Me.Lbl_Kui_3beta_Rst.TabIndex = 0
        Me.Lbl_Kui_3beta_Rst.Text = "****.***"
        Me.Lbl_Kui_3beta_Rst.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Panel51
        '
        Me.Panel51.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel51.Controls.Add(Me.Lbl_Kui_JimenHeni_Title)
        Me.Panel51.Location = New System.Drawing.Point(505, 112)
        Me.Panel51.Margin = New System.Windows.Forms.Padding(4)
        Me.Panel51.Name = "Panel51"
        Me.Panel51.Size = New System.Drawing.Size(256, 32)
        Me.Panel51.TabIndex = 130
        '
        'Lbl_Kui_JimenHeni_Title
        '
        Me.Lbl_Kui_JimenHeni_Title.AutoSize = True
        Me.Lbl_Kui_JimenHeni_Title.Location = New System.Drawing.Point(8, 8)
        Me.Lbl_Kui_JimenHeni_Title.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Lbl_Kui_JimenHeni_Title.Name = "Lbl_Kui_JimenHeni_Title"
        Me.Lbl_Kui_JimenHeni_Title.Size = New System.Drawing.Size(131, 15)
        Me.Lbl_Kui_JimenHeni_Title.TabIndex = 0
        Me.Lbl_Kui_JimenHeni_Title.Text = "地表面変位量 (cm)"
        Me.Lbl_Kui_JimenHeni_Title.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Pnl_Kui_JimenHeni
        '
        Me.Pnl_Kui_JimenHeni.BackColor = System.Drawing.Color.White
        Me.Pnl_Kui_JimenHeni.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Pnl_Kui_JimenHeni.Controls.Add(Me.Lbl_Kui_JimenHeni_Rst)
        Me.Pnl_Kui_JimenHeni.Location = New System.Drawing.Point(760, 112)
        Me.Pnl_Kui_JimenHeni.Margin = New System.Windows.Forms.Padding(4)
        Me.Pnl_Kui_JimenHeni.Name = "Pnl_Kui_JimenHeni"
        Me.Pnl_Kui_JimenHeni.Size = New System.Drawing.Size(170, 32)
        Me.Pnl_Kui_JimenHeni.TabIndex = 129
        '
        'Lbl_Kui_JimenHeni_Rst
        '
        Me.Lbl_Kui_JimenHeni_Rst.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Lbl_Kui_JimenHeni_Rst.Location = New System.Drawing.Point(-1, 8)
        Me.Lbl_Kui_JimenHeni_Rst.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Lbl_Kui_JimenHeni_Rst.Name = "Lbl_Kui_JimenHeni_Rst"
        Me.Lbl_Kui_JimenHeni_Rst.Size = New System.Drawing.Size(168, 15)
        Me.Lbl_Kui_JimenHeni_Rst.TabIndex = 1
        Me.Lbl_Kui_JimenHeni_Rst.Text = "****.***"
        Me.Lbl_Kui_JimenHeni_Rst.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Pnl_Kui_Oryk
        '
        Me.Pnl_Kui_Oryk.BackColor = System.Drawing.Color.White
        Me.Pnl_Kui_Oryk.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Pnl_Kui_Oryk.Controls.Add(Me.Lbl_Kui_Oryk_RstF)
        Me.Pnl_Kui_Oryk.Controls.Add(Me.Lbl_Kui_Oryk_RstR)
        Me.Pnl_Kui_Oryk.Controls.Add(Me.Lbl_Kui_Oryk_RstL)
        Me.Pnl_Kui_Oryk.Location = New System.Drawing.Point(760, 81)
        Me.Pnl_Kui_Oryk.Margin = New System.Windows.Forms.Padding(4)
        Me.Pnl_Kui_Oryk.Name = "Pnl_Kui_Oryk"
        Me.Pnl_Kui_Oryk.Size = New System.Drawing.Size(170, 32)
        Me.Pnl_Kui_Oryk.TabIndex = 125
        '
        'Lbl_Kui_Oryk_RstF
        '
        Me.Lbl_Kui_Oryk_RstF.AutoSize = True
        Me.Lbl_Kui_Oryk_RstF.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Lbl_Kui_Oryk_RstF.Location = New System.Drawing.Point(73, 8)
        Me.Lbl_Kui_Oryk_RstF.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Lbl_Kui_Oryk_RstF.Name = "Lbl_Kui_Oryk_RstF"
        Me.Lbl_Kui_Oryk_RstF.Size = New System.Drawing.Size(23, 15)
        Me.Lbl_Kui_Oryk_RstF.TabIndex = 8
        Me.Lbl_Kui_Oryk_RstF.Text = "≦"
        '
        'Lbl_Kui_Oryk_RstR
        '
        Me.Lbl_Kui_Oryk_RstR.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Lbl_Kui_Oryk_RstR.Location = New System.Drawing.Point(98, 8)
        Me.Lbl_Kui_Oryk_RstR.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Lbl_Kui_Oryk_RstR.Name = "Lbl_Kui_Oryk_RstR"
        Me.Lbl_Kui_Oryk_RstR.Size = New System.Drawing.Size(65, 15)
        Me.Lbl_Kui_Oryk_RstR.TabIndex = 7
        Me.Lbl_Kui_Oryk_RstR.Text = "***.***"
        '
        'Lbl_Kui_Oryk_RstL
        '
        Me.Lbl_Kui_Oryk_RstL.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Lbl_Kui_Oryk_RstL.Location = New System.Drawing.Point(7, 8)
        Me.Lbl_Kui_Oryk_RstL.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Lbl_Kui_Oryk_RstL.Name = "Lbl_Kui_Oryk_RstL"
        Me.Lbl_Kui_Oryk_RstL.Size = New System.Drawing.Size(65, 15)
        Me.Lbl_Kui_Oryk_RstL.TabIndex = 6
        Me.Lbl_Kui_Oryk_RstL.Text = "***.***"
        Me.Lbl_Kui_Oryk_RstL.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'Panel58
        '
        Me.Panel58.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel58.Controls.Add(Me.Lbl_Kui_Heni_Title)
        Me.Panel58.Location = New System.Drawing.Point(505, 50)
        Me.Panel58.Margin = New System.Windows.Forms.Padding(4)
        Me.Panel58.Name = "Panel58"
        Me.Panel58.Size = New System.Drawing.Size(256, 32)
        Me.Panel58.TabIndex = 124
        '
        'Lbl_Kui_Heni_Title
        '
        Me.Lbl_Kui_Heni_Title.AutoSize = True
        Me.Lbl_Kui_Heni_Title.Location = New System.Drawing.Point(8, 7)
        Me.Lbl_Kui_Heni_Title.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Lbl_Kui_Heni_Title.Name = "Lbl_Kui_Heni_Title"
        Me.Lbl_Kui_Heni_Title.Size = New System.Drawing.Size(86, 15)
        Me.Lbl_Kui_Heni_Title.TabIndex = 0
        Me.Lbl_Kui_Heni_Title.Text = "変位量 (cm)"
        '
        'Panel59
        '
        Me.Panel59.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel59.Controls.Add(Me.Lbl_Kui_Oryk_Title)
        Me.Panel59.Location = New System.Drawing.Point(505, 81)
        Me.Panel59.Margin = New System.Windows.Forms.Padding(4)
        Me.Panel59.Name = "Panel59"
        Me.Panel59.Size = New System.Drawing.Size(256, 32)
        Me.Panel59.TabIndex = 126
        '
        'Lbl_Kui_Oryk_Title
        '
        Me.Lbl_Kui_Oryk_Title.AutoSize = True
        Me.Lbl_Kui_Oryk_Title.Location = New System.Drawing.Point(8, 8)
        Me.Lbl_Kui_Oryk_Title.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Lbl_Kui_Oryk_Title.Name = "Lbl_Kui_Oryk_Title"
        Me.Lbl_Kui_Oryk_Title.Size = New System.Drawing.Size(107, 15)
        Me.Lbl_Kui_Oryk_Title.TabIndex = 0
        Me.Lbl_Kui_Oryk_Title.Text = "応力照査[圧縮]"
        '
        'Panel60
        '
        Me.Panel60.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel60.Controls.Add(Me.Lbl_Kui_Sunpo_Title)
        Me.Panel60.Controls.Add(Me.Panel3)
        Me.Panel60.Controls.Add(Me.Panel6)
        Me.Panel60.Controls.Add(Me.Panel68)
        Me.Panel60.Controls.Add(Me.Panel21)
        Me.Panel60.Controls.Add(Me.Panel49)
        Me.Panel60.Controls.Add(Me.Panel52)
        Me.Panel60.Controls.Add(Me.Panel62)
        Me.Panel60.Controls.Add(Me.Panel63)
        Me.Panel60.Controls.Add(Me.Panel64)
        Me.Panel60.Controls.Add(Me.Panel65)
        Me.Panel60.Controls.Add(Me.Panel66)
        Me.Panel60.Controls.Add(Me.Panel67)
        Me.Panel60.Location = New System.Drawing.Point(505, 19)
        Me.Panel60.Margin = New System.Windows.Forms.Padding(4)
        Me.Panel60.Name = "Panel60"
        Me.Panel60.Size = New System.Drawing.Size(102, 32)
        Me.Panel60.TabIndex = 123
        '
        'Lbl_Kui_Sunpo_Title
        '
        Me.Lbl_Kui_Sunpo_Title.AutoSize = True
        Me.Lbl_Kui_Sunpo_Title.Location = New System.Drawing.Point(29, 8)
        Me.Lbl_Kui_Sunpo_Title.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Lbl_Kui_Sunpo_Title.Name = "Lbl_Kui_Sunpo_Title"
        Me.Lbl_Kui_Sunpo_Title.Size = New System.Drawing.Size(37, 15)
        Me.Lbl_Kui_Sunpo_Title.TabIndex = 0
        Me.Lbl_Kui_Sunpo_Title.Text = "寸法"
        '
        'Panel3
        '
        Me.Panel3.BackColor = System.Drawing.Color.White
        Me.Panel3.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel3.Controls.Add(Me.Label1)
        Me.Panel3.Controls.Add(Me.Label5)
        Me.Panel3.Controls.Add(Me.Label6)
        Me.Panel3.Location = New System.Drawing.Point(252, 61)
        Me.Panel3.Margin = New System.Windows.Forms.Padding(4)
        Me.Panel3.Name = "Panel3"
        Me.Panel3.Size = New System.Drawing.Size(170, 32)
        Me.Panel3.TabIndex = 125
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label1.Location = New System.Drawing.Point(67, 8)
        Me.Label1.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(23, 15)
        Me.Label1.TabIndex = 8
        Me.Label1.Text = "≦"
        '
        'Label5
        '
        Me.Label5.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label5.Location = New System.Drawing.Point(93, 8)
        Me.Label5.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(65, 15)
        Me.Label5.TabIndex = 7
        Me.Label5.Text = "***.***"
        '
        'Label6
        '
        Me.Label6.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label6.Location = New System.Drawing.Point(2, 8)
        Me.Label6.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(65, 15)
        Me.Label6.TabIndex = 6
        Me.Label6.Text = "***.***"
        Me.Label6.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'Panel6
        '
        Me.Panel6.BackColor = System.Drawing.Color.White
        Me.Panel6.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel6.Controls.Add(Me.Label7)
        Me.Panel6.Controls.Add(Me.Label8)
        Me.Panel6.Controls.Add(Me.Label9)
        Me.Panel6.Location = New System.Drawing.Point(252, 92)
        Me.Panel6.Margin = New System.Windows.Forms.Padding(4)
        Me.Panel6.Name = "Panel6"
        Me.Panel6.Size = New System.Drawing.Size(170, 32)
        Me.Panel6.TabIndex = 127
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label7.Location = New System.Drawing.Point(67, 8)
        Me.Label7.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(23, 15)
        Me.Label7.TabIndex = 8
        Me.Label7.Text = "≦"
        '
        'Label8
        '
        Me.Label8.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label8.Location = New System.Drawing.Point(93, 8)
        Me.Label8.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(65, 15)
        Me.Label8.TabIndex = 7
        Me.Label8.Text = "***.***"
        '
        'Label9
        '
        Me.Label9.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label9.Location = New System.Drawing.Point(2, 8)
        Me.Label9.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(65, 15)
        Me.Label9.TabIndex = 6
        Me.Label9.Text = "***.***"
        Me.Label9.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'Panel68
        '
        Me.Panel68.BackColor = System.Drawing.Color.White
        Me.Panel68.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel68.Controls.Add(Me.Label32)
        Me.Panel68.Controls.Add(Me.Label33)
        Me.Panel68.Controls.Add(Me.Label34)
        Me.Panel68.Location = New System.Drawing.Point(252, 352)
        Me.Panel68.Margin = New System.Windows.Forms.Padding(4)
        Me.Panel68.Name = "Panel68"
        Me.Panel68.Size = New System.Drawing.Size(170, 44)
        Me.Panel68.TabIndex = 165
        '
        'Label32
        '
        Me.Label32.AutoSize = True
        Me.Label32.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label32.Location = New System.Drawing.Point(67, 13)
        Me.Label32.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label32.Name = "Label32"
        Me.Label32.Size = New System.Drawing.Size(23, 15)
        Me.Label32.TabIndex = 8
        Me.Label32.Text = "≦"
        '
        'Label33
        '
        Me.Label33.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label33.Location = New System.Drawing.Point(93, 13)
        Me.Label33.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label33.Name = "Label33"
        Me.Label33.Size = New System.Drawing.Size(65, 15)
        Me.Label33.TabIndex = 7
        Me.Label33.Text = "***.***"
        '
        'Label34
        '
        Me.Label34.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label34.Location = New System.Drawing.Point(2, 13)
        Me.Label34.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label34.Name = "Label34"
        Me.Label34.Size = New System.Drawing.Size(65, 15)
        Me.Label34.TabIndex = 6
        Me.Label34.Text = "***.***"
        Me.Label34.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'Panel21
        '
        Me.Panel21.BackColor = System.Drawing.Color.White
        Me.Panel21.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel21.Controls.Add(Me.Label10)
        Me.Panel21.Location = New System.Drawing.Point(252, 123)
        Me.Panel21.Margin = New System.Windows.Forms.Padding(4)
        Me.Panel21.Name = "Panel21"
        Me.Panel21.Size = New System.Drawing.Size(170, 32)
        Me.Panel21.TabIndex = 129
        '
        'Label10
        '
        Me.Label10.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label10.Location = New System.Drawing.Point(67, 8)
        Me.Label10.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(71, 15)
        Me.Label10.TabIndex = 1
        Me.Label10.Text = "****.***"
        '
        'Panel49
        '
        Me.Panel49.BackColor = System.Drawing.Color.White
        Me.Panel49.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel49.Controls.Add(Me.Label11)
        Me.Panel49.Location = New System.Drawing.Point(252, 154)
        Me.Panel49.Margin = New System.Windows.Forms.Padding(4)
        Me.Panel49.Name = "Panel49"
        Me.Panel49.Size = New System.Drawing.Size(170, 32)
        Me.Panel49.TabIndex = 131
        '
        'Label11
        '
        Me.Label11.AutoSize = True
        Me.Label11.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label11.Location = New System.Drawing.Point(67, 8)
        Me.Label11.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(71, 15)
        Me.Label11.TabIndex = 0
        Me.Label11.Text = "****.***"
        '
        'Panel52
        '
        Me.Panel52.BackColor = System.Drawing.Color.White
        Me.Panel52.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel52.Controls.Add(Me.Label12)
        Me.Panel52.Controls.Add(Me.Label13)
        Me.Panel52.Controls.Add(Me.Label14)
        Me.Panel52.Location = New System.Drawing.Point(252, 185)
        Me.Panel52.Margin = New System.Windows.Forms.Padding(4)
        Me.Panel52.Name = "Panel52"
        Me.Panel52.Size = New System.Drawing.Size(170, 63)
        Me.Panel52.TabIndex = 133
        '
        'Label12
        '
        Me.Label12.AutoSize = True
        Me.Label12.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label12.Location = New System.Drawing.Point(67, 23)
        Me.Label12.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(23, 15)
        Me.Label12.TabIndex = 8
        Me.Label12.Text = "≦"
        '
        'Label13
        '
        Me.Label13.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label13.Location = New System.Drawing.Point(81, 43)
        Me.Label13.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(75, 15)
        Me.Label13.TabIndex = 7
        Me.Label13.Text = "****.***"
        '
        'Label14
        '
        Me.Label14.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label14.Location = New System.Drawing.Point(2, 4)
        Me.Label14.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(75, 15)
        Me.Label14.TabIndex = 6
        Me.Label14.Text = "****.***"
        Me.Label14.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'Panel62
        '
        Me.Panel62.BackColor = System.Drawing.Color.White
        Me.Panel62.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel62.Controls.Add(Me.Label16)
        Me.Panel62.Controls.Add(Me.Label17)
        Me.Panel62.Controls.Add(Me.Label18)
        Me.Panel62.Location = New System.Drawing.Point(252, 278)
        Me.Panel62.Margin = New System.Windows.Forms.Padding(4)
        Me.Panel62.Name = "Panel62"
        Me.Panel62.Size = New System.Drawing.Size(170, 32)
        Me.Panel62.TabIndex = 139
        '
        'Label16
        '
        Me.Label16.AutoSize = True
        Me.Label16.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label16.Location = New System.Drawing.Point(67, 8)
        Me.Label16.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(23, 15)
        Me.Label16.TabIndex = 8
        Me.Label16.Text = "≦"
        '
        'Label17
        '
        Me.Label17.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label17.Location = New System.Drawing.Point(93, 8)
        Me.Label17.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label17.Name = "Label17"
        Me.Label17.Size = New System.Drawing.Size(65, 15)
        Me.Label17.TabIndex = 7
        Me.Label17.Text = "***.***"
        '
        'Label18
        '
        Me.Label18.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label18.Location = New System.Drawing.Point(2, 8)
        Me.Label18.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label18.Name = "Label18"
        Me.Label18.Size = New System.Drawing.Size(65, 15)
        Me.Label18.TabIndex = 6
        Me.Label18.Text = "***.***"
        Me.Label18.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'Panel63
        '
        Me.Panel63.BackColor = System.Drawing.Color.White
        Me.Panel63.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel63.Controls.Add(Me.Label19)
        Me.Panel63.Controls.Add(Me.Label20)
        Me.Panel63.Controls.Add(Me.Label21)
        Me.Panel63.Location = New System.Drawing.Point(252, 247)
        Me.Panel63.Margin = New System.Windows.Forms.Padding(4)
        Me.Panel63.Name = "Panel63"
        Me.Panel63.Size = New System.Drawing.Size(170, 32)
        Me.Panel63.TabIndex = 144
        '
        'Label19
        '
        Me.Label19.AutoSize = True
        Me.Label19.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label19.Location = New System.Drawing.Point(67, 8)
        Me.Label19.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label19.Name = "Label19"
        Me.Label19.Size = New System.Drawing.Size(23, 15)
        Me.Label19.TabIndex = 8
        Me.Label19.Text = "≦"
        '
        'Label20
        '
        Me.Label20.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label20.Location = New System.Drawing.Point(93, 8)
        Me.Label20.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label20.Name = "Label20"
        Me.Label20.Size = New System.Drawing.Size(65, 15)
        Me.Label20.TabIndex = 7
        Me.Label20.Text = "***.***"
        '
        'Label21
        '
        Me.Label21.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label21.Location = New System.Drawing.Point(2, 8)
        Me.Label21.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label21.Name = "Label21"
        Me.Label21.Size = New System.Drawing.Size(65, 15)
        Me.Label21.TabIndex = 6
        Me.Label21.Text = "***.***"
        Me.Label21.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'Panel64
        '
        Me.Panel64.BackColor = System.Drawing.Color.White
        Me.Panel64.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel64.Controls.Add(Me.Label22)
        Me.Panel64.Location = New System.Drawing.Point(252, 30)
        Me.Panel64.Margin = New System.Windows.Forms.Padding(4)
        Me.Panel64.Name = "Panel64"
        Me.Panel64.Size = New System.Drawing.Size(170, 32)
        Me.Panel64.TabIndex = 145
        '
        'Label22
        '
        Me.Label22.AutoSize = True
        Me.Label22.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label22.Location = New System.Drawing.Point(40, 8)
        Me.Label22.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label22.Name = "Label22"
        Me.Label22.Size = New System.Drawing.Size(71, 15)
        Me.Label22.TabIndex = 0
        Me.Label22.Text = "****.***"
        '
        'Panel65
        '
        Me.Panel65.BackColor = System.Drawing.Color.White
        Me.Panel65.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel65.Controls.Add(Me.Label23)
        Me.Panel65.Controls.Add(Me.Label24)
        Me.Panel65.Controls.Add(Me.Label25)
        Me.Panel65.Location = New System.Drawing.Point(252, 438)
        Me.Panel65.Margin = New System.Windows.Forms.Padding(4)
        Me.Panel65.Name = "Panel65"
        Me.Panel65.Size = New System.Drawing.Size(170, 44)
        Me.Panel65.TabIndex = 141
        '
        'Label23
        '
        Me.Label23.AutoSize = True
        Me.Label23.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label23.Location = New System.Drawing.Point(67, 14)
        Me.Label23.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label23.Name = "Label23"
        Me.Label23.Size = New System.Drawing.Size(23, 15)
        Me.Label23.TabIndex = 8
        Me.Label23.Text = "≦"
        '
        'Label24
        '
        Me.Label24.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label24.Location = New System.Drawing.Point(93, 14)
        Me.Label24.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label24.Name = "Label24"
        Me.Label24.Size = New System.Drawing.Size(65, 15)
        Me.Label24.TabIndex = 7
        Me.Label24.Text = "***.***"
        '
        'Label25
        '
        Me.Label25.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label25.Location = New System.Drawing.Point(2, 14)
        Me.Label25.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label25.Name = "Label25"
        Me.Label25.Size = New System.Drawing.Size(65, 15)
        Me.Label25.TabIndex = 6
        Me.Label25.Text = "***.***"
        Me.Label25.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'Panel66
        '
        Me.Panel66.BackColor = System.Drawing.Color.White
        Me.Panel66.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel66.Controls.Add(Me.Label26)
        Me.Panel66.Controls.Add(Me.Label27)
        Me.Panel66.Controls.Add(Me.Label28)
        Me.Panel66.Location = New System.Drawing.Point(252, 395)
        Me.Panel66.Margin = New System.Windows.Forms.Padding(4)
        Me.Panel66.Name = "Panel66"
        Me.Panel66.Size = New System.Drawing.Size(170, 44)
        Me.Panel66.TabIndex = 151
        '
        'Label26
        '
        Me.Label26.AutoSize = True
        Me.Label26.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label26.Location = New System.Drawing.Point(67, 14)
        Me.Label26.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label26.Name = "Label26"
        Me.Label26.Size = New System.Drawing.Size(23, 15)
        Me.Label26.TabIndex = 8
        Me.Label26.Text = "≦"
        '
        'Label27
        '
        Me.Label27.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label27.Location = New System.Drawing.Point(93, 14)
        Me.Label27.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label27.Name = "Label27"
        Me.Label27.Size = New System.Drawing.Size(65, 15)
        Me.Label27.TabIndex = 7
        Me.Label27.Text = "***.***"
        '
        'Label28
        '
        Me.Label28.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label28.Location = New System.Drawing.Point(2, 14)
        Me.Label28.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label28.Name = "Label28"
        Me.Label28.Size = New System.Drawing.Size(65, 15)
        Me.Label28.TabIndex = 6
        Me.Label28.Text = "***.***"
        Me.Label28.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'Panel67
        '
        Me.Panel67.BackColor = System.Drawing.Color.White
        Me.Panel67.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel67.Controls.Add(Me.Label29)
        Me.Panel67.Controls.Add(Me.Label30)
        Me.Panel67.Controls.Add(Me.Label31)
        Me.Panel67.Location = New System.Drawing.Point(252, 309)
        Me.Panel67.Margin = New System.Windows.Forms.Padding(4)
        Me.Panel67.Name = "Panel67"
        Me.Panel67.Size = New System.Drawing.Size(170, 44)
        Me.Panel67.TabIndex = 153
        '
        'Label29
        '
        Me.Label29.AutoSize = True
        Me.Label29.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label29.Location = New System.Drawing.Point(67, 14)
        Me.Label29.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label29.Name = "Label29"
        Me.Label29.Size = New System.Drawing.Size(23, 15)
        Me.Label29.TabIndex = 8
        Me.Label29.Text = "≦"
        '
        'Label30
        '
        Me.Label30.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label30.Location = New System.Drawing.Point(93, 14)
        Me.Label30.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label30.Name = "Label30"
        Me.Label30.Size = New System.Drawing.Size(65, 15)
        Me.Label30.TabIndex = 7
        Me.Label30.Text = "***.***"
        '
        'Label31
        '
        Me.Label31.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label31.Location = New System.Drawing.Point(2, 15)
        Me.Label31.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label31.Name = "Label31"
        Me.Label31.Size = New System.Drawing.Size(65, 15)
        Me.Label31.TabIndex = 6
        Me.Label31.Text = "***.***"
        Me.Label31.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'Panel61
        '
        Me.Panel61.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel61.Controls.Add(Me.Lbl_Kui_Title)
        Me.Panel61.Location = New System.Drawing.Point(427, 19)
        Me.Panel61.Margin = New System.Windows.Forms.Padding(4)
        Me.Panel61.Name = "Panel61"
        Me.Panel61.Size = New System.Drawing.Size(79, 433)
        Me.Panel61.TabIndex = 122
        '
        'Lbl_Kui_Title
        '
        Me.Lbl_Kui_Title.Location = New System.Drawing.Point(4, 208)
        Me.Lbl_Kui_Title.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Lbl_Kui_Title.Name = "Lbl_Kui_Title"
        Me.Lbl_Kui_Title.Size = New System.Drawing.Size(68, 15)
        Me.Lbl_Kui_Title.TabIndex = 0
        Me.Lbl_Kui_Title.Text = "棚杭"
        Me.Lbl_Kui_Title.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Pnl_Hroks_Oryk
        '
        Me.Pnl_Hroks_Oryk.BackColor = System.Drawing.Color.White
        Me.Pnl_Hroks_Oryk.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Pnl_Hroks_Oryk.Controls.Add(Me.Lbl_Hroks_Oryk_RstF)
        Me.Pnl_Hroks_Oryk.Controls.Add(Me.Lbl_Hroks_Oryk_RstR)
        Me.Pnl_Hroks_Oryk.Controls.Add(Me.Lbl_Hroks_Oryk_RstL)
        Me.Pnl_Hroks_Oryk.Location = New System.Drawing.Point(243, 463)
        Me.Pnl_Hroks_Oryk.Margin = New System.Windows.Forms.Padding(4)
        Me.Pnl_Hroks_Oryk.Name = "Pnl_Hroks_Oryk"
        Me.Pnl_Hroks_Oryk.Size = New System.Drawing.Size(170, 32)
        Me.Pnl_Hroks_Oryk.TabIndex = 121
        '
        'Lbl_Hroks_Oryk_RstF
        '
        Me.Lbl_Hroks_Oryk_RstF.AutoSize = True
        Me.Lbl_Hroks_Oryk_RstF.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Lbl_Hroks_Oryk_RstF.Location = New System.Drawing.Point(73, 8)
        Me.Lbl_Hroks_Oryk_RstF.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Lbl_Hroks_Oryk_RstF.Name = "Lbl_Hroks_Oryk_RstF"
        Me.Lbl_Hroks_Oryk_RstF.Size = New System.Drawing.Size(23, 15)
        Me.Lbl_Hroks_Oryk_RstF.TabIndex = 5
        Me.Lbl_Hroks_Oryk_RstF.Text = "≦"
        '
        'Lbl_Hroks_Oryk_RstR
        '
        Me.Lbl_Hroks_Oryk_RstR.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Lbl_Hroks_Oryk_RstR.Location = New System.Drawing.Point(98, 8)
        Me.Lbl_Hroks_Oryk_RstR.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Lbl_Hroks_Oryk_RstR.Name = "Lbl_Hroks_Oryk_RstR"
        Me.Lbl_Hroks_Oryk_RstR.Size = New System.Drawing.Size(65, 15)
        Me.Lbl_Hroks_Oryk_RstR.TabIndex = 4
        Me.Lbl_Hroks_Oryk_RstR.Text = "***.***"
        '
        'Lbl_Hroks_Oryk_RstL
        '
        Me.Lbl_Hroks_Oryk_RstL.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Lbl_Hroks_Oryk_RstL.Location = New System.Drawing.Point(4, 8)
        Me.Lbl_Hroks_Oryk_RstL.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Lbl_Hroks_Oryk_RstL.Name = "Lbl_Hroks_Oryk_RstL"
        Me.Lbl_Hroks_Oryk_RstL.Size = New System.Drawing.Size(65, 15)
        Me.Lbl_Hroks_Oryk_RstL.TabIndex = 3
        Me.Lbl_Hroks_Oryk_RstL.Text = "***.***"
        Me.Lbl_Hroks_Oryk_RstL.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'Panel41
        '
        Me.Panel41.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel41.Controls.Add(Me.Lbl_Hroks_Oryk_Title)
        Me.Panel41.Location = New System.Drawing.Point(90, 463)
        Me.Panel41.Margin = New System.Windows.Forms.Padding(4)
        Me.Panel41.Name = "Panel41"
        Me.Panel41.Size = New System.Drawing.Size(154, 32)
        Me.Panel41.TabIndex = 120
        '
        'Lbl_Hroks_Oryk_Title
        '
        Me.Lbl_Hroks_Oryk_Title.AutoSize = True
        Me.Lbl_Hroks_Oryk_Title.Location = New System.Drawing.Point(8, 9)
        Me.Lbl_Hroks_Oryk_Title.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Lbl_Hroks_Oryk_Title.Name = "Lbl_Hroks_Oryk_Title"
        Me.Lbl_Hroks_Oryk_Title.Size = New System.Drawing.Size(67, 15)
        Me.Lbl_Hroks_Oryk_Title.TabIndex = 0
        Me.Lbl_Hroks_Oryk_Title.Text = "応力照査"
        '
        'Panel44
        '
        Me.Panel44.BackColor = System.Drawing.SystemColors.Info
        Me.Panel44.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel44.Controls.Add(Me.Lbl_Hroks_Name)
        Me.Panel44.Location = New System.Drawing.Point(90, 432)
        Me.Panel44.Margin = New System.Windows.Forms.Padding(4)
        Me.Panel44.Name = "Panel44"
        Me.Panel44.Size = New System.Drawing.Size(323, 32)
        Me.Panel44.TabIndex = 119
        '
        'Lbl_Hroks_Name
        '
        Me.Lbl_Hroks_Name.Location = New System.Drawing.Point(5, 2)
        Me.Lbl_Hroks_Name.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Lbl_Hroks_Name.Name = "Lbl_Hroks_Name"
        Me.Lbl_Hroks_Name.Size = New System.Drawing.Size(317, 25)
        Me.Lbl_Hroks_Name.TabIndex = 0
        Me.Lbl_Hroks_Name.Text = "2[ 100×50×5.0×7.5"
        Me.Lbl_Hroks_Name.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Panel45
        '
        Me.Panel45.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel45.Controls.Add(Me.Lbl_Hroks_Title)
        Me.Panel45.Location = New System.Drawing.Point(12, 432)
        Me.Panel45.Margin = New System.Windows.Forms.Padding(4)
        Me.Panel45.Name = "Panel45"
        Me.Panel45.Size = New System.Drawing.Size(79, 63)
        Me.Panel45.TabIndex = 118
        '
        'Lbl_Hroks_Title
        '
        Me.Lbl_Hroks_Title.Location = New System.Drawing.Point(2, 20)
        Me.Lbl_Hroks_Title.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Lbl_Hroks_Title.Name = "Lbl_Hroks_Title"
        Me.Lbl_Hroks_Title.Size = New System.Drawing.Size(76, 21)
        Me.Lbl_Hroks_Title.TabIndex = 0
        Me.Lbl_Hroks_Title.Text = "腹起こし材"
        Me.Lbl_Hroks_Title.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Pnl_Tai_Oryk
        '
        Me.Pnl_Tai_Oryk.BackColor = System.Drawing.Color.White
        Me.Pnl_Tai_Oryk.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Pnl_Tai_Oryk.Controls.Add(Me.Lbl_Tai_Oryk_RstF)
        Me.Pnl_Tai_Oryk.Controls.Add(Me.Lbl_Tai_Oryk_RstR)
        Me.Pnl_Tai_Oryk.Controls.Add(Me.Lbl_Tai_Oryk_RstL)
        Me.Pnl_Tai_Oryk.Location = New System.Drawing.Point(243, 401)
        Me.Pnl_Tai_Oryk.Margin = New System.Windows.Forms.Padding(4)
        Me.Pnl_Tai_Oryk.Name = "Pnl_Tai_Oryk"
        Me.Pnl_Tai_Oryk.Size = New System.Drawing.Size(170, 32)
        Me.Pnl_Tai_Oryk.TabIndex = 117
        '
        'Lbl_Tai_Oryk_RstF
        '
        Me.Lbl_Tai_Oryk_RstF.AutoSize = True
        Me.Lbl_Tai_Oryk_RstF.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Lbl_Tai_Oryk_RstF.Location = New System.Drawing.Point(73, 8)
        Me.Lbl_Tai_Oryk_RstF.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Lbl_Tai_Oryk_RstF.Name = "Lbl_Tai_Oryk_RstF"
        Me.Lbl_Tai_Oryk_RstF.Size = New System.Drawing.Size(23, 15)
        Me.Lbl_Tai_Oryk_RstF.TabIndex = 5
        Me.Lbl_Tai_Oryk_RstF.Text = "≦"
        '
        'Lbl_Tai_Oryk_RstR
        '
        Me.Lbl_Tai_Oryk_RstR.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Lbl_Tai_Oryk_RstR.Location = New System.Drawing.Point(98, 8)
        Me.Lbl_Tai_Oryk_RstR.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Lbl_Tai_Oryk_RstR.Name = "Lbl_Tai_Oryk_RstR"
        Me.Lbl_Tai_Oryk_RstR.Size = New System.Drawing.Size(65, 15)
        Me.Lbl_Tai_Oryk_RstR.TabIndex = 4
        Me.Lbl_Tai_Oryk_RstR.Text = "***.***"
        '
        'Lbl_Tai_Oryk_RstL
        '
        Me.Lbl_Tai_Oryk_RstL.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Lbl_Tai_Oryk_RstL.Location = New System.Drawing.Point(4, 8)
        Me.Lbl_Tai_Oryk_RstL.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Lbl_Tai_Oryk_RstL.Name = "Lbl_Tai_Oryk_RstL"
        Me.Lbl_Tai_Oryk_RstL.Size = New System.Drawing.Size(65, 15)
        Me.Lbl_Tai_Oryk_RstL.TabIndex = 3
        Me.Lbl_Tai_Oryk_RstL.Text = "***.***"
        Me.Lbl_Tai_Oryk_RstL.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'Panel40
        '
        Me.Panel40.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel40.Controls.Add(Me.Lbl_Tai_Oryk_Title)
        Me.Panel40.Location = New System.Drawing.Point(90, 401)
        Me.Panel40.Margin = New System.Windows.Forms.Padding(4)
        Me.Panel40.Name = "Panel40"
        Me.Panel40.Size = New System.Drawing.Size(154, 32)
        Me.Panel40.TabIndex = 116
        '
        'Lbl_Tai_Oryk_Title
        '
        Me.Lbl_Tai_Oryk_Title.AutoSize = True
        Me.Lbl_Tai_Oryk_Title.Location = New System.Drawing.Point(8, 8)
        Me.Lbl_Tai_Oryk_Title.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Lbl_Tai_Oryk_Title.Name = "Lbl_Tai_Oryk_Title"
        Me.Lbl_Tai_Oryk_Title.Size = New System.Drawing.Size(67, 15)
        Me.Lbl_Tai_Oryk_Title.TabIndex = 0
        Me.Lbl_Tai_Oryk_Title.Text = "応力照査"
        '
        'Panel42
        '
        Me.Panel42.BackColor = System.Drawing.SystemColors.Info
        Me.Panel42.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel42.Controls.Add(Me.Lbl_Tai_Name)
        Me.Panel42.Location = New System.Drawing.Point(90, 370)
        Me.Panel42.Margin = New System.Windows.Forms.Padding(4)
        Me.Panel42.Name = "Panel42"
        Me.Panel42.Size = New System.Drawing.Size(323, 32)
        Me.Panel42.TabIndex = 115
        '
        'Lbl_Tai_Name
        '
        Me.Lbl_Tai_Name.Location = New System.Drawing.Point(7, 2)
        Me.Lbl_Tai_Name.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Lbl_Tai_Name.Name = "Lbl_Tai_Name"
        Me.Lbl_Tai_Name.Size = New System.Drawing.Size(315, 25)
        Me.Lbl_Tai_Name.TabIndex = 0
        Me.Lbl_Tai_Name.Text = "タイロッド：SS490 径：25 mm"
        Me.Lbl_Tai_Name.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Panel43
        '
        Me.Panel43.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel43.Controls.Add(Me.Lbl_Tai_Title)
        Me.Panel43.Location = New System.Drawing.Point(12, 370)
        Me.Panel43.Margin = New System.Windows.Forms.Padding(4)
        Me.Panel43.Name = "Panel43"
        Me.Panel43.Size = New System.Drawing.Size(79, 63)
        Me.Panel43.TabIndex = 114
        '
        'Lbl_Tai_Title
        '
        Me.Lbl_Tai_Title.Location = New System.Drawing.Point(1, 22)
        Me.Lbl_Tai_Title.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Lbl_Tai_Title.Name = "Lbl_Tai_Title"
        Me.Lbl_Tai_Title.Size = New System.Drawing.Size(78, 21)
        Me.Lbl_Tai_Title.TabIndex = 0
        Me.Lbl_Tai_Title.Text = "タイ材"
        Me.Lbl_Tai_Title.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Pnl_Yit_SekoNeire
        '
        Me.Pnl_Yit_SekoNeire.BackColor = System.Drawing.Color.White
        Me.Pnl_Yit_SekoNeire.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Pnl_Yit_SekoNeire.Controls.Add(Me.Lbl_Yit_SekoNeire_Rst)
        Me.Pnl_Yit_SekoNeire.Location = New System.Drawing.Point(243, 339)
        Me.Pnl_Yit_SekoNeire.Margin = New System.Windows.Forms.Padding(4)
        Me.Pnl_Yit_SekoNeire.Name = "Pnl_Yit_SekoNeire"
        Me.Pnl_Yit_SekoNeire.Size = New System.Drawing.Size(170, 32)
        Me.Pnl_Yit_SekoNeire.TabIndex = 113
        '
        'Lbl_Yit_SekoNeire_Rst
        '
        Me.Lbl_Yit_SekoNeire_Rst.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Lbl_Yit_SekoNeire_Rst.Location = New System.Drawing.Point(0, 8)
        Me.Lbl_Yit_SekoNeire_Rst.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Lbl_Yit_SekoNeire_Rst.Name = "Lbl_Yit_SekoNeire_Rst"
        Me.Lbl_Yit_SekoNeire_Rst.Size = New System.Drawing.Size(168, 15)
        Me.Lbl_Yit_SekoNeire_Rst.TabIndex = 0
        Me.Lbl_Yit_SekoNeire_Rst.Text = "****.***"
        Me.Lbl_Yit_SekoNeire_Rst.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Pnl_Yit_Neire
        '
        Me.Pnl_Yit_Neire.BackColor = System.Drawing.Color.White
        Me.Pnl_Yit_Neire.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Pnl_Yit_Neire.Controls.Add(Me.Lbl_Yit_Neire_Rst)
        Me.Pnl_Yit_Neire.Location = New System.Drawing.Point(243, 308)
        Me.Pnl_Yit_Neire.Margin = New System.Windows.Forms.Padding(4)
        Me.Pnl_Yit_Neire.Name = "Pnl_Yit_Neire"
        Me.Pnl_Yit_Neire.Size = New System.Drawing.Size(170, 32)
        Me.Pnl_Yit_Neire.TabIndex = 111
        '
        'Lbl_Yit_Neire_Rst
        '
        Me.Lbl_Yit_Neire_Rst.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Lbl_Yit_Neire_Rst.Location = New System.Drawing.Point(0, 8)
        Me.Lbl_Yit_Neire_Rst.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Lbl_Yit_Neire_Rst.Name = "Lbl_Yit_Neire_Rst"
        Me.Lbl_Yit_Neire_Rst.Size = New System.Drawing.Size(168, 15)
        Me.Lbl_Yit_Neire_Rst.TabIndex = 1
        Me.Lbl_Yit_Neire_Rst.Text = "****.***"
        Me.Lbl_Yit_Neire_Rst.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Panel37
        '
        Me.Panel37.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel37.Controls.Add(Me.Lbl_Yit_SekoNeire_Title)
        Me.Panel37.Location = New System.Drawing.Point(90, 339)
        Me.Panel37.Margin = New System.Windows.Forms.Padding(4)
        Me.Panel37.Name = "Panel37"
        Me.Panel37.Size = New System.Drawing.Size(154, 32)
        Me.Panel37.TabIndex = 112
        '
        'Lbl_Yit_SekoNeire_Title
        '
        Me.Lbl_Yit_SekoNeire_Title.AutoSize = True
        Me.Lbl_Yit_SekoNeire_Title.Location = New System.Drawing.Point(8, 9)
        Me.Lbl_Yit_SekoNeire_Title.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Lbl_Yit_SekoNeire_Title.Name = "Lbl_Yit_SekoNeire_Title"
        Me.Lbl_Yit_SekoNeire_Title.Size = New System.Drawing.Size(136, 15)
        Me.Lbl_Yit_SekoNeire_Title.TabIndex = 0
        Me.Lbl_Yit_SekoNeire_Title.Text = "施工根入れ深度 (m)"
        '
        'Pnl_Yit_Oryk
        '
        Me.Pnl_Yit_Oryk.BackColor = System.Drawing.Color.White
        Me.Pnl_Yit_Oryk.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Pnl_Yit_Oryk.Controls.Add(Me.Lbl_Yit_Oryk_RstF)
        Me.Pnl_Yit_Oryk.Controls.Add(Me.Lbl_Yit_Oryk_RstR)
        Me.Pnl_Yit_Oryk.Controls.Add(Me.Lbl_Yit_Oryk_RstL)
        Me.Pnl_Yit_Oryk.Location = New System.Drawing.Point(243, 277)
        Me.Pnl_Yit_Oryk.Margin = New System.Windows.Forms.Padding(4)
        Me.Pnl_Yit_Oryk.Name = "Pnl_Yit_Oryk"
        Me.Pnl_Yit_Oryk.Size = New System.Drawing.Size(170, 32)
        Me.Pnl_Yit_Oryk.TabIndex = 109
        '
        'Lbl_Yit_Oryk_RstF
        '
        Me.Lbl_Yit_Oryk_RstF.AutoSize = True
        Me.Lbl_Yit_Oryk_RstF.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Lbl_Yit_Oryk_RstF.Location = New System.Drawing.Point(73, 8)
        Me.Lbl_Yit_Oryk_RstF.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Lbl_Yit_Oryk_RstF.Name = "Lbl_Yit_Oryk_RstF"
        Me.Lbl_Yit_Oryk_RstF.Size = New System.Drawing.Size(23, 15)
        Me.Lbl_Yit_Oryk_RstF.TabIndex = 2
        Me.Lbl_Yit_Oryk_RstF.Text = "≦"
        '
        'Lbl_Yit_Oryk_RstR
        '
        Me.Lbl_Yit_Oryk_RstR.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Lbl_Yit_Oryk_RstR.Location = New System.Drawing.Point(98, 8)
        Me.Lbl_Yit_Oryk_RstR.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Lbl_Yit_Oryk_RstR.Name = "Lbl_Yit_Oryk_RstR"
        Me.Lbl_Yit_Oryk_RstR.Size = New System.Drawing.Size(65, 15)
        Me.Lbl_Yit_Oryk_RstR.TabIndex = 1
        Me.Lbl_Yit_Oryk_RstR.Text = "***.***"
        '
        'Lbl_Yit_Oryk_RstL
        '
        Me.Lbl_Yit_Oryk_RstL.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Lbl_Yit_Oryk_RstL.Location = New System.Drawing.Point(4, 8)
        Me.Lbl_Yit_Oryk_RstL.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Lbl_Yit_Oryk_RstL.Name = "Lbl_Yit_Oryk_RstL"
        Me.Lbl_Yit_Oryk_RstL.Size = New System.Drawing.Size(65, 15)
        Me.Lbl_Yit_Oryk_RstL.TabIndex = 0
        Me.Lbl_Yit_Oryk_RstL.Text = "***.***"
        Me.Lbl_Yit_Oryk_RstL.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'Panel33
        '
        Me.Panel33.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel33.Controls.Add(Me.Lbl_Yit_Oryk_Title)
        Me.Panel33.Location = New System.Drawing.Point(90, 277)
        Me.Panel33.Margin = New System.Windows.Forms.Padding(4)
        Me.Panel33.Name = "Panel33"
        Me.Panel33.Size = New System.Drawing.Size(154, 32)
        Me.Panel33.TabIndex = 108
        '
        'Lbl_Yit_Oryk_Title
        '
        Me.Lbl_Yit_Oryk_Title.AutoSize = True
        Me.Lbl_Yit_Oryk_Title.Location = New System.Drawing.Point(8, 9)
        Me.Lbl_Yit_Oryk_Title.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Lbl_Yit_Oryk_Title.Name = "Lbl_Yit_Oryk_Title"
        Me.Lbl_Yit_Oryk_Title.Size = New System.Drawing.Size(67, 15)
        Me.Lbl_Yit_Oryk_Title.TabIndex = 0
        Me.Lbl_Yit_Oryk_Title.Text = "応力照査"
        '
        'Panel35
        '
        Me.Panel35.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel35.Controls.Add(Me.Lbl_Yit_Neire_Title)
        Me.Panel35.Location = New System.Drawing.Point(90, 308)
        Me.Panel35.Margin = New System.Windows.Forms.Padding(4)
        Me.Panel35.Name = "Panel35"
        Me.Panel35.Size = New System.Drawing.Size(154, 32)
        Me.Panel35.TabIndex = 110
        '
        'Lbl_Yit_Neire_Title
        '
        Me.Lbl_Yit_Neire_Title.AutoSize = True
        Me.Lbl_Yit_Neire_Title.Location = New System.Drawing.Point(8, 9)
        Me.Lbl_Yit_Neire_Title.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Lbl_Yit_Neire_Title.Name = "Lbl_Yit_Neire_Title"
        Me.Lbl_Yit_Neire_Title.Size = New System.Drawing.Size(106, 15)
        Me.Lbl_Yit_Neire_Title.TabIndex = 0
        Me.Lbl_Yit_Neire_Title.Text = "根入れ深度 (m)"
        '
        'Panel19
        '
        Me.Panel19.BackColor = System.Drawing.SystemColors.Info
        Me.Panel19.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel19.Controls.Add(Me.Lbl_Yit_Name)
        Me.Panel19.Location = New System.Drawing.Point(90, 246)
        Me.Panel19.Margin = New System.Windows.Forms.Padding(4)
        Me.Panel19.Name = "Panel19"
        Me.Panel19.Size = New System.Drawing.Size(323, 32)
        Me.Panel19.TabIndex = 107
        '
        'Lbl_Yit_Name
        '
        Me.Lbl_Yit_Name.Location = New System.Drawing.Point(3, 2)
        Me.Lbl_Yit_Name.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Lbl_Yit_Name.Name = "Lbl_Yit_Name"
        Me.Lbl_Yit_Name.Size = New System.Drawing.Size(319, 25)
        Me.Lbl_Yit_Name.TabIndex = 0
        Me.Lbl_Yit_Name.Text = "φ1100×t12 (L-T)型"
        Me.Lbl_Yit_Name.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Panel9
        '
        Me.Panel9.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel9.Controls.Add(Me.Lbl_Yit_Title)
        Me.Panel9.Location = New System.Drawing.Point(12, 246)
        Me.Panel9.Margin = New System.Windows.Forms.Padding(4)
        Me.Panel9.Name = "Panel9"
        Me.Panel9.Size = New System.Drawing.Size(79, 125)
        Me.Panel9.TabIndex = 106
        '
        'Lbl_Yit_Title
        '
        Me.Lbl_Yit_Title.Location = New System.Drawing.Point(1, 52)
        Me.Lbl_Yit_Title.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Lbl_Yit_Title.Name = "Lbl_Yit_Title"
        Me.Lbl_Yit_Title.Size = New System.Drawing.Size(76, 19)
        Me.Lbl_Yit_Title.TabIndex = 0
        Me.Lbl_Yit_Title.Text = "前面矢板"
        Me.Lbl_Yit_Title.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Panel30
        '
        Me.Panel30.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel30.Controls.Add(Me.Lbl_Title)
        Me.Panel30.Location = New System.Drawing.Point(12, 203)
        Me.Panel30.Margin = New System.Windows.Forms.Padding(4)
        Me.Panel30.Name = "Panel30"
        Me.Panel30.Size = New System.Drawing.Size(401, 44)
        Me.Panel30.TabIndex = 105
        '
        'Lbl_Title
        '
        Me.Lbl_Title.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Lbl_Title.Location = New System.Drawing.Point(2, 2)
        Me.Lbl_Title.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Lbl_Title.Name = "Lbl_Title"
        Me.Lbl_Title.Size = New System.Drawing.Size(398, 38)
        Me.Lbl_Title.TabIndex = 0
        Me.Lbl_Title.Text = "永続状態"
        Me.Lbl_Title.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Pnl_Kuitou_Pow
        '
        Me.Pnl_Kuitou_Pow.BackColor = System.Drawing.Color.White
        Me.Pnl_Kuitou_Pow.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Pnl_Kuitou_Pow.Controls.Add(Me.Lbl_Kuitou_Pow_RstF)
        Me.Pnl_Kuitou_Pow.Controls.Add(Me.Lbl_Kuitou_Pow_RstR)
        Me.Pnl_Kuitou_Pow.Controls.Add(Me.Lbl_Kuitou_Pow_RstL)
        Me.Pnl_Kuitou_Pow.Location = New System.Drawing.Point(760, 322)
        Me.Pnl_Kuitou_Pow.Margin = New System.Windows.Forms.Padding(4)
        Me.Pnl_Kuitou_Pow.Name = "Pnl_Kuitou_Pow"
        Me.Pnl_Kuitou_Pow.Size = New System.Drawing.Size(170, 44)
        Me.Pnl_Kuitou_Pow.TabIndex = 165
        '
        'Lbl_Kuitou_Pow_RstF
        '
        Me.Lbl_Kuitou_Pow_RstF.AutoSize = True
        Me.Lbl_Kuitou_Pow_RstF.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Lbl_Kuitou_Pow_RstF.Location = New System.Drawing.Point(73, 14)
        Me.Lbl_Kuitou_Pow_RstF.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Lbl_Kuitou_Pow_RstF.Name = "Lbl_Kuitou_Pow_RstF"
        Me.Lbl_Kuitou_Pow_RstF.Size = New System.Drawing.Size(23, 15)
        Me.Lbl_Kuitou_Pow_RstF.TabIndex = 8
        Me.Lbl_Kuitou_Pow_RstF.Text = "≦"
        '
        'Lbl_Kuitou_Pow_RstR
        '
        Me.Lbl_Kuitou_Pow_RstR.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Lbl_Kuitou_Pow_RstR.Location = New System.Drawing.Point(98, 13)
        Me.Lbl_Kuitou_Pow_RstR.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Lbl_Kuitou_Pow_RstR.Name = "Lbl_Kuitou_Pow_RstR"
        Me.Lbl_Kuitou_Pow_RstR.Size = New System.Drawing.Size(65, 15)
        Me.Lbl_Kuitou_Pow_RstR.TabIndex = 7
        Me.Lbl_Kuitou_Pow_RstR.Text = "***.***"
        '
        'Lbl_Kuitou_Pow_RstL
        '
        Me.Lbl_Kuitou_Pow_RstL.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Lbl_Kuitou_Pow_RstL.Location = New System.Drawing.Point(7, 13)
        Me.Lbl_Kuitou_Pow_RstL.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Lbl_Kuitou_Pow_RstL.Name = "Lbl_Kuitou_Pow_RstL"
        Me.Lbl_Kuitou_Pow_RstL.Size = New System.Drawing.Size(65, 15)
        Me.Lbl_Kuitou_Pow_RstL.TabIndex = 6
        Me.Lbl_Kuitou_Pow_RstL.Text = "***.***"
        Me.Lbl_Kuitou_Pow_RstL.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'Panel1
        '
        Me.Panel1.BackColor = System.Drawing.SystemColors.Info
        Me.Panel1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel1.Controls.Add(Me.Lbl_Kui_Name)
        Me.Panel1.Location = New System.Drawing.Point(606, 19)
        Me.Panel1.Margin = New System.Windows.Forms.Padding(4)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(324, 32)
        Me.Panel1.TabIndex = 134
        '
        'Panel53
        '
        Me.Panel53.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel53.Controls.Add(Me.Lbl_Yit_Rst_Title)
        Me.Panel53.Location = New System.Drawing.Point(116, 19)
        Me.Panel53.Margin = New System.Windows.Forms.Padding(4)
        Me.Panel53.Name = "Panel53"
        Me.Panel53.Size = New System.Drawing.Size(75, 40)
        Me.Panel53.TabIndex = 166
        '
        'Lbl_Yit_Rst_Title
        '
        Me.Lbl_Yit_Rst_Title.Location = New System.Drawing.Point(1, 9)
        Me.Lbl_Yit_Rst_Title.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Lbl_Yit_Rst_Title.Name = "Lbl_Yit_Rst_Title"
        Me.Lbl_Yit_Rst_Title.Size = New System.Drawing.Size(71, 21)
        Me.Lbl_Yit_Rst_Title.TabIndex = 0
        Me.Lbl_Yit_Rst_Title.Text = "前面矢板"
        Me.Lbl_Yit_Rst_Title.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Lbl_Tai_Rst_Title
        '
        Me.Lbl_Tai_Rst_Title.Location = New System.Drawing.Point(1, 9)
        Me.Lbl_Tai_Rst_Title.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Lbl_Tai_Rst_Title.Name = "Lbl_Tai_Rst_Title"
        Me.Lbl_Tai_Rst_Title.Size = New System.Drawing.Size(71, 21)
        Me.Lbl_Tai_Rst_Title.TabIndex = 0
        Me.Lbl_Tai_Rst_Title.Text = "タイ材"
        Me.Lbl_Tai_Rst_Title.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Panel31
        '
        Me.Panel31.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel31.Controls.Add(Me.Lbl_Tai_Rst_Title)
        Me.Panel31.Location = New System.Drawing.Point(190, 19)
        Me.Panel31.Margin = New System.Windows.Forms.Padding(4)
        Me.Panel31.Name = "Panel31"
        Me.Panel31.Size = New System.Drawing.Size(75, 40)
        Me.Panel31.TabIndex = 160
        '
        'Panel28
        '
        Me.Panel28.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel28.Location = New System.Drawing.Point(12, 19)
        Me.Panel28.Margin = New System.Windows.Forms.Padding(4)
        Me.Panel28.Name = "Panel28"
        Me.Panel28.Size = New System.Drawing.Size(105, 40)
        Me.Panel28.TabIndex = 178
        '
        'GridofRst
        '
        Me.GridofRst.GARDENIA_Cell_Col_Flg = True
        Me.GridofRst.GARDENIA_Cell_EditFlg = True
        Me.GridofRst.GARDENIA_Cell_MAX_Value = 0R
        Me.GridofRst.GARDENIA_Cell_MIN_Value = 0R
        Me.GridofRst.GARDENIA_CellBackColorNotEdit = System.Drawing.Color.LightGray
        Me.GridofRst.GARDENIA_CellColorCheckOn = System.Drawing.Color.LightGreen
        Me.GridofRst.GARDENIA_CellForeColorNotEdit = System.Drawing.Color.Black
        Me.GridofRst.GARDENIA_CellPst_ReadOnlyFlg = False
        Me.GridofRst.GARDENIA_EnterFlg = False
        Me.GridofRst.GARDENIA_GridName = ""
        Me.GridofRst.GARDENIA_Gyo_CFlg = False
        Me.GridofRst.GARDENIA_Gyo_Nmax = 0
        Me.GridofRst.GARDENIA_HelpMsgCtl = Nothing
        Me.GridofRst.GARDENIA_HelpMsgFlag = False
        Me.GridofRst.Gardenia_Img_Click_Flg = True
        Me.GridofRst.GARDENIA_Img_Enb_Change = 0
        Me.GridofRst.GARDENIA_KeyCmdDelFlg = False
        Me.GridofRst.GARDENIA_LeaveEv_Flg = 0
        Me.GridofRst.GARDENIA_LineMenuFlag = False
        Me.GridofRst.GARDENIA_LineNoFlag = False
        Me.GridofRst.GARDENIA_ReadOnly_Flg = False
        Me.GridofRst.GARDENIA_RowCount = 0
        Me.GridofRst.GARDENIA_SelectCellColor_Flg = False
        Me.GridofRst.GARDENIA_Txt_Enb_Change = 0
        Me.GridofRst.AllowUserToAddRows = False
        Me.GridofRst.AllowUserToDeleteRows = False
        Me.GridofRst.AllowUserToResizeColumns = False
        Me.GridofRst.AllowUserToResizeRows = False
        Me.GridofRst.ClipboardCopyMode = System.Windows.Forms.DataGridViewClipboardCopyMode.EnableWithoutHeaderText
        DataGridViewCellStyle1.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle1.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle1.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        DataGridViewCellStyle1.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle1.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle1.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle1.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.GridofRst.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle1
        Me.GridofRst.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        DataGridViewCellStyle2.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle2.BackColor = System.Drawing.Color.White
        DataGridViewCellStyle2.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        DataGridViewCellStyle2.ForeColor = System.Drawing.Color.Black
        DataGridViewCellStyle2.SelectionBackColor = System.Drawing.Color.Navy
        DataGridViewCellStyle2.SelectionForeColor = System.Drawing.Color.White
        DataGridViewCellStyle2.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.GridofRst.DefaultCellStyle = DataGridViewCellStyle2
        Me.GridofRst.Location = New System.Drawing.Point(12, 19)
        Me.GridofRst.Name = "GridofRst"
        DataGridViewCellStyle3.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle3.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle3.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        DataGridViewCellStyle3.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle3.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle3.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle3.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.GridofRst.RowHeadersDefaultCellStyle = DataGridViewCellStyle3
        Me.GridofRst.RowHeadersWidthSizeMode = System.Windows.Forms.DataGridViewRowHeadersWidthSizeMode.DisableResizing
        Me.GridofRst.RowTemplate.Height = 18
        Me.GridofRst.ShowCellToolTips = False
        Me.GridofRst.Size = New System.Drawing.Size(401, 130)
        Me.GridofRst.TabIndex = 164
        '
        'frmRslt
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(8.0!, 15.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(944, 543)
        Me.ControlBox = False
        Me.Controls.Add(Me.Panel28)
        Me.Controls.Add(Me.Panel53)
        Me.Controls.Add(Me.Panel48)
        Me.Controls.Add(Me.Panel32)
        Me.Controls.Add(Me.Panel31)
        Me.Controls.Add(Me.GridofRst)
        Me.Controls.Add(Me.Pnl_Kuitou_Pow)
        Me.Controls.Add(Me.Btn_kek02)
        Me.Controls.Add(Me.Btn_kek00)
        Me.Controls.Add(Me.Btn_kek01)
        Me.Controls.Add(Me.Panel25)
        Me.Controls.Add(Me.Panel24)
        Me.Controls.Add(Me.Btn_gm_OK)
        Me.Controls.Add(Me.Pnl_Kuitou_Sendan)
        Me.Controls.Add(Me.Pnl_Kuitou_Mom)
        Me.Controls.Add(Me.Pnl_Kuitou_Hsendan)
        Me.Controls.Add(Me.Panel15)
        Me.Controls.Add(Me.Panel16)
        Me.Controls.Add(Me.Panel17)
        Me.Controls.Add(Me.Panel13)
        Me.Controls.Add(Me.Pnl_Kui_Heni)
        Me.Controls.Add(Me.Pnl_Masatsu_A)
        Me.Controls.Add(Me.Pnl_Masatsu_B)
        Me.Controls.Add(Me.Panel10)
        Me.Controls.Add(Me.Panel11)
        Me.Controls.Add(Me.Panel4)
        Me.Controls.Add(Me.Panel12)
        Me.Controls.Add(Me.Panel2)
        Me.Controls.Add(Me.Panel1)
        Me.Controls.Add(Me.Pnl_Shiji_Kui)
        Me.Controls.Add(Me.Panel47)
        Me.Controls.Add(Me.Pnl_Kui_3beta)
        Me.Controls.Add(Me.Panel51)
        Me.Controls.Add(Me.Pnl_Kui_JimenHeni)
        Me.Controls.Add(Me.Pnl_Kui_Oryk)
        Me.Controls.Add(Me.Panel58)
        Me.Controls.Add(Me.Panel59)
        Me.Controls.Add(Me.Panel60)
        Me.Controls.Add(Me.Panel61)
        Me.Controls.Add(Me.Pnl_Hroks_Oryk)
        Me.Controls.Add(Me.Panel41)
        Me.Controls.Add(Me.Panel44)
        Me.Controls.Add(Me.Panel45)
        Me.Controls.Add(Me.Pnl_Tai_Oryk)
        Me.Controls.Add(Me.Panel40)
        Me.Controls.Add(Me.Panel42)
        Me.Controls.Add(Me.Panel43)
        Me.Controls.Add(Me.Pnl_Yit_SekoNeire)
        Me.Controls.Add(Me.Pnl_Yit_Neire)
        Me.Controls.Add(Me.Panel37)
        Me.Controls.Add(Me.Pnl_Yit_Oryk)
        Me.Controls.Add(Me.Panel33)
        Me.Controls.Add(Me.Panel35)
        Me.Controls.Add(Me.Panel19)
        Me.Controls.Add(Me.Panel9)
        Me.Controls.Add(Me.Panel30)
        Me.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.Margin = New System.Windows.Forms.Padding(4)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmRslt"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "計算結果"
        Me.Panel48.ResumeLayout(False)
        Me.Panel32.ResumeLayout(False)
        Me.Panel25.ResumeLayout(False)
        Me.Panel24.ResumeLayout(False)
        Me.Panel24.PerformLayout()
        Me.Pnl_Kuitou_Sendan.ResumeLayout(False)
        Me.Pnl_Kuitou_Sendan.PerformLayout()
        Me.Pnl_Kuitou_Mom.ResumeLayout(False)
        Me.Pnl_Kuitou_Mom.PerformLayout()
        Me.Pnl_Kuitou_Hsendan.ResumeLayout(False)
        Me.Pnl_Kuitou_Hsendan.PerformLayout()
        Me.Panel15.ResumeLayout(False)
        Me.Panel16.ResumeLayout(False)
        Me.Panel17.ResumeLayout(False)
        Me.Panel13.ResumeLayout(False)
        Me.Panel13.PerformLayout()
        Me.Pnl_Kui_Heni.ResumeLayout(False)
        Me.Pnl_Masatsu_A.ResumeLayout(False)
        Me.Pnl_Masatsu_A.PerformLayout()
        Me.Pnl_Masatsu_B.ResumeLayout(False)
        Me.Pnl_Masatsu_B.PerformLayout()
        Me.Panel10.ResumeLayout(False)
        Me.Panel11.ResumeLayout(False)
        Me.Panel11.PerformLayout()
        Me.Panel4.ResumeLayout(False)
        Me.Panel4.PerformLayout()
        Me.Panel12.ResumeLayout(False)
        Me.Panel12.PerformLayout()
        Me.Panel2.ResumeLayout(False)
        Me.Panel2.PerformLayout()
        Me.Pnl_Shiji_Kui.ResumeLayout(False)
        Me.Pnl_Shiji_Kui.PerformLayout()
        Me.Panel47.ResumeLayout(False)
        Me.Panel47.PerformLayout()
        Me.Pnl_Kui_3beta.ResumeLayout(False)
        Me.Panel51.ResumeLayout(False)
        Me.Panel51.PerformLayout()
        Me.Pnl_Kui_JimenHeni.ResumeLayout(False)
        Me.Pnl_Kui_Oryk.ResumeLayout(False)
        Me.Pnl_Kui_Oryk.PerformLayout()
        Me.Panel58.ResumeLayout(False)
        Me.Panel58.PerformLayout()
        Me.Panel59.ResumeLayout(False)
        Me.Panel59.PerformLayout()
        Me.Panel60.ResumeLayout(False)
        Me.Panel60.PerformLayout()
        Me.Panel3.ResumeLayout(False)
        Me.Panel3.PerformLayout()
        Me.Panel6.ResumeLayout(False)
        Me.Panel6.PerformLayout()
        Me.Panel68.ResumeLayout(False)
        Me.Panel68.PerformLayout()
        Me.Panel21.ResumeLayout(False)
        Me.Panel49.ResumeLayout(False)
        Me.Panel49.PerformLayout()
        Me.Panel52.ResumeLayout(False)
        Me.Panel52.PerformLayout()
        Me.Panel62.ResumeLayout(False)
        Me.Panel62.PerformLayout()
        Me.Panel63.ResumeLayout(False)
        Me.Panel63.PerformLayout()
        Me.Panel64.ResumeLayout(False)
        Me.Panel64.PerformLayout()
        Me.Panel65.ResumeLayout(False)
        Me.Panel65.PerformLayout()
        Me.Panel66.ResumeLayout(False)
        Me.Panel66.PerformLayout()
        Me.Panel67.ResumeLayout(False)
        Me.Panel67.PerformLayout()
        Me.Panel61.ResumeLayout(False)
        Me.Pnl_Hroks_Oryk.ResumeLayout(False)
        Me.Pnl_Hroks_Oryk.PerformLayout()
        Me.Panel41.ResumeLayout(False)
        Me.Panel41.PerformLayout()
        Me.Panel44.ResumeLayout(False)
        Me.Panel45.ResumeLayout(False)
        Me.Pnl_Tai_Oryk.ResumeLayout(False)
        Me.Pnl_Tai_Oryk.PerformLayout()
        Me.Panel40.ResumeLayout(False)
        Me.Panel40.PerformLayout()
        Me.Panel42.ResumeLayout(False)
        Me.Panel43.ResumeLayout(False)
        Me.Pnl_Yit_SekoNeire.ResumeLayout(False)
        Me.Pnl_Yit_Neire.ResumeLayout(False)
        Me.Panel37.ResumeLayout(False)
        Me.Panel37.PerformLayout()
        Me.Pnl_Yit_Oryk.ResumeLayout(False)
        Me.Pnl_Yit_Oryk.PerformLayout()
        Me.Panel33.ResumeLayout(False)
        Me.Panel33.PerformLayout()
        Me.Panel35.ResumeLayout(False)
        Me.Panel35.PerformLayout()
        Me.Panel19.ResumeLayout(False)
        Me.Panel9.ResumeLayout(False)
        Me.Panel30.ResumeLayout(False)
        Me.Pnl_Kuitou_Pow.ResumeLayout(False)
        Me.Pnl_Kuitou_Pow.PerformLayout()
        Me.Panel1.ResumeLayout(False)
        Me.Panel53.ResumeLayout(False)
        Me.Panel31.ResumeLayout(False)
        CType(Me.GridofRst, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

End Class
