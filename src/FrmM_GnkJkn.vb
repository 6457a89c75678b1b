''' <summary>
''' Shows and edits nineteen numeric factors of WTN.gjd in text boxes, and relabels two captions
''' according to WTN.jk.skijun. Set_Control_Gnk must run first, because it fills the Txt_gm09 array
''' that the data methods index into. SetTabData_Gnk writes the values as two-decimal text, and
''' GetTabData_Gnk parses the text back into the same fields in the same index order. The Leave,
''' Enter and MouseDown handlers normalise input, update the status bar and manage select-all. stb1
''' and stb2 are assigned from outside and used by SetTabData_Gnk and the Enter handler.
''' </summary>
Public Class FrmM_GnkJkn

    ''' <summary>
    ''' Positions 0 to 18 match the field order used by both SetTabData_Gnk and GetTabData_Gnk, so
    ''' reordering one side means reordering the other.
    ''' </summary>
    Private Txt_gm09() As TextBox
    ''' <summary>
    ''' SetTabData_Gnk and Txt_gm_Enter dereference these, so they must be set before those run.
    ''' </summary>
    Public stb1 As ToolStripStatusLabel
    Public stb2 As ToolStripStatusLabel

    Private Sub FrmM_GnkJkn_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

    End Sub

    ''' <summary>
    ''' ReDim(18) makes 19 slots, indices 0 to 18, one per text box. Until this runs, Txt_gm09 is
    ''' Nothing and both data methods fail.
    ''' </summary>
    Public Sub Set_Control_Gnk()

        '制御
        ReDim Txt_gm09(18)
        Txt_gm09(0) = Txt_gm0900
        Txt_gm09(1) = Txt_gm0901
        Txt_gm09(2) = Txt_gm0902
        Txt_gm09(3) = Txt_gm0903
        Txt_gm09(4) = Txt_gm0904
        Txt_gm09(5) = Txt_gm0905
        Txt_gm09(6) = Txt_gm0906
        Txt_gm09(7) = Txt_gm0907
        Txt_gm09(8) = Txt_gm0908
        Txt_gm09(9) = Txt_gm0909
        Txt_gm09(10) = Txt_gm0910
        Txt_gm09(11) = Txt_gm0911
        Txt_gm09(12) = Txt_gm0912
        Txt_gm09(13) = Txt_gm0913
        Txt_gm09(14) = Txt_gm0914
        Txt_gm09(15) = Txt_gm0915
        Txt_gm09(16) = Txt_gm0916
        Txt_gm09(17) = Txt_gm0917
        Txt_gm09(18) = Txt_gm0918

    End Sub

    ''' <summary>
    ''' Captions are set from the condition data first, then the values are loaded. The call with an
    ''' argument resolves to the private ByRef overload.
    ''' </summary>
    Public Sub SetTabData_Gnk()

        Call SetTabDsp(WTN.jk)
        Call SetTabData_Gnk(WTN.gjd)

    End Sub


    ''' <summary>
    ''' 構造物係数のラベル名変更
    ''' </summary>
    ''' <param name="jk"></param>
    ''' <remarks></remarks>
    Private Sub SetTabDsp(ByVal jk As Kihon_Joken)

        ' チェック条件により構造物係数のラベル名を変更する
        If jk.skijun = 3 Then
            ' Only skijun = 3 selects this caption pair; every other value falls to the Else pair.
            Lbl_gm0900_γi.Text = "永続状態"
            Lbl_gm0901_γi.Text = "L1地震動"
        Else
            Lbl_gm0900_γi.Text = "常時"
            Lbl_gm0901_γi.Text = "地震時"
        End If
    End Sub

    ''' <summary>
    ''' 限界状態タブへデータセット
    ''' </summary>
    ''' <param name="gjd">: タブからのデータ取得先ポインタ</param>
    ''' <remarks></remarks>
    Private Sub SetTabData_Gnk(ByRef gjd As Genkai_Data)

        ' Both status labels are cleared so a message from a previous field does not stay after a
        ' reload.
        stb1.Text = "" : stb2.Text = ""

        'データセット
        Txt_gm09(0).Text = Format(gjd.gnmb(0), "0.00")
        ' Mapping: 0 to 3 are gnmb, 4 is gnmm, 5 and 6 are gnmi, and pairs follow for d_, t_, w_
        ' gnmf. Then 13 is j_gnmf(0), 14 is e_gnmfh(0), and 15 to 18 are e_gnmfa and e_gnmfl.
        ' Format "0.00" rounds for display, for example 1.234 becomes "1.23".
        Txt_gm09(1).Text = Format(gjd.gnmb(1), "0.00")
        Txt_gm09(2).Text = Format(gjd.gnmb(2), "0.00")
        Txt_gm09(3).Text = Format(gjd.gnmb(3), "0.00")
        Txt_gm09(4).Text = Format(gjd.gnmm, "0.00")
        Txt_gm09(5).Text = Format(gjd.gnmi(0), "0.00")
        Txt_gm09(6).Text = Format(gjd.gnmi(1), "0.00")
        Txt_gm09(7).Text = Format(gjd.d_gnmf(0), "0.00")
        Txt_gm09(8).Text = Format(gjd.d_gnmf(1), "0.00")
        Txt_gm09(9).Text = Format(gjd.t_gnmf(0), "0.00")
        Txt_gm09(10).Text = Format(gjd.t_gnmf(1), "0.00")
        Txt_gm09(11).Text = Format(gjd.w_gnmf(0), "0.00")
        Txt_gm09(12).Text = Format(gjd.w_gnmf(1), "0.00")
        Txt_gm09(13).Text = Format(gjd.j_gnmf(0), "0.00")
        Txt_gm09(14).Text = Format(gjd.e_gnmfh(0), "0.00")
        Txt_gm09(15).Text = Format(gjd.e_gnmfa(0), "0.00")
        Txt_gm09(16).Text = Format(gjd.e_gnmfa(1), "0.00")
        Txt_gm09(17).Text = Format(gjd.e_gnmfl(0), "0.00")
        Txt_gm09(18).Text = Format(gjd.e_gnmfl(1), "0.00")

    End Sub

    ''' <summary>
    ''' タブから限界状態へデータの引き渡し
    ''' </summary>
    ''' <remarks></remarks>
    Public Sub GetTabData_Gnk()

        ' gjd is passed ByRef, so the array elements of WTN.gjd are overwritten in place.
        Call GetTabData_Gnk(WTN.gjd)

    End Sub

    ''' <summary>
    ''' タブから限界状態へデータの引き渡し
    ''' </summary>
    ''' <remarks>
    ''' </remarks>
    Private Sub GetTabData_Gnk(ByRef gjd As Genkai_Data)

        'データセット
        gjd.gnmb(0) = Val(Txt_gm09(0).Text)
        ' Val reads the leading numeric part and gives 0 when there is none. For example "1.5x"
        ' gives 1.5, and "" gives 0.
        gjd.gnmb(1) = Val(Txt_gm09(1).Text)
        gjd.gnmb(2) = Val(Txt_gm09(2).Text)
        gjd.gnmb(3) = Val(Txt_gm09(3).Text)
        gjd.gnmm = Val(Txt_gm09(4).Text)
        gjd.gnmi(0) = Val(Txt_gm09(5).Text)
        gjd.gnmi(1) = Val(Txt_gm09(6).Text)
        gjd.d_gnmf(0) = Val(Txt_gm09(7).Text)
        gjd.d_gnmf(1) = Val(Txt_gm09(8).Text)
        gjd.t_gnmf(0) = Val(Txt_gm09(9).Text)
        gjd.t_gnmf(1) = Val(Txt_gm09(10).Text)
        gjd.w_gnmf(0) = Val(Txt_gm09(11).Text)
        gjd.w_gnmf(1) = Val(Txt_gm09(12).Text)
        gjd.j_gnmf(0) = Val(Txt_gm09(13).Text)
        gjd.e_gnmfh(0) = Val(Txt_gm09(14).Text)
        gjd.e_gnmfa(0) = Val(Txt_gm09(15).Text)
        gjd.e_gnmfa(1) = Val(Txt_gm09(16).Text)
        gjd.e_gnmfl(0) = Val(Txt_gm09(17).Text)
        gjd.e_gnmfl(1) = Val(Txt_gm09(18).Text)

    End Sub

    Private Sub Text_Leave000(ByVal sender As Object, ByVal e As System.EventArgs) Handles _
                                 Txt_gm0900.Leave, Txt_gm0901.Leave, Txt_gm0902.Leave, Txt_gm0903.Leave, _
                                 Txt_gm0904.Leave, Txt_gm0905.Leave, Txt_gm0906.Leave, Txt_gm0907.Leave, _
                                 Txt_gm0908.Leave, Txt_gm0909.Leave, Txt_gm0910.Leave, Txt_gm0911.Leave, _
                                 Txt_gm0912.Leave, Txt_gm0913.Leave, Txt_gm0914.Leave, Txt_gm0915.Leave, _
                                 Txt_gm0916.Leave, Txt_gm0917.Leave, Txt_gm0918.Leave


        Dim txt As TextBox = CType(sender, TextBox)
        ' Normalises the typed text on leaving the box, so "2.5" becomes "2.50" and "abc" becomes
        ' "0.00". GetTabData_Gnk therefore reads values that already have at most two decimals.
        txt.Text = Format(Val(txt.Text), "0.00")

    End Sub


    Private Sub Text_Leave0000(ByVal sender As Object, ByVal e As System.EventArgs)

        Dim txt As TextBox = CType(sender, TextBox)
        ' Three-decimal version of the same normalisation, for example "3" becomes "3.000". None
        ' of the Handles clauses here attach it.
        txt.Text = Format(Val(txt.Text), "0.000")

    End Sub

    Private Sub Txt_MouseDown(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles _
                                 Txt_gm0900.MouseDown, Txt_gm0901.MouseDown, Txt_gm0902.MouseDown, Txt_gm0903.MouseDown, _
                                 Txt_gm0904.MouseDown, Txt_gm0905.MouseDown, Txt_gm0906.MouseDown, Txt_gm0907.MouseDown, _
                                 Txt_gm0908.MouseDown, Txt_gm0909.MouseDown, Txt_gm0910.MouseDown, Txt_gm0911.MouseDown, _
                                 Txt_gm0912.MouseDown, Txt_gm0913.MouseDown, Txt_gm0914.MouseDown, Txt_gm0915.MouseDown, _
                                 Txt_gm0916.MouseDown, Txt_gm0917.MouseDown, Txt_gm0918.MouseDown

        Dim txt As TextBox = CType(sender, TextBox)
        ' Toggles the shared flag. Txt_gm_Enter resets it to False, so the first click after
        ' entering sets it True and selects all; a second click sets it False and leaves the caret
        ' where it was clicked.
        If MD_TXT_SEL_FLG = False Then
            MD_TXT_SEL_FLG = True
        Else
            MD_TXT_SEL_FLG = False
        End If
        If MD_TXT_SEL_FLG Then : txt.SelectAll() : End If

    End Sub

    Private Sub Txt_gm_Enter(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles _
                              Txt_gm0900.Enter, Txt_gm0901.Enter, Txt_gm0902.Enter, Txt_gm0903.Enter, _
                              Txt_gm0904.Enter, Txt_gm0905.Enter, Txt_gm0906.Enter, Txt_gm0907.Enter, _
                              Txt_gm0908.Enter, Txt_gm0909.Enter, Txt_gm0910.Enter, Txt_gm0911.Enter, _
                              Txt_gm0912.Enter, Txt_gm0913.Enter, Txt_gm0914.Enter, Txt_gm0915.Enter, _
                              Txt_gm0916.Enter, Txt_gm0917.Enter, Txt_gm0918.Enter

        Dim txt As TextBox = CType(sender, TextBox)

        ' Mid is 1-based. For "Txt_gm0905", characters 7–8 give "09" and characters 9–10 give
        ' "05", so tabno is 9 and xx is 5, which Disp_Msg uses to pick the message.
        Dim tabno As Integer = Val(Mid(txt.Name, 7, 2))         'タブページNo
        Dim xx As Integer = Val(Mid(txt.Name, 9, 2))            '座標

        ' Reset so that the next MouseDown in this box selects all its text.
        MD_TXT_SEL_FLG = False
        'ステータスバーへメッセージ表示
        stb1.Text = Disp_Msg(sender, tabno, xx)

    End Sub

    Private Sub Bt_Help000_Click(ByVal sender As System.Object, ByVal e As _
                    System.EventArgs) Handles _
                    Bt_Help090.Click

        Dim bt As Button = CType(sender, Button)

        ' For "Bt_Help090", characters 8–9 give "09" and character 10 gives "0", so tabno is 9 and
        ' xx is 0.
        Dim tabno As Integer = Val(Mid(bt.Name, 8, 2))          'タブページNo
        ' Process.Start launches HlpEXE with the name from HlpNm as its argument and returns
        ' without waiting, so the help window stays independent of the form.
        Dim xx As Integer = Val(Mid(bt.Name, 10, 1))            '座標

        'ヘルプファイルの読込み(非モーダル）
        System.Diagnostics.Process.Start(HlpEXE, HlpNm(tabno, xx))


    End Sub

End Class
