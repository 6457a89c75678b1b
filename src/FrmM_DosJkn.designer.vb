Imports System.Windows.Forms.DataGridView

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Class FrmM_DosJkn
    Inherits System.Windows.Forms.Form

    'フォームがコンポーネントの一覧をクリーンアップするために dispose をオーバーライドします。
    <System.Diagnostics.DebuggerNonUserCode()>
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
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponent()
        Dim DataGridViewCellStyle1 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle2 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle3 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle4 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle5 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle6 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle7 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle8 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle9 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Me.Tab_C007 = New System.Windows.Forms.TabControl()
        Me.Tab_P700 = New System.Windows.Forms.TabPage()
        Me.Gpb_gm0705 = New System.Windows.Forms.GroupBox()
        Me.Txt_gm0700 = New System.Windows.Forms.TextBox()
        Me.Gpb_gm0700 = New System.Windows.Forms.GroupBox()
        Me.Label35 = New System.Windows.Forms.Label()
        Me.Label29 = New System.Windows.Forms.Label()
        Me.Label27 = New System.Windows.Forms.Label()
        Me.Label26 = New System.Windows.Forms.Label()
        Me.Label17 = New System.Windows.Forms.Label()
        Me.Pnl_gm0701 = New System.Windows.Forms.Panel()
        Me.Panel78 = New System.Windows.Forms.Panel()
        Me.Label21 = New System.Windows.Forms.Label()
        Me.Panel84 = New System.Windows.Forms.Panel()
        Me.Label31 = New System.Windows.Forms.Label()
        Me.Panel96 = New System.Windows.Forms.Panel()
        Me.Label32 = New System.Windows.Forms.Label()
        Me.Panel83 = New System.Windows.Forms.Panel()
        Me.Label24 = New System.Windows.Forms.Label()
        Me.Panel97 = New System.Windows.Forms.Panel()
        Me.Label33 = New System.Windows.Forms.Label()
        Me.Gpb_gm0704 = New System.Windows.Forms.GroupBox()
        Me.Label36 = New System.Windows.Forms.Label()
        Me.Rbt_gm0703 = New System.Windows.Forms.RadioButton()
        Me.Rbt_gm0702 = New System.Windows.Forms.RadioButton()
        Me.Chk_gm0700 = New System.Windows.Forms.CheckBox()
        Me.Pnl_gm0700 = New System.Windows.Forms.Panel()
        Me.Panel91 = New System.Windows.Forms.Panel()
        Me.Label254 = New System.Windows.Forms.Label()
        Me.Panel45 = New System.Windows.Forms.Panel()
        Me.Label213 = New System.Windows.Forms.Label()
        Me.Panel50 = New System.Windows.Forms.Panel()
        Me.Label216 = New System.Windows.Forms.Label()
        Me.Panel46 = New System.Windows.Forms.Panel()
        Me.Label212 = New System.Windows.Forms.Label()
        Me.Panel51 = New System.Windows.Forms.Panel()
        Me.Label215 = New System.Windows.Forms.Label()
        Me.Panel44 = New System.Windows.Forms.Panel()
        Me.Label211 = New System.Windows.Forms.Label()
        Me.Panel52 = New System.Windows.Forms.Panel()
        Me.Label214 = New System.Windows.Forms.Label()
        Me.Panel75 = New System.Windows.Forms.Panel()
        Me.Label240 = New System.Windows.Forms.Label()
        Me.Panel76 = New System.Windows.Forms.Panel()
        Me.Label241 = New System.Windows.Forms.Label()
        Me.Bt_Help070 = New System.Windows.Forms.Button()
        Me.GridofSdos = New AEC_GRID()
        Me.Tab_P701 = New System.Windows.Forms.TabPage()
        Me.Pnl_gm0702 = New System.Windows.Forms.Panel()
        Me.Panel5 = New System.Windows.Forms.Panel()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.Panel6 = New System.Windows.Forms.Panel()
        Me.Label15 = New System.Windows.Forms.Label()
        Me.Panel15 = New System.Windows.Forms.Panel()
        Me.Label16 = New System.Windows.Forms.Label()
        Me.Panel17 = New System.Windows.Forms.Panel()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.Panel29 = New System.Windows.Forms.Panel()
        Me.Label18 = New System.Windows.Forms.Label()
        Me.Panel30 = New System.Windows.Forms.Panel()
        Me.Label20 = New System.Windows.Forms.Label()
        Me.Panel32 = New System.Windows.Forms.Panel()
        Me.Label22 = New System.Windows.Forms.Label()
        Me.Panel47 = New System.Windows.Forms.Panel()
        Me.Label23 = New System.Windows.Forms.Label()
        Me.Panel58 = New System.Windows.Forms.Panel()
        Me.Label25 = New System.Windows.Forms.Label()
        Me.Bt_Help071 = New System.Windows.Forms.Button()
        Me.GridofJdos = New AEC_GRID()
        Me.Tab_P702 = New System.Windows.Forms.TabPage()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.Gpb_gm0702 = New System.Windows.Forms.GroupBox()
        Me.Rbt_gm0701 = New System.Windows.Forms.RadioButton()
        Me.Rbt_gm0700 = New System.Windows.Forms.RadioButton()
        Me.Btn_gm0703 = New System.Windows.Forms.Button()
        Me.Btn_gm0700 = New System.Windows.Forms.Button()
        Me.Pnl_gm0703 = New System.Windows.Forms.Panel()
        Me.Panel85 = New System.Windows.Forms.Panel()
        Me.Label54 = New System.Windows.Forms.Label()
        Me.Panel62 = New System.Windows.Forms.Panel()
        Me.Label28 = New System.Windows.Forms.Label()
        Me.Panel86 = New System.Windows.Forms.Panel()
        Me.Label19 = New System.Windows.Forms.Label()
        Me.Panel65 = New System.Windows.Forms.Panel()
        Me.Label43 = New System.Windows.Forms.Label()
        Me.Panel88 = New System.Windows.Forms.Panel()
        Me.Label56 = New System.Windows.Forms.Label()
        Me.Panel66 = New System.Windows.Forms.Panel()
        Me.Label44 = New System.Windows.Forms.Label()
        Me.Panel92 = New System.Windows.Forms.Panel()
        Me.Label57 = New System.Windows.Forms.Label()
        Me.Panel77 = New System.Windows.Forms.Panel()
        Me.Label47 = New System.Windows.Forms.Label()
        Me.Panel93 = New System.Windows.Forms.Panel()
        Me.Label58 = New System.Windows.Forms.Label()
        Me.Panel80 = New System.Windows.Forms.Panel()
        Me.Label49 = New System.Windows.Forms.Label()
        Me.Cmb_gm0700 = New System.Windows.Forms.ComboBox()
        Me.Btn_gm0704 = New System.Windows.Forms.Button()
        Me.Btn_gm0702 = New System.Windows.Forms.Button()
        Me.Btn_gm0701 = New System.Windows.Forms.Button()
        Me.Bt_Help072 = New System.Windows.Forms.Button()
        Me.GridofKdos = New AEC_GRID()
        Me.Tab_C007.SuspendLayout()
        Me.Tab_P700.SuspendLayout()
        Me.Gpb_gm0705.SuspendLayout()
        Me.Gpb_gm0700.SuspendLayout()
        Me.Pnl_gm0701.SuspendLayout()
        Me.Panel78.SuspendLayout()
        Me.Panel84.SuspendLayout()
        Me.Panel96.SuspendLayout()
        Me.Panel83.SuspendLayout()
        Me.Panel97.SuspendLayout()
        Me.Gpb_gm0704.SuspendLayout()
        Me.Pnl_gm0700.SuspendLayout()
        Me.Panel91.SuspendLayout()
        Me.Panel45.SuspendLayout()
        Me.Panel50.SuspendLayout()
        Me.Panel46.SuspendLayout()
        Me.Panel51.SuspendLayout()
        Me.Panel44.SuspendLayout()
        Me.Panel52.SuspendLayout()
        Me.Panel75.SuspendLayout()
        Me.Panel76.SuspendLayout()
        CType(Me.GridofSdos, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Tab_P701.SuspendLayout()
        Me.Pnl_gm0702.SuspendLayout()
        Me.Panel5.SuspendLayout()
        Me.Panel6.SuspendLayout()
        Me.Panel15.SuspendLayout()
        Me.Panel17.SuspendLayout()
        Me.Panel29.SuspendLayout()
        Me.Panel30.SuspendLayout()
        Me.Panel32.SuspendLayout()
        Me.Panel47.SuspendLayout()
        Me.Panel58.SuspendLayout()
        CType(Me.GridofJdos, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Tab_P702.SuspendLayout()
        Me.GroupBox1.SuspendLayout()
        Me.Gpb_gm0702.SuspendLayout()
        Me.Pnl_gm0703.SuspendLayout()
        Me.Panel85.SuspendLayout()
        Me.Panel62.SuspendLayout()
        Me.Panel86.SuspendLayout()
        Me.Panel65.SuspendLayout()
        Me.Panel88.SuspendLayout()
        Me.Panel66.SuspendLayout()
        Me.Panel92.SuspendLayout()
        Me.Panel77.SuspendLayout()
        Me.Panel93.SuspendLayout()
        Me.Panel80.SuspendLayout()
        CType(Me.GridofKdos, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'Tab_C007
        '
        Me.Tab_C007.Controls.Add(Me.Tab_P700)
        Me.Tab_C007.Controls.Add(Me.Tab_P701)
        Me.Tab_C007.Controls.Add(Me.Tab_P702)
        Me.Tab_C007.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Tab_C007.ItemSize = New System.Drawing.Size(186, 24)
        Me.Tab_C007.Location = New System.Drawing.Point(41, 64)
        Me.Tab_C007.Name = "Tab_C007"
        Me.Tab_C007.SelectedIndex = 0
        Me.Tab_C007.Size = New System.Drawing.Size(944, 563)
        Me.Tab_C007.SizeMode = System.Windows.Forms.TabSizeMode.Fixed
        Me.Tab_C007.TabIndex = 72
        '
        'Tab_P700
        '
        Me.Tab_P700.Controls.Add(Me.Gpb_gm0705)
        Me.Tab_P700.Controls.Add(Me.Gpb_gm0700)
        Me.Tab_P700.Controls.Add(Me.Pnl_gm0701)
        Me.Tab_P700.Controls.Add(Me.Gpb_gm0704)
        Me.Tab_P700.Controls.Add(Me.Chk_gm0700)
        Me.Tab_P700.Controls.Add(Me.Pnl_gm0700)
        Me.Tab_P700.Controls.Add(Me.Bt_Help070)
        Me.Tab_P700.Controls.Add(Me.GridofSdos)
        Me.Tab_P700.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Tab_P700.Location = New System.Drawing.Point(4, 28)
        Me.Tab_P700.Name = "Tab_P700"
        Me.Tab_P700.Size = New System.Drawing.Size(936, 531)
        Me.Tab_P700.TabIndex = 2
        Me.Tab_P700.Text = "主働"
        Me.Tab_P700.UseVisualStyleBackColor = True
        '
        'Gpb_gm0705
        '
        Me.Gpb_gm0705.Controls.Add(Me.Txt_gm0700)
        Me.Gpb_gm0705.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Gpb_gm0705.Location = New System.Drawing.Point(820, 417)
        Me.Gpb_gm0705.Name = "Gpb_gm0705"
        Me.Gpb_gm0705.Size = New System.Drawing.Size(112, 107)
        Me.Gpb_gm0705.TabIndex = 58
        Me.Gpb_gm0705.TabStop = False
        Me.Gpb_gm0705.Text = "負の周面摩擦力τ(kN/m²)"
        '
        'Txt_gm0700
        '
        Me.Txt_gm0700.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Txt_gm0700.Location = New System.Drawing.Point(17, 59)
        Me.Txt_gm0700.Name = "Txt_gm0700"
        Me.Txt_gm0700.Size = New System.Drawing.Size(83, 22)
        Me.Txt_gm0700.TabIndex = 1
        '
        'Gpb_gm0700
        '
        Me.Gpb_gm0700.Controls.Add(Me.Label35)
        Me.Gpb_gm0700.Controls.Add(Me.Label29)
        Me.Gpb_gm0700.Controls.Add(Me.Label27)
        Me.Gpb_gm0700.Controls.Add(Me.Label26)
        Me.Gpb_gm0700.Controls.Add(Me.Label17)
        Me.Gpb_gm0700.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Gpb_gm0700.ForeColor = System.Drawing.Color.Green
        Me.Gpb_gm0700.Location = New System.Drawing.Point(8, 420)
        Me.Gpb_gm0700.Name = "Gpb_gm0700"
        Me.Gpb_gm0700.Size = New System.Drawing.Size(297, 87)
        Me.Gpb_gm0700.TabIndex = 56
        Me.Gpb_gm0700.TabStop = False
        Me.Gpb_gm0700.Text = "周面の考え方"
        '
        'Label35
        '
        Me.Label35.AutoSize = True
        Me.Label35.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label35.ForeColor = System.Drawing.Color.Green
        Me.Label35.Location = New System.Drawing.Point(9, 61)
        Me.Label35.Name = "Label35"
        Me.Label35.Size = New System.Drawing.Size(135, 15)
        Me.Label35.TabIndex = 8
        Me.Label35.Text = "支持地盤：支持地盤"
        '
        'Label29
        '
        Me.Label29.AutoSize = True
        Me.Label29.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label29.ForeColor = System.Drawing.Color.Green
        Me.Label29.Location = New System.Drawing.Point(183, 35)
        Me.Label29.Name = "Label29"
        Me.Label29.Size = New System.Drawing.Size(96, 15)
        Me.Label29.TabIndex = 7
        Me.Label29.Text = "×：考慮しない"
        '
        'Label27
        '
        Me.Label27.AutoSize = True
        Me.Label27.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label27.ForeColor = System.Drawing.Color.Green
        Me.Label27.Location = New System.Drawing.Point(183, 19)
        Me.Label27.Name = "Label27"
        Me.Label27.Size = New System.Drawing.Size(84, 15)
        Me.Label27.TabIndex = 6
        Me.Label27.Text = "〇：考慮する"
        '
        'Label26
        '
        Me.Label26.AutoSize = True
        Me.Label26.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label26.ForeColor = System.Drawing.Color.Green
        Me.Label26.Location = New System.Drawing.Point(9, 37)
        Me.Label26.Name = "Label26"
        Me.Label26.Size = New System.Drawing.Size(159, 15)
        Me.Label26.TabIndex = 5
        Me.Label26.Text = "負：負の周面摩擦の検討"
        '
        'Label17
        '
        Me.Label17.AutoSize = True
        Me.Label17.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label17.ForeColor = System.Drawing.Color.Green
        Me.Label17.Location = New System.Drawing.Point(9, 19)
        Me.Label17.Name = "Label17"
        Me.Label17.Size = New System.Drawing.Size(117, 15)
        Me.Label17.TabIndex = 4
        Me.Label17.Text = "支：支持力の検討"
        '
        'Pnl_gm0701
        '
        Me.Pnl_gm0701.Controls.Add(Me.Panel78)
        Me.Pnl_gm0701.Controls.Add(Me.Panel84)
        Me.Pnl_gm0701.Controls.Add(Me.Panel96)
        Me.Pnl_gm0701.Controls.Add(Me.Panel83)
        Me.Pnl_gm0701.Controls.Add(Me.Panel97)
        Me.Pnl_gm0701.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Pnl_gm0701.Location = New System.Drawing.Point(561, 28)
        Me.Pnl_gm0701.Name = "Pnl_gm0701"
        Me.Pnl_gm0701.Size = New System.Drawing.Size(367, 68)
        Me.Pnl_gm0701.TabIndex = 55
        '
        'Panel78
        '
        Me.Panel78.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel78.Controls.Add(Me.Label21)
        Me.Panel78.Location = New System.Drawing.Point(292, 3)
        Me.Panel78.Name = "Panel78"
        Me.Panel78.Size = New System.Drawing.Size(73, 64)
        Me.Panel78.TabIndex = 40
        '
        'Label21
        '
        Me.Label21.Location = New System.Drawing.Point(3, 1)
        Me.Label21.Name = "Label21"
        Me.Label21.Size = New System.Drawing.Size(63, 60)
        Me.Label21.TabIndex = 4
        Me.Label21.Text = "  変形" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "  係数" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "    E0" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "(kN/m²)"
        '
        'Panel84
        '
        Me.Panel84.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel84.Controls.Add(Me.Label31)
        Me.Panel84.Location = New System.Drawing.Point(170, 3)
        Me.Panel84.Name = "Panel84"
        Me.Panel84.Size = New System.Drawing.Size(51, 64)
        Me.Panel84.TabIndex = 38
        '
        'Label31
        '
        Me.Label31.Location = New System.Drawing.Point(9, 15)
        Me.Label31.Name = "Label31"
        Me.Label31.Size = New System.Drawing.Size(32, 48)
        Me.Label31.TabIndex = 52
        Me.Label31.Text = "N値" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "(回)"
        '
        'Panel96
        '
        Me.Panel96.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel96.Controls.Add(Me.Label32)
        Me.Panel96.Location = New System.Drawing.Point(80, 3)
        Me.Panel96.Name = "Panel96"
        Me.Panel96.Size = New System.Drawing.Size(91, 64)
        Me.Panel96.TabIndex = 37
        '
        'Label32
        '
        Me.Label32.Location = New System.Drawing.Point(11, 15)
        Me.Label32.Name = "Label32"
        Me.Label32.Size = New System.Drawing.Size(67, 42)
        Me.Label32.TabIndex = 51
        Me.Label32.Text = "   kh値" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "計算方法"
        '
        'Panel83
        '
        Me.Panel83.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel83.Controls.Add(Me.Label24)
        Me.Panel83.Location = New System.Drawing.Point(220, 3)
        Me.Panel83.Name = "Panel83"
        Me.Panel83.Size = New System.Drawing.Size(73, 64)
        Me.Panel83.TabIndex = 39
        '
        'Label24
        '
        Me.Label24.Location = New System.Drawing.Point(0, 1)
        Me.Label24.Name = "Label24"
        Me.Label24.Size = New System.Drawing.Size(68, 61)
        Me.Label24.TabIndex = 5
        Me.Label24.Text = "地盤" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "反力係数" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & " kh" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & " (kN/m³)"
        Me.Label24.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Panel97
        '
        Me.Panel97.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel97.Controls.Add(Me.Label33)
        Me.Panel97.Location = New System.Drawing.Point(0, 3)
        Me.Panel97.Name = "Panel97"
        Me.Panel97.Size = New System.Drawing.Size(81, 64)
        Me.Panel97.TabIndex = 36
        '
        'Label33
        '
        Me.Label33.Location = New System.Drawing.Point(5, 18)
        Me.Label33.Name = "Label33"
        Me.Label33.Size = New System.Drawing.Size(67, 24)
        Me.Label33.TabIndex = 50
        Me.Label33.Text = "周面摩擦"
        '
        'Gpb_gm0704
        '
        Me.Gpb_gm0704.Controls.Add(Me.Label36)
        Me.Gpb_gm0704.Controls.Add(Me.Rbt_gm0703)
        Me.Gpb_gm0704.Controls.Add(Me.Rbt_gm0702)
        Me.Gpb_gm0704.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Gpb_gm0704.Location = New System.Drawing.Point(610, 417)
        Me.Gpb_gm0704.Name = "Gpb_gm0704"
        Me.Gpb_gm0704.Size = New System.Drawing.Size(207, 107)
        Me.Gpb_gm0704.TabIndex = 5
        Me.Gpb_gm0704.TabStop = False
        Me.Gpb_gm0704.Text = "主働崩壊面より上の周面摩擦"
        '
        'Label36
        '
        Me.Label36.AutoSize = True
        Me.Label36.Location = New System.Drawing.Point(19, 20)
        Me.Label36.Name = "Label36"
        Me.Label36.Size = New System.Drawing.Size(171, 15)
        Me.Label36.TabIndex = 57
        Me.Label36.Text = "(負の周面摩擦の検討のみ)"
        '
        'Rbt_gm0703
        '
        Me.Rbt_gm0703.AutoSize = True
        Me.Rbt_gm0703.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Rbt_gm0703.Location = New System.Drawing.Point(12, 69)
        Me.Rbt_gm0703.Name = "Rbt_gm0703"
        Me.Rbt_gm0703.Size = New System.Drawing.Size(91, 19)
        Me.Rbt_gm0703.TabIndex = 2
        Me.Rbt_gm0703.TabStop = True
        Me.Rbt_gm0703.Text = "作用しない"
        Me.Rbt_gm0703.UseVisualStyleBackColor = True
        '
        'Rbt_gm0702
        '
        Me.Rbt_gm0702.AutoSize = True
        Me.Rbt_gm0702.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Rbt_gm0702.Location = New System.Drawing.Point(12, 45)
        Me.Rbt_gm0702.Name = "Rbt_gm0702"
        Me.Rbt_gm0702.Size = New System.Drawing.Size(79, 19)
        Me.Rbt_gm0702.TabIndex = 0
        Me.Rbt_gm0702.TabStop = True
        Me.Rbt_gm0702.Text = "作用する"
        Me.Rbt_gm0702.UseVisualStyleBackColor = True
        '
        'Chk_gm0700
        '
        Me.Chk_gm0700.AutoSize = True
        Me.Chk_gm0700.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Chk_gm0700.Location = New System.Drawing.Point(20, 6)
        Me.Chk_gm0700.Name = "Chk_gm0700"
        Me.Chk_gm0700.Size = New System.Drawing.Size(193, 19)
        Me.Chk_gm0700.TabIndex = 0
        Me.Chk_gm0700.Text = "杭毎に土質定数を設定する"
        Me.Chk_gm0700.UseVisualStyleBackColor = True
        '
        'Pnl_gm0700
        '
        Me.Pnl_gm0700.Controls.Add(Me.Panel91)
        Me.Pnl_gm0700.Controls.Add(Me.Panel45)
        Me.Pnl_gm0700.Controls.Add(Me.Panel50)
        Me.Pnl_gm0700.Controls.Add(Me.Panel46)
        Me.Pnl_gm0700.Controls.Add(Me.Panel51)
        Me.Pnl_gm0700.Controls.Add(Me.Panel44)
        Me.Pnl_gm0700.Controls.Add(Me.Panel52)
        Me.Pnl_gm0700.Controls.Add(Me.Panel75)
        Me.Pnl_gm0700.Controls.Add(Me.Panel76)
        Me.Pnl_gm0700.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Pnl_gm0700.Location = New System.Drawing.Point(7, 28)
        Me.Pnl_gm0700.Name = "Pnl_gm0700"
        Me.Pnl_gm0700.Size = New System.Drawing.Size(555, 68)
        Me.Pnl_gm0700.TabIndex = 2
        '
        'Panel91
        '
        Me.Panel91.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel91.Controls.Add(Me.Label254)
        Me.Panel91.Location = New System.Drawing.Point(194, 3)
        Me.Panel91.Name = "Panel91"
        Me.Panel91.Size = New System.Drawing.Size(145, 26)
        Me.Panel91.TabIndex = 54
        '
        'Label254
        '
        Me.Label254.Location = New System.Drawing.Point(21, 4)
        Me.Label254.Name = "Label254"
        Me.Label254.Size = New System.Drawing.Size(99, 17)
        Me.Label254.TabIndex = 1
        Me.Label254.Text = "単位体積重量" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10)
        '
        'Panel45
        '
        Me.Panel45.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel45.Controls.Add(Me.Label213)
        Me.Panel45.Location = New System.Drawing.Point(266, 28)
        Me.Panel45.Name = "Panel45"
        Me.Panel45.Size = New System.Drawing.Size(73, 39)
        Me.Panel45.TabIndex = 32
        '
        'Label213
        '
        Me.Label213.Location = New System.Drawing.Point(3, 3)
        Me.Label213.Name = "Label213"
        Me.Label213.Size = New System.Drawing.Size(67, 30)
        Me.Label213.TabIndex = 2
        Me.Label213.Text = " [飽和]" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "(kN/m³)"
        '
        'Panel50
        '
        Me.Panel50.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel50.Controls.Add(Me.Label216)
        Me.Panel50.Location = New System.Drawing.Point(482, 3)
        Me.Panel50.Name = "Panel50"
        Me.Panel50.Size = New System.Drawing.Size(73, 64)
        Me.Panel50.TabIndex = 35
        '
        'Label216
        '
        Me.Label216.Location = New System.Drawing.Point(2, 7)
        Me.Label216.Name = "Label216"
        Me.Label216.Size = New System.Drawing.Size(67, 38)
        Me.Label216.TabIndex = 49
        Me.Label216.Text = "粘着勾配" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "     K"
        '
        'Panel46
        '
        Me.Panel46.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel46.Controls.Add(Me.Label212)
        Me.Panel46.Location = New System.Drawing.Point(194, 28)
        Me.Panel46.Name = "Panel46"
        Me.Panel46.Size = New System.Drawing.Size(73, 39)
        Me.Panel46.TabIndex = 31
        '
        'Label212
        '
        Me.Label212.Location = New System.Drawing.Point(3, 3)
        Me.Label212.Name = "Label212"
        Me.Label212.Size = New System.Drawing.Size(63, 33)
        Me.Label212.TabIndex = 1
        Me.Label212.Text = " [湿潤]" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "(kN/m³)"
        '
        'Panel51
        '
        Me.Panel51.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel51.Controls.Add(Me.Label215)
        Me.Panel51.Location = New System.Drawing.Point(410, 3)
        Me.Panel51.Name = "Panel51"
        Me.Panel51.Size = New System.Drawing.Size(73, 64)
        Me.Panel51.TabIndex = 34
        '
        'Label215
        '
        Me.Label215.Location = New System.Drawing.Point(1, 8)
        Me.Label215.Name = "Label215"
        Me.Label215.Size = New System.Drawing.Size(68, 46)
        Me.Label215.TabIndex = 4
        Me.Label215.Text = "  粘着力 " & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "     C0" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & " (kN/m²)"
        '
        'Panel44
        '
        Me.Panel44.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel44.Controls.Add(Me.Label211)
        Me.Panel44.Location = New System.Drawing.Point(122, 3)
        Me.Panel44.Name = "Panel44"
        Me.Panel44.Size = New System.Drawing.Size(73, 64)
        Me.Panel44.TabIndex = 25
        '
        'Label211
        '
        Me.Label211.Location = New System.Drawing.Point(16, 19)
        Me.Label211.Name = "Label211"
        Me.Label211.Size = New System.Drawing.Size(44, 23)
        Me.Label211.TabIndex = 1
        Me.Label211.Text = "土質"
        '
        'Panel52
        '
        Me.Panel52.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel52.Controls.Add(Me.Label214)
        Me.Panel52.Location = New System.Drawing.Point(338, 3)
        Me.Panel52.Name = "Panel52"
        Me.Panel52.Size = New System.Drawing.Size(73, 64)
        Me.Panel52.TabIndex = 33
        '
        'Label214
        '
        Me.Label214.Location = New System.Drawing.Point(10, 7)
        Me.Label214.Name = "Label214"
        Me.Label214.Size = New System.Drawing.Size(52, 48)
        Me.Label214.TabIndex = 3
        Me.Label214.Text = " 内部" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "摩擦角" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "  (度)"
        '
        'Panel75
        '
        Me.Panel75.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel75.Controls.Add(Me.Label240)
        Me.Panel75.Location = New System.Drawing.Point(1, 3)
        Me.Panel75.Name = "Panel75"
        Me.Panel75.Size = New System.Drawing.Size(50, 64)
        Me.Panel75.TabIndex = 30
        '
        'Label240
        '
        Me.Label240.Location = New System.Drawing.Point(13, 11)
        Me.Label240.Name = "Label240"
        Me.Label240.Size = New System.Drawing.Size(27, 23)
        Me.Label240.TabIndex = 1
        Me.Label240.Text = "No"
        '
        'Panel76
        '
        Me.Panel76.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel76.Controls.Add(Me.Label241)
        Me.Panel76.Location = New System.Drawing.Point(50, 3)
        Me.Panel76.Name = "Panel76"
        Me.Panel76.Size = New System.Drawing.Size(73, 64)
        Me.Panel76.TabIndex = 24
        '
        'Label241
        '
        Me.Label241.Location = New System.Drawing.Point(0, 7)
        Me.Label241.Name = "Label241"
        Me.Label241.Size = New System.Drawing.Size(71, 48)
        Me.Label241.TabIndex = 0
        Me.Label241.Text = "層上限の" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "標高" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "(m)"
        Me.Label241.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Bt_Help070
        '
        Me.Bt_Help070.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Bt_Help070.Location = New System.Drawing.Point(874, 4)
        Me.Bt_Help070.Name = "Bt_Help070"
        Me.Bt_Help070.Size = New System.Drawing.Size(54, 22)
        Me.Bt_Help070.TabIndex = 47
        Me.Bt_Help070.Text = "ヘルプ"
        Me.Bt_Help070.UseVisualStyleBackColor = True
        '
        'GridofSdos
        '
        Me.GridofSdos.AEC_Cell_Col_Flg = True
        Me.GridofSdos.AEC_Cell_EditFlg = True
        Me.GridofSdos.AEC_Cell_MAX_Value = 0
        Me.GridofSdos.AEC_Cell_MIN_Value = 0
        Me.GridofSdos.AEC_CellBackColorNotEdit = System.Drawing.Color.LightGray
        Me.GridofSdos.AEC_CellColorCheckOn = System.Drawing.Color.LightGreen
        Me.GridofSdos.AEC_CellForeColorNotEdit = System.Drawing.Color.Black
        Me.GridofSdos.AEC_CellPst_ReadOnlyFlg = False
        Me.GridofSdos.AEC_EnterFlg = False
        Me.GridofSdos.AEC_GridName = ""
        Me.GridofSdos.AEC_Gyo_CFlg = False
        Me.GridofSdos.AEC_Gyo_Nmax = 0
        Me.GridofSdos.AEC_HelpMsgCtl = Nothing
        Me.GridofSdos.AEC_HelpMsgFlag = False
        Me.GridofSdos.Aec_Img_Click_Flg = True
        Me.GridofSdos.AEC_Img_Enb_Change = 0
        Me.GridofSdos.AEC_KeyCmdDelFlg = False
        Me.GridofSdos.AEC_LeaveEv_Flg = 0
        Me.GridofSdos.AEC_LineMenuFlag = False
        Me.GridofSdos.AEC_LineNoFlag = False
        Me.GridofSdos.AEC_ReadOnly_Flg = False
        Me.GridofSdos.AEC_RowCount = 0
        Me.GridofSdos.AEC_SelectCellColor_Flg = False
        Me.GridofSdos.AEC_Txt_Enb_Change = 0
        Me.GridofSdos.AllowUserToAddRows = False
        Me.GridofSdos.AllowUserToDeleteRows = False
        Me.GridofSdos.AllowUserToResizeColumns = False
        Me.GridofSdos.AllowUserToResizeRows = False
        Me.GridofSdos.ClipboardCopyMode = System.Windows.Forms.DataGridViewClipboardCopyMode.EnableWithoutHeaderText
        DataGridViewCellStyle1.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle1.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle1.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        DataGridViewCellStyle1.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle1.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle1.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle1.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.GridofSdos.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle1
        Me.GridofSdos.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        DataGridViewCellStyle2.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle2.BackColor = System.Drawing.Color.White
        DataGridViewCellStyle2.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        DataGridViewCellStyle2.ForeColor = System.Drawing.Color.Black
        DataGridViewCellStyle2.SelectionBackColor = System.Drawing.Color.Navy
        DataGridViewCellStyle2.SelectionForeColor = System.Drawing.Color.White
        DataGridViewCellStyle2.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.GridofSdos.DefaultCellStyle = DataGridViewCellStyle2
        Me.GridofSdos.Location = New System.Drawing.Point(8, 31)
        Me.GridofSdos.Name = "GridofSdos"
        DataGridViewCellStyle3.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle3.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle3.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        DataGridViewCellStyle3.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle3.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle3.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle3.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.GridofSdos.RowHeadersDefaultCellStyle = DataGridViewCellStyle3
        Me.GridofSdos.RowHeadersWidthSizeMode = System.Windows.Forms.DataGridViewRowHeadersWidthSizeMode.DisableResizing
        Me.GridofSdos.RowTemplate.Height = 18
        Me.GridofSdos.ShowCellToolTips = False
        Me.GridofSdos.Size = New System.Drawing.Size(919, 383)
        Me.GridofSdos.StandardTab = True
        Me.GridofSdos.TabIndex = 1
        '
        'Tab_P701
        '
        Me.Tab_P701.Controls.Add(Me.Pnl_gm0702)
        Me.Tab_P701.Controls.Add(Me.Bt_Help071)
        Me.Tab_P701.Controls.Add(Me.GridofJdos)
        Me.Tab_P701.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Tab_P701.Location = New System.Drawing.Point(4, 28)
        Me.Tab_P701.Name = "Tab_P701"
        Me.Tab_P701.Padding = New System.Windows.Forms.Padding(3)
        Me.Tab_P701.Size = New System.Drawing.Size(936, 531)
        Me.Tab_P701.TabIndex = 3
        Me.Tab_P701.Text = "受働"
        Me.Tab_P701.UseVisualStyleBackColor = True
        '
        'Pnl_gm0702
        '
        Me.Pnl_gm0702.Controls.Add(Me.Panel5)
        Me.Pnl_gm0702.Controls.Add(Me.Panel6)
        Me.Pnl_gm0702.Controls.Add(Me.Panel15)
        Me.Pnl_gm0702.Controls.Add(Me.Panel17)
        Me.Pnl_gm0702.Controls.Add(Me.Panel29)
        Me.Pnl_gm0702.Controls.Add(Me.Panel30)
        Me.Pnl_gm0702.Controls.Add(Me.Panel32)
        Me.Pnl_gm0702.Controls.Add(Me.Panel47)
        Me.Pnl_gm0702.Controls.Add(Me.Panel58)
        Me.Pnl_gm0702.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Pnl_gm0702.Location = New System.Drawing.Point(7, 28)
        Me.Pnl_gm0702.Name = "Pnl_gm0702"
        Me.Pnl_gm0702.Size = New System.Drawing.Size(555, 68)
        Me.Pnl_gm0702.TabIndex = 58
        '
        'Panel5
        '
        Me.Panel5.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel5.Controls.Add(Me.Label9)
        Me.Panel5.Location = New System.Drawing.Point(194, 3)
        Me.Panel5.Name = "Panel5"
        Me.Panel5.Size = New System.Drawing.Size(145, 26)
        Me.Panel5.TabIndex = 54
        '
        'Label9
        '
        Me.Label9.Location = New System.Drawing.Point(21, 4)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(99, 17)
        Me.Label9.TabIndex = 1
        Me.Label9.Text = "単位体積重量" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10)
        '
        'Panel6
        '
        Me.Panel6.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel6.Controls.Add(Me.Label15)
        Me.Panel6.Location = New System.Drawing.Point(266, 28)
        Me.Panel6.Name = "Panel6"
        Me.Panel6.Size = New System.Drawing.Size(73, 39)
        Me.Panel6.TabIndex = 32
        '
        'Label15
        '
        Me.Label15.Location = New System.Drawing.Point(3, 3)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(67, 30)
        Me.Label15.TabIndex = 3
        Me.Label15.Text = " [飽和]" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "(kN/m³)"
        '
        'Panel15
        '
        Me.Panel15.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel15.Controls.Add(Me.Label16)
        Me.Panel15.Location = New System.Drawing.Point(482, 3)
        Me.Panel15.Name = "Panel15"
        Me.Panel15.Size = New System.Drawing.Size(73, 64)
        Me.Panel15.TabIndex = 35
        '
        'Label16
        '
        Me.Label16.Location = New System.Drawing.Point(2, 7)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(67, 38)
        Me.Label16.TabIndex = 49
        Me.Label16.Text = "粘着勾配" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "     K"
        '
        'Panel17
        '
        Me.Panel17.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel17.Controls.Add(Me.Label10)
        Me.Panel17.Location = New System.Drawing.Point(194, 28)
        Me.Panel17.Name = "Panel17"
        Me.Panel17.Size = New System.Drawing.Size(73, 39)
        Me.Panel17.TabIndex = 31
        '
        'Label10
        '
        Me.Label10.Location = New System.Drawing.Point(3, 3)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(63, 33)
        Me.Label10.TabIndex = 2
        Me.Label10.Text = " [湿潤]" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "(kN/m³)"
        '
        'Panel29
        '
        Me.Panel29.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel29.Controls.Add(Me.Label18)
        Me.Panel29.Location = New System.Drawing.Point(410, 3)
        Me.Panel29.Name = "Panel29"
        Me.Panel29.Size = New System.Drawing.Size(73, 64)
        Me.Panel29.TabIndex = 34
        '
        'Label18
        '
        Me.Label18.Location = New System.Drawing.Point(1, 8)
        Me.Label18.Name = "Label18"
        Me.Label18.Size = New System.Drawing.Size(68, 46)
        Me.Label18.TabIndex = 5
        Me.Label18.Text = "  粘着力 " & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "     C0" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & " (kN/m²)"
        '
        'Panel30
        '
        Me.Panel30.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel30.Controls.Add(Me.Label20)
        Me.Panel30.Location = New System.Drawing.Point(122, 3)
        Me.Panel30.Name = "Panel30"
        Me.Panel30.Size = New System.Drawing.Size(73, 64)
        Me.Panel30.TabIndex = 25
        '
        'Label20
        '
        Me.Label20.Location = New System.Drawing.Point(16, 19)
        Me.Label20.Name = "Label20"
        Me.Label20.Size = New System.Drawing.Size(44, 23)
        Me.Label20.TabIndex = 1
        Me.Label20.Text = "土質"
        '
        'Panel32
        '
        Me.Panel32.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel32.Controls.Add(Me.Label22)
        Me.Panel32.Location = New System.Drawing.Point(338, 3)
        Me.Panel32.Name = "Panel32"
        Me.Panel32.Size = New System.Drawing.Size(73, 64)
        Me.Panel32.TabIndex = 33
        '
        'Label22
        '
        Me.Label22.Location = New System.Drawing.Point(10, 7)
        Me.Label22.Name = "Label22"
        Me.Label22.Size = New System.Drawing.Size(52, 48)
        Me.Label22.TabIndex = 3
        Me.Label22.Text = " 内部" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "摩擦角" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "  (度)"
        '
        'Panel47
        '
        Me.Panel47.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel47.Controls.Add(Me.Label23)
        Me.Panel47.Location = New System.Drawing.Point(1, 3)
        Me.Panel47.Name = "Panel47"
        Me.Panel47.Size = New System.Drawing.Size(50, 64)
        Me.Panel47.TabIndex = 30
        '
        'Label23
        '
        Me.Label23.Location = New System.Drawing.Point(13, 11)
        Me.Label23.Name = "Label23"
        Me.Label23.Size = New System.Drawing.Size(27, 23)
        Me.Label23.TabIndex = 1
        Me.Label23.Text = "No"
        '
        'Panel58
        '
        Me.Panel58.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel58.Controls.Add(Me.Label25)
        Me.Panel58.Location = New System.Drawing.Point(50, 3)
        Me.Panel58.Name = "Panel58"
        Me.Panel58.Size = New System.Drawing.Size(73, 64)
        Me.Panel58.TabIndex = 24
        '
        'Label25
        '
        Me.Label25.Location = New System.Drawing.Point(0, 7)
        Me.Label25.Name = "Label25"
        Me.Label25.Size = New System.Drawing.Size(71, 48)
        Me.Label25.TabIndex = 0
        Me.Label25.Text = "層上限の" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "標高" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "(m)"
        Me.Label25.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Bt_Help071
        '
        Me.Bt_Help071.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Bt_Help071.Location = New System.Drawing.Point(874, 4)
        Me.Bt_Help071.Name = "Bt_Help071"
        Me.Bt_Help071.Size = New System.Drawing.Size(54, 22)
        Me.Bt_Help071.TabIndex = 35
        Me.Bt_Help071.Text = "ヘルプ"
        Me.Bt_Help071.UseVisualStyleBackColor = True
        '
        'GridofJdos
        '
        Me.GridofJdos.AEC_Cell_Col_Flg = True
        Me.GridofJdos.AEC_Cell_EditFlg = True
        Me.GridofJdos.AEC_Cell_MAX_Value = 0
        Me.GridofJdos.AEC_Cell_MIN_Value = 0
        Me.GridofJdos.AEC_CellBackColorNotEdit = System.Drawing.Color.LightGray
        Me.GridofJdos.AEC_CellColorCheckOn = System.Drawing.Color.LightGreen
        Me.GridofJdos.AEC_CellForeColorNotEdit = System.Drawing.Color.Black
        Me.GridofJdos.AEC_CellPst_ReadOnlyFlg = False
        Me.GridofJdos.AEC_EnterFlg = False
        Me.GridofJdos.AEC_GridName = ""
        Me.GridofJdos.AEC_Gyo_CFlg = False
        Me.GridofJdos.AEC_Gyo_Nmax = 0
        Me.GridofJdos.AEC_HelpMsgCtl = Nothing
        Me.GridofJdos.AEC_HelpMsgFlag = False
        Me.GridofJdos.Aec_Img_Click_Flg = True
        Me.GridofJdos.AEC_Img_Enb_Change = 0
        Me.GridofJdos.AEC_KeyCmdDelFlg = False
        Me.GridofJdos.AEC_LeaveEv_Flg = 0
        Me.GridofJdos.AEC_LineMenuFlag = False
        Me.GridofJdos.AEC_LineNoFlag = False
        Me.GridofJdos.AEC_ReadOnly_Flg = False
        Me.GridofJdos.AEC_RowCount = 0
        Me.GridofJdos.AEC_SelectCellColor_Flg = False
        Me.GridofJdos.AEC_Txt_Enb_Change = 0
        Me.GridofJdos.AllowUserToAddRows = False
        Me.GridofJdos.AllowUserToDeleteRows = False
        Me.GridofJdos.AllowUserToResizeColumns = False
        Me.GridofJdos.AllowUserToResizeRows = False
        Me.GridofJdos.ClipboardCopyMode = System.Windows.Forms.DataGridViewClipboardCopyMode.EnableWithoutHeaderText
        DataGridViewCellStyle4.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle4.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle4.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        DataGridViewCellStyle4.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle4.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle4.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle4.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.GridofJdos.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle4
        Me.GridofJdos.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        DataGridViewCellStyle5.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle5.BackColor = System.Drawing.Color.White
        DataGridViewCellStyle5.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        DataGridViewCellStyle5.ForeColor = System.Drawing.Color.Black
        DataGridViewCellStyle5.SelectionBackColor = System.Drawing.Color.Navy
        DataGridViewCellStyle5.SelectionForeColor = System.Drawing.Color.White
        DataGridViewCellStyle5.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.GridofJdos.DefaultCellStyle = DataGridViewCellStyle5
        Me.GridofJdos.Location = New System.Drawing.Point(8, 31)
        Me.GridofJdos.Name = "GridofJdos"
        DataGridViewCellStyle6.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle6.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle6.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        DataGridViewCellStyle6.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle6.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle6.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle6.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.GridofJdos.RowHeadersDefaultCellStyle = DataGridViewCellStyle6
        Me.GridofJdos.RowHeadersWidthSizeMode = System.Windows.Forms.DataGridViewRowHeadersWidthSizeMode.DisableResizing
        Me.GridofJdos.RowTemplate.Height = 18
        Me.GridofJdos.ShowCellToolTips = False
        Me.GridofJdos.Size = New System.Drawing.Size(554, 383)
        Me.GridofJdos.StandardTab = True
        Me.GridofJdos.TabIndex = 56
        '
        'Tab_P702
        '
        Me.Tab_P702.Controls.Add(Me.GroupBox1)
        Me.Tab_P702.Controls.Add(Me.Gpb_gm0702)
        Me.Tab_P702.Controls.Add(Me.Btn_gm0703)
        Me.Tab_P702.Controls.Add(Me.Btn_gm0700)
        Me.Tab_P702.Controls.Add(Me.Pnl_gm0703)
        Me.Tab_P702.Controls.Add(Me.Cmb_gm0700)
        Me.Tab_P702.Controls.Add(Me.Btn_gm0704)
        Me.Tab_P702.Controls.Add(Me.Btn_gm0702)
        Me.Tab_P702.Controls.Add(Me.Btn_gm0701)
        Me.Tab_P702.Controls.Add(Me.Bt_Help072)
        Me.Tab_P702.Controls.Add(Me.GridofKdos)
        Me.Tab_P702.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Tab_P702.Location = New System.Drawing.Point(4, 28)
        Me.Tab_P702.Name = "Tab_P702"
        Me.Tab_P702.Padding = New System.Windows.Forms.Padding(3)
        Me.Tab_P702.Size = New System.Drawing.Size(936, 531)
        Me.Tab_P702.TabIndex = 4
        Me.Tab_P702.Text = "棚杭計算用"
        Me.Tab_P702.UseVisualStyleBackColor = True
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.Label1)
        Me.GroupBox1.Controls.Add(Me.Label2)
        Me.GroupBox1.Controls.Add(Me.Label3)
        Me.GroupBox1.Controls.Add(Me.Label4)
        Me.GroupBox1.Controls.Add(Me.Label5)
        Me.GroupBox1.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.GroupBox1.ForeColor = System.Drawing.Color.Green
        Me.GroupBox1.Location = New System.Drawing.Point(8, 420)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(297, 87)
        Me.GroupBox1.TabIndex = 60
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "周面の考え方"
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label1.ForeColor = System.Drawing.Color.Green
        Me.Label1.Location = New System.Drawing.Point(9, 61)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(135, 15)
        Me.Label1.TabIndex = 8
        Me.Label1.Text = "支持地盤：支持地盤"
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label2.ForeColor = System.Drawing.Color.Green
        Me.Label2.Location = New System.Drawing.Point(183, 35)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(96, 15)
        Me.Label2.TabIndex = 7
        Me.Label2.Text = "×：考慮しない"
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label3.ForeColor = System.Drawing.Color.Green
        Me.Label3.Location = New System.Drawing.Point(183, 19)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(84, 15)
        Me.Label3.TabIndex = 6
        Me.Label3.Text = "〇：考慮する"
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label4.ForeColor = System.Drawing.Color.Green
        Me.Label4.Location = New System.Drawing.Point(9, 37)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(159, 15)
        Me.Label4.TabIndex = 5
        Me.Label4.Text = "負：負の周面摩擦の検討"
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label5.ForeColor = System.Drawing.Color.Green
        Me.Label5.Location = New System.Drawing.Point(9, 19)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(117, 15)
        Me.Label5.TabIndex = 4
        Me.Label5.Text = "支：支持力の検討"
        '
        'Gpb_gm0702
        '
        Me.Gpb_gm0702.Controls.Add(Me.Rbt_gm0701)
        Me.Gpb_gm0702.Controls.Add(Me.Rbt_gm0700)
        Me.Gpb_gm0702.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Gpb_gm0702.Location = New System.Drawing.Point(319, 419)
        Me.Gpb_gm0702.Name = "Gpb_gm0702"
        Me.Gpb_gm0702.Size = New System.Drawing.Size(197, 88)
        Me.Gpb_gm0702.TabIndex = 7
        Me.Gpb_gm0702.TabStop = False
        Me.Gpb_gm0702.Text = "突出長の設定"
        '
        'Rbt_gm0701
        '
        Me.Rbt_gm0701.AutoSize = True
        Me.Rbt_gm0701.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Rbt_gm0701.Location = New System.Drawing.Point(13, 42)
        Me.Rbt_gm0701.Name = "Rbt_gm0701"
        Me.Rbt_gm0701.Size = New System.Drawing.Size(150, 19)
        Me.Rbt_gm0701.TabIndex = 1
        Me.Rbt_gm0701.TabStop = True
        Me.Rbt_gm0701.Text = "土層最上限より設定"
        Me.Rbt_gm0701.UseVisualStyleBackColor = True
        '
        'Rbt_gm0700
        '
        Me.Rbt_gm0700.AutoSize = True
        Me.Rbt_gm0700.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Rbt_gm0700.Location = New System.Drawing.Point(13, 19)
        Me.Rbt_gm0700.Name = "Rbt_gm0700"
        Me.Rbt_gm0700.Size = New System.Drawing.Size(165, 19)
        Me.Rbt_gm0700.TabIndex = 0
        Me.Rbt_gm0700.TabStop = True
        Me.Rbt_gm0700.Text = "主働側崩壊面より算定"
        Me.Rbt_gm0700.UseVisualStyleBackColor = True
        '
        'Btn_gm0703
        '
        Me.Btn_gm0703.Location = New System.Drawing.Point(260, 3)
        Me.Btn_gm0703.Name = "Btn_gm0703"
        Me.Btn_gm0703.Size = New System.Drawing.Size(49, 25)
        Me.Btn_gm0703.TabIndex = 4
        Me.Btn_gm0703.Text = ">>"
        Me.Btn_gm0703.UseVisualStyleBackColor = True
        '
        'Btn_gm0700
        '
        Me.Btn_gm0700.Location = New System.Drawing.Point(116, 3)
        Me.Btn_gm0700.Name = "Btn_gm0700"
        Me.Btn_gm0700.Size = New System.Drawing.Size(49, 25)
        Me.Btn_gm0700.TabIndex = 1
        Me.Btn_gm0700.Text = "<<"
        Me.Btn_gm0700.UseVisualStyleBackColor = True
        '
        'Pnl_gm0703
        '
        Me.Pnl_gm0703.Controls.Add(Me.Panel85)
        Me.Pnl_gm0703.Controls.Add(Me.Panel62)
        Me.Pnl_gm0703.Controls.Add(Me.Panel86)
        Me.Pnl_gm0703.Controls.Add(Me.Panel65)
        Me.Pnl_gm0703.Controls.Add(Me.Panel88)
        Me.Pnl_gm0703.Controls.Add(Me.Panel66)
        Me.Pnl_gm0703.Controls.Add(Me.Panel92)
        Me.Pnl_gm0703.Controls.Add(Me.Panel77)
        Me.Pnl_gm0703.Controls.Add(Me.Panel93)
        Me.Pnl_gm0703.Controls.Add(Me.Panel80)
        Me.Pnl_gm0703.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Pnl_gm0703.Location = New System.Drawing.Point(7, 28)
        Me.Pnl_gm0703.Name = "Pnl_gm0703"
        Me.Pnl_gm0703.Size = New System.Drawing.Size(703, 68)
        Me.Pnl_gm0703.TabIndex = 59
        '
        'Panel85
        '
        Me.Panel85.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel85.Controls.Add(Me.Label54)
        Me.Panel85.Location = New System.Drawing.Point(630, 3)
        Me.Panel85.Name = "Panel85"
        Me.Panel85.Size = New System.Drawing.Size(73, 64)
        Me.Panel85.TabIndex = 40
        '
        'Label54
        '
        Me.Label54.Location = New System.Drawing.Point(3, 1)
        Me.Label54.Name = "Label54"
        Me.Label54.Size = New System.Drawing.Size(63, 60)
        Me.Label54.TabIndex = 5
        Me.Label54.Text = "  変形" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "  係数" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "    E0" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "(kN/m²)"
        '
        'Panel62
        '
        Me.Panel62.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel62.Controls.Add(Me.Label28)
        Me.Panel62.Location = New System.Drawing.Point(266, 3)
        Me.Panel62.Name = "Panel62"
        Me.Panel62.Size = New System.Drawing.Size(73, 64)
        Me.Panel62.TabIndex = 35
        '
        'Label28
        '
        Me.Label28.Location = New System.Drawing.Point(2, 7)
        Me.Label28.Name = "Label28"
        Me.Label28.Size = New System.Drawing.Size(67, 38)
        Me.Label28.TabIndex = 49
        Me.Label28.Text = "粘着勾配" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "     K"
        '
        'Panel86
        '
        Me.Panel86.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel86.Controls.Add(Me.Label19)
        Me.Panel86.Location = New System.Drawing.Point(558, 3)
        Me.Panel86.Name = "Panel86"
        Me.Panel86.Size = New System.Drawing.Size(73, 64)
        Me.Panel86.TabIndex = 39
        '
        'Label19
        '
        Me.Label19.Location = New System.Drawing.Point(0, 1)
        Me.Label19.Name = "Label19"
        Me.Label19.Size = New System.Drawing.Size(68, 61)
        Me.Label19.TabIndex = 6
        Me.Label19.Text = "地盤" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "反力係数" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & " kh" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & " (kN/m³)"
        Me.Label19.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Panel65
        '
        Me.Panel65.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel65.Controls.Add(Me.Label43)
        Me.Panel65.Location = New System.Drawing.Point(194, 3)
        Me.Panel65.Name = "Panel65"
        Me.Panel65.Size = New System.Drawing.Size(73, 64)
        Me.Panel65.TabIndex = 34
        '
        'Label43
        '
        Me.Label43.Location = New System.Drawing.Point(1, 8)
        Me.Label43.Name = "Label43"
        Me.Label43.Size = New System.Drawing.Size(68, 46)
        Me.Label43.TabIndex = 4
        Me.Label43.Text = "  粘着力 " & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "     C0" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & " (kN/m²)"
        '
        'Panel88
        '
        Me.Panel88.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel88.Controls.Add(Me.Label56)
        Me.Panel88.Location = New System.Drawing.Point(508, 3)
        Me.Panel88.Name = "Panel88"
        Me.Panel88.Size = New System.Drawing.Size(51, 64)
        Me.Panel88.TabIndex = 38
        '
        'Label56
        '
        Me.Label56.Location = New System.Drawing.Point(9, 15)
        Me.Label56.Name = "Label56"
        Me.Label56.Size = New System.Drawing.Size(32, 48)
        Me.Label56.TabIndex = 52
        Me.Label56.Text = "N値" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "(回)"
        '
        'Panel66
        '
        Me.Panel66.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel66.Controls.Add(Me.Label44)
        Me.Panel66.Location = New System.Drawing.Point(122, 3)
        Me.Panel66.Name = "Panel66"
        Me.Panel66.Size = New System.Drawing.Size(73, 64)
        Me.Panel66.TabIndex = 25
        '
        'Label44
        '
        Me.Label44.Location = New System.Drawing.Point(16, 19)
        Me.Label44.Name = "Label44"
        Me.Label44.Size = New System.Drawing.Size(44, 23)
        Me.Label44.TabIndex = 1
        Me.Label44.Text = "土質"
        '
        'Panel92
        '
        Me.Panel92.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel92.Controls.Add(Me.Label57)
        Me.Panel92.Location = New System.Drawing.Point(418, 3)
        Me.Panel92.Name = "Panel92"
        Me.Panel92.Size = New System.Drawing.Size(91, 64)
        Me.Panel92.TabIndex = 37
        '
        'Label57
        '
        Me.Label57.Location = New System.Drawing.Point(12, 15)
        Me.Label57.Name = "Label57"
        Me.Label57.Size = New System.Drawing.Size(67, 42)
        Me.Label57.TabIndex = 51
        Me.Label57.Text = "    K値" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "計算方法"
        '
        'Panel77
        '
        Me.Panel77.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel77.Controls.Add(Me.Label47)
        Me.Panel77.Location = New System.Drawing.Point(1, 3)
        Me.Panel77.Name = "Panel77"
        Me.Panel77.Size = New System.Drawing.Size(50, 64)
        Me.Panel77.TabIndex = 30
        '
        'Label47
        '
        Me.Label47.Location = New System.Drawing.Point(13, 11)
        Me.Label47.Name = "Label47"
        Me.Label47.Size = New System.Drawing.Size(27, 23)
        Me.Label47.TabIndex = 1
        Me.Label47.Text = "No"
        '
        'Panel93
        '
        Me.Panel93.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel93.Controls.Add(Me.Label58)
        Me.Panel93.Location = New System.Drawing.Point(338, 3)
        Me.Panel93.Name = "Panel93"
        Me.Panel93.Size = New System.Drawing.Size(81, 64)
        Me.Panel93.TabIndex = 36
        '
        'Label58
        '
        Me.Label58.Location = New System.Drawing.Point(6, 18)
        Me.Label58.Name = "Label58"
        Me.Label58.Size = New System.Drawing.Size(67, 24)
        Me.Label58.TabIndex = 50
        Me.Label58.Text = "周面摩擦"
        '
        'Panel80
        '
        Me.Panel80.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel80.Controls.Add(Me.Label49)
        Me.Panel80.Location = New System.Drawing.Point(50, 3)
        Me.Panel80.Name = "Panel80"
        Me.Panel80.Size = New System.Drawing.Size(73, 64)
        Me.Panel80.TabIndex = 24
        '
        'Label49
        '
        Me.Label49.Location = New System.Drawing.Point(0, 7)
        Me.Label49.Name = "Label49"
        Me.Label49.Size = New System.Drawing.Size(71, 48)
        Me.Label49.TabIndex = 0
        Me.Label49.Text = "層上限の" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "標高" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "(m)"
        Me.Label49.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Cmb_gm0700
        '
        Me.Cmb_gm0700.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.Cmb_gm0700.FormattingEnabled = True
        Me.Cmb_gm0700.Location = New System.Drawing.Point(14, 4)
        Me.Cmb_gm0700.Name = "Cmb_gm0700"
        Me.Cmb_gm0700.Size = New System.Drawing.Size(88, 23)
        Me.Cmb_gm0700.TabIndex = 0
        '
        'Btn_gm0704
        '
        Me.Btn_gm0704.Location = New System.Drawing.Point(319, 3)
        Me.Btn_gm0704.Name = "Btn_gm0704"
        Me.Btn_gm0704.Size = New System.Drawing.Size(109, 25)
        Me.Btn_gm0704.TabIndex = 5
        Me.Btn_gm0704.Text = "一括コピー"
        Me.Btn_gm0704.UseVisualStyleBackColor = True
        '
        'Btn_gm0702
        '
        Me.Btn_gm0702.Location = New System.Drawing.Point(212, 3)
        Me.Btn_gm0702.Name = "Btn_gm0702"
        Me.Btn_gm0702.Size = New System.Drawing.Size(49, 25)
        Me.Btn_gm0702.TabIndex = 3
        Me.Btn_gm0702.Text = ">"
        Me.Btn_gm0702.UseVisualStyleBackColor = True
        '
        'Btn_gm0701
        '
        Me.Btn_gm0701.Location = New System.Drawing.Point(164, 3)
        Me.Btn_gm0701.Name = "Btn_gm0701"
        Me.Btn_gm0701.Size = New System.Drawing.Size(49, 25)
        Me.Btn_gm0701.TabIndex = 2
        Me.Btn_gm0701.Text = "<"
        Me.Btn_gm0701.UseVisualStyleBackColor = True
        '
        'Bt_Help072
        '
        Me.Bt_Help072.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Bt_Help072.Location = New System.Drawing.Point(874, 4)
        Me.Bt_Help072.Name = "Bt_Help072"
        Me.Bt_Help072.Size = New System.Drawing.Size(54, 22)
        Me.Bt_Help072.TabIndex = 35
        Me.Bt_Help072.Text = "ヘルプ"
        Me.Bt_Help072.UseVisualStyleBackColor = True
        '
        'GridofKdos
        '
        Me.GridofKdos.AEC_Cell_Col_Flg = True
        Me.GridofKdos.AEC_Cell_EditFlg = True
        Me.GridofKdos.AEC_Cell_MAX_Value = 0
        Me.GridofKdos.AEC_Cell_MIN_Value = 0
        Me.GridofKdos.AEC_CellBackColorNotEdit = System.Drawing.Color.LightGray
        Me.GridofKdos.AEC_CellColorCheckOn = System.Drawing.Color.LightGreen
        Me.GridofKdos.AEC_CellForeColorNotEdit = System.Drawing.Color.Black
        Me.GridofKdos.AEC_CellPst_ReadOnlyFlg = False
        Me.GridofKdos.AEC_EnterFlg = False
        Me.GridofKdos.AEC_GridName = ""
        Me.GridofKdos.AEC_Gyo_CFlg = False
        Me.GridofKdos.AEC_Gyo_Nmax = 0
        Me.GridofKdos.AEC_HelpMsgCtl = Nothing
        Me.GridofKdos.AEC_HelpMsgFlag = False
        Me.GridofKdos.Aec_Img_Click_Flg = True
        Me.GridofKdos.AEC_Img_Enb_Change = 0
        Me.GridofKdos.AEC_KeyCmdDelFlg = False
        Me.GridofKdos.AEC_LeaveEv_Flg = 0
        Me.GridofKdos.AEC_LineMenuFlag = False
        Me.GridofKdos.AEC_LineNoFlag = False
        Me.GridofKdos.AEC_ReadOnly_Flg = False
        Me.GridofKdos.AEC_RowCount = 0
        Me.GridofKdos.AEC_SelectCellColor_Flg = False
        Me.GridofKdos.AEC_Txt_Enb_Change = 0
        Me.GridofKdos.AllowUserToAddRows = False
        Me.GridofKdos.AllowUserToDeleteRows = False
        Me.GridofKdos.AllowUserToResizeColumns = False
        Me.GridofKdos.AllowUserToResizeRows = False
        Me.GridofKdos.ClipboardCopyMode = System.Windows.Forms.DataGridViewClipboardCopyMode.EnableWithoutHeaderText
        DataGridViewCellStyle7.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle7.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle7.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        DataGridViewCellStyle7.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle7.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle7.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle7.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.GridofKdos.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle7
        Me.GridofKdos.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        DataGridViewCellStyle8.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle8.BackColor = System.Drawing.Color.White
        DataGridViewCellStyle8.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        DataGridViewCellStyle8.ForeColor = System.Drawing.Color.Black
        DataGridViewCellStyle8.SelectionBackColor = System.Drawing.Color.Navy
        DataGridViewCellStyle8.SelectionForeColor = System.Drawing.Color.White
        DataGridViewCellStyle8.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.GridofKdos.DefaultCellStyle = DataGridViewCellStyle8
        Me.GridofKdos.Location = New System.Drawing.Point(8, 31)
        Me.GridofKdos.Name = "GridofKdos"
        DataGridViewCellStyle9.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle9.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle9.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        DataGridViewCellStyle9.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle9.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle9.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle9.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.GridofKdos.RowHeadersDefaultCellStyle = DataGridViewCellStyle9
        Me.GridofKdos.RowHeadersWidthSizeMode = System.Windows.Forms.DataGridViewRowHeadersWidthSizeMode.DisableResizing
        Me.GridofKdos.RowTemplate.Height = 18
        Me.GridofKdos.ShowCellToolTips = False
        Me.GridofKdos.Size = New System.Drawing.Size(702, 378)
        Me.GridofKdos.StandardTab = True
        Me.GridofKdos.TabIndex = 6
        '
        'FrmM_DosJkn
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(8.0!, 15.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(1573, 1171)
        Me.Controls.Add(Me.Tab_C007)
        Me.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Margin = New System.Windows.Forms.Padding(4)
        Me.Name = "FrmM_DosJkn"
        Me.Text = "FrmM_DosJkn"
        Me.Tab_C007.ResumeLayout(False)
        Me.Tab_P700.ResumeLayout(False)
        Me.Tab_P700.PerformLayout()
        Me.Gpb_gm0705.ResumeLayout(False)
        Me.Gpb_gm0705.PerformLayout()
        Me.Gpb_gm0700.ResumeLayout(False)
        Me.Gpb_gm0700.PerformLayout()
        Me.Pnl_gm0701.ResumeLayout(False)
        Me.Panel78.ResumeLayout(False)
        Me.Panel84.ResumeLayout(False)
        Me.Panel96.ResumeLayout(False)
        Me.Panel83.ResumeLayout(False)
        Me.Panel97.ResumeLayout(False)
        Me.Gpb_gm0704.ResumeLayout(False)
        Me.Gpb_gm0704.PerformLayout()
        Me.Pnl_gm0700.ResumeLayout(False)
        Me.Panel91.ResumeLayout(False)
        Me.Panel45.ResumeLayout(False)
        Me.Panel50.ResumeLayout(False)
        Me.Panel46.ResumeLayout(False)
        Me.Panel51.ResumeLayout(False)
        Me.Panel44.ResumeLayout(False)
        Me.Panel52.ResumeLayout(False)
        Me.Panel75.ResumeLayout(False)
        Me.Panel76.ResumeLayout(False)
        CType(Me.GridofSdos, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Tab_P701.ResumeLayout(False)
        Me.Pnl_gm0702.ResumeLayout(False)
        Me.Panel5.ResumeLayout(False)
        Me.Panel6.ResumeLayout(False)
        Me.Panel15.ResumeLayout(False)
        Me.Panel17.ResumeLayout(False)
        Me.Panel29.ResumeLayout(False)
        Me.Panel30.ResumeLayout(False)
        Me.Panel32.ResumeLayout(False)
        Me.Panel47.ResumeLayout(False)
        Me.Panel58.ResumeLayout(False)
        CType(Me.GridofJdos, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Tab_P702.ResumeLayout(False)
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        Me.Gpb_gm0702.ResumeLayout(False)
        Me.Gpb_gm0702.PerformLayout()
        Me.Pnl_gm0703.ResumeLayout(False)
        Me.Panel85.ResumeLayout(False)
        Me.Panel62.ResumeLayout(False)
        Me.Panel86.ResumeLayout(False)
        Me.Panel65.ResumeLayout(False)
        Me.Panel88.ResumeLayout(False)
        Me.Panel66.ResumeLayout(False)
        Me.Panel92.ResumeLayout(False)
        Me.Panel77.ResumeLayout(False)
        Me.Panel93.ResumeLayout(False)
        Me.Panel80.ResumeLayout(False)
        CType(Me.GridofKdos, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents Tab_C007 As System.Windows.Forms.TabControl
    Friend WithEvents Tab_P700 As System.Windows.Forms.TabPage   '主働
    Friend WithEvents Gpb_gm0705 As System.Windows.Forms.GroupBox
    Friend WithEvents Txt_gm0700 As System.Windows.Forms.TextBox
    Friend WithEvents Gpb_gm0700 As System.Windows.Forms.GroupBox
    Friend WithEvents Label35 As System.Windows.Forms.Label
    Friend WithEvents Label29 As System.Windows.Forms.Label
    Friend WithEvents Label27 As System.Windows.Forms.Label
    Friend WithEvents Label26 As System.Windows.Forms.Label
    Friend WithEvents Label17 As System.Windows.Forms.Label
    Friend WithEvents Pnl_gm0701 As System.Windows.Forms.Panel
    Friend WithEvents Panel78 As System.Windows.Forms.Panel
    Friend WithEvents Label21 As System.Windows.Forms.Label
    Friend WithEvents Panel84 As System.Windows.Forms.Panel
    Friend WithEvents Label31 As System.Windows.Forms.Label
    Friend WithEvents Panel96 As System.Windows.Forms.Panel
    Friend WithEvents Label32 As System.Windows.Forms.Label
    Friend WithEvents Panel83 As System.Windows.Forms.Panel
    Friend WithEvents Label24 As System.Windows.Forms.Label
    Friend WithEvents Panel97 As System.Windows.Forms.Panel
    Friend WithEvents Label33 As System.Windows.Forms.Label
    Friend WithEvents Gpb_gm0704 As System.Windows.Forms.GroupBox
    Friend WithEvents Label36 As System.Windows.Forms.Label
    Friend WithEvents Rbt_gm0703 As System.Windows.Forms.RadioButton
    Friend WithEvents Rbt_gm0702 As System.Windows.Forms.RadioButton
    Friend WithEvents Chk_gm0700 As System.Windows.Forms.CheckBox
    Friend WithEvents Pnl_gm0700 As System.Windows.Forms.Panel
    Friend WithEvents Panel91 As System.Windows.Forms.Panel
    Friend WithEvents Label254 As System.Windows.Forms.Label
    Friend WithEvents Panel45 As System.Windows.Forms.Panel
    Friend WithEvents Label213 As System.Windows.Forms.Label
    Friend WithEvents Panel50 As System.Windows.Forms.Panel
    Friend WithEvents Label216 As System.Windows.Forms.Label
    Friend WithEvents Panel46 As System.Windows.Forms.Panel
    Friend WithEvents Label212 As System.Windows.Forms.Label
    Friend WithEvents Panel51 As System.Windows.Forms.Panel
    Friend WithEvents Label215 As System.Windows.Forms.Label
    Friend WithEvents Panel44 As System.Windows.Forms.Panel
    Friend WithEvents Label211 As System.Windows.Forms.Label
    Friend WithEvents Panel52 As System.Windows.Forms.Panel
    Friend WithEvents Label214 As System.Windows.Forms.Label
    Friend WithEvents Panel75 As System.Windows.Forms.Panel
    Friend WithEvents Label240 As System.Windows.Forms.Label
    Friend WithEvents Panel76 As System.Windows.Forms.Panel
    Friend WithEvents Label241 As System.Windows.Forms.Label
    Friend WithEvents Bt_Help070 As System.Windows.Forms.Button
    Friend WithEvents GridofSdos As AEC_GRID
    Friend WithEvents Tab_P701 As System.Windows.Forms.TabPage   '受働
    Friend WithEvents Pnl_gm0702 As Panel
    Friend WithEvents Panel5 As Panel
    Friend WithEvents Label9 As Label
    Friend WithEvents Panel6 As Panel
    Friend WithEvents Label15 As Label
    Friend WithEvents Panel15 As Panel
    Friend WithEvents Label16 As Label
    Friend WithEvents Panel17 As Panel
    Friend WithEvents Label10 As Label
    Friend WithEvents Panel29 As Panel
    Friend WithEvents Label18 As Label
    Friend WithEvents Panel30 As Panel
    Friend WithEvents Label20 As Label
    Friend WithEvents Panel32 As Panel
    Friend WithEvents Label22 As Label
    Friend WithEvents Panel47 As Panel
    Friend WithEvents Label23 As Label
    Friend WithEvents Panel58 As Panel
    Friend WithEvents Label25 As Label
    Friend WithEvents Bt_Help071 As Button
    Friend WithEvents GridofJdos As AEC_GRID
    Friend WithEvents Tab_P702 As System.Windows.Forms.TabPage  '棚杭
    Friend WithEvents Gpb_gm0702 As System.Windows.Forms.GroupBox
    Friend WithEvents Rbt_gm0701 As System.Windows.Forms.RadioButton
    Friend WithEvents Rbt_gm0700 As System.Windows.Forms.RadioButton
    Friend WithEvents Btn_gm0703 As System.Windows.Forms.Button
    Friend WithEvents Btn_gm0700 As System.Windows.Forms.Button
    Friend WithEvents Pnl_gm0703 As System.Windows.Forms.Panel
    Friend WithEvents Panel85 As System.Windows.Forms.Panel
    Friend WithEvents Label54 As System.Windows.Forms.Label
    Friend WithEvents Panel62 As System.Windows.Forms.Panel
    Friend WithEvents Label28 As System.Windows.Forms.Label
    Friend WithEvents Panel86 As System.Windows.Forms.Panel
    Friend WithEvents Label19 As System.Windows.Forms.Label
    Friend WithEvents Panel65 As System.Windows.Forms.Panel
    Friend WithEvents Label43 As System.Windows.Forms.Label
    Friend WithEvents Panel88 As System.Windows.Forms.Panel
    Friend WithEvents Label56 As System.Windows.Forms.Label
    Friend WithEvents Panel66 As System.Windows.Forms.Panel
    Friend WithEvents Label44 As System.Windows.Forms.Label
    Friend WithEvents Panel92 As System.Windows.Forms.Panel
    Friend WithEvents Label57 As System.Windows.Forms.Label
    Friend WithEvents Panel77 As System.Windows.Forms.Panel
    Friend WithEvents Label47 As System.Windows.Forms.Label
    Friend WithEvents Panel93 As System.Windows.Forms.Panel
    Friend WithEvents Label58 As System.Windows.Forms.Label
    Friend WithEvents Panel80 As System.Windows.Forms.Panel
    Friend WithEvents Label49 As System.Windows.Forms.Label
    Friend WithEvents Cmb_gm0700 As System.Windows.Forms.ComboBox
    Friend WithEvents Btn_gm0704 As System.Windows.Forms.Button
    Friend WithEvents Btn_gm0702 As System.Windows.Forms.Button
    Friend WithEvents Btn_gm0701 As System.Windows.Forms.Button
    Friend WithEvents Bt_Help072 As System.Windows.Forms.Button
    Friend WithEvents GridofKdos As AEC_GRID
    Friend WithEvents GroupBox1 As GroupBox
    Friend WithEvents Label1 As Label
    Friend WithEvents Label2 As Label
    Friend WithEvents Label3 As Label
    Friend WithEvents Label4 As Label
    Friend WithEvents Label5 As Label
End Class
