Partial Class frmMain
    Inherits System.Windows.Forms.Form

    Friend WithEvents MenuItem_Input008 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents MenuItem_Input009 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents MenuItem_Input010 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents F_ToolStripMenuItem02 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents MenuItem_APD00 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents MenuItem_APD01 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents F_ToolStripMenuItem03 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents MenuItem_RunCal As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents MenuItem_RunDsp As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents F_ToolStripMenuItem04 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents MenuItem_HelpM As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents MenuItem_HelpN As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator6 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents MenuItem_HelpV As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator7 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents MenuItem_User_Page As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents MenuItem_RevRec As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents MenuItem_Update As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents MenuItem_NewVer As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents Tab_C000 As System.Windows.Forms.TabControl
    Friend WithEvents Tab_P001 As System.Windows.Forms.TabPage
    Friend WithEvents Bt_Help001 As System.Windows.Forms.Button
    Friend WithEvents Gpb_gm0011 As System.Windows.Forms.GroupBox
    Friend WithEvents Txt_gm0016 As System.Windows.Forms.TextBox
    Friend WithEvents Label298 As System.Windows.Forms.Label
    Friend WithEvents Gpb_gm0010 As System.Windows.Forms.GroupBox
    Friend WithEvents Txt_gm0015 As System.Windows.Forms.TextBox
    Friend WithEvents Label299 As System.Windows.Forms.Label
    Friend WithEvents Gpb_gm0009 As System.Windows.Forms.GroupBox
    Friend WithEvents Txt_gm0014 As System.Windows.Forms.TextBox
    Friend WithEvents Label300 As System.Windows.Forms.Label
    Friend WithEvents Txt_gm0013 As System.Windows.Forms.TextBox
    Friend WithEvents Label301 As System.Windows.Forms.Label
    Friend WithEvents Gpb_gm0008 As System.Windows.Forms.GroupBox
    Friend WithEvents Txt_gm0012 As System.Windows.Forms.TextBox
    Friend WithEvents Label302 As System.Windows.Forms.Label
    Friend WithEvents Rbt_gm0011 As System.Windows.Forms.RadioButton
    Friend WithEvents Rbt_gm0010 As System.Windows.Forms.RadioButton
    Friend WithEvents Rbt_gm0009 As System.Windows.Forms.RadioButton
    Friend WithEvents Gpb_gm0007 As System.Windows.Forms.GroupBox
    Friend WithEvents Txt_gm0011 As System.Windows.Forms.TextBox
    Friend WithEvents Label303 As System.Windows.Forms.Label
    Friend WithEvents Txt_gm0010 As System.Windows.Forms.TextBox
    Friend WithEvents Label304 As System.Windows.Forms.Label
    Friend WithEvents Tab_P002 As System.Windows.Forms.TabPage
    Friend WithEvents Gpb_bk0010 As System.Windows.Forms.GroupBox
    Friend WithEvents Label305 As System.Windows.Forms.Label
    Friend WithEvents Label306 As System.Windows.Forms.Label

End Class
