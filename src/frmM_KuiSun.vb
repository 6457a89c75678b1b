' Declares the controls and shared state of a Windows Forms form. Each panel, label, button, group
' box, radio button and the grid is held in a WithEvents field, so any method with a Handles
' clause naming one of them is wired to its events once the field is assigned. Private arrays can
' hold several radio buttons, text boxes, check boxes or panels, so code can loop over them by
' index instead of naming each field. Two status-label references and a button index are Public,
' so code outside the form can read and set them. Option Strict On makes implicit narrowing
' conversions and late binding compile errors.
Option Strict On
Imports System
Imports System.IO.Directory
Imports AS_MSGBOX.bsMsgBox
Imports SOLLAZA.CG_Comon
Imports SOLLAZA.CG_FORM
Imports SOLLAZA.CG_SQL

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class FrmM_KuiSun
    Inherits System.Windows.Forms.Form

    'Windows フォーム デザイナーで必要です。
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' WithEvents fields start as Nothing. Assigning a new control to one detaches its Handles
    ''' bindings from the old control and attaches them to the new one.
    ''' </summary>
    Friend WithEvents Pnl_gm0504 As System.Windows.Forms.Panel
    Friend WithEvents Panel119 As System.Windows.Forms.Panel
    Friend WithEvents Label282 As System.Windows.Forms.Label
    Friend WithEvents Panel120 As System.Windows.Forms.Panel
    Friend WithEvents Label283 As System.Windows.Forms.Label
    Friend WithEvents Panel122 As System.Windows.Forms.Panel
    Friend WithEvents Label285 As System.Windows.Forms.Label
    Friend WithEvents Panel123 As System.Windows.Forms.Panel
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents Pnl_gm0505 As System.Windows.Forms.Panel
    Friend WithEvents Panel43 As System.Windows.Forms.Panel
    Friend WithEvents Label209 As System.Windows.Forms.Label
    Friend WithEvents Panel33 As System.Windows.Forms.Panel
    Friend WithEvents Label205 As System.Windows.Forms.Label
    Friend WithEvents Panel20 As System.Windows.Forms.Panel
    Friend WithEvents Label207 As System.Windows.Forms.Label
    Friend WithEvents Panel7 As System.Windows.Forms.Panel
    Friend WithEvents Label208 As System.Windows.Forms.Label
    Friend WithEvents Panel16 As System.Windows.Forms.Panel
    Friend WithEvents Label206 As System.Windows.Forms.Label
    Friend WithEvents Panel27 As System.Windows.Forms.Panel
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents Pnl_gm0506 As System.Windows.Forms.Panel
    Friend WithEvents Panel116 As System.Windows.Forms.Panel
    Friend WithEvents Label276 As System.Windows.Forms.Label
    Friend WithEvents Panel111 As System.Windows.Forms.Panel
    Friend WithEvents Label271 As System.Windows.Forms.Label
    Friend WithEvents Panel79 As System.Windows.Forms.Panel
    Friend WithEvents Label243 As System.Windows.Forms.Label
    Friend WithEvents Panel112 As System.Windows.Forms.Panel
    Friend WithEvents Label272 As System.Windows.Forms.Label
    Friend WithEvents Panel82 As System.Windows.Forms.Panel
    Friend WithEvents Label245 As System.Windows.Forms.Label
    Friend WithEvents Panel113 As System.Windows.Forms.Panel
    Friend WithEvents Label273 As System.Windows.Forms.Label
    Friend WithEvents Panel106 As System.Windows.Forms.Panel
    Friend WithEvents Label248 As System.Windows.Forms.Label
    Friend WithEvents Panel114 As System.Windows.Forms.Panel
    Friend WithEvents Label274 As System.Windows.Forms.Label
    Friend WithEvents Panel107 As System.Windows.Forms.Panel
    Friend WithEvents Label251 As System.Windows.Forms.Label
    Friend WithEvents Panel115 As System.Windows.Forms.Panel
    Friend WithEvents Label275 As System.Windows.Forms.Label
    Friend WithEvents Panel108 As System.Windows.Forms.Panel
    Friend WithEvents Label268 As System.Windows.Forms.Label
    Friend WithEvents Panel109 As System.Windows.Forms.Panel
    Friend WithEvents Label7 As System.Windows.Forms.Label
    ''' <summary>
    ''' The grid is typed as AEC_GRID, not as a standard Windows Forms control, so its members and
    ''' events come from that type.
    ''' </summary>
    Friend WithEvents GridofKuito As AEC_GRID
    Friend WithEvents Bt_Help053 As System.Windows.Forms.Button
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents Rbt_gm0555 As System.Windows.Forms.RadioButton
    Friend WithEvents Rbt_gm0554 As System.Windows.Forms.RadioButton
    Friend WithEvents Gpb_gm0530 As System.Windows.Forms.GroupBox
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Rbt_gm0558 As System.Windows.Forms.RadioButton
    Friend WithEvents Rbt_gm0557 As System.Windows.Forms.RadioButton
    Friend WithEvents Rbt_gm0556 As System.Windows.Forms.RadioButton

#Region "係空間 変数,文字（数字）型定数の定義"

    ''' <summary>
    ''' These arrays are declared without a size and stay Nothing until an array is assigned, so
    ''' indexing them before then throws a NullReferenceException.
    ''' </summary>
    Private Rbt_gm05() As RadioButton            ' (1.1) 見出名 ラジオボタン
    Private Txt_gm05() As TextBox                ' (2.2) 見出名 テキスト
    Private Chk_gm05() As CheckBox                ' (3.3) 見出名 チェックボタン


    ''' <summary>
    ''' Like the arrays above, these panel arrays stay Nothing until an array is assigned to them.
    ''' </summary>
    Private Pnl_kui05() As System.Windows.Forms.Panel
    Private Pnl_ktou05() As System.Windows.Forms.Panel

    ''' <summary>
    ''' Only references are declared here and no label is created, so both stay Nothing until code
    ''' assigns them.
    ''' </summary>
    Public stb1 As ToolStripStatusLabel                         'フォームツールタン表示
    Public stb2 As ToolStripStatusLabel                         'フォームツールタン表示

    ''' <summary>
    ''' An Integer field defaults to 0, which is also a valid array index, so 0 alone cannot show
    ''' that no index has been stored yet.
    ''' </summary>
    Public B_Index                      As Integer           ' ボタンUP Index
#End Region


End Class
