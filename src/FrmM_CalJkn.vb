Imports AS_MSGBOX.MSGBOX0
Imports SOLLAZA.CLS_M_CalJkn
Imports SOLLAZA.M_CalJkn
Imports SOLLAZA.M_CalKyu

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class FrmM_CalJkn
    Inherits System.Windows.Forms.Form

    'Windows フォーム デザイナで必要です。
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' Friend makes these controls reachable from any code in the same assembly. WithEvents lets a
    ''' Handles clause bind to them, and Visual Basic moves that handler to the new control whenever
    ''' one of these fields is reassigned. Each field holds Nothing until it is assigned.
    ''' </summary>
    Friend WithEvents Rbt_gm0521 As System.Windows.Forms.RadioButton
    Friend WithEvents Rbt_gm0520 As System.Windows.Forms.RadioButton
    Friend WithEvents Rbt_gm0519 As System.Windows.Forms.RadioButton
    ''' <summary>
    ''' Windows Forms makes radio buttons exclude each other only when they share a parent
    ''' container, so moving a radio button into or out of a GroupBox changes which choices clear
    ''' each other.
    ''' </summary>
    Friend WithEvents Gpb_gm0512 As System.Windows.Forms.GroupBox
    Friend WithEvents Lbl_gm0500_RenketuTeigen As System.Windows.Forms.Label
    ''' <summary>
    ''' TextBox.Text is always a String, so any code that reads a number from this box must parse it
    ''' and handle empty or non-numeric entry itself.
    ''' </summary>
    Friend WithEvents Txt_gm0502 As System.Windows.Forms.TextBox
    Friend WithEvents Rbt_gm0518 As System.Windows.Forms.RadioButton
    Friend WithEvents Rbt_gm0517 As System.Windows.Forms.RadioButton
    Friend WithEvents Gpb_gm0511 As System.Windows.Forms.GroupBox
    Friend WithEvents Rbt_gm0516 As System.Windows.Forms.RadioButton
    Friend WithEvents Rbt_gm0515 As System.Windows.Forms.RadioButton
    Friend WithEvents Gpb_gm0504 As System.Windows.Forms.GroupBox
    Friend WithEvents Label105 As System.Windows.Forms.Label
    Friend WithEvents Txt_gm0501 As System.Windows.Forms.TextBox
    Friend WithEvents Label123 As System.Windows.Forms.Label
    Friend WithEvents Gpb_gm0502 As System.Windows.Forms.GroupBox
    Friend WithEvents Rbt_gm0506 As System.Windows.Forms.RadioButton
    Friend WithEvents Rbt_gm0505 As System.Windows.Forms.RadioButton
    Friend WithEvents Gpb_gm0503 As System.Windows.Forms.GroupBox
    Friend WithEvents Label108 As System.Windows.Forms.Label
    Friend WithEvents Txt_gm0500 As System.Windows.Forms.TextBox
    Friend WithEvents Label84 As System.Windows.Forms.Label
    Friend WithEvents Gpb_gm0501 As System.Windows.Forms.GroupBox
    Friend WithEvents Rbt_gm0504 As System.Windows.Forms.RadioButton
    Friend WithEvents Rbt_gm0503 As System.Windows.Forms.RadioButton
    Friend WithEvents Gpb_gm0500 As System.Windows.Forms.GroupBox
    Friend WithEvents Rbt_gm0502 As System.Windows.Forms.RadioButton
    Friend WithEvents Rbt_gm0501 As System.Windows.Forms.RadioButton
    Friend WithEvents Rbt_gm0500 As System.Windows.Forms.RadioButton
    ''' <summary>
    ''' Because this button is declared WithEvents, its Click event can be handled through a Handles
    ''' clause rather than an explicit AddHandler call.
    ''' </summary>
    Friend WithEvents Bt_Help013 As System.Windows.Forms.Button
    Friend WithEvents Gpb_gm0312 As System.Windows.Forms.GroupBox
    Friend WithEvents Rbt_gm0140 As System.Windows.Forms.RadioButton
    Friend WithEvents Rbt_gm0141 As System.Windows.Forms.RadioButton

	'//共用テキストボックス
	Dim Txt_gm010() As TextBox
	'//共用ラジオボタン
	Dim Rbt_gm010() As RadioButton

	'//共用テキストボックス
	Dim Txt_gm011() As TextBox
	'//共用ラジオボタン
	Dim Rbt_gm011() As RadioButton

	'//共用テキストボックス
	Dim Txt_gm012() As TextBox
	'//共用チェックボックス（改行）
	Dim Chk_gm012() As CheckBox
	'//共用ラジオボタン
	Dim Rbt_gm012() As RadioButton

	'//バイタル用グラフィック
	Dim Pic_bm0800 As Graphics

	'//共用ラジオボタン
	Dim Rbt_gm05() As RadioButton
	'//共用テキストボックス
	Dim Txt_gm05() As TextBox

	''' <summary>
	''' Public rather than WithEvents, so other classes can assign these directly, but no Handles
	''' clause can bind to them. Both hold Nothing until assigned, so setting their Text before then
	''' throws a NullReferenceException.
	''' </summary>
	Public stb1 As ToolStripStatusLabel
	''' <summary>
	''' The summary above is attached only to stb1 in generated documentation, but stb2 has the same
	''' Public, non-WithEvents declaration and stays Nothing until it is assigned.
	''' </summary>
	Public stb2 As ToolStripStatusLabel

End Class
