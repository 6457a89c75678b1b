<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frm_Jyobu_xy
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
        Dim DataGridViewCellStyle1 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle2 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle3 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Me.Btn_Cancel = New System.Windows.Forms.Button()
        Me.Btn_OK = New System.Windows.Forms.Button()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Pnl_gm0200 = New System.Windows.Forms.Panel()
        Me.Label157 = New System.Windows.Forms.Label()
        Me.Pnl_gm0203 = New System.Windows.Forms.Panel()
        Me.Label175 = New System.Windows.Forms.Label()
        Me.GridofXY = New SOLLAZA.GARDENIA_GRID()
        Me.GroupBox1.SuspendLayout()
        Me.Panel1.SuspendLayout()
        Me.Pnl_gm0200.SuspendLayout()
        Me.Pnl_gm0203.SuspendLayout()
        CType(Me.GridofXY, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'Btn_Cancel
        '
        Me.Btn_Cancel.Location = New System.Drawing.Point(169, 489)
        Me.Btn_Cancel.Margin = New System.Windows.Forms.Padding(4)
        Me.Btn_Cancel.Name = "Btn_Cancel"
        Me.Btn_Cancel.Size = New System.Drawing.Size(100, 30)
        Me.Btn_Cancel.TabIndex = 6
        Me.Btn_Cancel.Text = "キャンセル"
        Me.Btn_Cancel.UseVisualStyleBackColor = True
        '
        'Btn_OK
        '
        Me.Btn_OK.Location = New System.Drawing.Point(67, 489)
        Me.Btn_OK.Margin = New System.Windows.Forms.Padding(4)
        Me.Btn_OK.Name = "Btn_OK"
        Me.Btn_OK.Size = New System.Drawing.Size(100, 30)
        Me.Btn_OK.TabIndex = 5
        Me.Btn_OK.Text = "OK"
        Me.Btn_OK.UseVisualStyleBackColor = True
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.Panel1)
        Me.GroupBox1.Controls.Add(Me.Pnl_gm0200)
        Me.GroupBox1.Controls.Add(Me.Pnl_gm0203)
        Me.GroupBox1.Controls.Add(Me.GridofXY)
        Me.GroupBox1.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.GroupBox1.Location = New System.Drawing.Point(9, 11)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(260, 464)
        Me.GroupBox1.TabIndex = 4
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "構成点座標"
        '
        'Panel1
        '
        Me.Panel1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel1.Controls.Add(Me.Label1)
        Me.Panel1.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Panel1.Location = New System.Drawing.Point(154, 29)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(86, 32)
        Me.Panel1.TabIndex = 52
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(24, 8)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(42, 15)
        Me.Label1.TabIndex = 0
        Me.Label1.Text = "Y (m)"
        '
        'Pnl_gm0200
        '
        Me.Pnl_gm0200.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Pnl_gm0200.Controls.Add(Me.Label157)
        Me.Pnl_gm0200.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Pnl_gm0200.Location = New System.Drawing.Point(20, 29)
        Me.Pnl_gm0200.Name = "Pnl_gm0200"
        Me.Pnl_gm0200.Size = New System.Drawing.Size(50, 32)
        Me.Pnl_gm0200.TabIndex = 50
        '
        'Label157
        '
        Me.Label157.AutoSize = True
        Me.Label157.Location = New System.Drawing.Point(12, 8)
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
        Me.Pnl_gm0203.Location = New System.Drawing.Point(69, 29)
        Me.Pnl_gm0203.Name = "Pnl_gm0203"
        Me.Pnl_gm0203.Size = New System.Drawing.Size(86, 32)
        Me.Pnl_gm0203.TabIndex = 51
        '
        'Label175
        '
        Me.Label175.AutoSize = True
        Me.Label175.Location = New System.Drawing.Point(25, 8)
        Me.Label175.Name = "Label175"
        Me.Label175.Size = New System.Drawing.Size(42, 15)
        Me.Label175.TabIndex = 0
        Me.Label175.Text = "X (m)"
        '
        'GridofXY
        '
        Me.GridofXY.GARDENIA_Cell_Col_Flg = True
        Me.GridofXY.GARDENIA_Cell_EditFlg = True
        Me.GridofXY.GARDENIA_Cell_MAX_Value = 0.0R
        Me.GridofXY.GARDENIA_Cell_MIN_Value = 0.0R
        Me.GridofXY.GARDENIA_CellBackColorNotEdit = System.Drawing.Color.LightGray
        Me.GridofXY.GARDENIA_CellColorCheckOn = System.Drawing.Color.LightGreen
        Me.GridofXY.GARDENIA_CellForeColorNotEdit = System.Drawing.Color.Black
        Me.GridofXY.GARDENIA_CellPst_ReadOnlyFlg = False
        Me.GridofXY.GARDENIA_EnterFlg = False
        Me.GridofXY.GARDENIA_GridName = ""
        Me.GridofXY.GARDENIA_Gyo_CFlg = False
        Me.GridofXY.GARDENIA_Gyo_Nmax = 0
        Me.GridofXY.GARDENIA_HelpMsgCtl = Nothing
        Me.GridofXY.GARDENIA_HelpMsgFlag = False
        Me.GridofXY.Gardenia_Img_Click_Flg = True
        Me.GridofXY.GARDENIA_Img_Enb_Change = 0
        Me.GridofXY.GARDENIA_KeyCmdDelFlg = False
        Me.GridofXY.GARDENIA_LeaveEv_Flg = 0
        Me.GridofXY.GARDENIA_LineMenuFlag = False
        Me.GridofXY.GARDENIA_LineNoFlag = False
        Me.GridofXY.GARDENIA_RowCount = 0
        Me.GridofXY.GARDENIA_SelectCellColor_Flg = False
        Me.GridofXY.AllowUserToAddRows = False
        Me.GridofXY.AllowUserToDeleteRows = False
        Me.GridofXY.AllowUserToResizeColumns = False
        Me.GridofXY.AllowUserToResizeRows = False
        Me.GridofXY.ClipboardCopyMode = System.Windows.Forms.DataGridViewClipboardCopyMode.EnableWithoutHeaderText
        DataGridViewCellStyle1.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle1.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle1.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        DataGridViewCellStyle1.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle1.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle1.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle1.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.GridofXY.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle1
        Me.GridofXY.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        DataGridViewCellStyle2.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle2.BackColor = System.Drawing.Color.White
        DataGridViewCellStyle2.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        DataGridViewCellStyle2.ForeColor = System.Drawing.Color.Black
        DataGridViewCellStyle2.SelectionBackColor = System.Drawing.Color.Navy
        DataGridViewCellStyle2.SelectionForeColor = System.Drawing.Color.White
        DataGridViewCellStyle2.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.GridofXY.DefaultCellStyle = DataGridViewCellStyle2
        Me.GridofXY.Location = New System.Drawing.Point(20, 29)
        Me.GridofXY.Name = "GridofXY"
        DataGridViewCellStyle3.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle3.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle3.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        DataGridViewCellStyle3.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle3.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle3.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle3.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.GridofXY.RowHeadersDefaultCellStyle = DataGridViewCellStyle3
        Me.GridofXY.RowHeadersWidthSizeMode = System.Windows.Forms.DataGridViewRowHeadersWidthSizeMode.DisableResizing
        Me.GridofXY.RowTemplate.Height = 18
        Me.GridofXY.ShowCellToolTips = False
        Me.GridofXY.Size = New System.Drawing.Size(220, 423)
        Me.GridofXY.StandardTab = True
        Me.GridofXY.TabIndex = 59
        '
        'frm_Jyobu_xy
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(8.0!, 15.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(281, 528)
        Me.ControlBox = False
        Me.Controls.Add(Me.Btn_Cancel)
        Me.Controls.Add(Me.Btn_OK)
        Me.Controls.Add(Me.GroupBox1)
        Me.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Margin = New System.Windows.Forms.Padding(4)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frm_Jyobu_xy"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "座標入力"
        Me.GroupBox1.ResumeLayout(False)
        Me.Panel1.ResumeLayout(False)
        Me.Panel1.PerformLayout()
        Me.Pnl_gm0200.ResumeLayout(False)
        Me.Pnl_gm0200.PerformLayout()
        Me.Pnl_gm0203.ResumeLayout(False)
        Me.Pnl_gm0203.PerformLayout()
        CType(Me.GridofXY, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents Btn_Cancel As System.Windows.Forms.Button
    Friend WithEvents Btn_OK As System.Windows.Forms.Button
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Pnl_gm0200 As System.Windows.Forms.Panel
    Friend WithEvents Label157 As System.Windows.Forms.Label
    Friend WithEvents Pnl_gm0203 As System.Windows.Forms.Panel
    Friend WithEvents Label175 As System.Windows.Forms.Label
    Friend WithEvents GridofXY As SOLLAZA.GARDENIA_GRID
End Class
