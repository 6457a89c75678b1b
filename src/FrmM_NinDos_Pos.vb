''' <summary>
''' Holds one side's three FrmM_NinDos_Dat case panels, created once by Set_Control_NDs. Their pages
''' are kept in Tab_Pg50, so the owner can add only the enabled ones through SetNDsPage. SetTabData
''' and GetTabData then forward to the panel at that index.
''' </summary>
Public Class FrmM_NinDos_Pos
    Public P_Index As Integer
    Public K_Index As Integer
    Public frmDat() As FrmM_NinDos_Dat

    Private Sub FrmM_NinDos_Pos_Load(sender As Object, e As EventArgs) Handles MyBase.Load
    End Sub

    Private Tab_Pg50() As TabPage

    Public Sub Set_Control_NDs(BkColor As Color, p As Integer)

        ReDim frmDat(3 - 1)
        ReDim Tab_Pg50(3 - 1)

        ' A p other than 0 or 1 leaves the title unchanged.
        Select Case p
            Case 0
                Tab_P050.Text = "主働側"
            Case 1
                Tab_P050.Text = "受働側"
        End Select

        For Index = 0 To frmDat.Length - 1
            frmDat(Index) = New FrmM_NinDos_Dat
            frmDat(Index).K_Index = K_Index
            frmDat(Index).P_Index = P_Index
            frmDat(Index).D_Index = Index
            frmDat(Index).Set_Control_NDs(BkColor, p)
            Tab_P050.BackColor = BkColor

            Tab_Pg50(Index) = frmDat(Index).Tab_P00
        Next

    End Sub

    Public Sub SetNDsPage(Index As Integer, p As Integer)
        ' Index must be 0 to 2, and the caller clears Tab_C005 beforehand.
        Tab_C005.TabPages.Add(Tab_Pg50(Index))
        frmDat(Index).Set_PageName(p)
    End Sub

    Public Sub SetTabData(Index As Integer)
        frmDat(Index).SetTabData()
    End Sub

    Public Sub GetTabData(Index As Integer)
        frmDat(Index).GetTabData()
    End Sub

End Class
