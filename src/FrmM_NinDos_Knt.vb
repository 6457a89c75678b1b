
''' <summary>
''' Builds the check page for either sheet piles or piles and fills it with two side pages (index 0
''' active, 1 passive), each a FrmM_NinDos_Pos. Set_Control_NDs must run first, because it creates
''' frmPos, which Set_TabData_NDs and Get_TabData_NDs then walk. Both data methods pass only the
''' enabled load cases to each side, by index 0 to 2.
''' </summary>
Public Class FrmM_NinDos_Knt
    Public K_Index As Integer '0=矢板 1=杭
    Public frmPos() As FrmM_NinDos_Pos

    Private Sub FrmM_NinDos_Knt_Load(sender As Object, e As EventArgs) Handles MyBase.Load
    End Sub

    Public Sub Set_Control_NDs(BkColor As Color)

        ' Any K_Index other than 0 gets the pile title.
        Select Case K_Index
            Case 0
                Tab_P050.Text = "矢板の検討"
            Case Else
                Tab_P050.Text = "杭の検討"
        End Select

        ReDim frmPos(2 - 1)

        For pIndex = 0 To frmPos.Length - 1
            frmPos(pIndex) = New FrmM_NinDos_Pos
            frmPos(pIndex).K_Index = K_Index
            frmPos(pIndex).P_Index = pIndex
            frmPos(pIndex).Set_Control_NDs(BkColor, pIndex)
            Tab_C005.TabPages.Add(frmPos(pIndex).Tab_P050)
        Next

    End Sub

    Public Sub Set_TabData_NDs()
        For pIndex = 0 To frmPos.Length - 1
            ' Clearing first lets this run again without adding duplicate case pages.
            frmPos(pIndex).Tab_C005.TabPages.Clear()
            Dim iSCase As Integer
            Dim iDCase As Integer
            For Index = 0 To 3 - 1
                iSCase = WTN.jk.c_case(Index)
                iDCase = 1
                ' With skijun 1 or 3 the third case is skipped, and 3 also passes page-name flag 0
                ' instead of 1; e.g. c_case = {1, 0, 2} with skijun 3 adds only case 0, flagged 0.
                Select Case WTN.jk.skijun
                    Case 1
                        If Index = 2 Then iSCase = 0
                    Case 3
                        If Index = 2 Then iSCase = 0
                        iDCase = 0
                End Select
                If iSCase <> 0 Then
                    frmPos(pIndex).SetNDsPage(Index, iDCase)
                    frmPos(pIndex).SetTabData(Index)
                End If
            Next
        Next
    End Sub

    Public Sub Get_TabData_NDs()
        For pIndex = 0 To frmPos.Length - 1
            Dim iSCase As Integer
            For Index = 0 To 3 - 1
                iSCase = WTN.jk.c_case(Index)
                Select Case WTN.jk.skijun
                    ' Uses the same case filter as Set_TabData_NDs, so only pages that were added
                    ' are read back.
                    Case 1, 3 'H17.6
                        If Index = 2 Then iSCase = 0
                End Select
                If iSCase <> 0 Then
                    frmPos(pIndex).GetTabData(Index)
                End If
            Next
        Next
    End Sub

    Private Sub Bt_Help110_Click(sender As Object, e As EventArgs) Handles Bt_Help110.Click

        Dim btn As Button = DirectCast(sender, Button)
        ' Characters 8 to 9 of the button name give the first help index and character 10 the
        ' second; non-numeric text gives 0.
        Dim iIndex As Integer = CInt(Val(Mid(btn.Name, 8, 2)))
        Dim iJIndex As Integer = CInt(Val(Mid(btn.Name, 10, 1)))
        Process.Start(Msg_List.HlpEXE, Msg_List.HlpNm(iIndex, iJIndex))

    End Sub

End Class
