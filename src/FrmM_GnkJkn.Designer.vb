<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FrmM_GnkJkn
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
        Me.Tab_C009 = New System.Windows.Forms.TabControl()
        Me.TabPage17 = New System.Windows.Forms.TabPage()
        Me.Gpb_gm0900 = New System.Windows.Forms.GroupBox()
        Me.Label280 = New System.Windows.Forms.Label()
        Me.Txt_gm0903 = New System.Windows.Forms.TextBox()
        Me.Label279 = New System.Windows.Forms.Label()
        Me.Txt_gm0902 = New System.Windows.Forms.TextBox()
        Me.Label278 = New System.Windows.Forms.Label()
        Me.Txt_gm0901 = New System.Windows.Forms.TextBox()
        Me.Label277 = New System.Windows.Forms.Label()
        Me.Txt_gm0900 = New System.Windows.Forms.TextBox()
        Me.Label162 = New System.Windows.Forms.Label()
        Me.Gpb_gm0903 = New System.Windows.Forms.GroupBox()
        Me.Txt_gm0918 = New System.Windows.Forms.TextBox()
        Me.Label204 = New System.Windows.Forms.Label()
        Me.Txt_gm0917 = New System.Windows.Forms.TextBox()
        Me.Txt_gm0913 = New System.Windows.Forms.TextBox()
        Me.Label201 = New System.Windows.Forms.Label()
        Me.Label202 = New System.Windows.Forms.Label()
        Me.Txt_gm0914 = New System.Windows.Forms.TextBox()
        Me.Txt_gm0916 = New System.Windows.Forms.TextBox()
        Me.Label203 = New System.Windows.Forms.Label()
        Me.Txt_gm0915 = New System.Windows.Forms.TextBox()
        Me.Label196 = New System.Windows.Forms.Label()
        Me.Label197 = New System.Windows.Forms.Label()
        Me.Txt_gm0907 = New System.Windows.Forms.TextBox()
        Me.Label198 = New System.Windows.Forms.Label()
        Me.Label199 = New System.Windows.Forms.Label()
        Me.Txt_gm0909 = New System.Windows.Forms.TextBox()
        Me.Txt_gm0912 = New System.Windows.Forms.TextBox()
        Me.Label200 = New System.Windows.Forms.Label()
        Me.Txt_gm0910 = New System.Windows.Forms.TextBox()
        Me.Txt_gm0911 = New System.Windows.Forms.TextBox()
        Me.Txt_gm0908 = New System.Windows.Forms.TextBox()
        Me.Gpb_gm0901 = New System.Windows.Forms.GroupBox()
        Me.Txt_gm0904 = New System.Windows.Forms.TextBox()
        Me.Label163 = New System.Windows.Forms.Label()
        Me.Gpb_gm0902 = New System.Windows.Forms.GroupBox()
        Me.Label192 = New System.Windows.Forms.Label()
        Me.Txt_gm0906 = New System.Windows.Forms.TextBox()
        Me.Lbl_gm0901_γi = New System.Windows.Forms.Label()
        Me.Txt_gm0905 = New System.Windows.Forms.TextBox()
        Me.Lbl_gm0900_γi = New System.Windows.Forms.Label()
        Me.Bt_Help090 = New System.Windows.Forms.Button()
        Me.Tab_C009.SuspendLayout()
        Me.TabPage17.SuspendLayout()
        Me.Gpb_gm0900.SuspendLayout()
        Me.Gpb_gm0903.SuspendLayout()
        Me.Gpb_gm0901.SuspendLayout()
        Me.Gpb_gm0902.SuspendLayout()
        Me.SuspendLayout()
        '
        'Tab_C009
        '
        Me.Tab_C009.Controls.Add(Me.TabPage17)
        Me.Tab_C009.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Tab_C009.ItemSize = New System.Drawing.Size(186, 24)
        Me.Tab_C009.Location = New System.Drawing.Point(40, 69)
        Me.Tab_C009.Name = "Tab_C009"
        Me.Tab_C009.SelectedIndex = 0
        Me.Tab_C009.Size = New System.Drawing.Size(944, 563)
        Me.Tab_C009.SizeMode = System.Windows.Forms.TabSizeMode.Fixed
        Me.Tab_C009.TabIndex = 74
        '
        'TabPage17
        '
        Me.TabPage17.Controls.Add(Me.Gpb_gm0900)
        Me.TabPage17.Controls.Add(Me.Gpb_gm0903)
        Me.TabPage17.Controls.Add(Me.Gpb_gm0901)
        Me.TabPage17.Controls.Add(Me.Gpb_gm0902)
        Me.TabPage17.Controls.Add(Me.Bt_Help090)
        Me.TabPage17.Location = New System.Drawing.Point(4, 28)
        Me.TabPage17.Name = "TabPage17"
        Me.TabPage17.Size = New System.Drawing.Size(936, 531)
        Me.TabPage17.TabIndex = 2
        Me.TabPage17.Text = "部分係数"
        Me.TabPage17.UseVisualStyleBackColor = True
        '
        'Gpb_gm0900
        '
        Me.Gpb_gm0900.Controls.Add(Me.Label280)
        Me.Gpb_gm0900.Controls.Add(Me.Txt_gm0903)
        Me.Gpb_gm0900.Controls.Add(Me.Label279)
        Me.Gpb_gm0900.Controls.Add(Me.Txt_gm0902)
        Me.Gpb_gm0900.Controls.Add(Me.Label278)
        Me.Gpb_gm0900.Controls.Add(Me.Txt_gm0901)
        Me.Gpb_gm0900.Controls.Add(Me.Label277)
        Me.Gpb_gm0900.Controls.Add(Me.Txt_gm0900)
        Me.Gpb_gm0900.Controls.Add(Me.Label162)
        Me.Gpb_gm0900.Location = New System.Drawing.Point(55, 46)
        Me.Gpb_gm0900.Name = "Gpb_gm0900"
        Me.Gpb_gm0900.Size = New System.Drawing.Size(397, 145)
        Me.Gpb_gm0900.TabIndex = 0
        Me.Gpb_gm0900.TabStop = False
        Me.Gpb_gm0900.Text = "部材係数(γb)"
        '
        'Label280
        '
        Me.Label280.AutoSize = True
        Me.Label280.Location = New System.Drawing.Point(20, 65)
        Me.Label280.Name = "Label280"
        Me.Label280.Size = New System.Drawing.Size(148, 15)
        Me.Label280.TabIndex = 49
        Me.Label280.Text = "軸方向力に対する検討"
        '
        'Txt_gm0903
        '
        Me.Txt_gm0903.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Txt_gm0903.Location = New System.Drawing.Point(297, 108)
        Me.Txt_gm0903.Name = "Txt_gm0903"
        Me.Txt_gm0903.Size = New System.Drawing.Size(83, 22)
        Me.Txt_gm0903.TabIndex = 3
        '
        'Label279
        '
        Me.Label279.AutoSize = True
        Me.Label279.Location = New System.Drawing.Point(20, 89)
        Me.Label279.Name = "Label279"
        Me.Label279.Size = New System.Drawing.Size(170, 15)
        Me.Label279.TabIndex = 48
        Me.Label279.Text = "曲げモーメントに対する検討"
        '
        'Txt_gm0902
        '
        Me.Txt_gm0902.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Txt_gm0902.Location = New System.Drawing.Point(297, 84)
        Me.Txt_gm0902.Name = "Txt_gm0902"
        Me.Txt_gm0902.Size = New System.Drawing.Size(83, 22)
        Me.Txt_gm0902.TabIndex = 2
        '
        'Label278
        '
        Me.Label278.AutoSize = True
        Me.Label278.Location = New System.Drawing.Point(20, 112)
        Me.Label278.Name = "Label278"
        Me.Label278.Size = New System.Drawing.Size(201, 15)
        Me.Label278.TabIndex = 47
        Me.Label278.Text = "水平方向押し抜きせん断の検討"
        '
        'Txt_gm0901
        '
        Me.Txt_gm0901.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Txt_gm0901.Location = New System.Drawing.Point(297, 60)
        Me.Txt_gm0901.Name = "Txt_gm0901"
        Me.Txt_gm0901.Size = New System.Drawing.Size(83, 22)
        Me.Txt_gm0901.TabIndex = 1
        '
        'Label277
        '
        Me.Label277.AutoSize = True
        Me.Label277.Location = New System.Drawing.Point(20, 40)
        Me.Label277.Name = "Label277"
        Me.Label277.Size = New System.Drawing.Size(186, 15)
        Me.Label277.TabIndex = 46
        Me.Label277.Text = "押込み/引抜きせん断の検討 "
        '
        'Txt_gm0900
        '
        Me.Txt_gm0900.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Txt_gm0900.Location = New System.Drawing.Point(297, 36)
        Me.Txt_gm0900.Name = "Txt_gm0900"
        Me.Txt_gm0900.Size = New System.Drawing.Size(83, 22)
        Me.Txt_gm0900.TabIndex = 0
        '
        'Label162
        '
        Me.Label162.AutoSize = True
        Me.Label162.Location = New System.Drawing.Point(324, 19)
        Me.Label162.Name = "Label162"
        Me.Label162.Size = New System.Drawing.Size(29, 15)
        Me.Label162.TabIndex = 5
        Me.Label162.Text = "γb"
        '
        'Gpb_gm0903
        '
        Me.Gpb_gm0903.Controls.Add(Me.Txt_gm0918)
        Me.Gpb_gm0903.Controls.Add(Me.Label204)
        Me.Gpb_gm0903.Controls.Add(Me.Txt_gm0917)
        Me.Gpb_gm0903.Controls.Add(Me.Txt_gm0913)
        Me.Gpb_gm0903.Controls.Add(Me.Label201)
        Me.Gpb_gm0903.Controls.Add(Me.Label202)
        Me.Gpb_gm0903.Controls.Add(Me.Txt_gm0914)
        Me.Gpb_gm0903.Controls.Add(Me.Txt_gm0916)
        Me.Gpb_gm0903.Controls.Add(Me.Label203)
        Me.Gpb_gm0903.Controls.Add(Me.Txt_gm0915)
        Me.Gpb_gm0903.Controls.Add(Me.Label196)
        Me.Gpb_gm0903.Controls.Add(Me.Label197)
        Me.Gpb_gm0903.Controls.Add(Me.Txt_gm0907)
        Me.Gpb_gm0903.Controls.Add(Me.Label198)
        Me.Gpb_gm0903.Controls.Add(Me.Label199)
        Me.Gpb_gm0903.Controls.Add(Me.Txt_gm0909)
        Me.Gpb_gm0903.Controls.Add(Me.Txt_gm0912)
        Me.Gpb_gm0903.Controls.Add(Me.Label200)
        Me.Gpb_gm0903.Controls.Add(Me.Txt_gm0910)
        Me.Gpb_gm0903.Controls.Add(Me.Txt_gm0911)
        Me.Gpb_gm0903.Controls.Add(Me.Txt_gm0908)
        Me.Gpb_gm0903.Location = New System.Drawing.Point(470, 46)
        Me.Gpb_gm0903.Name = "Gpb_gm0903"
        Me.Gpb_gm0903.Size = New System.Drawing.Size(414, 215)
        Me.Gpb_gm0903.TabIndex = 3
        Me.Gpb_gm0903.TabStop = False
        Me.Gpb_gm0903.Text = "荷重係数(γf)"
        '
        'Txt_gm0918
        '
        Me.Txt_gm0918.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Txt_gm0918.Location = New System.Drawing.Point(315, 180)
        Me.Txt_gm0918.Name = "Txt_gm0918"
        Me.Txt_gm0918.Size = New System.Drawing.Size(83, 22)
        Me.Txt_gm0918.TabIndex = 11
        '
        'Label204
        '
        Me.Label204.AutoSize = True
        Me.Label204.Location = New System.Drawing.Point(23, 183)
        Me.Label204.Name = "Label204"
        Me.Label204.Size = New System.Drawing.Size(145, 15)
        Me.Label204.TabIndex = 58
        Me.Label204.Text = "その他外力(永久荷重)"
        '
        'Txt_gm0917
        '
        Me.Txt_gm0917.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Txt_gm0917.Location = New System.Drawing.Point(229, 180)
        Me.Txt_gm0917.Name = "Txt_gm0917"
        Me.Txt_gm0917.Size = New System.Drawing.Size(83, 22)
        Me.Txt_gm0917.TabIndex = 10
        '
        'Txt_gm0913
        '
        Me.Txt_gm0913.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Txt_gm0913.Location = New System.Drawing.Point(229, 108)
        Me.Txt_gm0913.Name = "Txt_gm0913"
        Me.Txt_gm0913.Size = New System.Drawing.Size(83, 22)
        Me.Txt_gm0913.TabIndex = 6
        '
        'Label201
        '
        Me.Label201.AutoSize = True
        Me.Label201.Location = New System.Drawing.Point(22, 135)
        Me.Label201.Name = "Label201"
        Me.Label201.Size = New System.Drawing.Size(145, 15)
        Me.Label201.TabIndex = 51
        Me.Label201.Text = "その他外力(偶発荷重)"
        '
        'Label202
        '
        Me.Label202.AutoSize = True
        Me.Label202.Location = New System.Drawing.Point(22, 111)
        Me.Label202.Name = "Label202"
        Me.Label202.Size = New System.Drawing.Size(152, 15)
        Me.Label202.TabIndex = 49
        Me.Label202.Text = "地震時慣性力、動水圧"
        '
        'Txt_gm0914
        '
        Me.Txt_gm0914.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Txt_gm0914.Location = New System.Drawing.Point(229, 132)
        Me.Txt_gm0914.Name = "Txt_gm0914"
        Me.Txt_gm0914.Size = New System.Drawing.Size(83, 22)
        Me.Txt_gm0914.TabIndex = 7
        '
        'Txt_gm0916
        '
        Me.Txt_gm0916.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Txt_gm0916.Location = New System.Drawing.Point(315, 156)
        Me.Txt_gm0916.Name = "Txt_gm0916"
        Me.Txt_gm0916.Size = New System.Drawing.Size(83, 22)
        Me.Txt_gm0916.TabIndex = 9
        '
        'Label203
        '
        Me.Label203.AutoSize = True
        Me.Label203.Location = New System.Drawing.Point(22, 159)
        Me.Label203.Name = "Label203"
        Me.Label203.Size = New System.Drawing.Size(145, 15)
        Me.Label203.TabIndex = 53
        Me.Label203.Text = "その他外力(変動荷重)"
        '
        'Txt_gm0915
        '
        Me.Txt_gm0915.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Txt_gm0915.Location = New System.Drawing.Point(229, 156)
        Me.Txt_gm0915.Name = "Txt_gm0915"
        Me.Txt_gm0915.Size = New System.Drawing.Size(83, 22)
        Me.Txt_gm0915.TabIndex = 8
        '
        'Label196
        '
        Me.Label196.AutoSize = True
        Me.Label196.Location = New System.Drawing.Point(256, 19)
        Me.Label196.Name = "Label196"
        Me.Label196.Size = New System.Drawing.Size(27, 15)
        Me.Label196.TabIndex = 48
        Me.Label196.Text = "γf"
        '
        'Label197
        '
        Me.Label197.AutoSize = True
        Me.Label197.Location = New System.Drawing.Point(338, 19)
        Me.Label197.Name = "Label197"
        Me.Label197.Size = New System.Drawing.Size(37, 15)
        Me.Label197.TabIndex = 47
        Me.Label197.Text = "(γf)"
        '
        'Txt_gm0907
        '
        Me.Txt_gm0907.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Txt_gm0907.Location = New System.Drawing.Point(229, 36)
        Me.Txt_gm0907.Name = "Txt_gm0907"
        Me.Txt_gm0907.Size = New System.Drawing.Size(83, 22)
        Me.Txt_gm0907.TabIndex = 0
        '
        'Label198
        '
        Me.Label198.AutoSize = True
        Me.Label198.Location = New System.Drawing.Point(22, 63)
        Me.Label198.Name = "Label198"
        Me.Label198.Size = New System.Drawing.Size(147, 15)
        Me.Label198.TabIndex = 9
        Me.Label198.Text = "土圧(鉛直力)、棚重量"
        '
        'Label199
        '
        Me.Label199.AutoSize = True
        Me.Label199.Location = New System.Drawing.Point(22, 39)
        Me.Label199.Name = "Label199"
        Me.Label199.Size = New System.Drawing.Size(200, 15)
        Me.Label199.TabIndex = 6
        Me.Label199.Text = "土圧(水平力)・水圧、矢板反力"
        '
        'Txt_gm0909
        '
        Me.Txt_gm0909.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Txt_gm0909.Location = New System.Drawing.Point(229, 60)
        Me.Txt_gm0909.Name = "Txt_gm0909"
        Me.Txt_gm0909.Size = New System.Drawing.Size(83, 22)
        Me.Txt_gm0909.TabIndex = 2
        '
        'Txt_gm0912
        '
        Me.Txt_gm0912.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Txt_gm0912.Location = New System.Drawing.Point(315, 84)
        Me.Txt_gm0912.Name = "Txt_gm0912"
        Me.Txt_gm0912.Size = New System.Drawing.Size(83, 22)
        Me.Txt_gm0912.TabIndex = 5
        '
        'Label200
        '
        Me.Label200.AutoSize = True
        Me.Label200.Location = New System.Drawing.Point(22, 87)
        Me.Label200.Name = "Label200"
        Me.Label200.Size = New System.Drawing.Size(67, 15)
        Me.Label200.TabIndex = 12
        Me.Label200.Text = "上載荷重"
        '
        'Txt_gm0910
        '
        Me.Txt_gm0910.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Txt_gm0910.Location = New System.Drawing.Point(315, 60)
        Me.Txt_gm0910.Name = "Txt_gm0910"
        Me.Txt_gm0910.Size = New System.Drawing.Size(83, 22)
        Me.Txt_gm0910.TabIndex = 3
        '
        'Txt_gm0911
        '
        Me.Txt_gm0911.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Txt_gm0911.Location = New System.Drawing.Point(229, 84)
        Me.Txt_gm0911.Name = "Txt_gm0911"
        Me.Txt_gm0911.Size = New System.Drawing.Size(83, 22)
        Me.Txt_gm0911.TabIndex = 4
        '
        'Txt_gm0908
        '
        Me.Txt_gm0908.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Txt_gm0908.Location = New System.Drawing.Point(315, 36)
        Me.Txt_gm0908.Name = "Txt_gm0908"
        Me.Txt_gm0908.Size = New System.Drawing.Size(83, 22)
        Me.Txt_gm0908.TabIndex = 1
        '
        'Gpb_gm0901
        '
        Me.Gpb_gm0901.Controls.Add(Me.Txt_gm0904)
        Me.Gpb_gm0901.Controls.Add(Me.Label163)
        Me.Gpb_gm0901.Location = New System.Drawing.Point(55, 210)
        Me.Gpb_gm0901.Name = "Gpb_gm0901"
        Me.Gpb_gm0901.Size = New System.Drawing.Size(397, 51)
        Me.Gpb_gm0901.TabIndex = 1
        Me.Gpb_gm0901.TabStop = False
        '
        'Txt_gm0904
        '
        Me.Txt_gm0904.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Txt_gm0904.Location = New System.Drawing.Point(297, 17)
        Me.Txt_gm0904.Name = "Txt_gm0904"
        Me.Txt_gm0904.Size = New System.Drawing.Size(83, 22)
        Me.Txt_gm0904.TabIndex = 0
        '
        'Label163
        '
        Me.Label163.AutoSize = True
        Me.Label163.Location = New System.Drawing.Point(20, 20)
        Me.Label163.Name = "Label163"
        Me.Label163.Size = New System.Drawing.Size(103, 15)
        Me.Label163.TabIndex = 1
        Me.Label163.Text = "材料係数(γm)"
        '
        'Gpb_gm0902
        '
        Me.Gpb_gm0902.Controls.Add(Me.Label192)
        Me.Gpb_gm0902.Controls.Add(Me.Txt_gm0906)
        Me.Gpb_gm0902.Controls.Add(Me.Lbl_gm0901_γi)
        Me.Gpb_gm0902.Controls.Add(Me.Txt_gm0905)
        Me.Gpb_gm0902.Controls.Add(Me.Lbl_gm0900_γi)
        Me.Gpb_gm0902.Location = New System.Drawing.Point(55, 282)
        Me.Gpb_gm0902.Name = "Gpb_gm0902"
        Me.Gpb_gm0902.Size = New System.Drawing.Size(397, 94)
        Me.Gpb_gm0902.TabIndex = 2
        Me.Gpb_gm0902.TabStop = False
        Me.Gpb_gm0902.Text = "構造物係数(γi)"
        '
        'Label192
        '
        Me.Label192.AutoSize = True
        Me.Label192.Location = New System.Drawing.Point(324, 19)
        Me.Label192.Name = "Label192"
        Me.Label192.Size = New System.Drawing.Size(25, 15)
        Me.Label192.TabIndex = 6
        Me.Label192.Text = "γi"
        '
        'Txt_gm0906
        '
        Me.Txt_gm0906.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Txt_gm0906.Location = New System.Drawing.Point(297, 60)
        Me.Txt_gm0906.Name = "Txt_gm0906"
        Me.Txt_gm0906.Size = New System.Drawing.Size(83, 22)
        Me.Txt_gm0906.TabIndex = 1
        '
        'Lbl_gm0901_γi
        '
        Me.Lbl_gm0901_γi.AutoSize = True
        Me.Lbl_gm0901_γi.Location = New System.Drawing.Point(20, 63)
        Me.Lbl_gm0901_γi.Name = "Lbl_gm0901_γi"
        Me.Lbl_gm0901_γi.Size = New System.Drawing.Size(68, 15)
        Me.Lbl_gm0901_γi.TabIndex = 3
        Me.Lbl_gm0901_γi.Text = "L1地震動"
        '
        'Txt_gm0905
        '
        Me.Txt_gm0905.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Txt_gm0905.Location = New System.Drawing.Point(297, 36)
        Me.Txt_gm0905.Name = "Txt_gm0905"
        Me.Txt_gm0905.Size = New System.Drawing.Size(83, 22)
        Me.Txt_gm0905.TabIndex = 0
        '
        'Lbl_gm0900_γi
        '
        Me.Lbl_gm0900_γi.AutoSize = True
        Me.Lbl_gm0900_γi.Location = New System.Drawing.Point(20, 39)
        Me.Lbl_gm0900_γi.Name = "Lbl_gm0900_γi"
        Me.Lbl_gm0900_γi.Size = New System.Drawing.Size(67, 15)
        Me.Lbl_gm0900_γi.TabIndex = 1
        Me.Lbl_gm0900_γi.Text = "永続状態"
        '
        'Bt_Help090
        '
        Me.Bt_Help090.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Bt_Help090.Location = New System.Drawing.Point(874, 4)
        Me.Bt_Help090.Name = "Bt_Help090"
        Me.Bt_Help090.Size = New System.Drawing.Size(54, 22)
        Me.Bt_Help090.TabIndex = 47
        Me.Bt_Help090.Text = "ヘルプ"
        Me.Bt_Help090.UseVisualStyleBackColor = True
        '
        'FrmM_GnkJkn
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(8.0!, 15.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(1265, 1104)
        Me.Controls.Add(Me.Tab_C009)
        Me.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Margin = New System.Windows.Forms.Padding(4)
        Me.Name = "FrmM_GnkJkn"
        Me.Text = "FrmM_GnkJkn"
        Me.Tab_C009.ResumeLayout(False)
        Me.TabPage17.ResumeLayout(False)
        Me.Gpb_gm0900.ResumeLayout(False)
        Me.Gpb_gm0900.PerformLayout()
        Me.Gpb_gm0903.ResumeLayout(False)
        Me.Gpb_gm0903.PerformLayout()
        Me.Gpb_gm0901.ResumeLayout(False)
        Me.Gpb_gm0901.PerformLayout()
        Me.Gpb_gm0902.ResumeLayout(False)
        Me.Gpb_gm0902.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents Tab_C009 As System.Windows.Forms.TabControl
    Friend WithEvents TabPage17 As System.Windows.Forms.TabPage
    Friend WithEvents Gpb_gm0900 As System.Windows.Forms.GroupBox
    Friend WithEvents Label280 As System.Windows.Forms.Label
    Friend WithEvents Txt_gm0903 As System.Windows.Forms.TextBox
    Friend WithEvents Label279 As System.Windows.Forms.Label
    Friend WithEvents Txt_gm0902 As System.Windows.Forms.TextBox
    Friend WithEvents Label278 As System.Windows.Forms.Label
    Friend WithEvents Txt_gm0901 As System.Windows.Forms.TextBox
    Friend WithEvents Label277 As System.Windows.Forms.Label
    Friend WithEvents Txt_gm0900 As System.Windows.Forms.TextBox
    Friend WithEvents Label162 As System.Windows.Forms.Label
    Friend WithEvents Gpb_gm0903 As System.Windows.Forms.GroupBox
    Friend WithEvents Txt_gm0918 As System.Windows.Forms.TextBox
    Friend WithEvents Label204 As System.Windows.Forms.Label
    Friend WithEvents Txt_gm0917 As System.Windows.Forms.TextBox
    Friend WithEvents Txt_gm0913 As System.Windows.Forms.TextBox
    Friend WithEvents Label201 As System.Windows.Forms.Label
    Friend WithEvents Label202 As System.Windows.Forms.Label
    Friend WithEvents Txt_gm0914 As System.Windows.Forms.TextBox
    Friend WithEvents Txt_gm0916 As System.Windows.Forms.TextBox
    Friend WithEvents Label203 As System.Windows.Forms.Label
    Friend WithEvents Txt_gm0915 As System.Windows.Forms.TextBox
    Friend WithEvents Label196 As System.Windows.Forms.Label
    Friend WithEvents Label197 As System.Windows.Forms.Label
    Friend WithEvents Txt_gm0907 As System.Windows.Forms.TextBox
    Friend WithEvents Label198 As System.Windows.Forms.Label
    Friend WithEvents Label199 As System.Windows.Forms.Label
    Friend WithEvents Txt_gm0909 As System.Windows.Forms.TextBox
    Friend WithEvents Txt_gm0912 As System.Windows.Forms.TextBox
    Friend WithEvents Label200 As System.Windows.Forms.Label
    Friend WithEvents Txt_gm0910 As System.Windows.Forms.TextBox
    Friend WithEvents Txt_gm0911 As System.Windows.Forms.TextBox
    Friend WithEvents Txt_gm0908 As System.Windows.Forms.TextBox
    Friend WithEvents Gpb_gm0901 As System.Windows.Forms.GroupBox
    Friend WithEvents Txt_gm0904 As System.Windows.Forms.TextBox
    Friend WithEvents Label163 As System.Windows.Forms.Label
    Friend WithEvents Gpb_gm0902 As System.Windows.Forms.GroupBox
    Friend WithEvents Label192 As System.Windows.Forms.Label
    Friend WithEvents Txt_gm0906 As System.Windows.Forms.TextBox
    Friend WithEvents Lbl_gm0901_γi As System.Windows.Forms.Label
    Friend WithEvents Txt_gm0905 As System.Windows.Forms.TextBox
    Friend WithEvents Lbl_gm0900_γi As System.Windows.Forms.Label
    Friend WithEvents Bt_Help090 As System.Windows.Forms.Button
End Class
