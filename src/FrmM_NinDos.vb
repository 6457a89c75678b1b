''' <summary>
''' Builds two FrmM_NinDos_Knt child forms and puts each one's Tab_P050 page into Tab_C011.
''' Set_Control_NDs must run first to create the children, and SetTabData_NDs and GetTabData_NDs
''' then pass the data calls to each child in index order.
''' </summary>
Public Class FrmM_NinDos

    '個別贈与 Class 定義
    Dim frmKnt() As FrmM_NinDos_Knt

    Private Sub FrmM_NinDos_Load(sender As Object, e As EventArgs) Handles MyBase.Load

    End Sub

    '画面初期表示
    Public Sub Set_Control_NDs(ByVal BkColor As Color)
        ' The upper bound of 1 gives two slots, at indices 0 and 1.
        ReDim frmKnt(1) '（個人、法人別）
        Me.Tab_C011.Font = Me.Font
        For iX As Integer = 0 To frmKnt.Length - 1
            frmKnt(iX) = New FrmM_NinDos_Knt
            frmKnt(iX).K_Index = iX

            frmKnt(iX).Set_Control_NDs(BkColor)
            Me.Tab_C011.TabPages.Add(frmKnt(iX).Tab_P050)
        Next iX
    End Sub

    Public Sub SetTabData_NDs()

        For iX As Integer = 0 To frmKnt.Length - 1
            frmKnt(iX).Set_TabData_NDs()
        Next iX
    End Sub

    Public Sub GetTabData_NDs()

        For iX As Integer = 0 To frmKnt.Length - 1
            frmKnt(iX).Get_TabData_NDs()
        Next iX
    End Sub
End Class
