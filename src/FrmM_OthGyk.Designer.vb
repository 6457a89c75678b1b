<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FrmM_OthGyk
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
        Dim DataGridViewCellStyle14 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle15 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle16 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Me.Tab_C008 = New System.Windows.Forms.TabControl()
        Me.TabPage24 = New System.Windows.Forms.TabPage()
        Me.Panel73 = New System.Windows.Forms.Panel()
        Me.Pnl_gm0800 = New System.Windows.Forms.Panel()
        Me.Pnl_gm0808 = New System.Windows.Forms.Panel()
        Me.Label53 = New System.Windows.Forms.Label()
        Me.Pnl_gm0810 = New System.Windows.Forms.Panel()
        Me.Label99 = New System.Windows.Forms.Label()
        Me.Panel87 = New System.Windows.Forms.Panel()
        Me.Lbl_gm0800_Hkg = New System.Windows.Forms.Label()
        Me.Pnl_gm0809 = New System.Windows.Forms.Panel()
        Me.Label50 = New System.Windows.Forms.Label()
        Me.Panel89 = New System.Windows.Forms.Panel()
        Me.Lbl_gm0801_Hkg = New System.Windows.Forms.Label()
        Me.Pnl_gm0805 = New System.Windows.Forms.Panel()
        Me.Label287 = New System.Windows.Forms.Label()
        Me.Panel90 = New System.Windows.Forms.Panel()
        Me.Label256 = New System.Windows.Forms.Label()
        Me.Panel31 = New System.Windows.Forms.Panel()
        Me.Pnl_gm0807 = New System.Windows.Forms.Label()
        Me.Cmb_gm0800 = New System.Windows.Forms.ComboBox()
        Me.Pnl_gm0806 = New System.Windows.Forms.Panel()
        Me.Label48 = New System.Windows.Forms.Label()
        Me.Cmb_gm0801 = New System.Windows.Forms.ComboBox()
        Me.Pnl_gm0811 = New System.Windows.Forms.Panel()
        Me.Label52 = New System.Windows.Forms.Label()
        Me.Cmb_gm0802 = New System.Windows.Forms.ComboBox()
        Me.Pnl_gm0802 = New System.Windows.Forms.Panel()
        Me.Label281 = New System.Windows.Forms.Label()
        Me.Pnl_gm0803 = New System.Windows.Forms.Panel()
        Me.Label265 = New System.Windows.Forms.Label()
        Me.Cmb_gm0803 = New System.Windows.Forms.ComboBox()
        Me.Pnl_gm0801 = New System.Windows.Forms.Panel()
        Me.Label51 = New System.Windows.Forms.Label()
        Me.Cmb_gm0804 = New System.Windows.Forms.ComboBox()
        Me.Pnl_gm0804 = New System.Windows.Forms.Panel()
        Me.Label46 = New System.Windows.Forms.Label()
        Me.Cmb_gm0805 = New System.Windows.Forms.ComboBox()
        Me.Cmb_gm0808 = New System.Windows.Forms.ComboBox()
        Me.Cmb_gm0806 = New System.Windows.Forms.ComboBox()
        Me.Cmb_gm0807 = New System.Windows.Forms.ComboBox()
        Me.GridofHkg = New SOLLAZA.GARDENIA_GRID()
        Me.Bt_Help080 = New System.Windows.Forms.Button()
        Me.Gpb_gm0012 = New System.Windows.Forms.GroupBox()
        Me.Panel3 = New System.Windows.Forms.Panel()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.Panel2 = New System.Windows.Forms.Panel()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.Label15 = New System.Windows.Forms.Label()
        Me.Label109 = New System.Windows.Forms.Label()
        Me.Label292 = New System.Windows.Forms.Label()
        Me.Label293 = New System.Windows.Forms.Label()
        Me.Txt_gm0803 = New System.Windows.Forms.TextBox()
        Me.Txt_gm0806 = New System.Windows.Forms.TextBox()
        Me.Lbl_gm0002_Jousai = New System.Windows.Forms.Label()
        Me.Txt_gm0802 = New System.Windows.Forms.TextBox()
        Me.Txt_gm0805 = New System.Windows.Forms.TextBox()
        Me.Lbl_gm0001_Jousai = New System.Windows.Forms.Label()
        Me.Txt_gm0801 = New System.Windows.Forms.TextBox()
        Me.Txt_gm0804 = New System.Windows.Forms.TextBox()
        Me.Lbl_gm0000_Jousai = New System.Windows.Forms.Label()
        Me.Chk_gm0800 = New System.Windows.Forms.CheckBox()
        Me.Txt_gm0800 = New System.Windows.Forms.TextBox()
        Me.Label297 = New System.Windows.Forms.Label()
        Me.Tab_C008.SuspendLayout()
        Me.TabPage24.SuspendLayout()
        Me.Panel73.SuspendLayout()
        Me.Pnl_gm0808.SuspendLayout()
        Me.Pnl_gm0810.SuspendLayout()
        Me.Panel87.SuspendLayout()
        Me.Pnl_gm0809.SuspendLayout()
        Me.Panel89.SuspendLayout()
        Me.Pnl_gm0805.SuspendLayout()
        Me.Panel90.SuspendLayout()
        Me.Panel31.SuspendLayout()
        Me.Pnl_gm0806.SuspendLayout()
        Me.Pnl_gm0811.SuspendLayout()
        Me.Pnl_gm0802.SuspendLayout()
        Me.Pnl_gm0803.SuspendLayout()
        Me.Pnl_gm0801.SuspendLayout()
        Me.Pnl_gm0804.SuspendLayout()
        CType(Me.GridofHkg, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Gpb_gm0012.SuspendLayout()
        Me.Panel3.SuspendLayout()
        Me.Panel2.SuspendLayout()
        Me.Panel1.SuspendLayout()
        Me.SuspendLayout()
        'Tab_C008
        Me.Tab_C008.Controls.Add(Me.TabPage24)
        Me.Tab_C008.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Tab_C008.ItemSize = New System.Drawing.Size(186, 24)
        Me.Tab_C008.Location = New System.Drawing.Point(61, 201)
        Me.Tab_C008.Name = "Tab_C008"
        Me.Tab_C008.SelectedIndex = 0
        Me.Tab_C008.Size = New System.Drawing.Size(944, 563)
        Me.Tab_C008.SizeMode = System.Windows.Forms.TabSizeMode.Fixed
        Me.Tab_C008.TabIndex = 73
        'TabPage24
        Me.TabPage24.Controls.Add(Me.Panel73)
        Me.TabPage24.Controls.Add(Me.Bt_Help080)
        Me.TabPage24.Controls.Add(Me.Gpb_gm0012)
        Me.TabPage24.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.TabPage24.Location = New System.Drawing.Point(4, 28)
        Me.TabPage24.Name = "TabPage24"
        Me.TabPage24.Size = New System.Drawing.Size(936, 531)
        Me.TabPage24.TabIndex = 2
        Me.TabPage24.Text = "その他外力"
        Me.TabPage24.UseVisualStyleBackColor = True
        'Panel73
        Me.Panel73.Controls.Add(Me.Pnl_gm0800)
        Me.Panel73.Controls.Add(Me.Pnl_gm0808)
        Me.Panel73.Controls.Add(Me.Pnl_gm0810)
        Me.Panel73.Controls.Add(Me.Panel87)
        Me.Panel73.Controls.Add(Me.Pnl_gm0809)
        Me.Panel73.Controls.Add(Me.Panel89)
        Me.Panel73.Controls.Add(Me.Pnl_gm0805)
        Me.Panel73.Controls.Add(Me.Panel90)
        Me.Panel73.Controls.Add(Me.Panel31)
        Me.Panel73.Controls.Add(Me.Cmb_gm0800)
        Me.Panel73.Controls.Add(Me.Pnl_gm0806)
        Me.Panel73.Controls.Add(Me.Cmb_gm0801)
        Me.Panel73.Controls.Add(Me.Pnl_gm0811)
        Me.Panel73.Controls.Add(Me.Cmb_gm0802)
        Me.Panel73.Controls.Add(Me.Pnl_gm0802)
        Me.Panel73.Controls.Add(Me.Pnl_gm0803)
        Me.Panel73.Controls.Add(Me.Cmb_gm0803)
        Me.Panel73.Controls.Add(Me.Pnl_gm0801)
        Me.Panel73.Controls.Add(Me.Cmb_gm0804)
        Me.Panel73.Controls.Add(Me.Pnl_gm0804)
        Me.Panel73.Controls.Add(Me.Cmb_gm0805)
        Me.Panel73.Controls.Add(Me.Cmb_gm0808)
        Me.Panel73.Controls.Add(Me.Cmb_gm0806)
        Me.Panel73.Controls.Add(Me.Cmb_gm0807)
        Me.Panel73.Controls.Add(Me.GridofHkg)
        Me.Panel73.Location = New System.Drawing.Point(20, 220)
        Me.Panel73.Name = "Panel73"
        Me.Panel73.Size = New System.Drawing.Size(908, 274)
        Me.Panel73.TabIndex = 80
        'Pnl_gm0800
        Me.Pnl_gm0800.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Pnl_gm0800.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Pnl_gm0800.Location = New System.Drawing.Point(3, 3)
        Me.Pnl_gm0800.Name = "Pnl_gm0800"
        Me.Pnl_gm0800.Size = New System.Drawing.Size(74, 67)
        Me.Pnl_gm0800.TabIndex = 74
        'Pnl_gm0808
        Me.Pnl_gm0808.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Pnl_gm0808.Controls.Add(Me.Label53)
        Me.Pnl_gm0808.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Pnl_gm0808.Location = New System.Drawing.Point(647, 3)
        Me.Pnl_gm0808.Name = "Pnl_gm0808"
        Me.Pnl_gm0808.Size = New System.Drawing.Size(159, 28)
        Me.Pnl_gm0808.TabIndex = 36
        'Label53
        Me.Label53.Location = New System.Drawing.Point(37, 3)
        Me.Label53.Name = "Label53"
        Me.Label53.Size = New System.Drawing.Size(87, 20)
        Me.Label53.TabIndex = 1
        Me.Label53.Text = "  モーメント"
        'Pnl_gm0810
        Me.Pnl_gm0810.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Pnl_gm0810.Controls.Add(Me.Label99)
        Me.Pnl_gm0810.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Pnl_gm0810.Location = New System.Drawing.Point(726, 30)
        Me.Pnl_gm0810.Name = "Pnl_gm0810"
        Me.Pnl_gm0810.Size = New System.Drawing.Size(80, 40)
        Me.Pnl_gm0810.TabIndex = 79
        'Label99
        Me.Label99.Location = New System.Drawing.Point(3, 2)
        Me.Label99.Name = "Label99"
        Me.Label99.Size = New System.Drawing.Size(72, 33)
        Me.Label99.TabIndex = 1
        Me.Label99.Text = "作用位置" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "    (m)"
        'Panel87
        Me.Panel87.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel87.Controls.Add(Me.Lbl_gm0800_Hkg)
        Me.Panel87.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Panel87.Location = New System.Drawing.Point(3, 69)
        Me.Panel87.Name = "Panel87"
        Me.Panel87.Size = New System.Drawing.Size(74, 67)
        Me.Panel87.TabIndex = 54
        'Lbl_gm0800_Hkg
        Me.Lbl_gm0800_Hkg.Location = New System.Drawing.Point(2, 23)
        Me.Lbl_gm0800_Hkg.Name = "Lbl_gm0800_Hkg"
        Me.Lbl_gm0800_Hkg.Size = New System.Drawing.Size(69, 19)
        Me.Lbl_gm0800_Hkg.TabIndex = 1
        Me.Lbl_gm0800_Hkg.Text = "常時　　"
        'Pnl_gm0809
        Me.Pnl_gm0809.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Pnl_gm0809.Controls.Add(Me.Label50)
        Me.Pnl_gm0809.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Pnl_gm0809.Location = New System.Drawing.Point(647, 30)
        Me.Pnl_gm0809.Name = "Pnl_gm0809"
        Me.Pnl_gm0809.Size = New System.Drawing.Size(80, 40)
        Me.Pnl_gm0809.TabIndex = 78
        'Label50
        Me.Label50.Location = New System.Drawing.Point(11, 2)
        Me.Label50.Name = "Label50"
        Me.Label50.Size = New System.Drawing.Size(58, 34)
        Me.Label50.TabIndex = 1
        Me.Label50.Text = "作用力" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "(kN/m)"
        'Panel89
        Me.Panel89.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel89.Controls.Add(Me.Lbl_gm0801_Hkg)
        Me.Panel89.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Panel89.Location = New System.Drawing.Point(3, 135)
        Me.Panel89.Name = "Panel89"
        Me.Panel89.Size = New System.Drawing.Size(74, 67)
        Me.Panel89.TabIndex = 55
        'Lbl_gm0801_Hkg
        Me.Lbl_gm0801_Hkg.Location = New System.Drawing.Point(2, 25)
        Me.Lbl_gm0801_Hkg.Name = "Lbl_gm0801_Hkg"
        Me.Lbl_gm0801_Hkg.Size = New System.Drawing.Size(69, 19)
        Me.Lbl_gm0801_Hkg.TabIndex = 1
        Me.Lbl_gm0801_Hkg.Text = "L1地震時"
        'Pnl_gm0805
        Me.Pnl_gm0805.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Pnl_gm0805.Controls.Add(Me.Label287)
        Me.Pnl_gm0805.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Pnl_gm0805.Location = New System.Drawing.Point(489, 3)
        Me.Pnl_gm0805.Name = "Pnl_gm0805"
        Me.Pnl_gm0805.Size = New System.Drawing.Size(159, 28)
        Me.Pnl_gm0805.TabIndex = 35
        'Label287
        Me.Label287.Location = New System.Drawing.Point(41, 4)
        Me.Label287.Name = "Label287"
        Me.Label287.Size = New System.Drawing.Size(70, 20)
        Me.Label287.TabIndex = 1
        Me.Label287.Text = "  水平力"
        'Panel90
        Me.Panel90.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel90.Controls.Add(Me.Label256)
        Me.Panel90.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Panel90.Location = New System.Drawing.Point(3, 201)
        Me.Panel90.Name = "Panel90"
        Me.Panel90.Size = New System.Drawing.Size(74, 67)
        Me.Panel90.TabIndex = 56
        'Label256
        Me.Label256.Location = New System.Drawing.Point(1, 20)
        Me.Label256.Name = "Label256"
        Me.Label256.Size = New System.Drawing.Size(69, 34)
        Me.Label256.TabIndex = 1
        Me.Label256.Text = "津波-" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "引き波時"
        'Panel31
        Me.Panel31.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel31.Controls.Add(Me.Pnl_gm0807)
        Me.Panel31.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Panel31.Location = New System.Drawing.Point(568, 30)
        Me.Panel31.Name = "Panel31"
        Me.Panel31.Size = New System.Drawing.Size(80, 40)
        Me.Panel31.TabIndex = 77
        'Pnl_gm0807
        Me.Pnl_gm0807.Location = New System.Drawing.Point(3, 3)
        Me.Pnl_gm0807.Name = "Pnl_gm0807"
        Me.Pnl_gm0807.Size = New System.Drawing.Size(72, 33)
        Me.Pnl_gm0807.TabIndex = 1
        Me.Pnl_gm0807.Text = "作用位置" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "    (m)"
        'Cmb_gm0800
        Me.Cmb_gm0800.AutoCompleteCustomSource.AddRange(New String() {"0.5m", "0.2m", "0.1m"})
        Me.Cmb_gm0800.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.Cmb_gm0800.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Cmb_gm0800.FormattingEnabled = True
        Me.Cmb_gm0800.Items.AddRange(New Object() {"偶発荷重", "変動荷重", "永久荷重"})
        Me.Cmb_gm0800.Location = New System.Drawing.Point(805, 69)
        Me.Cmb_gm0800.Name = "Cmb_gm0800"
        Me.Cmb_gm0800.Size = New System.Drawing.Size(87, 23)
        Me.Cmb_gm0800.TabIndex = 1
        Me.Cmb_gm0800.TabStop = False
        'Pnl_gm0806
        Me.Pnl_gm0806.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Pnl_gm0806.Controls.Add(Me.Label48)
        Me.Pnl_gm0806.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Pnl_gm0806.Location = New System.Drawing.Point(489, 30)
        Me.Pnl_gm0806.Name = "Pnl_gm0806"
        Me.Pnl_gm0806.Size = New System.Drawing.Size(80, 40)
        Me.Pnl_gm0806.TabIndex = 76
        'Label48
        Me.Label48.Location = New System.Drawing.Point(11, 2)
        Me.Label48.Name = "Label48"
        Me.Label48.Size = New System.Drawing.Size(58, 34)
        Me.Label48.TabIndex = 1
        Me.Label48.Text = "作用力" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "(kN/m)"
        'Cmb_gm0801
        Me.Cmb_gm0801.AutoCompleteCustomSource.AddRange(New String() {"0.5m", "0.2m", "0.1m"})
        Me.Cmb_gm0801.BackColor = System.Drawing.SystemColors.Info
        Me.Cmb_gm0801.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.Cmb_gm0801.FormattingEnabled = True
        Me.Cmb_gm0801.Items.AddRange(New Object() {"偶発荷重", "変動荷重", "永久荷重"})
        Me.Cmb_gm0801.Location = New System.Drawing.Point(805, 91)
        Me.Cmb_gm0801.Name = "Cmb_gm0801"
        Me.Cmb_gm0801.Size = New System.Drawing.Size(87, 23)
        Me.Cmb_gm0801.TabIndex = 2
        Me.Cmb_gm0801.TabStop = False
        'Pnl_gm0811
        Me.Pnl_gm0811.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Pnl_gm0811.Controls.Add(Me.Label52)
        Me.Pnl_gm0811.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Pnl_gm0811.Location = New System.Drawing.Point(805, 3)
        Me.Pnl_gm0811.Name = "Pnl_gm0811"
        Me.Pnl_gm0811.Size = New System.Drawing.Size(87, 67)
        Me.Pnl_gm0811.TabIndex = 75
        'Label52
        Me.Label52.Location = New System.Drawing.Point(7, 23)
        Me.Label52.Name = "Label52"
        Me.Label52.Size = New System.Drawing.Size(70, 20)
        Me.Label52.TabIndex = 1
        Me.Label52.Text = "荷重種別"
        'Cmb_gm0802
        Me.Cmb_gm0802.AutoCompleteCustomSource.AddRange(New String() {"0.5m", "0.2m", "0.1m"})
        Me.Cmb_gm0802.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.Cmb_gm0802.FormattingEnabled = True
        Me.Cmb_gm0802.Items.AddRange(New Object() {"偶発荷重", "変動荷重", "永久荷重"})
        Me.Cmb_gm0802.Location = New System.Drawing.Point(805, 113)
        Me.Cmb_gm0802.Name = "Cmb_gm0802"
        Me.Cmb_gm0802.Size = New System.Drawing.Size(87, 23)
        Me.Cmb_gm0802.TabIndex = 3
        Me.Cmb_gm0802.TabStop = False
        'Pnl_gm0802
        Me.Pnl_gm0802.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Pnl_gm0802.Controls.Add(Me.Label281)
        Me.Pnl_gm0802.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Pnl_gm0802.Location = New System.Drawing.Point(331, 3)
        Me.Pnl_gm0802.Name = "Pnl_gm0802"
        Me.Pnl_gm0802.Size = New System.Drawing.Size(159, 28)
        Me.Pnl_gm0802.TabIndex = 33
        'Label281
        Me.Label281.Location = New System.Drawing.Point(45, 4)
        Me.Label281.Name = "Label281"
        Me.Label281.Size = New System.Drawing.Size(70, 20)
        Me.Label281.TabIndex = 1
        Me.Label281.Text = "  鉛直力"
        'Pnl_gm0803
        Me.Pnl_gm0803.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Pnl_gm0803.Controls.Add(Me.Label265)
        Me.Pnl_gm0803.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Pnl_gm0803.Location = New System.Drawing.Point(331, 30)
        Me.Pnl_gm0803.Name = "Pnl_gm0803"
        Me.Pnl_gm0803.Size = New System.Drawing.Size(80, 40)
        Me.Pnl_gm0803.TabIndex = 32
        'Label265
        Me.Label265.Location = New System.Drawing.Point(11, 2)
        Me.Label265.Name = "Label265"
        Me.Label265.Size = New System.Drawing.Size(58, 34)
        Me.Label265.TabIndex = 1
        Me.Label265.Text = "作用力" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "(kN/m)"
        'Cmb_gm0803
        Me.Cmb_gm0803.AutoCompleteCustomSource.AddRange(New String() {"0.5m", "0.2m", "0.1m"})
        Me.Cmb_gm0803.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.Cmb_gm0803.FormattingEnabled = True
        Me.Cmb_gm0803.Items.AddRange(New Object() {"偶発荷重", "変動荷重", "永久荷重"})
        Me.Cmb_gm0803.Location = New System.Drawing.Point(805, 135)
        Me.Cmb_gm0803.Name = "Cmb_gm0803"
        Me.Cmb_gm0803.Size = New System.Drawing.Size(87, 23)
        Me.Cmb_gm0803.TabIndex = 4
        Me.Cmb_gm0803.TabStop = False
        'Pnl_gm0801
        Me.Pnl_gm0801.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Pnl_gm0801.Controls.Add(Me.Label51)
        Me.Pnl_gm0801.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Pnl_gm0801.Location = New System.Drawing.Point(76, 3)
        Me.Pnl_gm0801.Name = "Pnl_gm0801"
        Me.Pnl_gm0801.Size = New System.Drawing.Size(256, 67)
        Me.Pnl_gm0801.TabIndex = 73
        'Label51
        Me.Label51.Location = New System.Drawing.Point(90, 23)
        Me.Label51.Name = "Label51"
        Me.Label51.Size = New System.Drawing.Size(71, 17)
        Me.Label51.TabIndex = 0
        Me.Label51.Text = "外力名称"
        'Cmb_gm0804
        Me.Cmb_gm0804.AutoCompleteCustomSource.AddRange(New String() {"0.5m", "0.2m", "0.1m"})
        Me.Cmb_gm0804.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.Cmb_gm0804.FormattingEnabled = True
        Me.Cmb_gm0804.Items.AddRange(New Object() {"偶発荷重", "変動荷重", "永久荷重"})
        Me.Cmb_gm0804.Location = New System.Drawing.Point(805, 157)
        Me.Cmb_gm0804.Name = "Cmb_gm0804"
        Me.Cmb_gm0804.Size = New System.Drawing.Size(87, 23)
        Me.Cmb_gm0804.TabIndex = 5
        Me.Cmb_gm0804.TabStop = False
        'Pnl_gm0804
        Me.Pnl_gm0804.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Pnl_gm0804.Controls.Add(Me.Label46)
        Me.Pnl_gm0804.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Pnl_gm0804.Location = New System.Drawing.Point(410, 30)
        Me.Pnl_gm0804.Name = "Pnl_gm0804"
        Me.Pnl_gm0804.Size = New System.Drawing.Size(80, 40)
        Me.Pnl_gm0804.TabIndex = 68
        'Label46
        Me.Label46.Location = New System.Drawing.Point(3, 3)
        Me.Label46.Name = "Label46"
        Me.Label46.Size = New System.Drawing.Size(72, 33)
        Me.Label46.TabIndex = 1
        Me.Label46.Text = "作用位置" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "    (m)"
        'Cmb_gm0805
        Me.Cmb_gm0805.AutoCompleteCustomSource.AddRange(New String() {"0.5m", "0.2m", "0.1m"})
        Me.Cmb_gm0805.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.Cmb_gm0805.FormattingEnabled = True
        Me.Cmb_gm0805.Items.AddRange(New Object() {"偶発荷重", "変動荷重", "永久荷重"})
        Me.Cmb_gm0805.Location = New System.Drawing.Point(805, 179)
        Me.Cmb_gm0805.Name = "Cmb_gm0805"
        Me.Cmb_gm0805.Size = New System.Drawing.Size(87, 23)
        Me.Cmb_gm0805.TabIndex = 6
        Me.Cmb_gm0805.TabStop = False
        'Cmb_gm0808
        Me.Cmb_gm0808.AutoCompleteCustomSource.AddRange(New String() {"0.5m", "0.2m", "0.1m"})
        Me.Cmb_gm0808.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.Cmb_gm0808.FormattingEnabled = True
        Me.Cmb_gm0808.Items.AddRange(New Object() {"偶発荷重", "変動荷重", "永久荷重"})
        Me.Cmb_gm0808.Location = New System.Drawing.Point(805, 245)
        Me.Cmb_gm0808.Name = "Cmb_gm0808"
        Me.Cmb_gm0808.Size = New System.Drawing.Size(87, 23)
        Me.Cmb_gm0808.TabIndex = 9
        Me.Cmb_gm0808.TabStop = False
        'Cmb_gm0806
        Me.Cmb_gm0806.AutoCompleteCustomSource.AddRange(New String() {"0.5m", "0.2m", "0.1m"})
        Me.Cmb_gm0806.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.Cmb_gm0806.FormattingEnabled = True
        Me.Cmb_gm0806.Items.AddRange(New Object() {"偶発荷重", "変動荷重", "永久荷重"})
        Me.Cmb_gm0806.Location = New System.Drawing.Point(805, 201)
        Me.Cmb_gm0806.Name = "Cmb_gm0806"
        Me.Cmb_gm0806.Size = New System.Drawing.Size(87, 23)
        Me.Cmb_gm0806.TabIndex = 7
        Me.Cmb_gm0806.TabStop = False
        'Cmb_gm0807
        Me.Cmb_gm0807.AutoCompleteCustomSource.AddRange(New String() {"0.5m", "0.2m", "0.1m"})
        Me.Cmb_gm0807.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.Cmb_gm0807.FormattingEnabled = True
        Me.Cmb_gm0807.Items.AddRange(New Object() {"偶発荷重", "変動荷重", "永久荷重"})
        Me.Cmb_gm0807.Location = New System.Drawing.Point(805, 223)
        Me.Cmb_gm0807.Name = "Cmb_gm0807"
        Me.Cmb_gm0807.Size = New System.Drawing.Size(87, 23)
        Me.Cmb_gm0807.TabIndex = 8
        Me.Cmb_gm0807.TabStop = False
        'GridofHkg
        Me.GridofHkg.GARDENIA_Cell_Col_Flg = True
        Me.GridofHkg.GARDENIA_Cell_EditFlg = True
        Me.GridofHkg.GARDENIA_Cell_MAX_Value = CType(0, Long)
        Me.GridofHkg.GARDENIA_Cell_MIN_Value = CType(0, Long)
        Me.GridofHkg.GARDENIA_CellBackColorNotEdit = System.Drawing.Color.LightGray
        Me.GridofHkg.GARDENIA_CellColorCheckOn = System.Drawing.Color.LightGreen
        Me.GridofHkg.GARDENIA_CellForeColorNotEdit = System.Drawing.Color.Black
        Me.GridofHkg.GARDENIA_CellPst_ReadOnlyFlg = False
        Me.GridofHkg.GARDENIA_EnterFlg = False
        Me.GridofHkg.GARDENIA_GridName = ""
        Me.GridofHkg.GARDENIA_Gyo_CFlg = False
        Me.GridofHkg.GARDENIA_Gyo_Nmax = 0
        Me.GridofHkg.GARDENIA_HelpMsgCtl = Nothing
        Me.GridofHkg.GARDENIA_HelpMsgFlag = False
        Me.GridofHkg.Gardenia_Img_Click_Flg = True
        Me.GridofHkg.GARDENIA_Img_Enb_Change = 0
        Me.GridofHkg.GARDENIA_KeyCmdDelFlg = False
        Me.GridofHkg.GARDENIA_LeaveEv_Flg = 0
        Me.GridofHkg.GARDENIA_LineMenuFlag = False
        Me.GridofHkg.GARDENIA_LineNoFlag = False
        Me.GridofHkg.GARDENIA_ReadOnly_Flg = False
        Me.GridofHkg.GARDENIA_RowCount = 0
        Me.GridofHkg.GARDENIA_SelectCellColor_Flg = False
        Me.GridofHkg.GARDENIA_Txt_Enb_Change = 0
        Me.GridofHkg.AllowUserToAddRows = False
        Me.GridofHkg.AllowUserToDeleteRows = False
        Me.GridofHkg.AllowUserToResizeColumns = False
        Me.GridofHkg.AllowUserToResizeRows = False
        Me.GridofHkg.ClipboardCopyMode = System.Windows.Forms.DataGridViewClipboardCopyMode.EnableWithoutHeaderText
        DataGridViewCellStyle14.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle14.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle14.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        DataGridViewCellStyle14.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle14.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle14.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle14.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.GridofHkg.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle14
        Me.GridofHkg.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        DataGridViewCellStyle15.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle15.BackColor = System.Drawing.Color.White
        DataGridViewCellStyle15.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        DataGridViewCellStyle15.ForeColor = System.Drawing.Color.Black
        DataGridViewCellStyle15.SelectionBackColor = System.Drawing.Color.Navy
        DataGridViewCellStyle15.SelectionForeColor = System.Drawing.Color.White
        DataGridViewCellStyle15.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.GridofHkg.DefaultCellStyle = DataGridViewCellStyle15
        Me.GridofHkg.Location = New System.Drawing.Point(3, 14)
        Me.GridofHkg.Name = "GridofHkg"
        DataGridViewCellStyle16.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle16.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle16.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        DataGridViewCellStyle16.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle16.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle16.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle16.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.GridofHkg.RowHeadersDefaultCellStyle = DataGridViewCellStyle16
        Me.GridofHkg.RowHeadersWidthSizeMode = System.Windows.Forms.DataGridViewRowHeadersWidthSizeMode.DisableResizing
        Me.GridofHkg.RowTemplate.Height = 18
        Me.GridofHkg.ShowCellToolTips = False
        Me.GridofHkg.Size = New System.Drawing.Size(803, 254)
        Me.GridofHkg.StandardTab = True
        Me.GridofHkg.TabIndex = 0
        'Bt_Help080
        Me.Bt_Help080.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Bt_Help080.Location = New System.Drawing.Point(874, 4)
        Me.Bt_Help080.Name = "Bt_Help080"
        Me.Bt_Help080.Size = New System.Drawing.Size(54, 22)
        Me.Bt_Help080.TabIndex = 47
        Me.Bt_Help080.Text = "ヘルプ"
        Me.Bt_Help080.UseVisualStyleBackColor = True
        'Gpb_gm0012
        Me.Gpb_gm0012.Controls.Add(Me.Panel3)
        Me.Gpb_gm0012.Controls.Add(Me.Panel2)
        Me.Gpb_gm0012.Controls.Add(Me.Panel1)
        Me.Gpb_gm0012.Controls.Add(Me.Label109)
        Me.Gpb_gm0012.Controls.Add(Me.Label292)
        Me.Gpb_gm0012.Controls.Add(Me.Label293)
        Me.Gpb_gm0012.Controls.Add(Me.Txt_gm0803)
        Me.Gpb_gm0012.Controls.Add(Me.Txt_gm0806)
        Me.Gpb_gm0012.Controls.Add(Me.Lbl_gm0002_Jousai)
        Me.Gpb_gm0012.Controls.Add(Me.Txt_gm0802)
        Me.Gpb_gm0012.Controls.Add(Me.Txt_gm0805)
        Me.Gpb_gm0012.Controls.Add(Me.Lbl_gm0001_Jousai)
        Me.Gpb_gm0012.Controls.Add(Me.Txt_gm0801)
        Me.Gpb_gm0012.Controls.Add(Me.Txt_gm0804)
        Me.Gpb_gm0012.Controls.Add(Me.Lbl_gm0000_Jousai)
        Me.Gpb_gm0012.Controls.Add(Me.Chk_gm0800)
        Me.Gpb_gm0012.Controls.Add(Me.Txt_gm0800)
        Me.Gpb_gm0012.Controls.Add(Me.Label297)
        Me.Gpb_gm0012.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Gpb_gm0012.Location = New System.Drawing.Point(21, 31)
        Me.Gpb_gm0012.Name = "Gpb_gm0012"
        Me.Gpb_gm0012.Size = New System.Drawing.Size(445, 146)
        Me.Gpb_gm0012.TabIndex = 5
        Me.Gpb_gm0012.TabStop = False
        Me.Gpb_gm0012.Text = "上載荷重"
        'Panel3
        Me.Panel3.Controls.Add(Me.Label4)
        Me.Panel3.Location = New System.Drawing.Point(182, 114)
        Me.Panel3.Name = "Panel3"
        Me.Panel3.Size = New System.Drawing.Size(68, 24)
        Me.Panel3.TabIndex = 78
        'Label4
        Me.Label4.AutoSize = True
        Me.Label4.Location = New System.Drawing.Point(4, 6)
        Me.Label4.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(57, 15)
        Me.Label4.TabIndex = 74
        Me.Label4.Text = "(kN/m²)"
        'Panel2
        Me.Panel2.Controls.Add(Me.Label2)
        Me.Panel2.Location = New System.Drawing.Point(182, 90)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(68, 24)
        Me.Panel2.TabIndex = 77
        'Label2
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(4, 6)
        Me.Label2.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(57, 15)
        Me.Label2.TabIndex = 74
        Me.Label2.Text = "(kN/m²)"
        'Panel1
        Me.Panel1.Controls.Add(Me.Label15)
        Me.Panel1.Location = New System.Drawing.Point(182, 66)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(68, 24)
        Me.Panel1.TabIndex = 76
        'Label15
        Me.Label15.AutoSize = True
        Me.Label15.Location = New System.Drawing.Point(4, 6)
        Me.Label15.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(57, 15)
        Me.Label15.TabIndex = 74
        Me.Label15.Text = "(kN/m²)"
        'Label109
        Me.Label109.AutoSize = True
        Me.Label109.Location = New System.Drawing.Point(315, 23)
        Me.Label109.Name = "Label109"
        Me.Label109.Size = New System.Drawing.Size(28, 15)
        Me.Label109.TabIndex = 16
        Me.Label109.Text = "(m)"
        'Label292
        Me.Label292.AutoSize = True
        Me.Label292.Location = New System.Drawing.Point(367, 50)
        Me.Label292.Name = "Label292"
        Me.Label292.Size = New System.Drawing.Size(37, 15)
        Me.Label292.TabIndex = 15
        Me.Label292.Text = "受働"
        'Label293
        Me.Label293.AutoSize = True
        Me.Label293.Location = New System.Drawing.Point(280, 50)
        Me.Label293.Name = "Label293"
        Me.Label293.Size = New System.Drawing.Size(37, 15)
        Me.Label293.TabIndex = 14
        Me.Label293.Text = "主働"
        'Txt_gm0803
        Me.Txt_gm0803.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Txt_gm0803.Location = New System.Drawing.Point(256, 116)
        Me.Txt_gm0803.Name = "Txt_gm0803"
        Me.Txt_gm0803.Size = New System.Drawing.Size(83, 22)
        Me.Txt_gm0803.TabIndex = 6
        'Txt_gm0806
        Me.Txt_gm0806.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Txt_gm0806.Location = New System.Drawing.Point(345, 116)
        Me.Txt_gm0806.Name = "Txt_gm0806"
        Me.Txt_gm0806.Size = New System.Drawing.Size(83, 22)
        Me.Txt_gm0806.TabIndex = 7
        'Lbl_gm0002_Jousai
        Me.Lbl_gm0002_Jousai.AutoSize = True
        Me.Lbl_gm0002_Jousai.Location = New System.Drawing.Point(23, 119)
        Me.Lbl_gm0002_Jousai.Name = "Lbl_gm0002_Jousai"
        Me.Lbl_gm0002_Jousai.Size = New System.Drawing.Size(52, 15)
        Me.Lbl_gm0002_Jousai.TabIndex = 12
        Me.Lbl_gm0002_Jousai.Text = "津波時"
        'Txt_gm0802
        Me.Txt_gm0802.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Txt_gm0802.Location = New System.Drawing.Point(256, 92)
        Me.Txt_gm0802.Name = "Txt_gm0802"
        Me.Txt_gm0802.Size = New System.Drawing.Size(83, 22)
        Me.Txt_gm0802.TabIndex = 4
        'Txt_gm0805
        Me.Txt_gm0805.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Txt_gm0805.Location = New System.Drawing.Point(345, 92)
        Me.Txt_gm0805.Name = "Txt_gm0805"
        Me.Txt_gm0805.Size = New System.Drawing.Size(83, 22)
        Me.Txt_gm0805.TabIndex = 5
        'Lbl_gm0001_Jousai
        Me.Lbl_gm0001_Jousai.AutoSize = True
        Me.Lbl_gm0001_Jousai.Location = New System.Drawing.Point(23, 95)
        Me.Lbl_gm0001_Jousai.Name = "Lbl_gm0001_Jousai"
        Me.Lbl_gm0001_Jousai.Size = New System.Drawing.Size(68, 15)
        Me.Lbl_gm0001_Jousai.TabIndex = 9
        Me.Lbl_gm0001_Jousai.Text = "L1地震動"
        'Txt_gm0801
        Me.Txt_gm0801.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Txt_gm0801.Location = New System.Drawing.Point(256, 68)
        Me.Txt_gm0801.Name = "Txt_gm0801"
        Me.Txt_gm0801.Size = New System.Drawing.Size(83, 22)
        Me.Txt_gm0801.TabIndex = 2
        'Txt_gm0804
        Me.Txt_gm0804.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Txt_gm0804.Location = New System.Drawing.Point(345, 68)
        Me.Txt_gm0804.Name = "Txt_gm0804"
        Me.Txt_gm0804.Size = New System.Drawing.Size(83, 22)
        Me.Txt_gm0804.TabIndex = 3
        'Lbl_gm0000_Jousai
        Me.Lbl_gm0000_Jousai.AutoSize = True
        Me.Lbl_gm0000_Jousai.Location = New System.Drawing.Point(23, 71)
        Me.Lbl_gm0000_Jousai.Name = "Lbl_gm0000_Jousai"
        Me.Lbl_gm0000_Jousai.Size = New System.Drawing.Size(67, 15)
        Me.Lbl_gm0000_Jousai.TabIndex = 6
        Me.Lbl_gm0000_Jousai.Text = "永続状態"
        'Chk_gm0800
        Me.Chk_gm0800.AutoSize = True
        Me.Chk_gm0800.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Chk_gm0800.Location = New System.Drawing.Point(23, 45)
        Me.Chk_gm0800.Name = "Chk_gm0800"
        Me.Chk_gm0800.Size = New System.Drawing.Size(220, 19)
        Me.Chk_gm0800.TabIndex = 1
        Me.Chk_gm0800.Text = "杭の設計で受働土圧を考慮する"
        Me.Chk_gm0800.UseVisualStyleBackColor = True
        'Txt_gm0800
        Me.Txt_gm0800.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Txt_gm0800.Location = New System.Drawing.Point(345, 19)
        Me.Txt_gm0800.Name = "Txt_gm0800"
        Me.Txt_gm0800.Size = New System.Drawing.Size(83, 22)
        Me.Txt_gm0800.TabIndex = 0
        'Label297
        Me.Label297.AutoSize = True
        Me.Label297.Location = New System.Drawing.Point(20, 21)
        Me.Label297.Name = "Label297"
        Me.Label297.Size = New System.Drawing.Size(166, 15)
        Me.Label297.TabIndex = 1
        Me.Label297.Text = "上載荷重開始位置X座標"
        'FrmM_OthGyk
        Me.AutoScaleDimensions = New System.Drawing.SizeF(8.0!, 15.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(1067, 964)
        Me.Controls.Add(Me.Tab_C008)
        Me.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Margin = New System.Windows.Forms.Padding(4)
        Me.Name = "FrmM_OthGyk"
        Me.Text = "FrmM_OthGyk"
        Me.Tab_C008.ResumeLayout(False)
        Me.TabPage24.ResumeLayout(False)
        Me.Panel73.ResumeLayout(False)
        Me.Pnl_gm0808.ResumeLayout(False)
        Me.Pnl_gm0810.ResumeLayout(False)
        Me.Panel87.ResumeLayout(False)
        Me.Pnl_gm0809.ResumeLayout(False)
        Me.Panel89.ResumeLayout(False)
        Me.Pnl_gm0805.ResumeLayout(False)
        Me.Panel90.ResumeLayout(False)
        Me.Panel31.ResumeLayout(False)
        Me.Pnl_gm0806.ResumeLayout(False)
        Me.Pnl_gm0811.ResumeLayout(False)
        Me.Pnl_gm0802.ResumeLayout(False)
        Me.Pnl_gm0803.ResumeLayout(False)
        Me.Pnl_gm0801.ResumeLayout(False)
        Me.Pnl_gm0804.ResumeLayout(False)
        CType(Me.GridofHkg, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Gpb_gm0012.ResumeLayout(False)
        Me.Gpb_gm0012.PerformLayout()
        Me.Panel3.ResumeLayout(False)
        Me.Panel3.PerformLayout()
        Me.Panel2.ResumeLayout(False)
        Me.Panel2.PerformLayout()
        Me.Panel1.ResumeLayout(False)
        Me.Panel1.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents Tab_C008 As System.Windows.Forms.TabControl
    Friend WithEvents TabPage24 As System.Windows.Forms.TabPage
    Friend WithEvents Panel73 As System.Windows.Forms.Panel
    Friend WithEvents Pnl_gm0800 As System.Windows.Forms.Panel
    Friend WithEvents Pnl_gm0808 As System.Windows.Forms.Panel
    Friend WithEvents Label53 As System.Windows.Forms.Label
    Friend WithEvents Pnl_gm0810 As System.Windows.Forms.Panel
    Friend WithEvents Label99 As System.Windows.Forms.Label
    Friend WithEvents Panel87 As System.Windows.Forms.Panel
    Friend WithEvents Lbl_gm0800_Hkg As System.Windows.Forms.Label
    Friend WithEvents Pnl_gm0809 As System.Windows.Forms.Panel
    Friend WithEvents Label50 As System.Windows.Forms.Label
    Friend WithEvents Panel89 As System.Windows.Forms.Panel
    Friend WithEvents Lbl_gm0801_Hkg As System.Windows.Forms.Label
    Friend WithEvents Pnl_gm0805 As System.Windows.Forms.Panel
    Friend WithEvents Label287 As System.Windows.Forms.Label
    Friend WithEvents Panel90 As System.Windows.Forms.Panel
    Friend WithEvents Label256 As System.Windows.Forms.Label
    Friend WithEvents Panel31 As System.Windows.Forms.Panel
    Friend WithEvents Pnl_gm0807 As System.Windows.Forms.Label
    Friend WithEvents Cmb_gm0800 As System.Windows.Forms.ComboBox
    Friend WithEvents Pnl_gm0806 As System.Windows.Forms.Panel
    Friend WithEvents Label48 As System.Windows.Forms.Label
    Friend WithEvents Cmb_gm0801 As System.Windows.Forms.ComboBox
    Friend WithEvents Pnl_gm0811 As System.Windows.Forms.Panel
    Friend WithEvents Label52 As System.Windows.Forms.Label
    Friend WithEvents Cmb_gm0802 As System.Windows.Forms.ComboBox
    Friend WithEvents Pnl_gm0802 As System.Windows.Forms.Panel
    Friend WithEvents Label281 As System.Windows.Forms.Label
    Friend WithEvents Pnl_gm0803 As System.Windows.Forms.Panel
    Friend WithEvents Label265 As System.Windows.Forms.Label
    Friend WithEvents Cmb_gm0803 As System.Windows.Forms.ComboBox
    Friend WithEvents Pnl_gm0801 As System.Windows.Forms.Panel
    Friend WithEvents Label51 As System.Windows.Forms.Label
    Friend WithEvents Cmb_gm0804 As System.Windows.Forms.ComboBox
    Friend WithEvents Pnl_gm0804 As System.Windows.Forms.Panel
    Friend WithEvents Label46 As System.Windows.Forms.Label
    Friend WithEvents Cmb_gm0805 As System.Windows.Forms.ComboBox
    Friend WithEvents Cmb_gm0808 As System.Windows.Forms.ComboBox
    Friend WithEvents Cmb_gm0806 As System.Windows.Forms.ComboBox
    Friend WithEvents Cmb_gm0807 As System.Windows.Forms.ComboBox
    Friend WithEvents GridofHkg As SOLLAZA.GARDENIA_GRID
    Friend WithEvents Bt_Help080 As System.Windows.Forms.Button
    Friend WithEvents Gpb_gm0012 As System.Windows.Forms.GroupBox
    Friend WithEvents Label109 As System.Windows.Forms.Label
    Friend WithEvents Label292 As System.Windows.Forms.Label
    Friend WithEvents Label293 As System.Windows.Forms.Label
    Friend WithEvents Txt_gm0803 As System.Windows.Forms.TextBox
    Friend WithEvents Txt_gm0806 As System.Windows.Forms.TextBox
    Friend WithEvents Lbl_gm0002_Jousai As System.Windows.Forms.Label
    Friend WithEvents Txt_gm0802 As System.Windows.Forms.TextBox
    Friend WithEvents Txt_gm0805 As System.Windows.Forms.TextBox
    Friend WithEvents Lbl_gm0001_Jousai As System.Windows.Forms.Label
    Friend WithEvents Txt_gm0801 As System.Windows.Forms.TextBox
    Friend WithEvents Txt_gm0804 As System.Windows.Forms.TextBox
    Friend WithEvents Lbl_gm0000_Jousai As System.Windows.Forms.Label
    Friend WithEvents Chk_gm0800 As System.Windows.Forms.CheckBox
    Friend WithEvents Txt_gm0800 As System.Windows.Forms.TextBox
    Friend WithEvents Label297 As System.Windows.Forms.Label
    Friend WithEvents Panel3 As System.Windows.Forms.Panel
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Panel2 As System.Windows.Forms.Panel
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents Label15 As System.Windows.Forms.Label
End Class
