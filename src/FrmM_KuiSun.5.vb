' Keeps the pile-calculation page of the form consistent with the user's choices. Radio-button
' CheckedChanged handlers read a two-digit code from the sender's name and switch group boxes,
' pictures and panels on or off. They then call the shared routines that enable the instruction
' buttons 0529–0533 and decide which columns of GridofKuiSntn are shown. The two instruction
' handlers each pass a position choice (sw, 1–5) and a spacing choice (p, 1–6) to
' Set_Grid_KuiSntn_Visible, taking the other value from the current radio state. A tab change
' saves tab 0's data when that tab is left, using B_Index as the previously selected tab, and help
' buttons launch an external help program chosen by codes in their names.
Imports System.Math
Partial Public Class FrmM_KuiSun
    Inherits System.Windows.Forms.Form

    '---<< 名称、機能 >>-------------------------------------------------
    'Public Shared B_Data(B_Max)	:モデルタブが切り替えや、画面入力項目のデータは、この配列に保管する。
    'Public B_Index			:モデルタブインデックス
    '--------------------------------------------------------------------

#Region "計算条件選択Radiobutton チェック処理"
    '---------------------------------------------------------------------------
    '   機能：計算条件に応じて指示項目RadioButtonの有効/無効を設定する
    '  引数：なし
    '  戻値：なし
    '---------------------------------------------------------------------------
    Private Sub Mk_Rbt_KuiBane_Area()

        ' When pile calculation is chosen, only skijun (3 or other) and sw_BbrH_cl matter; the
        ' bar-type buttons 0519–0521 are consulted only in the other branch.
        If Rbt_gm0500.Checked = True Then 'ｸｲ計算する
            If WTN.jk.skijun = 3 Then
                Rbt_gm0529.Enabled = True  '切断
                ' The "from bottom" option is offered only when sw_BbrH_cl is non-zero;
                ' Set_Grid_KuiSntn_Visible uses the same flag to choose column 11 instead of
                ' columns 0, 1 and 9.
                Rbt_gm0530.Enabled = sw_BbrH_cl <> 0    '下端から
                Rbt_gm0531.Enabled = True  '梁成天端から
                Rbt_gm0532.Enabled = False '梁成重心から
                Rbt_gm0533.Enabled = False '梁成下端から
            Else
                Rbt_gm0529.Enabled = True  '切断
                Rbt_gm0530.Enabled = True  '下端から
                Rbt_gm0531.Enabled = True  '梁成天端から
                Rbt_gm0532.Enabled = True  '梁成重心から
                Rbt_gm0533.Enabled = True  '梁成下端から
            End If
        Else 'ｸｲ計算しない
            ' With skijun 3, the centroid and beam-bottom options (0532, 0533) stay disabled for
            ' every bar type.
            If WTN.jk.skijun = 3 Then  'RC造（3)
                If Rbt_gm0519.Checked = True Or Rbt_gm0520.Checked = True Then '上･下端筋
                    Rbt_gm0529.Enabled = True  '切断
                    Rbt_gm0530.Enabled = False '下端から
                    Rbt_gm0531.Enabled = False '梁成天端から
                    Rbt_gm0532.Enabled = False '梁成重心から
                    Rbt_gm0533.Enabled = False '梁成下端から
                ElseIf Rbt_gm0521.Checked = True Then 'あばら筋
                    Rbt_gm0529.Enabled = False '切断
                    Rbt_gm0530.Enabled = sw_BbrH_cl <> 0    '下端から
                    Rbt_gm0531.Enabled = True  '梁成天端から
                    Rbt_gm0532.Enabled = False '梁成重心から
                    Rbt_gm0533.Enabled = False '梁成下端から
                Else 'その他
                    Rbt_gm0529.Enabled = True  '切断
                    Rbt_gm0530.Enabled = False '下端から
                    Rbt_gm0531.Enabled = True  '梁成天端から
                    Rbt_gm0532.Enabled = False '梁成重心から
                    Rbt_gm0533.Enabled = False '梁成下端から
                End If
            Else
                ' For top/bottom bars outside skijun 3, every option except "from beam top" (0531)
                ' is enabled, whereas with skijun 3 only "cut" (0529) is left.
                If Rbt_gm0519.Checked = True Or Rbt_gm0520.Checked = True Then '上･下端筋
                    Rbt_gm0529.Enabled = True  '切断
                    Rbt_gm0530.Enabled = True  '下端から
                    Rbt_gm0531.Enabled = False '梁成天端から
                    Rbt_gm0532.Enabled = True  '梁成重心から
                    Rbt_gm0533.Enabled = True  '梁成下端から
                ElseIf Rbt_gm0521.Checked = True Then 'あばら筋
                    Rbt_gm0529.Enabled = False '切断
                    Rbt_gm0530.Enabled = sw_BbrH_cl <> 0    '下端から
                    Rbt_gm0531.Enabled = True  '梁成天端から
                    Rbt_gm0532.Enabled = False '梁成重心から
                    Rbt_gm0533.Enabled = False '梁成下端から
                Else 'その他
                    Rbt_gm0529.Enabled = True  '切断
                    Rbt_gm0530.Enabled = True  '下端から
                    Rbt_gm0531.Enabled = True  '梁成天端から
                    Rbt_gm0532.Enabled = True  '梁成重心から
                    Rbt_gm0533.Enabled = True  '梁成下端から
                End If
            End If
        End If
    End Sub

    ''' <summary>
    ''' Shows exactly one of the three pile-head panels Pnl_ktou05(0..2) at the same spot (7, 29)
    ''' along with its matching pictures, and passes the same index to Set_Grid_Kuito_Visible so
    ''' that grid and panel agree.
    ''' </summary>
    Public Sub Mk_Grid_Kuitou_Area()
        ' Index 2 needs both skijun 3 and ktcase 2; ktcase 2 with any other skijun falls to the
        ' else branch and, not being 1, gets index 1, as does any ktcase other than 1 or 2.
        If (WTN.jk.skijun = 3) And (WTN.jk.ktcase = 2) Then
            Set_Grid_Kuito_Visible(GridofKuito, 2)                               'クイ頭処理
            Pnl_ktou05(2).Visible = True                                'クイ頭押込み
            Pnl_ktou05(2).Left = 7
            Pnl_ktou05(2).Top = 29

            ' BringToFront keeps the chosen panel above the others placed at the same position;
            ' hiding the other two is still needed because they overlap the same area.
            Pnl_ktou05(2).BringToFront()
            Pnl_ktou05(0).Visible = False
            Pnl_ktou05(1).Visible = False

            Pic_gm0502.Visible = True   '図ー座屈検定時
            Pic_gm0503.Visible = True   '図ー剛域上記時
            Pic_gm0504.Visible = False  '図－クイのかぶり

        Else
            If WTN.jk.ktcase = 1 Then         'クイ頭固定
                Set_Grid_Kuito_Visible(GridofKuito, 0)                           'クイ頭処理
                Pnl_ktou05(0).Visible = True                                'クイ頭固定
                Pnl_ktou05(0).Left = 7
                Pnl_ktou05(0).Top = 29

                Pnl_ktou05(0).BringToFront()
                Pnl_ktou05(1).Visible = False
                Pnl_ktou05(2).Visible = False

                Pic_gm0502.Visible = False  '図ー座屈検定時
                Pic_gm0503.Visible = False  '図ー剛域上記時
                Pic_gm0504.Visible = True   '図－クイのかぶり
            Else
                Set_Grid_Kuito_Visible(GridofKuito, 1)                           'クイ頭処理
                Pnl_ktou05(1).Visible = True                                'ピン
                Pnl_ktou05(1).Left = 7
                Pnl_ktou05(1).Top = 29

                Pnl_ktou05(1).BringToFront()
                Pnl_ktou05(0).Visible = False
                Pnl_ktou05(2).Visible = False

                Pic_gm0502.Visible = True   '図ー座屈検定時
                Pic_gm0503.Visible = False  '図ー剛域上記時
                Pic_gm0504.Visible = False  '図－クイのかぶり
            End If

        End If



    End Sub

    Private Sub Rbt_KuiCalJyouken_CheckedChanged(ByVal sender As System.Object,
                                                 ByVal e As System.EventArgs) _
            Handles Rbt_gm0506.CheckedChanged,
                    Rbt_gm0517.CheckedChanged,
                    Rbt_gm0518.CheckedChanged,
                    Rbt_gm0519.CheckedChanged,
                    Rbt_gm0520.CheckedChanged,
                    Rbt_gm0521.CheckedChanged,
                    Rbt_gm0522.CheckedChanged,
                    Rbt_gm0500.CheckedChanged,
                    Rbt_gm0501.CheckedChanged,
                    Rbt_gm0502.CheckedChanged,
                    Rbt_gm0505.CheckedChanged
        Dim Kikaku As Integer

        '物件IDを分割取得
        Kikaku = CInt(Val(Mid(CType(sender, System.Windows.Forms.RadioButton).Name, 9, 2)))

        Select Case Kikaku

            Case 0
                Gpb_gm0501.Enabled = False
                Gpb_gm0510.Enabled = False
                Pic_gm0500.Visible = False
                Pic_gm0505.Visible = True

            ' Gpb_gm0501 is enabled only for code 2, while Gpb_gm0510 is enabled for both codes;
            ' the pictures are set twice, leaving Pic_gm0500 shown and Pic_gm0505 hidden.
            Case 1, 2
                If Kikaku = 1 Then
                    Gpb_gm0501.Enabled = False
                Else
                    Gpb_gm0501.Enabled = True
                End If
                Gpb_gm0510.Enabled = True
                Pic_gm0500.Visible = False
                Pic_gm0505.Visible = True
                Pic_gm0500.Visible = True
                Pic_gm0505.Visible = False

        End Select
        ' Codes 0, 1, 2, 5 and 6 (buttons 0500, 0501, 0502, 0505, 0506) rebuild the pile grid
        ' area; bar-type codes 19–22 and codes 17/18 skip it.
        If (Kikaku = 0) Or (Kikaku = 1) Or (Kikaku = 2) Or (Kikaku = 5) Or (Kikaku = 6) Then
            Mk_Grid_Kui_Area()
        End If

        Select Case Kikaku

            ' Code 17 disables and code 18 enables the Txt_gm0502 input and its label together.
            Case 17
                Lbl_gm0500_RenketuTeigen.Enabled = False
                Txt_gm0502.Enabled = False

            Case 18
                Lbl_gm0500_RenketuTeigen.Enabled = True
                Txt_gm0502.Enabled = True

        End Select

        ' Called for every sender, so the instruction buttons 0529–0533 always follow the latest
        ' state of 0500 and 0519–0521.
        Mk_Rbt_KuiBane_Area()

    End Sub
#End Region

#Region "指示事項選択Radiobutton チェック処理"
    '---------------------------------------------------------------------------
    '   機能：指示項目計算欄を選択する処理
    '  引数：sender As System.Object, e As System.EventArgs
    '  戻値：なし
    '---------------------------------------------------------------------------
    Private Sub Rbt_Shiji_Dst_CheckedChanged(ByVal sender As System.Object,
                                             ByVal e As System.EventArgs) _
            Handles Rbt_gm0529.CheckedChanged,
                    Rbt_gm0530.CheckedChanged,
                    Rbt_gm0531.CheckedChanged,
                    Rbt_gm0532.CheckedChanged,
                    Rbt_gm0533.CheckedChanged
        Dim Kikaku As Integer
        Dim sw As Integer
        Dim p As Integer

        '物件IDを分割取得
        Kikaku = CInt(Val(Mid(CType(sender, System.Windows.Forms.RadioButton).Name, 9, 2)))

        Select Case Kikaku

            Case 29
                sw = 1
            Case 30
                sw = 2
            Case 31
                sw = 3
            Case 32
                sw = 4
            Case 33
                sw = 5

        End Select

        ' p comes from whichever spacing button 0544–0549 is checked; if none is, p stays 0 and
        ' case 4 of Set_Grid_KuiSntn_Visible leaves every column hidden.
        If Rbt_gm0544.Checked = True Then
            p = 1
        ElseIf Rbt_gm0545.Checked = True Then
            p = 2
        ElseIf Rbt_gm0546.Checked = True Then
            p = 3
        ElseIf Rbt_gm0547.Checked = True Then
            p = 4
        ElseIf Rbt_gm0548.Checked = True Then
            p = 5
        ElseIf Rbt_gm0549.Checked = True Then
            p = 6
        End If

        Set_Grid_KuiSntn_Visible(GridofKuiSntn, sw, p)

        ' Only sw 2 enables Gpb_gm0530, only sw 3 enables Gpb_gm0524 and only sw 4 enables
        ' Gpb_gm0525; sw 1 and 5 disable all three.
        If sw = 2 Then
            Gpb_gm0524.Enabled = False
            Gpb_gm0525.Enabled = False
            Gpb_gm0530.Enabled = True
        ElseIf sw = 3 Then
            Gpb_gm0524.Enabled = True
            Gpb_gm0525.Enabled = False
            Gpb_gm0530.Enabled = False
        ElseIf sw = 4 Then
            Gpb_gm0524.Enabled = False
            Gpb_gm0525.Enabled = True
            Gpb_gm0530.Enabled = False
        Else
            Gpb_gm0524.Enabled = False
            Gpb_gm0525.Enabled = False
            Gpb_gm0530.Enabled = False
        End If

    End Sub

    Private Sub Rbt_Shiji_CheckedChanged(ByVal sender As System.Object,
                                         ByVal e As System.EventArgs) _
            Handles Rbt_gm0544.CheckedChanged,
                    Rbt_gm0545.CheckedChanged,
                    Rbt_gm0546.CheckedChanged,
                    Rbt_gm0547.CheckedChanged,
                    Rbt_gm0548.CheckedChanged,
                    Rbt_gm0549.CheckedChanged


        Dim Kikaku As Integer
        Dim sw, p As Integer

        '物件IDを分割取得
        Kikaku = CInt(Val(Mid(CType(sender, System.Windows.Forms.RadioButton).Name, 9, 2)))
        ' sw is taken from the current position button; if none of 0529–0532 is checked, the value
        ' falls back to 5.
        If Rbt_gm0529.Checked = True Then
            sw = 1
        ElseIf Rbt_gm0530.Checked = True Then
            sw = 2
        ElseIf Rbt_gm0531.Checked = True Then
            sw = 3
        ElseIf Rbt_gm0532.Checked = True Then
            sw = 4
        Else
            sw = 5
        End If

        Select Case Kikaku
            Case 44
                p = 1

            Case 45
                p = 2

            Case 46
                p = 3

            Case 47
                p = 4

            Case 48
                p = 5

            Case 49
                p = 6

        End Select

        Set_Grid_KuiSntn_Visible(GridofKuiSntn, sw, p)
        ' Unlike Rbt_Shiji_Dst_CheckedChanged, this leaves Gpb_gm0530 unchanged, so it keeps
        ' whatever state the last position-button event gave it.
        If sw = 3 Then
            Gpb_gm0524.Enabled = True
            Gpb_gm0525.Enabled = False
        ElseIf sw = 4 Then
            Gpb_gm0524.Enabled = False
            Gpb_gm0525.Enabled = True
        Else
            Gpb_gm0524.Enabled = False
            Gpb_gm0525.Enabled = False
        End If


    End Sub
#End Region

    ''' <summary>
    ''' Hides every column first, then reveals only the columns for position option sw and, when sw
    ''' is 4, spacing option p. The column indices used reach 11, so the grid needs at least 12
    ''' columns.
    ''' </summary>
    Private Sub Set_Grid_KuiSntn_Visible(ByVal Grid As AEC_GRID,
                                         ByVal sw As Integer,
                                         ByVal p As Integer)

        Dim Ir As Integer

        Grid.Visible = True
        Grid.Enabled = True
        For Ir = 0 To Grid.ColumnCount - 1
            Grid.Columns(Ir).Visible = False
        Next Ir

        Grid.Visible = True

        Select Case sw
            Case 1   '上端より 
                Grid.Columns(0).Visible = True      '上端から指定
                Grid.Columns(1).Visible = True      '長さ
                Grid.Columns(9).Visible = True      'ピッチ
            Case 2   ' 下端より　
                ' With sw_BbrH_cl at 0, the "from bottom" choice shows the same columns 0, 1 and 9
                ' as sw 1; otherwise it shows only column 11.
                If sw_BbrH_cl = 0 Then
                    Grid.Columns(0).Visible = True      '上端から指定
                    Grid.Columns(1).Visible = True      '長さ
                    Grid.Columns(9).Visible = True      'ピッチ
                Else
                    Grid.Columns(11).Visible = True      '下端から
                End If
            Case 3  'スパン中央集中
                Grid.Columns(10).Visible = True

            Case 4
                ' For sw 4, p 1 shows columns 2 and 3, p 2 column 4, p 3 column 5 and p 6 column
                ' 6; p 4 and 5 hide the whole grid, and any other p, such as 0, leaves it visible
                ' with no columns.
                Select Case p
                    Case 1 '両端より
                        Grid.ColumnHeadersVisible = True    '見出しセル Visible 
                        Grid.RowHeadersVisible = True
                        Grid.Columns(2).Visible = True   '内端より　　
                        Grid.Columns(3).Visible = True   '外端より
                    Case 2 ' 内端より　　
                        Grid.ColumnHeadersVisible = True    '見出しセル Visible 
                        Grid.RowHeadersVisible = True
                        Grid.Columns(4).Visible = True
                    Case 3 '外端より　
                        Grid.ColumnHeadersVisible = True    '見出しセル Visible 
                        Grid.RowHeadersVisible = True
                        Grid.Columns(5).Visible = True
                    Case 4, 5
                        Grid.Visible = False
                        Grid.RowHeadersVisible = False
                    Case 6  '全長で均等　
                        Grid.ColumnHeadersVisible = True    '見出しセル Visible 
                        Grid.RowHeadersVisible = True
                        Grid.Columns(6).Visible = True
                End Select

            Case 5
                Grid.Columns(7).Visible = True
                Grid.Columns(8).Visible = True
        End Select

    End Sub

#Region "タブ制御処理"
    '---------------------------------------------------------------------------
    '   機能：タブを切り換えた時、データの一時退避、再表示処理を行う
    '   　　　一時退避したデータは戻る時に保存する。
    '   　　　B_Index　には常に前の値が保存されており、最初の値は0固定
    '  引数：名前,タイプ
    '  戻値：なし
    '---------------------------------------------------------------------------
#End Region
    ''' <summary>
    ''' B_Index holds the tab selected before this change, starting at 0. It is read first and only
    ''' overwritten at the end, so tab 0's data is saved into WTN.kzh whenever tab 0 is the one
    ''' being left.
    ''' </summary>
    Private Sub Tab_C005_SelectedIndexChanged(ByVal sender As System.Object,
                                              ByVal e As System.EventArgs) Handles Tab_C005.SelectedIndexChanged
        Dim TC As TabControl
        Dim A_Index As Integer

        '答え取得
        TC = CType(sender, TabControl)
        A_Index = B_Index     'テンポラリー

        Select Case A_Index
            Case 0
                Call GetTabData_KuiSun(WTN.kzh)
        End Select

        ' Entering tab 1 or 2 sets the visible rows of GridofKuiSntn or GridofKuito from the count
        ' read out of GridofkuiShgn, so their rows follow that grid.
        Select Case TC.SelectedIndex
            Case 1
                Set_Grid_Kzi_Row_Visible(GridofKuiSntn, Get_Grid_Kzi_num(Me.GridofkuiShgn), WTN.kzh)
            Case 2
                Set_Grid_Kzi_Row_Visible(GridofKuito, Get_Grid_Kzi_num(Me.GridofkuiShgn), WTN.kzh)


        End Select
        B_Index = TC.SelectedIndex

    End Sub

    Private Sub Bt_Help000_Click(ByVal sender As System.Object,
                                 ByVal e As System.EventArgs) _
        Handles Bt_Help050.Click,
                Bt_Help051.Click,
                Bt_Help052.Click,
                Bt_Help053.Click
        Dim bt As Button
        Dim K_No As Integer
        Dim p As Integer

        bt = CType(sender, Button)
        ' Characters 8–9 and 10 of the name give the codes: Bt_Help052 yields K_No = 5 and p = 2,
        ' so the four buttons share K_No 5 with p 0 to 3.
        K_No = CInt(Val(Mid(bt.Name, 8, 2)))
        p = CInt(Val(Mid(bt.Name, 10, 1)))

        ' Launches HlpEXE as a separate process with HlpNm(K_No, p) as its argument string; the
        ' call returns without waiting for that process.
        Call System.Diagnostics.Process.Start(HlpEXE, HlpNm(K_No, p))

    End Sub

End Class
