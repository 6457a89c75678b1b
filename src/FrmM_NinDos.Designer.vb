<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FrmM_NinDos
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
        Me.Tab_C011 = New System.Windows.Forms.TabControl()
        Me.SuspendLayout()
        '
        'Tab_C011
        '
        Me.Tab_C011.ItemSize = New System.Drawing.Size(160, 24)
        Me.Tab_C011.Location = New System.Drawing.Point(105, 133)
        Me.Tab_C011.Margin = New System.Windows.Forms.Padding(4)
        Me.Tab_C011.Name = "Tab_C011"
        Me.Tab_C011.SelectedIndex = 0
        Me.Tab_C011.Size = New System.Drawing.Size(944, 566)
        Me.Tab_C011.SizeMode = System.Windows.Forms.TabSizeMode.Fixed
        Me.Tab_C011.TabIndex = 34
        '
        'FrmM_NinDos
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(8.0!, 15.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(1432, 1025)
        Me.Controls.Add(Me.Tab_C011)
        Me.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.Name = "FrmM_NinDos"
        Me.Text = "FrmM_NinDos"
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents Tab_C011 As System.Windows.Forms.TabControl
End Class
