Partial Class frmMain
    Inherits System.Windows.Forms.Form

    Friend WithEvents Txt_bk0045 As System.Windows.Forms.TextBox
    Friend WithEvents Label307 As System.Windows.Forms.Label
    Friend WithEvents Label308 As System.Windows.Forms.Label
    Friend WithEvents Txt_bk0046 As System.Windows.Forms.TextBox
    Friend WithEvents Txt_bk0050 As System.Windows.Forms.TextBox
    Friend WithEvents Label309 As System.Windows.Forms.Label
    Friend WithEvents Txt_bk0049 As System.Windows.Forms.TextBox
    Friend WithEvents Txt_bk0047 As System.Windows.Forms.TextBox
    Friend WithEvents Txt_bk0048 As System.Windows.Forms.TextBox
    Friend WithEvents Gpb_bk0013 As System.Windows.Forms.GroupBox
    Friend WithEvents Label310 As System.Windows.Forms.Label
    Friend WithEvents Label311 As System.Windows.Forms.Label
    Friend WithEvents Txt_bk0065 As System.Windows.Forms.TextBox
    Friend WithEvents Label312 As System.Windows.Forms.Label
    Friend WithEvents Label313 As System.Windows.Forms.Label
    Friend WithEvents Txt_bk0066 As System.Windows.Forms.TextBox
    Friend WithEvents Txt_bk0070 As System.Windows.Forms.TextBox
    Friend WithEvents Label314 As System.Windows.Forms.Label
    Friend WithEvents Txt_bk0069 As System.Windows.Forms.TextBox
    Friend WithEvents Txt_bk0067 As System.Windows.Forms.TextBox
    Friend WithEvents Txt_bk0068 As System.Windows.Forms.TextBox
    Friend WithEvents Gpb_bk0009 As System.Windows.Forms.GroupBox
    Friend WithEvents Label315 As System.Windows.Forms.Label
    Friend WithEvents Label316 As System.Windows.Forms.Label
    Friend WithEvents Txt_bk0039 As System.Windows.Forms.TextBox
    Friend WithEvents Label317 As System.Windows.Forms.Label
    Friend WithEvents Label318 As System.Windows.Forms.Label
    Friend WithEvents Txt_bk0040 As System.Windows.Forms.TextBox
    Friend WithEvents Txt_bk0044 As System.Windows.Forms.TextBox
    Friend WithEvents Label319 As System.Windows.Forms.Label
    Friend WithEvents Txt_bk0043 As System.Windows.Forms.TextBox
    Friend WithEvents Txt_bk0041 As System.Windows.Forms.TextBox
    Friend WithEvents Txt_bk0042 As System.Windows.Forms.TextBox
    Friend WithEvents Gpb_bk0012 As System.Windows.Forms.GroupBox
    Friend WithEvents Label320 As System.Windows.Forms.Label
    Friend WithEvents Label321 As System.Windows.Forms.Label
    Friend WithEvents Txt_bk0057 As System.Windows.Forms.TextBox
    Friend WithEvents Label322 As System.Windows.Forms.Label
    Friend WithEvents Label323 As System.Windows.Forms.Label
    Friend WithEvents Txt_bk0058 As System.Windows.Forms.TextBox
    Friend WithEvents Txt_bk0063 As System.Windows.Forms.TextBox
    Friend WithEvents Label324 As System.Windows.Forms.Label
    Friend WithEvents Txt_bk0062 As System.Windows.Forms.TextBox
End Class
