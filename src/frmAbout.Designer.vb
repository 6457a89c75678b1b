<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmAbout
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
        Me.LblSysName = New System.Windows.Forms.Label()
        Me.LblVersion = New System.Windows.Forms.Label()
        Me.GrpUser = New System.Windows.Forms.GroupBox()
        Me.LblName = New System.Windows.Forms.Label()
        Me.LblUID = New System.Windows.Forms.Label()
        Me.LblPKEY = New System.Windows.Forms.Label()
        Me.LblPCNO = New System.Windows.Forms.Label()
        Me.TxtName = New System.Windows.Forms.TextBox()
        Me.TxtUID = New System.Windows.Forms.TextBox()
        Me.TxtPKEY = New System.Windows.Forms.TextBox()
        Me.TxtPCNO = New System.Windows.Forms.TextBox()
        Me.Regist_Button = New System.Windows.Forms.Button()
        Me.OK_Button = New System.Windows.Forms.Button()
        Me.GrpUser.SuspendLayout()
        Me.SuspendLayout()
        '
        'LblSysName
        '
        Me.LblSysName.AutoSize = True
        Me.LblSysName.Font = New System.Drawing.Font("MS UI Gothic", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.LblSysName.Location = New System.Drawing.Point(16, 16)
        Me.LblSysName.Name = "LblSysName"
        Me.LblSysName.Size = New System.Drawing.Size(75, 21)
        Me.LblSysName.TabIndex = 0
        Me.LblSysName.Text = "製品名"
        '
        'LblVersion
        '
        Me.LblVersion.AutoSize = True
        Me.LblVersion.Location = New System.Drawing.Point(18, 48)
        Me.LblVersion.Name = "LblVersion"
        Me.LblVersion.Size = New System.Drawing.Size(40, 15)
        Me.LblVersion.TabIndex = 1
        Me.LblVersion.Text = "0.0.0"
        '
        'GrpUser
        '
        Me.GrpUser.Controls.Add(Me.LblName)
        Me.GrpUser.Controls.Add(Me.TxtName)
        Me.GrpUser.Controls.Add(Me.LblUID)
        Me.GrpUser.Controls.Add(Me.TxtUID)
        Me.GrpUser.Controls.Add(Me.LblPKEY)
        Me.GrpUser.Controls.Add(Me.TxtPKEY)
        Me.GrpUser.Controls.Add(Me.LblPCNO)
        Me.GrpUser.Controls.Add(Me.TxtPCNO)
        Me.GrpUser.Controls.Add(Me.Regist_Button)
        Me.GrpUser.Location = New System.Drawing.Point(16, 80)
        Me.GrpUser.Name = "GrpUser"
        Me.GrpUser.Size = New System.Drawing.Size(400, 176)
        Me.GrpUser.TabIndex = 2
        Me.GrpUser.TabStop = False
        Me.GrpUser.Text = "ユーザー登録"
        '
        'LblName
        '
        Me.LblName.AutoSize = True
        Me.LblName.Location = New System.Drawing.Point(16, 28)
        Me.LblName.Name = "LblName"
        Me.LblName.Size = New System.Drawing.Size(37, 15)
        Me.LblName.TabIndex = 0
        Me.LblName.Text = "名前"
        '
        'TxtName
        '
        Me.TxtName.Location = New System.Drawing.Point(128, 24)
        Me.TxtName.Name = "TxtName"
        Me.TxtName.Size = New System.Drawing.Size(256, 22)
        Me.TxtName.TabIndex = 1
        '
        'LblUID
        '
        Me.LblUID.AutoSize = True
        Me.LblUID.Location = New System.Drawing.Point(16, 58)
        Me.LblUID.Name = "LblUID"
        Me.LblUID.Size = New System.Drawing.Size(82, 15)
        Me.LblUID.TabIndex = 2
        Me.LblUID.Text = "ユーザーID"
        '
        'TxtUID
        '
        Me.TxtUID.Location = New System.Drawing.Point(128, 54)
        Me.TxtUID.Name = "TxtUID"
        Me.TxtUID.Size = New System.Drawing.Size(256, 22)
        Me.TxtUID.TabIndex = 3
        '
        'LblPKEY
        '
        Me.LblPKEY.AutoSize = True
        Me.LblPKEY.Location = New System.Drawing.Point(16, 88)
        Me.LblPKEY.Name = "LblPKEY"
        Me.LblPKEY.Size = New System.Drawing.Size(67, 15)
        Me.LblPKEY.TabIndex = 4
        Me.LblPKEY.Text = "パスワード"
        '
        'TxtPKEY
        '
        Me.TxtPKEY.Location = New System.Drawing.Point(128, 84)
        Me.TxtPKEY.Name = "TxtPKEY"
        Me.TxtPKEY.PasswordChar = Global.Microsoft.VisualBasic.ChrW(42)
        Me.TxtPKEY.Size = New System.Drawing.Size(256, 22)
        Me.TxtPKEY.TabIndex = 5
        '
        'LblPCNO
        '
        Me.LblPCNO.AutoSize = True
        Me.LblPCNO.Location = New System.Drawing.Point(16, 118)
        Me.LblPCNO.Name = "LblPCNO"
        Me.LblPCNO.Size = New System.Drawing.Size(52, 15)
        Me.LblPCNO.TabIndex = 6
        Me.LblPCNO.Text = "PC番号"
        '
        'TxtPCNO
        '
        Me.TxtPCNO.Location = New System.Drawing.Point(128, 114)
        Me.TxtPCNO.Name = "TxtPCNO"
        Me.TxtPCNO.Size = New System.Drawing.Size(256, 22)
        Me.TxtPCNO.TabIndex = 7
        '
        'Regist_Button
        '
        Me.Regist_Button.Location = New System.Drawing.Point(295, 142)
        Me.Regist_Button.Name = "Regist_Button"
        Me.Regist_Button.Size = New System.Drawing.Size(89, 26)
        Me.Regist_Button.TabIndex = 8
        Me.Regist_Button.Text = "登録"
        '
        'OK_Button
        '
        Me.OK_Button.Location = New System.Drawing.Point(327, 268)
        Me.OK_Button.Name = "OK_Button"
        Me.OK_Button.Size = New System.Drawing.Size(89, 26)
        Me.OK_Button.TabIndex = 3
        Me.OK_Button.Text = "OK"
        '
        'frmAbout
        '
        Me.AcceptButton = Me.OK_Button
        Me.AutoScaleDimensions = New System.Drawing.SizeF(8.0!, 15.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(432, 308)
        Me.Controls.Add(Me.LblSysName)
        Me.Controls.Add(Me.LblVersion)
        Me.Controls.Add(Me.GrpUser)
        Me.Controls.Add(Me.OK_Button)
        Me.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmAbout"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "バージョン情報"
        Me.GrpUser.ResumeLayout(False)
        Me.GrpUser.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents LblSysName As System.Windows.Forms.Label
    Friend WithEvents LblVersion As System.Windows.Forms.Label
    Friend WithEvents GrpUser As System.Windows.Forms.GroupBox
    Friend WithEvents LblName As System.Windows.Forms.Label
    Friend WithEvents LblUID As System.Windows.Forms.Label
    Friend WithEvents LblPKEY As System.Windows.Forms.Label
    Friend WithEvents LblPCNO As System.Windows.Forms.Label
    Friend WithEvents TxtName As System.Windows.Forms.TextBox
    Friend WithEvents TxtUID As System.Windows.Forms.TextBox
    Friend WithEvents TxtPKEY As System.Windows.Forms.TextBox
    Friend WithEvents TxtPCNO As System.Windows.Forms.TextBox
    Friend WithEvents Regist_Button As System.Windows.Forms.Button
    Friend WithEvents OK_Button As System.Windows.Forms.Button

End Class
