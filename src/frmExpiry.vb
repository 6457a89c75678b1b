' Shows a notice with a day count, a formatted date, the product name and a check box; the
' ShowDialog overload stores the caller's values in fields, and the Load handler then writes them
' into the controls.
Option Compare Text
Option Strict On
Option Explicit On

Imports System.Collections.Specialized.BitVector32

Public Class FrmExpiry
    Dim oDays As Integer
    Dim oEMsw As String
    Dim oDate As String
    ''' <summary>
    ''' The fields must be set before MyBase.ShowDialog raises Load, which reads them.
    ''' </summary>
    Public Shadows Function ShowDialog(ByVal Owner As System.Windows.Forms.IWin32Window, ByVal wDate As String, ByVal wDays As Integer, ByVal wEMsw As String) As System.Windows.Forms.DialogResult
        oDays = wDays
        oEMsw = wEMsw
        oDate = wDate
        Return MyBase.ShowDialog(Owner)
    End Function
    Private Sub OK_Button_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles OK_Button.Click
        Me.DialogResult = Windows.Forms.DialogResult.OK
        Me.Close()
    End Sub

    Private Sub FrmExpiry_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        ' Centers the form on the primary screen's working area, e.g. a working height of 1040 and
        ' a form height of 300 give Top 370.
        Top = CInt(Screen.PrimaryScreen.WorkingArea.Height / 2 - Me.Height / 2)
        Left = CInt(Screen.PrimaryScreen.WorkingArea.Width / 2 - Me.Width / 2)

        Me.Text = "お知らせ"
        Me.PictureBox1.Image = SystemIcons.Information.ToBitmap
        LblDays.Text = CStr(oDays) & "日"
        LblLMdate.Text = Format(DateValue(oDate), "yyyy年MM月dd日")
        LblProduct.Text = My.Application.Info.ProductName
        ' Only the exact string "1" checks the box; any other value leaves it unchecked.
        If oEMsw = "1" Then
            ChkView.CheckState = CheckState.Checked
        Else
            ChkView.CheckState = CheckState.Unchecked
        End If
    End Sub
End Class
