<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FrmExpiry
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FrmExpiry))
        Me.PictureBox1 = New System.Windows.Forms.PictureBox()
        Me.LblMsg5 = New System.Windows.Forms.Label()
        Me.LblMsg6 = New System.Windows.Forms.Label()
        Me.Lblwk3 = New System.Windows.Forms.Label()
        Me.Lblwk2 = New System.Windows.Forms.Label()
        Me.Lblwk1 = New System.Windows.Forms.Label()
        Me.LblProduct = New System.Windows.Forms.Label()
        Me.LblMsg2 = New System.Windows.Forms.Label()
        Me.LblLMdate = New System.Windows.Forms.Label()
        Me.ChkView = New System.Windows.Forms.CheckBox()
        Me.LblDays = New System.Windows.Forms.Label()
        Me.LblMsg3 = New System.Windows.Forms.Label()
        Me.LblMsg4 = New System.Windows.Forms.Label()
        Me.OK_Button = New System.Windows.Forms.Button()
        Me.LblMsg1 = New System.Windows.Forms.Label()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'PictureBox1
        '
        Me.PictureBox1.Location = New System.Drawing.Point(16, 20)
        Me.PictureBox1.Margin = New System.Windows.Forms.Padding(4)
        Me.PictureBox1.Name = "PictureBox1"
        Me.PictureBox1.Size = New System.Drawing.Size(61, 51)
        Me.PictureBox1.TabIndex = 17
        Me.PictureBox1.TabStop = False
        '
        'LblMsg5
        '
        Me.LblMsg5.Location = New System.Drawing.Point(48, 126)
        Me.LblMsg5.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.LblMsg5.Name = "LblMsg5"
        Me.LblMsg5.Size = New System.Drawing.Size(345, 59)
        Me.LblMsg5.TabIndex = 30
        Me.LblMsg5.Text = "　自動的な契約更新は行っておりませんので、引き続きご契約頂ける場合は、お手数ですが「ソフ" & _
    "トウェアレンタル利用申込書」にて手続きをお願い致します。"
        '
        'LblMsg6
        '
        Me.LblMsg6.Location = New System.Drawing.Point(48, 185)
        Me.LblMsg6.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.LblMsg6.Name = "LblMsg6"
        Me.LblMsg6.Size = New System.Drawing.Size(345, 35)
        Me.LblMsg6.TabIndex = 29
        Me.LblMsg6.Text = "　ご使用期限を過ぎますとシステムが起動出来なくなりますのでご注意下さい。" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10)
        '
        'Lblwk3
        '
        Me.Lblwk3.AutoSize = True
        Me.Lblwk3.Location = New System.Drawing.Point(183, 95)
        Me.Lblwk3.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Lblwk3.Name = "Lblwk3"
        Me.Lblwk3.Size = New System.Drawing.Size(15, 15)
        Me.Lblwk3.TabIndex = 28
        Me.Lblwk3.Text = "："
        Me.Lblwk3.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Lblwk2
        '
        Me.Lblwk2.AutoSize = True
        Me.Lblwk2.Location = New System.Drawing.Point(183, 75)
        Me.Lblwk2.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Lblwk2.Name = "Lblwk2"
        Me.Lblwk2.Size = New System.Drawing.Size(15, 15)
        Me.Lblwk2.TabIndex = 27
        Me.Lblwk2.Text = "："
        Me.Lblwk2.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Lblwk1
        '
        Me.Lblwk1.AutoSize = True
        Me.Lblwk1.Location = New System.Drawing.Point(183, 54)
        Me.Lblwk1.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Lblwk1.Name = "Lblwk1"
        Me.Lblwk1.Size = New System.Drawing.Size(15, 15)
        Me.Lblwk1.TabIndex = 26
        Me.Lblwk1.Text = "："
        Me.Lblwk1.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'LblProduct
        '
        Me.LblProduct.AutoSize = True
        Me.LblProduct.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.LblProduct.ForeColor = System.Drawing.Color.Black
        Me.LblProduct.Location = New System.Drawing.Point(203, 54)
        Me.LblProduct.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.LblProduct.Name = "LblProduct"
        Me.LblProduct.Size = New System.Drawing.Size(75, 15)
        Me.LblProduct.TabIndex = 25
        Me.LblProduct.Text = "LblProduct"
        '
        'LblMsg2
        '
        Me.LblMsg2.AutoSize = True
        Me.LblMsg2.Location = New System.Drawing.Point(92, 55)
        Me.LblMsg2.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.LblMsg2.Name = "LblMsg2"
        Me.LblMsg2.Size = New System.Drawing.Size(52, 15)
        Me.LblMsg2.TabIndex = 24
        Me.LblMsg2.Text = "製品名"
        Me.LblMsg2.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'LblLMdate
        '
        Me.LblLMdate.AutoSize = True
        Me.LblLMdate.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.LblLMdate.ForeColor = System.Drawing.Color.Black
        Me.LblLMdate.Location = New System.Drawing.Point(203, 74)
        Me.LblLMdate.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.LblLMdate.Name = "LblLMdate"
        Me.LblLMdate.Size = New System.Drawing.Size(71, 15)
        Me.LblLMdate.TabIndex = 22
        Me.LblLMdate.Text = "LblLMdate"
        Me.LblLMdate.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'ChkView
        '
        Me.ChkView.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.ChkView.AutoSize = True
        Me.ChkView.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.ChkView.Location = New System.Drawing.Point(16, 242)
        Me.ChkView.Margin = New System.Windows.Forms.Padding(4)
        Me.ChkView.Name = "ChkView"
        Me.ChkView.Size = New System.Drawing.Size(191, 16)
        Me.ChkView.TabIndex = 21
        Me.ChkView.Text = "次回からこのメッセージを表示しない"
        Me.ChkView.UseVisualStyleBackColor = True
        '
        'LblDays
        '
        Me.LblDays.AutoSize = True
        Me.LblDays.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.LblDays.ForeColor = System.Drawing.Color.Black
        Me.LblDays.Location = New System.Drawing.Point(203, 94)
        Me.LblDays.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.LblDays.Name = "LblDays"
        Me.LblDays.Size = New System.Drawing.Size(56, 15)
        Me.LblDays.TabIndex = 20
        Me.LblDays.Text = "LblDays"
        Me.LblDays.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'LblMsg3
        '
        Me.LblMsg3.AutoSize = True
        Me.LblMsg3.Location = New System.Drawing.Point(92, 75)
        Me.LblMsg3.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.LblMsg3.Name = "LblMsg3"
        Me.LblMsg3.Size = New System.Drawing.Size(79, 15)
        Me.LblMsg3.TabIndex = 19
        Me.LblMsg3.Text = "ご使用期限"
        Me.LblMsg3.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'LblMsg4
        '
        Me.LblMsg4.AutoSize = True
        Me.LblMsg4.Location = New System.Drawing.Point(92, 95)
        Me.LblMsg4.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.LblMsg4.Name = "LblMsg4"
        Me.LblMsg4.Size = New System.Drawing.Size(61, 15)
        Me.LblMsg4.TabIndex = 18
        Me.LblMsg4.Text = "残り日数"
        Me.LblMsg4.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'OK_Button
        '
        Me.OK_Button.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.OK_Button.Location = New System.Drawing.Point(361, 231)
        Me.OK_Button.Margin = New System.Windows.Forms.Padding(4)
        Me.OK_Button.Name = "OK_Button"
        Me.OK_Button.Size = New System.Drawing.Size(89, 26)
        Me.OK_Button.TabIndex = 16
        Me.OK_Button.Text = "OK"
        '
        'LblMsg1
        '
        Me.LblMsg1.Location = New System.Drawing.Point(75, 22)
        Me.LblMsg1.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.LblMsg1.Name = "LblMsg1"
        Me.LblMsg1.Size = New System.Drawing.Size(316, 19)
        Me.LblMsg1.TabIndex = 23
        Me.LblMsg1.Text = "　ご使用期限が近づいております。"
        '
        'FrmExpiry
        '
        Me.AcceptButton = Me.OK_Button
        Me.AutoScaleDimensions = New System.Drawing.SizeF(8.0!, 15.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(467, 278)
        Me.Controls.Add(Me.PictureBox1)
        Me.Controls.Add(Me.LblMsg5)
        Me.Controls.Add(Me.LblMsg6)
        Me.Controls.Add(Me.Lblwk3)
        Me.Controls.Add(Me.Lblwk2)
        Me.Controls.Add(Me.Lblwk1)
        Me.Controls.Add(Me.LblProduct)
        Me.Controls.Add(Me.LblMsg2)
        Me.Controls.Add(Me.LblLMdate)
        Me.Controls.Add(Me.ChkView)
        Me.Controls.Add(Me.LblDays)
        Me.Controls.Add(Me.LblMsg3)
        Me.Controls.Add(Me.LblMsg4)
        Me.Controls.Add(Me.OK_Button)
        Me.Controls.Add(Me.LblMsg1)
        Me.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Margin = New System.Windows.Forms.Padding(4)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "FrmExpiry"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "frmExpiry"
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents PictureBox1 As System.Windows.Forms.PictureBox
    Friend WithEvents LblMsg5 As System.Windows.Forms.Label
    Friend WithEvents LblMsg6 As System.Windows.Forms.Label
    Friend WithEvents Lblwk3 As System.Windows.Forms.Label
    Friend WithEvents Lblwk2 As System.Windows.Forms.Label
    Friend WithEvents Lblwk1 As System.Windows.Forms.Label
    Friend WithEvents LblProduct As System.Windows.Forms.Label
    Friend WithEvents LblMsg2 As System.Windows.Forms.Label
    Friend WithEvents LblLMdate As System.Windows.Forms.Label
    Friend WithEvents ChkView As System.Windows.Forms.CheckBox
    Friend WithEvents LblDays As System.Windows.Forms.Label
    Friend WithEvents LblMsg3 As System.Windows.Forms.Label
    Friend WithEvents LblMsg4 As System.Windows.Forms.Label
    Friend WithEvents OK_Button As System.Windows.Forms.Button
    Friend WithEvents LblMsg1 As System.Windows.Forms.Label

End Class
