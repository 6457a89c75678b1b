<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmAPDKouYaita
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
        Dim DataGridViewCellStyle4 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle5 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle6 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Me.Btn_Cancel = New System.Windows.Forms.Button()
        Me.Btn_OK = New System.Windows.Forms.Button()
        Me.Pnl_gm0201 = New System.Windows.Forms.Panel()
        Me.Label158 = New System.Windows.Forms.Label()
        Me.Pnl_gm0202 = New System.Windows.Forms.Panel()
        Me.Label172 = New System.Windows.Forms.Label()
        Me.Label173 = New System.Windows.Forms.Label()
        Me.Pnl_gm0200 = New System.Windows.Forms.Panel()
        Me.Label157 = New System.Windows.Forms.Label()
        Me.Pnl_gm0205 = New System.Windows.Forms.Panel()
        Me.Label181 = New System.Windows.Forms.Label()
        Me.Label182 = New System.Windows.Forms.Label()
        Me.Pnl_gm0206 = New System.Windows.Forms.Panel()
        Me.Label174 = New System.Windows.Forms.Label()
        Me.Label176 = New System.Windows.Forms.Label()
        Me.Pnl_gm0203 = New System.Windows.Forms.Panel()
        Me.Label175 = New System.Windows.Forms.Label()
        Me.Btn_Import = New System.Windows.Forms.Button()
        Me.GridofAPDKKnY = New SOLLAZA.GARDENIA_GRID()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.OpenFileDialog1 = New System.Windows.Forms.OpenFileDialog()
        Me.Pnl_gm0201.SuspendLayout()
        Me.Pnl_gm0202.SuspendLayout()
        Me.Pnl_gm0200.SuspendLayout()
        Me.Pnl_gm0205.SuspendLayout()
        Me.Pnl_gm0206.SuspendLayout()
        Me.Pnl_gm0203.SuspendLayout()
        CType(Me.GridofAPDKKnY, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel1.SuspendLayout()
        Me.SuspendLayout()
        '
        'Btn_Cancel
        '
        Me.Btn_Cancel.Location = New System.Drawing.Point(763, 300)
        Me.Btn_Cancel.Name = "Btn_Cancel"
        Me.Btn_Cancel.Size = New System.Drawing.Size(100, 30)
        Me.Btn_Cancel.TabIndex = 55
        Me.Btn_Cancel.Text = "キャンセル"
        Me.Btn_Cancel.UseVisualStyleBackColor = True
        '
        'Btn_OK
        '
        Me.Btn_OK.Location = New System.Drawing.Point(660, 300)
        Me.Btn_OK.Name = "Btn_OK"
        Me.Btn_OK.Size = New System.Drawing.Size(100, 30)
        Me.Btn_OK.TabIndex = 54
        Me.Btn_OK.Text = "OK"
        Me.Btn_OK.UseVisualStyleBackColor = True
        '
        'Pnl_gm0201
        '
        Me.Pnl_gm0201.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Pnl_gm0201.Controls.Add(Me.Label158)
        Me.Pnl_gm0201.Location = New System.Drawing.Point(323, 11)
        Me.Pnl_gm0201.Name = "Pnl_gm0201"
        Me.Pnl_gm0201.Size = New System.Drawing.Size(110, 60)
        Me.Pnl_gm0201.TabIndex = 52
        '
        'Label158
        '
        Me.Label158.AutoSize = True
        Me.Label158.Location = New System.Drawing.Point(20, 17)
        Me.Label158.Name = "Label158"
        Me.Label158.Size = New System.Drawing.Size(67, 15)
        Me.Label158.TabIndex = 0
        Me.Label158.Text = "矢板形式"
        '
        'Pnl_gm0202
        '
        Me.Pnl_gm0202.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Pnl_gm0202.Controls.Add(Me.Label172)
        Me.Pnl_gm0202.Controls.Add(Me.Label173)
        Me.Pnl_gm0202.Location = New System.Drawing.Point(650, 11)
        Me.Pnl_gm0202.Name = "Pnl_gm0202"
        Me.Pnl_gm0202.Size = New System.Drawing.Size(110, 60)
        Me.Pnl_gm0202.TabIndex = 53
        '
        'Label172
        '
        Me.Label172.AutoSize = True
        Me.Label172.Location = New System.Drawing.Point(35, 31)
        Me.Label172.Name = "Label172"
        Me.Label172.Size = New System.Drawing.Size(39, 15)
        Me.Label172.TabIndex = 1
        Me.Label172.Text = "(mm)"
        '
        'Label173
        '
        Me.Label173.AutoSize = True
        Me.Label173.Location = New System.Drawing.Point(21, 11)
        Me.Label173.Name = "Label173"
        Me.Label173.Size = New System.Drawing.Size(64, 15)
        Me.Label173.TabIndex = 0
        Me.Label173.Text = "矢板の幅"
        '
        'Pnl_gm0200
        '
        Me.Pnl_gm0200.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Pnl_gm0200.Controls.Add(Me.Label157)
        Me.Pnl_gm0200.Location = New System.Drawing.Point(22, 11)
        Me.Pnl_gm0200.Name = "Pnl_gm0200"
        Me.Pnl_gm0200.Size = New System.Drawing.Size(50, 60)
        Me.Pnl_gm0200.TabIndex = 48
        '
        'Label157
        '
        Me.Label157.AutoSize = True
        Me.Label157.Location = New System.Drawing.Point(11, 15)
        Me.Label157.Name = "Label157"
        Me.Label157.Size = New System.Drawing.Size(25, 15)
        Me.Label157.TabIndex = 0
        Me.Label157.Text = "No"
        '
        'Pnl_gm0205
        '
        Me.Pnl_gm0205.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Pnl_gm0205.Controls.Add(Me.Label181)
        Me.Pnl_gm0205.Controls.Add(Me.Label182)
        Me.Pnl_gm0205.Location = New System.Drawing.Point(541, 11)
        Me.Pnl_gm0205.Name = "Pnl_gm0205"
        Me.Pnl_gm0205.Size = New System.Drawing.Size(110, 60)
        Me.Pnl_gm0205.TabIndex = 51
        '
        'Label181
        '
        Me.Label181.AutoSize = True
        Me.Label181.Location = New System.Drawing.Point(22, 31)
        Me.Label181.Name = "Label181"
        Me.Label181.Size = New System.Drawing.Size(59, 15)
        Me.Label181.TabIndex = 1
        Me.Label181.Text = "(cm³/m)"
        '
        'Label182
        '
        Me.Label182.AutoSize = True
        Me.Label182.Location = New System.Drawing.Point(19, 11)
        Me.Label182.Name = "Label182"
        Me.Label182.Size = New System.Drawing.Size(67, 15)
        Me.Label182.TabIndex = 0
        Me.Label182.Text = "断面係数"
        Me.Label182.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Pnl_gm0206
        '
        Me.Pnl_gm0206.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Pnl_gm0206.Controls.Add(Me.Label174)
        Me.Pnl_gm0206.Controls.Add(Me.Label176)
        Me.Pnl_gm0206.Location = New System.Drawing.Point(432, 11)
        Me.Pnl_gm0206.Name = "Pnl_gm0206"
        Me.Pnl_gm0206.Size = New System.Drawing.Size(110, 60)
        Me.Pnl_gm0206.TabIndex = 50
        '
        'Label174
        '
        Me.Label174.AutoSize = True
        Me.Label174.Location = New System.Drawing.Point(23, 38)
        Me.Label174.Name = "Label174"
        Me.Label174.Size = New System.Drawing.Size(59, 15)
        Me.Label174.TabIndex = 1
        Me.Label174.Text = "(cm⁴/m)"
        '
        'Label176
        '
        Me.Label176.AutoSize = True
        Me.Label176.Location = New System.Drawing.Point(20, 5)
        Me.Label176.Name = "Label176"
        Me.Label176.Size = New System.Drawing.Size(67, 30)
        Me.Label176.TabIndex = 0
        Me.Label176.Text = "断面二次" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "モーメント"
        Me.Label176.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Pnl_gm0203
        '
        Me.Pnl_gm0203.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Pnl_gm0203.Controls.Add(Me.Label175)
        Me.Pnl_gm0203.Location = New System.Drawing.Point(71, 11)
        Me.Pnl_gm0203.Name = "Pnl_gm0203"
        Me.Pnl_gm0203.Size = New System.Drawing.Size(253, 60)
        Me.Pnl_gm0203.TabIndex = 49
        '
        'Label175
        '
        Me.Label175.AutoSize = True
        Me.Label175.Location = New System.Drawing.Point(86, 16)
        Me.Label175.Name = "Label175"
        Me.Label175.Size = New System.Drawing.Size(67, 15)
        Me.Label175.TabIndex = 0
        Me.Label175.Text = "矢板名称"
        '
        'Btn_Import
        '
        Me.Btn_Import.Location = New System.Drawing.Point(22, 300)
        Me.Btn_Import.Name = "Btn_Import"
        Me.Btn_Import.Size = New System.Drawing.Size(147, 23)
        Me.Btn_Import.TabIndex = 47
        Me.Btn_Import.Text = "データのインポート"
        Me.Btn_Import.UseVisualStyleBackColor = True
        Me.Btn_Import.Visible = False
        '
        'GridofAPDKKnY
        '
        Me.GridofAPDKKnY.GARDENIA_Cell_Col_Flg = True
        Me.GridofAPDKKnY.GARDENIA_Cell_EditFlg = True
        Me.GridofAPDKKnY.GARDENIA_Cell_MAX_Value = 0.0R
        Me.GridofAPDKKnY.GARDENIA_Cell_MIN_Value = 0.0R
        Me.GridofAPDKKnY.GARDENIA_CellBackColorNotEdit = System.Drawing.Color.LightGray
        Me.GridofAPDKKnY.GARDENIA_CellColorCheckOn = System.Drawing.Color.LightGreen
        Me.GridofAPDKKnY.GARDENIA_CellForeColorNotEdit = System.Drawing.Color.Black
        Me.GridofAPDKKnY.GARDENIA_CellPst_ReadOnlyFlg = False
        Me.GridofAPDKKnY.GARDENIA_EnterFlg = False
        Me.GridofAPDKKnY.GARDENIA_GridName = ""
        Me.GridofAPDKKnY.GARDENIA_Gyo_CFlg = False
        Me.GridofAPDKKnY.GARDENIA_Gyo_Nmax = 0
        Me.GridofAPDKKnY.GARDENIA_HelpMsgCtl = Nothing
        Me.GridofAPDKKnY.GARDENIA_HelpMsgFlag = False
        Me.GridofAPDKKnY.Gardenia_Img_Click_Flg = True
        Me.GridofAPDKKnY.GARDENIA_Img_Enb_Change = 0
        Me.GridofAPDKKnY.GARDENIA_KeyCmdDelFlg = False
        Me.GridofAPDKKnY.GARDENIA_LeaveEv_Flg = CType(0, Short)
        Me.GridofAPDKKnY.GARDENIA_LineMenuFlag = False
        Me.GridofAPDKKnY.GARDENIA_LineNoFlag = False
        Me.GridofAPDKKnY.GARDENIA_ReadOnly_Flg = False
        Me.GridofAPDKKnY.GARDENIA_RowCount = 0
        Me.GridofAPDKKnY.GARDENIA_SelectCellColor_Flg = False
        Me.GridofAPDKKnY.GARDENIA_Txt_Enb_Change = 0
        Me.GridofAPDKKnY.AllowUserToAddRows = False
        Me.GridofAPDKKnY.AllowUserToDeleteRows = False
        Me.GridofAPDKKnY.AllowUserToResizeColumns = False
        Me.GridofAPDKKnY.AllowUserToResizeRows = False
        Me.GridofAPDKKnY.ClipboardCopyMode = System.Windows.Forms.DataGridViewClipboardCopyMode.EnableWithoutHeaderText
        DataGridViewCellStyle4.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle4.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle4.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        DataGridViewCellStyle4.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle4.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle4.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle4.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.GridofAPDKKnY.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle4
        Me.GridofAPDKKnY.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        DataGridViewCellStyle5.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle5.BackColor = System.Drawing.Color.White
        DataGridViewCellStyle5.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        DataGridViewCellStyle5.ForeColor = System.Drawing.Color.Black
        DataGridViewCellStyle5.SelectionBackColor = System.Drawing.Color.Navy
        DataGridViewCellStyle5.SelectionForeColor = System.Drawing.Color.White
        DataGridViewCellStyle5.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.GridofAPDKKnY.DefaultCellStyle = DataGridViewCellStyle5
        Me.GridofAPDKKnY.Location = New System.Drawing.Point(22, 12)
        Me.GridofAPDKKnY.Name = "GridofAPDKKnY"
        DataGridViewCellStyle6.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle6.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle6.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        DataGridViewCellStyle6.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle6.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle6.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle6.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.GridofAPDKKnY.RowHeadersDefaultCellStyle = DataGridViewCellStyle6
        Me.GridofAPDKKnY.RowHeadersWidthSizeMode = System.Windows.Forms.DataGridViewRowHeadersWidthSizeMode.DisableResizing
        Me.GridofAPDKKnY.RowTemplate.Height = 18
        Me.GridofAPDKKnY.ShowCellToolTips = False
        Me.GridofAPDKKnY.Size = New System.Drawing.Size(847, 260)
        Me.GridofAPDKKnY.StandardTab = True
        Me.GridofAPDKKnY.TabIndex = 57
        '
        'Panel1
        '
        Me.Panel1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel1.Controls.Add(Me.Label1)
        Me.Panel1.Controls.Add(Me.Label2)
        Me.Panel1.Location = New System.Drawing.Point(759, 11)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(110, 60)
        Me.Panel1.TabIndex = 54
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(25, 31)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(59, 15)
        Me.Label1.TabIndex = 1
        Me.Label1.Text = "(cm²/m)"
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(27, 11)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(52, 15)
        Me.Label2.TabIndex = 0
        Me.Label2.Text = "断面積"
        '
        'OpenFileDialog1
        '
        Me.OpenFileDialog1.FileName = "OpenFileDialog1"
        '
        'frmAPDKouYaita
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(8.0!, 15.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(893, 338)
        Me.ControlBox = False
        Me.Controls.Add(Me.Panel1)
        Me.Controls.Add(Me.Btn_Cancel)
        Me.Controls.Add(Me.Pnl_gm0206)
        Me.Controls.Add(Me.Btn_OK)
        Me.Controls.Add(Me.Pnl_gm0201)
        Me.Controls.Add(Me.Pnl_gm0202)
        Me.Controls.Add(Me.Pnl_gm0200)
        Me.Controls.Add(Me.Pnl_gm0205)
        Me.Controls.Add(Me.Pnl_gm0203)
        Me.Controls.Add(Me.Btn_Import)
        Me.Controls.Add(Me.GridofAPDKKnY)
        Me.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.Margin = New System.Windows.Forms.Padding(4)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmAPDKouYaita"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "鋼矢板データの追加"
        Me.Pnl_gm0201.ResumeLayout(False)
        Me.Pnl_gm0201.PerformLayout()
        Me.Pnl_gm0202.ResumeLayout(False)
        Me.Pnl_gm0202.PerformLayout()
        Me.Pnl_gm0200.ResumeLayout(False)
        Me.Pnl_gm0200.PerformLayout()
        Me.Pnl_gm0205.ResumeLayout(False)
        Me.Pnl_gm0205.PerformLayout()
        Me.Pnl_gm0206.ResumeLayout(False)
        Me.Pnl_gm0206.PerformLayout()
        Me.Pnl_gm0203.ResumeLayout(False)
        Me.Pnl_gm0203.PerformLayout()
        CType(Me.GridofAPDKKnY, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel1.ResumeLayout(False)
        Me.Panel1.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents Btn_Cancel As System.Windows.Forms.Button
    Friend WithEvents Btn_OK As System.Windows.Forms.Button
    Friend WithEvents Pnl_gm0201 As System.Windows.Forms.Panel
    Friend WithEvents Label158 As System.Windows.Forms.Label
    Friend WithEvents Pnl_gm0202 As System.Windows.Forms.Panel
    Friend WithEvents Label172 As System.Windows.Forms.Label
    Friend WithEvents Label173 As System.Windows.Forms.Label
    Friend WithEvents Pnl_gm0200 As System.Windows.Forms.Panel
    Friend WithEvents Label157 As System.Windows.Forms.Label
    Friend WithEvents Pnl_gm0205 As System.Windows.Forms.Panel
    Friend WithEvents Label181 As System.Windows.Forms.Label
    Friend WithEvents Label182 As System.Windows.Forms.Label
    Friend WithEvents Pnl_gm0206 As System.Windows.Forms.Panel
    Friend WithEvents Label174 As System.Windows.Forms.Label
    Friend WithEvents Label176 As System.Windows.Forms.Label
    Friend WithEvents Pnl_gm0203 As System.Windows.Forms.Panel
    Friend WithEvents Label175 As System.Windows.Forms.Label
    Friend WithEvents Btn_Import As System.Windows.Forms.Button
    Friend WithEvents GridofAPDKKnY As SOLLAZA.GARDENIA_GRID
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents OpenFileDialog1 As System.Windows.Forms.OpenFileDialog
End Class
