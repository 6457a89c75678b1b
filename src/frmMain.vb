' Declares the form's field state: control arrays declared without bounds, integer switches,
' Single and Double mouse coordinates, and a file-name string.
Imports AS_MSGBOX
Imports CF_WTN_WIN
Imports System.Runtime.InteropServices
Imports System.ComponentModel
Imports AEC.Security
Imports System.IO.Compression
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class frmMain
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Arrays declared without bounds are Nothing until assigned, so indexing them first throws
    ''' NullReferenceException.
    ''' </summary>
    Dim Tab_gm() As TabControl
    Dim ToolBt() As ToolStripButton
    Dim ToolSt() As ToolStripMenuItem
    Dim SelPtnB As Integer
    Dim Old_Fra As Integer
    Dim Flg_Lst_Sw As Integer
    Dim Lost_Foucs_sw As Integer
    Dim Mouse_GX As Single, Mouse_GY As Single
    Dim Mouse_KX As Double, Mouse_KY As Double
    Dim zno As Integer
    ''' <summary>
    ''' The single As clause covers all four names, so Bmx and Bmy are Single too.
    ''' </summary>
    Dim Bmx, Bmy, X, Y As Single
    Dim DspModeSw As Integer
    Dim Rbutton As Integer
    Dim Pfname As String
    ''' <summary>
    ''' Having no As clause, this field is typed Object and used late-bound.
    ''' </summary>
    Dim Kui_Kjn_Sw

    Dim Bt_Help() As Button
    Dim Txt_gm00() As TextBox
    Dim Chk_gm00() As CheckBox
    Dim Rbt_gm00() As RadioButton
    Dim Txt_sf00() As TextBox
    Dim Txt_bk00() As TextBox
    Dim Rbt_bk00() As RadioButton

    'Windows フォーム デザイナーで必要です。
    Private components As System.ComponentModel.IContainer

End Class
