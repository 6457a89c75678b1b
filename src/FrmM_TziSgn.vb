''' <summary>
''' Edits tie-material conditions on one tab page. Set_Control_Tzi first gathers the designer
''' controls into indexed arrays, and every other method relies on those arrays being filled.
''' SetTabData_Tzi copies the shared WTN record into the controls: radio buttons for material kind,
''' grade and a two-way option, a width textbox, and checked lists. GetTabData_Tzi copies the
''' control state back into WTN. Picking a kind radio button swaps which of four checked lists is
''' shown, and item 0 of each list acts as a check-all row. The public labels stb1 and stb2 must be
''' assigned by the caller before data is loaded or the textbox gets focus.
''' </summary>
Public Class FrmM_TziSgn

    ''' <summary>
    ''' Indices 0–3 are the four kinds, 4–9 the six grades, and 10–11 the two choices stored as
    ''' sw_TysTyk; filled by Set_Control_Tzi.
    ''' </summary>
    Private Rbt_gm04() As RadioButton
    ''' <summary>
    ''' Ordered so that index 0 matches tai_sw 1, index 1 matches tai_sw 2, and so on.
    ''' </summary>
    Public Clb_tai04() As CheckedListBox
    Public Clb_hoks04() As CheckedListBox
    Private Txt_gm04() As TextBox
    ''' <summary>
    ''' Assigned from outside; SetTabData_Tzi and Txt_gm_Enter write to its Text.
    ''' </summary>
    Public stb1 As ToolStripStatusLabel
    Public stb2 As ToolStripStatusLabel

    Private Sub FrmM_TziSgn_Load(sender As Object, e As EventArgs) Handles MyBase.Load

    End Sub



    ''' <summary>
    ''' Must run before any other method here, since until then the arrays are Nothing and every
    ''' indexed access fails.
    ''' </summary>
    Public Sub Set_Control_Tzi()

        ' ReDim with 11 gives twelve slots, 0 to 11.
        ReDim Rbt_gm04(11)    'タイ材
        Rbt_gm04(0) = Rbt_gm0400
        Rbt_gm04(1) = Rbt_gm0401
        Rbt_gm04(2) = Rbt_gm0402
        Rbt_gm04(3) = Rbt_gm0403
        Rbt_gm04(4) = Rbt_gm0404  '20161012追加
        Rbt_gm04(5) = Rbt_gm0405   'タイロッド種別
        Rbt_gm04(6) = Rbt_gm0406
        Rbt_gm04(7) = Rbt_gm0407
        Rbt_gm04(8) = Rbt_gm0408
        Rbt_gm04(9) = Rbt_gm0409

        Rbt_gm04(10) = Rbt_gm0410   'みなし降伏点応力
        Rbt_gm04(11) = Rbt_gm0411

        ReDim Txt_gm04(0)    'タイ材　
        Txt_gm04(0) = Txt_gm0400

        ' Slots 0–3 follow the same order as kind buttons 0–3, which SetTabData_Tzi and
        ' Rbt_TziKind_CheckedChanged both rely on.
        ReDim Clb_tai04(4)   'タイ材
        Clb_tai04(0) = ChkLst_TaiRod   'タイロッド
        Clb_tai04(1) = ChkLst_TaiBl      'タイブル
        Clb_tai04(2) = ChkLst_TaiKbl     'タイケーブル
        Clb_tai04(3) = ChkLst_TaiRroup   'タイロープ

        ReDim Clb_hoks04(0)    '腹起こし材
        Clb_hoks04(0) = ChkLst_Hroks

    End Sub

    '-------------------------------------------------------------------------------
    'タブページへデータセット
    '-------------------------------------------------------------------------------
    Public Sub SetTabData_Tzi()

        ' Passes WTN.tai ByRef, so the private overload works on the shared record itself.
        SetTabData_Tzi(WTN.tai)

    End Sub
    Private Sub SetTabData_Tzi(ByRef tai As Taizai_Joken)

        ' Clears status messages before the page is shown.
        stb1.Text = ""
        stb2.Text = ""


        ' Values 1–3 pick their own buttons; any other value, including 0, falls through to the
        ' tie rope button.
        Select Case tai.tai_sw    'タイ材
            Case 1   'ﾀｲﾛｯﾄﾞ
                Rbt_gm04(0).Checked = True
            Case 2    'ﾀｲﾌﾞﾙ
                Rbt_gm04(1).Checked = True
            Case 3    'ﾀｲｹｰﾌﾞﾙ
                Rbt_gm04(2).Checked = True
            Case Else  'ﾀｲﾛｰﾌﾟ
                Rbt_gm04(3).Checked = True
        End Select

        ' Same fallback pattern: 1–5 map to buttons 4–8, and any other value checks button 9.
        Select Case tai.tirdd_sw    'タイ材　種別
            Case 1   'SS400
                Rbt_gm04(4).Checked = True
            Case 2    'SS490
                Rbt_gm04(5).Checked = True
            Case 3    '高張力鋼490
                Rbt_gm04(6).Checked = True
            Case 4   '高張力鋼590
                Rbt_gm04(7).Checked = True
            Case 5    '高張力鋼690
                Rbt_gm04(8).Checked = True
            Case Else  '高張力鋼740
                Rbt_gm04(9).Checked = True
        End Select

        ' sw_TysTyk is used as an offset, so it must be 0 or 1: 0 checks button 10 and 1 checks
        ' button 11, while any other value indexes outside the array.
        Rbt_gm04(tai.sw_TysTyk + 10).Checked = True

        ' For example, 1.5 is shown as 1.50.
        Txt_gm04(0).Text = Format(tai.tdist, "0.00")   'タイ材の負担幅

        '-------------------------------------------------------------------------------------------
        'タイ材種類の表示
        '------------------------------------------------------------------------------------
        Select Case tai.tai_sw    'タイ材
            ' Checking a kind button above raises Rbt_TziKind_CheckedChanged only when its state
            ' changes, so the list layout is set again here to cover a kind that was already
            ' checked. Unknown values go to tie rope, as above.
            Case 1   'ﾀｲﾛｯﾄﾞ

                Gpb_gm0404.Text = "タイロッド"
                Lbl_gm0400_TziList.Text = "選択    径"

                Clb_tai04(0).Visible = True
                Clb_tai04(0).Enabled = True
                ' Every kind moves its visible list to 15,34, so whichever list is shown sits in
                ' the same spot.
                Clb_tai04(0).Left = 15
                Clb_tai04(0).Top = 34
                Clb_tai04(1).Visible = False
                Clb_tai04(1).Enabled = False
                Clb_tai04(2).Visible = False
                Clb_tai04(2).Enabled = False
                Clb_tai04(3).Visible = False
                Clb_tai04(3).Enabled = False

            Case 2    'ﾀｲﾌﾞﾙ

                Gpb_gm0404.Text = "タイブル"
                Lbl_gm0400_TziList.Text = "選択   型番"

                Clb_tai04(1).Visible = True
                Clb_tai04(1).Enabled = True
                Clb_tai04(1).Left = 15
                Clb_tai04(1).Top = 34
                Clb_tai04(0).Visible = False
                Clb_tai04(0).Enabled = False
                Clb_tai04(2).Visible = False
                Clb_tai04(2).Enabled = False
                Clb_tai04(3).Visible = False
                Clb_tai04(3).Enabled = False

            Case 3    'ﾀｲｹｰﾌﾞﾙ

                Gpb_gm0404.Text = "タイケーブル"
                Lbl_gm0400_TziList.Text = "選択   型番"

                Clb_tai04(2).Visible = True
                Clb_tai04(2).Enabled = True
                Clb_tai04(2).Left = 15
                Clb_tai04(2).Top = 34
                Clb_tai04(0).Visible = False
                Clb_tai04(0).Enabled = False
                Clb_tai04(1).Visible = False
                Clb_tai04(1).Enabled = False
                Clb_tai04(3).Visible = False
                Clb_tai04(3).Enabled = False

            Case Else  'ﾀｲﾛｰﾌﾟ

                Gpb_gm0404.Text = "タイロープ"
                Lbl_gm0400_TziList.Text = "選択   型番"

                Clb_tai04(3).Visible = True
                Clb_tai04(3).Enabled = True
                Clb_tai04(3).Left = 15
                Clb_tai04(3).Top = 34
                Clb_tai04(0).Visible = False
                Clb_tai04(0).Enabled = False
                Clb_tai04(1).Visible = False
                Clb_tai04(1).Enabled = False
                Clb_tai04(2).Visible = False
                Clb_tai04(2).Enabled = False

        End Select

        '-------------------------------------------------------------------------------------------
        Dim I As Integer
        ' Each list is passed with its index 0–3, the same order as tai_sw minus one.
        For I = 0 To 3   'タイ材

            Call Set_List_Taizai(Clb_tai04(I), I)

        Next

        Call Set_List_Hara_Okos(ChkLst_Hroks)

    End Sub

    '-------------------------------------------------------------------------------------------

    'タブページのデータをセット
    '-------------------------------------------------------------------------------
    Public Sub GetTabData_Tzi()

        ' Writes straight into WTN.tai, WTN.Tzi and WTN.Hrs through ByRef.
        GetTabData_Tzi(WTN.tai, WTN.Tzi, WTN.Hrs)

    End Sub
    Private Sub GetTabData_Tzi(ByRef tai As Taizai_Joken, ByRef Tzi() As Taizai_Data, ByRef Hrs As Hroks_Data)

        Dim I As Integer

        ' If no kind button is checked, tai_sw keeps its previous value; the grade buttons below
        ' behave the same for tirdd_sw.
        If Rbt_gm04(0).Checked Then tai.tai_sw = 1   'ﾀｲﾛｯﾄﾞ
        If Rbt_gm04(1).Checked Then tai.tai_sw = 2   'ﾀｲﾌﾞﾙ
        If Rbt_gm04(2).Checked Then tai.tai_sw = 3   'ﾀｲｹｰﾌﾞﾙ
        If Rbt_gm04(3).Checked Then tai.tai_sw = 4   'ﾀｲﾛｰﾌﾟ

        If Rbt_gm04(4).Checked Then tai.tirdd_sw = 1   'タイロッド SS400
        If Rbt_gm04(5).Checked Then tai.tirdd_sw = 2   'タイロッド SS490
        If Rbt_gm04(6).Checked Then tai.tirdd_sw = 3   'タイロッド 高張力490
        If Rbt_gm04(7).Checked Then tai.tirdd_sw = 4   'タイロッド 高張力590
        If Rbt_gm04(8).Checked Then tai.tirdd_sw = 5   'タイロッド 高張力690
        If Rbt_gm04(9).Checked Then tai.tirdd_sw = 6   'タイロッド　高張力740

        ' Buttons 10 and 11 map back to 0 and 1, reversing the +10 offset in SetTabData_Tzi. The
        ' first checked one wins, and if neither is checked the old value stays.
        For I = 0 To 1
            If Rbt_gm04(I + 10).Checked Then
                tai.sw_TysTyk = I
                Exit For
            End If
        Next
        ' Val reads only a leading number: "2.5m" gives 2.5, and empty or non-numeric text gives
        ' 0.
        tai.tdist = Val(Txt_gm04(0).Text)   'タイ材の負担幅

        For I = 0 To 3
            Call Get_Tzi_select_sw(I, Clb_tai04(I), Tzi)
        Next

        'チェックが外れている場合は０を設定
        For I = 0 To ChkLst_Hroks.Items.Count - 1
            ' Hrs.SW must hold at least as many entries as the list has items. Item 0, the
            ' check-all row, is stored like any other item.
            If ChkLst_Hroks.GetItemChecked(I) = True Then
                Hrs.SW(I) = 1
            Else
                Hrs.SW(I) = 0
            End If
        Next

    End Sub
    ''' <summary>
    ''' Stores 1 for checked and 0 for unchecked at each item position, so SW(I) lines up with list
    ''' item I, including row 0.
    ''' </summary>
    Private Sub Get_Tzi_select_sw(ByVal Index As Integer, ByVal lst As CheckedListBox, ByRef Tzi() As Taizai_Data)

        Dim I As Integer
        For I = 0 To lst.Items.Count - 1
            'チェックが外れている場合は０を設定
            If lst.GetItemChecked(I) = True Then
                Tzi(Index).SW(I) = 1
            Else
                Tzi(Index).SW(I) = 0
            End If
        Next

    End Sub

    '***********************************************************************************************
    '------------------------------------------------
    'タイ材　種類のラジオボタンがチェックされた場合
    '------------------------------------------------
    Private Sub Rbt_TziKind_CheckedChanged(sender As Object, e As EventArgs) _
        Handles Rbt_gm0400.CheckedChanged, Rbt_gm0401.CheckedChanged, Rbt_gm0402.CheckedChanged, Rbt_gm0403.CheckedChanged
        Dim I As Integer

        ' The last two characters of the name give the kind: Mid of "Rbt_gm0402" from position 9
        ' is "02", so I = 2. The handler runs on every state change, both for the button being
        ' checked and for the one being cleared.
        I = Val(Mid(CType(sender, RadioButton).Name, 9, 2))
        'タイロッドの場合
        Select Case I
            ' Only the tie rod kind enables the grade group Gpb_gm0402; the other kinds enable
            ' Gpb_gm0406 instead.
            Case 0 'タイロッド
                '【タイロッド種別】
                Gpb_gm0402.Enabled = True
                '【照査用特性値】
                Gpb_gm0406.Enabled = False
                Gpb_gm0404.Text = "タイロッド"
                Lbl_gm0400_TziList.Text = "選択    径"

                Clb_tai04(0).Visible = True
                Clb_tai04(0).Enabled = True
                Clb_tai04(0).Left = 15
                Clb_tai04(0).Top = 34
                Clb_tai04(1).Visible = False
                Clb_tai04(1).Enabled = False
                Clb_tai04(2).Visible = False
                Clb_tai04(2).Enabled = False
                Clb_tai04(3).Visible = False
                Clb_tai04(3).Enabled = False
            Case 1,
                 2,
                 3
                Gpb_gm0402.Enabled = False
                Gpb_gm0406.Enabled = True
                If I = 1 Then
                    Gpb_gm0404.Text = "タイブル"
                    Lbl_gm0400_TziList.Text = "選択   型番"

                    Clb_tai04(1).Visible = True
                    Clb_tai04(1).Enabled = True
                    Clb_tai04(1).Left = 15
                    Clb_tai04(1).Top = 34
                    Clb_tai04(0).Visible = False
                    Clb_tai04(0).Enabled = False
                    Clb_tai04(2).Visible = False
                    Clb_tai04(2).Enabled = False
                    Clb_tai04(3).Visible = False
                    Clb_tai04(3).Enabled = False
                ElseIf I = 2 Then
                    Gpb_gm0404.Text = "タイケーブル"
                    Lbl_gm0400_TziList.Text = "選択   型番"

                    Clb_tai04(2).Visible = True
                    Clb_tai04(2).Enabled = True
                    Clb_tai04(2).Left = 15
                    Clb_tai04(2).Top = 34
                    Clb_tai04(0).Visible = False
                    Clb_tai04(0).Enabled = False
                    Clb_tai04(1).Visible = False
                    Clb_tai04(1).Enabled = False
                    Clb_tai04(3).Visible = False
                    Clb_tai04(3).Enabled = False

                Else
                    Gpb_gm0404.Text = "タイロープ"
                    Lbl_gm0400_TziList.Text = "選択   型番"

                    Clb_tai04(3).Visible = True
                    Clb_tai04(3).Enabled = True
                    Clb_tai04(3).Left = 15
                    Clb_tai04(3).Top = 34
                    Clb_tai04(0).Visible = False
                    Clb_tai04(0).Enabled = False
                    Clb_tai04(1).Visible = False
                    Clb_tai04(1).Enabled = False
                    Clb_tai04(2).Visible = False
                    Clb_tai04(2).Enabled = False

                End If

        End Select


    End Sub
    '------------------------------------------------------------------------------------
    'タイ材　タイ材名
    '------------------------------------------------------------------------------------
    Private Sub ChkLst_TziList_SelectedValueChanged(sender As Object, e As EventArgs) _
        Handles ChkLst_TaiRod.SelectedValueChanged, ChkLst_TaiBl.SelectedValueChanged, _
            ChkLst_TaiKbl.SelectedValueChanged, ChkLst_TaiRroup.SelectedValueChanged, ChkLst_Hroks.SelectedValueChanged,
            ChkLst_TaiRod.Click, ChkLst_TaiBl.Click, ChkLst_TaiKbl.Click, ChkLst_TaiRroup.Click, ChkLst_Hroks.Click,
            ChkLst_TaiRod.DoubleClick, ChkLst_TaiBl.DoubleClick, ChkLst_TaiKbl.DoubleClick, ChkLst_TaiRroup.DoubleClick, ChkLst_Hroks.DoubleClick

        Dim pCmB As CheckedListBox
        Dim I As Integer
        ' Item 0 is a check-all row. The handler runs on selection change, click and double-click,
        ' so one mouse action can call it more than once; each run only copies check states, so
        ' repeated runs give the same result.
        pCmB = CType(sender, CheckedListBox)
        If pCmB.SelectedIndex >= 0 Then
            If pCmB.SelectedIndex = 0 Then
                ' For example, with items All, A, B: checking All also checks A and B, and
                ' clearing All clears them.
                For I = 1 To pCmB.Items.Count - 1
                    pCmB.SetItemChecked(I, pCmB.GetItemChecked(pCmB.SelectedIndex))
                Next
                pCmB.GetItemChecked(pCmB.SelectedIndex)
            Else
                ' Clearing any other item also clears All, so All is not left checked while an
                ' item is unchecked. Checking the last unchecked item does not re-check All.
                If pCmB.GetItemChecked(pCmB.SelectedIndex) = False Then
                    pCmB.SetItemChecked(0, False)
                End If
            End If
        End If
    End Sub

    '-------------------------------------------------------------------------------
    '【フォームテキストデータバリデーション】
    '-------------------------------------------------------------------------------
    Private Sub Text_Leave000(sender As Object, e As EventArgs) _
                            Handles Txt_gm0400.Leave
        With CType(sender, TextBox)
            ' Val followed by Format rounds to two places: "3.456" becomes 3.46, "12abc" becomes
            ' 12.00, and text with no leading number becomes 0.00.
            .Text = Format(Val(.Text), "0.00")   'タイ材の負担幅
        End With
    End Sub

    '-------------------------------------------------------------------------------
    'ダブルクリックテキストデータ選択マウス処理
    '-------------------------------------------------------------------------------
    Private Sub Txt_MouseDown(sender As Object, e As EventArgs) _
                            Handles Txt_gm0400.MouseDown

        With CType(sender, TextBox)
            ' MD_TXT_SEL_FLG is shared state that Txt_gm_Enter resets to False. The first click
            ' after focus arrives selects all the text, the second leaves the caret where clicked,
            ' and later clicks alternate.
            If MD_TXT_SEL_FLG = False Then
                MD_TXT_SEL_FLG = True
            Else
                MD_TXT_SEL_FLG = False
            End If
            If MD_TXT_SEL_FLG = True Then
                .SelectAll()
            End If
        End With

    End Sub

    '-------------------------------------------------------------------------------
    'テキストデータフォーカス処理
    '-------------------------------------------------------------------------------
    Private Sub Txt_gm_Enter(sender As Object, e As EventArgs) _
                        Handles Txt_gm0400.Enter
        Dim pTxt As TextBox = CType(sender, TextBox)
        Dim Gmn_Sw As Integer   '画面№
        Dim Ctr_Sw As Integer   'コントロールSW
        ' For Txt_gm0400, characters 7–8 ("04") give screen 4 and characters 9–10 give control 0;
        ' the pair is passed to Disp_Msg.
        Gmn_Sw = Val(Mid(pTxt.Name, 7, 2))
        Ctr_Sw = Val(Mid(pTxt.Name, 9, 2))
        ' Resetting here makes the next mouse-down select all the text.
        MD_TXT_SEL_FLG = False
        Me.stb1.Text = Disp_Msg(sender, Gmn_Sw, Ctr_Sw)   'メッセージ
    End Sub

    '-------------------------------------------------------------------------------
    'ヘルプボタンクリック処理
    '-------------------------------------------------------------------------------
    Private Sub Bt_Help000_Click(sender As Object, e As EventArgs) _
                        Handles Bt_Help040.Click, Bt_Help041.Click

        Dim btn As Button = CType(sender, Button)
        ' Bt_Help040 yields world 4 from characters 8–9 and row 0 from character 10, while
        ' Bt_Help041 gives row 1. HlpEXE is then started with HlpNm(world, row) as its argument.
        Dim world As Integer = Val(Mid(btn.Name, 8, 2))
        Dim row As Integer = Val(Mid(btn.Name, 10, 1))
        System.Diagnostics.Process.Start(HlpEXE, HlpNm(world, row))

    End Sub

End Class
