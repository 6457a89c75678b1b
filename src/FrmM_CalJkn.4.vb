' Enables and disables group boxes, a label and a text box on the form according to which radio
' button changed, reading a number from the sender's control name with Mid and Val so that one
' handler serves a whole family of buttons. The same name-digit decoding picks the help entry
' passed to an external program and the guide message shown in status bar stb1 when a gm05 text
' box gets focus. Leaving a gm05 text box rewrites its text with a fixed number of decimals. The
' flag MD_TXT_SEL_FLG is reset on Enter and flipped on each MouseDown, so alternate clicks select
' all the text. The CheckedChanged handlers never test Checked, so each also runs for the button
' being unchecked.
Partial Public Class FrmM_CalJkn
    Inherits System.Windows.Forms.Form

    '全面焼き付け
    Private Sub Rbt_ZenmenYaita_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Rbt_gm0100.CheckedChanged, _
                                                  Rbt_gm0101.CheckedChanged, _
                                                  Rbt_gm0102.CheckedChanged, _
                                                  Rbt_gm0103.CheckedChanged, _
                                                  Rbt_gm0104.CheckedChanged, _
                                                  Rbt_gm0105.CheckedChanged, _
                                                  Rbt_gm0106.CheckedChanged
        ' Characters 9–10 of the name are the button number: Rbt_gm0100 gives Mid "00", so j = 0,
        ' and Rbt_gm0106 gives 6, so renaming a button changes which branch it drives.
        Dim j As Integer = Val(Mid(CType(sender, RadioButton).Name, 9, 2))
        Select Case j
            ' Button 0 enables only Gpb_gm0305, button 2 enables only Gpb_gm0309, and button 1
            ' disables both.
            Case 0 '全面焼き付け
                Gpb_gm0305.Enabled = True
                Gpb_gm0309.Enabled = False
            Case 1 '差分焼き付け
                Gpb_gm0305.Enabled = False
                Gpb_gm0309.Enabled = False
            Case 2 '全面Uターン
                Gpb_gm0305.Enabled = False
                Gpb_gm0309.Enabled = True
        End Select
        'Uターン条件の使用可・不可
        Select Case j
            ' Buttons 5 and 6 switch Gpb_gm0308 off and on; buttons 3 and 4 match no case in any
            ' block and change nothing.
            Case 5
                Gpb_gm0308.Enabled = False
            Case 6
                Gpb_gm0308.Enabled = True
        End Select
        'エントリー条件の使用可・不可
        Select Case j
            Case 7
                Gpb_gm0308.Enabled = False
            Case 8
                Gpb_gm0308.Enabled = True
        End Select
    End Sub

    'ヘルプ表示
    Private Sub Bt_Help000_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Bt_Help010.Click, Bt_Help011.Click, Bt_Help012.Click, Bt_Help013.Click
        Dim p As Button = sender
        ' For Bt_Help013, characters 8–9 give i = Val("01") = 1 and character 10 gives j = 3, so
        ' the entry used is HlpNm(1, 3).
        Dim i As Integer = Val(Mid(p.Name, 8, 2))
        Dim j As Integer = Val(Mid(p.Name, 10, 1))
        ' Process.Start runs the program in HlpEXE with the HlpNm value as its command-line
        ' argument string.
        System.Diagnostics.Process.Start(HlpEXE, HlpNm(i, j))
    End Sub

    '数値項目 マウスダウン　--- 全項目 ---
    Private Sub Txt_MouseDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles Txt_gm0101.MouseDown, _
                                                                          Txt_gm0102.MouseDown, _
                                                                          Txt_gm0103.MouseDown, _
                                                                          Txt_gm0104.MouseDown, _
                                                                          Txt_gm0105.MouseDown, _
                                                                          Txt_gm0100.MouseDown, Txt_gm0130.MouseDown, Txt_gm0131.MouseDown, Txt_gm0132.MouseDown, Txt_gm0133.MouseDown, Txt_gm0134.MouseDown, Txt_gm0135.MouseDown, Txt_gm0136.MouseDown, Txt_gm0137.MouseDown, Txt_gm0138.MouseDown, Txt_gm0139.MouseDown, _
                                                                          Txt_gm0160.MouseDown, Txt_gm0161.MouseDown, Txt_gm0162.MouseDown, Txt_gm0163.MouseDown, Txt_gm0164.MouseDown

    End Sub

    '整数
    Private Sub Txt_gm05_Leave0(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Txt_gm0502.Leave
        Dim p As TextBox = sender
        ' Val reads only the leading numeric part and returns 0 for empty or non-numeric text, so
        ' "12.6kg" becomes "13" and "abc" becomes "0".
        p.Text = Format(Val(p.Text), "0")
    End Sub

    '小数点第１位
    Private Sub Txt_gm05_Leave00(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Txt_gm0500.Leave
        Dim p As TextBox = sender
        ' Rounds to one decimal, so "3.14" becomes "3.1" and an empty box becomes "0.0".
        p.Text = Format(Val(p.Text), "0.0")
    End Sub

    '小数点第２位
    Private Sub Txt_gm05_Leave000(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Txt_gm0501.Leave
        Dim p As TextBox = sender
        ' Rounds to two decimals, so "1.234" becomes "1.23".
        p.Text = Format(Val(p.Text), "0.00")
    End Sub

    '数値項目マウスダウン　--- gm05ファミリ ---
    Private Sub Txt_gm05_MouseDown(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Txt_gm0502.MouseDown, _
                                                                             Txt_gm0500.MouseDown, Txt_gm0501.MouseDown

        Dim p As TextBox = sender
        ' The flag is shared by all three gm05 boxes and Enter sets it False, so the first click
        ' after entering a box selects all, the second leaves the caret where clicked, and the
        ' third selects all again.
        If MD_TXT_SEL_FLG = False Then
            MD_TXT_SEL_FLG = True
        Else
            MD_TXT_SEL_FLG = False
        End If

        'テキスト選択
        If MD_TXT_SEL_FLG = True Then
            p.SelectAll()
        End If
    End Sub

    '入力時画面ステータスバー用ガイドメッセージ表示
    Private Sub Txt_gm05_Enter(ByVal sender As Object, ByVal e As System.EventArgs) Handles Txt_gm0500.Enter, _
                                                                            Txt_gm0501.Enter, _
                                                                            Txt_gm0502.Enter

        Dim pControl As TextBox = sender
        ' Characters 7–8 and 9–10 of the name give the two indices: Txt_gm0501 gives 5 and 1.
        Dim pIdx1 As Integer = Val(Mid(pControl.Name, 7, 2))
        Dim pIdx2 As Integer = Val(Mid(pControl.Name, 9, 2))
        ' Resetting here makes the next MouseDown in this box select all, whatever the flag held
        ' from another box.
        MD_TXT_SEL_FLG = False '選択状況フラグOFF
        ' Disp_Msg gets the box and both indices and returns the text shown in the status bar.
        Me.stb1.Text = Disp_Msg(sender, pIdx1, pIdx2)
    End Sub


    '必須・任意ﾁｪｯｸ --- gm05ファミリ ---
    '既計算根拠有り
    Private Sub Rbt_KuiCalJyouken_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Rbt_gm0500.CheckedChanged, _
                                                                                       Rbt_gm0501.CheckedChanged, _
                                                                                       Rbt_gm0502.CheckedChanged, _
                                                                                       Rbt_gm0505.CheckedChanged, _
                                                                                       Rbt_gm0506.CheckedChanged, _
                                                                                       Rbt_gm0517.CheckedChanged, _
                                                                                       Rbt_gm0518.CheckedChanged, _
                                                                                       Rbt_gm0519.CheckedChanged, _
                                                                                       Rbt_gm0520.CheckedChanged, _
                                                                                       Rbt_gm0521.CheckedChanged, _
                                                                                       Rbt_gm0522.CheckedChanged
        ' Characters 9–10 give the button number, so Rbt_gm0517 gives j = 17.
        Dim j As Integer = Val(Mid(CType(sender, RadioButton).Name, 9, 2))

        ' Button 0 disables both groups, button 1 enables only Gpb_gm0510, and button 2 enables
        ' both Gpb_gm0501 and Gpb_gm0510.
        If j = 0 Then
            Gpb_gm0501.Enabled = False
            Gpb_gm0510.Enabled = False

        ElseIf j = 1 Or j = 2 Then
            If j = 1 Then
                Gpb_gm0501.Enabled = False
            Else
                Gpb_gm0501.Enabled = True
            End If
            Gpb_gm0510.Enabled = True
        End If
        '機差使用　ON/OFF時のEnable制御
        If j = 17 Then
            ' Button 17 disables the label and Txt_gm0502 and button 18 enables them again;
            ' buttons 5, 6 and 19 to 22 reach no branch in this handler.
            Lbl_gm0500_RenketuTeigen.Enabled = False
            Txt_gm0502.Enabled = False
        ElseIf j = 18 Then
            Lbl_gm0500_RenketuTeigen.Enabled = True
            Txt_gm0502.Enabled = True
        End If
    End Sub

    Private Sub Rbt_gm0141_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs)

    End Sub
End Class
