Partial Class frmMain
    Inherits System.Windows.Forms.Form

    Friend WithEvents Txt_bk0022 As System.Windows.Forms.TextBox
    Friend WithEvents Txt_bk0026 As System.Windows.Forms.TextBox
    Friend WithEvents Label345 As System.Windows.Forms.Label
    Friend WithEvents Txt_bk0025 As System.Windows.Forms.TextBox
    Friend WithEvents Txt_bk0023 As System.Windows.Forms.TextBox
    Friend WithEvents Txt_bk0024 As System.Windows.Forms.TextBox
    Friend WithEvents Gpb_bk0005 As System.Windows.Forms.GroupBox
    Friend WithEvents Label346 As System.Windows.Forms.Label
    Friend WithEvents Label348 As System.Windows.Forms.Label
    Friend WithEvents Txt_bk0015 As System.Windows.Forms.TextBox
    Friend WithEvents Label349 As System.Windows.Forms.Label
    Friend WithEvents Label350 As System.Windows.Forms.Label
    Friend WithEvents Txt_bk0016 As System.Windows.Forms.TextBox
    Friend WithEvents Txt_bk0020 As System.Windows.Forms.TextBox
    Friend WithEvents Label351 As System.Windows.Forms.Label
    Friend WithEvents Txt_bk0019 As System.Windows.Forms.TextBox
    Friend WithEvents Txt_bk0017 As System.Windows.Forms.TextBox
    Friend WithEvents Txt_bk0018 As System.Windows.Forms.TextBox
    Friend WithEvents Bt_Help002 As System.Windows.Forms.Button
    Friend WithEvents Gpb_bk0000 As System.Windows.Forms.GroupBox
    Friend WithEvents Gpb_bk0003 As System.Windows.Forms.GroupBox
    Friend WithEvents Label352 As System.Windows.Forms.Label
    Friend WithEvents Label353 As System.Windows.Forms.Label
    Friend WithEvents Txt_bk0009 As System.Windows.Forms.TextBox
    Friend WithEvents Label354 As System.Windows.Forms.Label
    Friend WithEvents Label355 As System.Windows.Forms.Label
    Friend WithEvents Txt_bk0010 As System.Windows.Forms.TextBox
    Friend WithEvents Txt_bk0014 As System.Windows.Forms.TextBox
    Friend WithEvents Label356 As System.Windows.Forms.Label
    Friend WithEvents Txt_bk0013 As System.Windows.Forms.TextBox
    Friend WithEvents Txt_bk0011 As System.Windows.Forms.TextBox
    Friend WithEvents Txt_bk0012 As System.Windows.Forms.TextBox
    Friend WithEvents Gpb_bk0001 As System.Windows.Forms.GroupBox
    Friend WithEvents Label357 As System.Windows.Forms.Label
    Friend WithEvents Gpb_bk0002 As System.Windows.Forms.GroupBox
    Friend WithEvents Rbt_bk0001 As System.Windows.Forms.RadioButton
    Friend WithEvents Rbt_bk0000 As System.Windows.Forms.RadioButton
    Friend WithEvents Label358 As System.Windows.Forms.Label
    Friend WithEvents Txt_bk0006 As System.Windows.Forms.TextBox
    Friend WithEvents Txt_bk0008 As System.Windows.Forms.TextBox
    Friend WithEvents Txt_bk0000 As System.Windows.Forms.TextBox
    Friend WithEvents Txt_bk0007 As System.Windows.Forms.TextBox
    Friend WithEvents Label359 As System.Windows.Forms.Label
    Friend WithEvents Label360 As System.Windows.Forms.Label
End Class
