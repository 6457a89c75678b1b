<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class frmRslt
    Inherits System.Windows.Forms.Form

    'Windows フォーム デザイナで必要です。
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' Each control is declared Friend WithEvents, so code anywhere in the same assembly can reach
    ''' it. Any method tied to it with a Handles clause is detached from the old control and
    ''' attached to the new one whenever the field is reassigned.
    ''' </summary>
    Friend WithEvents Label33 As Label
    Friend WithEvents Label34 As Label
    Friend WithEvents Panel21 As Panel
    Friend WithEvents Label10 As Label
    Friend WithEvents Panel49 As Panel
    Friend WithEvents Label11 As Label
    Friend WithEvents Panel52 As Panel
    Friend WithEvents Label12 As Label
    Friend WithEvents Label13 As Label
    Friend WithEvents Label14 As Label
    Friend WithEvents Panel62 As Panel
    Friend WithEvents Label16 As Label
    Friend WithEvents Label17 As Label
    Friend WithEvents Label18 As Label
    Friend WithEvents Panel63 As Panel
    Friend WithEvents Label19 As Label
    Friend WithEvents Label20 As Label
    Friend WithEvents Label21 As Label
    Friend WithEvents Panel64 As Panel
    Friend WithEvents Label22 As Label
    Friend WithEvents Panel65 As Panel
    Friend WithEvents Label23 As Label
    Friend WithEvents Label24 As Label
    Friend WithEvents Label25 As Label
    Friend WithEvents Panel66 As Panel
    Friend WithEvents Label26 As Label
    Friend WithEvents Label27 As Label
    Friend WithEvents Label28 As Label
    Friend WithEvents Panel67 As Panel
    Friend WithEvents Label29 As Label
    Friend WithEvents Label30 As Label
    Friend WithEvents Label31 As Label
    ''' <summary>
    ''' These fields stay Nothing until a control is assigned, so reading their members earlier
    ''' throws a NullReferenceException.
    ''' </summary>
    Friend WithEvents Panel1 As Panel
    Friend WithEvents Panel53 As Panel
    ''' <summary>
    ''' Renaming either title label means updating every reference and Handles clause that uses this
    ''' name.
    ''' </summary>
    Friend WithEvents Lbl_Yit_Rst_Title As Label
    Friend WithEvents Lbl_Tai_Rst_Title As Label
    Friend WithEvents Panel31 As Panel
    Friend WithEvents Panel28 As Panel

End Class
