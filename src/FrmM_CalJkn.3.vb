' Moves calculation-condition settings between data records and the controls on this form's
' condition tabs, and keeps dependent controls and explanatory figures in step while the user
' edits. The SetTabData_ routines take the records as parameters and set radio buttons, check
' boxes, a combo box and formatted text boxes. GetTabData_Cal reads the same controls back into
' members of WTN through four GetTabData_ routines, turning each radio choice into a numeric
' switch code. Both directions rely on one pairing of codes to control indexes, so a change on one
' side needs the matching change on the other. Event handlers enable or disable dependent inputs,
' swap Pnl_gm0100 and Pic_gm0800 in the shared display area, redraw the figure through Draw_Gmn,
' reformat numbers when a text box loses focus, and share the form-level MD_TXT_SEL_FLG between
' the Enter and MouseDown handlers.
Partial Public Class FrmM_CalJkn
    Inherits System.Windows.Forms.Form

#Region "条件"

#Region "荷重の組合せ"

#Region "条件をテキストボックスへセット"
#Region "条件をテキストボックスへセット"
    ''' <summary>
    ''' Sets the first tab from yj; jk is read only for skijun. Numbers are shown with fixed
    ''' decimals, so a round trip through GetTabData_Cal_yt keeps only the shown digits: an mrm_nei
    ''' of 1.234 displays as "1.23" and is read back as 1.23.
    ''' </summary>
    Private Sub SetTabData_Cal_yt(ByRef yj As Cal_Joken_yit, ByVal jk As Kihon_Joken) 'C20000

        ' calsw 1 and 2 pick the first two buttons; every other value, including 0, checks the
        ' third, which GetTabData_Cal_yt stores back as 3.
        Select Case yj.calsw
            Case 1
                Rbt_gm010(0).Checked = True
            Case 2
                Rbt_gm010(1).Checked = True
            Case Else
                Rbt_gm010(2).Checked = True
        End Select

        ' skijun 2 greys out Rbt_gm0102 and any other value enables it again, so reloading a
        ' record always resets this state.
        If (jk.skijun = 2) Then '汎用設計時
            '見かけ
            Rbt_gm0102.Enabled = False
        Else

            Rbt_gm0102.Enabled = True
        End If

        Txt_gm010(4).Text = Format(yj.mrm_nei, "0.00")


        '軟弱層フラグセット 2008/07/16
        Select Case yj.lnsw
            Case 0
                Chk_gm0110.Checked = False                      '軟弱層非考慮

            Case 1
                Chk_gm0110.Checked = True                       '軟弱層考慮
            Case Else
                Chk_gm0110.Checked = False
        End Select

        Txt_gm010(5).Text = Format(yj.dlen, "0.00")


        ' carea values other than 1 and 2 leave both buttons exactly as they were before this
        ' call.
        Select Case yj.carea 'CAREA
            Case 1
                Rbt_gm010(3).Checked = True  '大きい方
            Case 2
                Rbt_gm010(4).Checked = True  '小さい方
        End Select

        ' KasouCalFlag and mtsw values outside 0 and 1 leave their radio pairs unchanged rather
        ' than picking a default.
        Select Case yj.KasouCalFlag
            Case 0
                Rbt_gm010(5).Checked = True  '自動計算
            Case 1
                Rbt_gm010(6).Checked = True  '手動入力
            Case Else
        End Select

        Txt_gm010(0).Text = Format$(yj.KasouLevel(0), "0.000")
        Txt_gm010(1).Text = Format$(yj.KasouLevel(1), "0.000")
        Txt_gm010(2).Text = Format$(yj.KasouLevel(2), "0.000")

        Txt_gm010(3).Text = Format$(yj.lh, "0.0")


        Select Case yj.mtsw
            Case 0
                Rbt_gm010(7).Checked = True  '自動計算
            Case 1
                Rbt_gm010(8).Checked = True  '手動入力
            Case Else
        End Select

        'タイトルパネル 2009.04.03 改モーメント分布追加
        Select Case yj.twm_mb_pic
            Case 0  'タイトルパネル表示
                Cmb_gm0100.SelectedIndex = 0
            Case 1  '吊り込みの仮想海底面表示
                Cmb_gm0100.SelectedIndex = 1
            Case 2  '吊り出し時の仮想海底面表示
                Cmb_gm0100.SelectedIndex = 2
            Case Else
        End Select

    End Sub
#End Region
#Region "地震時荷重"
    ''' <summary>
    ''' Sets the seismic-load tab from ds and ad. Kh_Alph uses the format "0", so a value of 2.6
    ''' displays as "3" and is read back as 3.
    ''' </summary>
    Private Sub SetTabData_Cal_ds(ByRef ds As Cal_Joken_dos, ByRef ad As Add_Data)

        ' not_tana 1 and 2 map to the first two buttons; any other value shows the third, which
        ' the reader stores as 3.
        Select Case ds.not_tana
            Case 1
                Rbt_gm011(0).Checked = True  '全考慮
            Case 2
                Rbt_gm011(1).Checked = True  '片側非考慮
            Case Else
                Rbt_gm011(2).Checked = True  '片側非考慮(想定)
        End Select

        Txt_gm011(0).Text = Format(ds.nen_zero, "0.00")

        Txt_gm011(1).Text = Format(ds.Kh_Alph(0), "0")
        Txt_gm011(2).Text = Format(ds.Kh_Alph(1), "0")

        Txt_gm011(3).Text = Format(ad.Nqu, "0.0") '支持力係数


        ' sw_DAlh_zs is form-level state rather than part of ds; 0 shows Gpb_gm0700 and any other
        ' value shows Gpb_gm0701, so exactly one of the two boxes is visible.
        If (sw_DAlh_zs = 0) Then

            Gpb_gm0700.Visible = True
            Gpb_gm0701.Visible = False

        Else

            Gpb_gm0700.Visible = False
            Gpb_gm0701.Visible = True

        End If

        ' m_n_dsw 0 and 1 use buttons 3 and 4 and anything else falls to button 5 (stored back as
        ' 2); m_doat_sw below does the same with 1, 2 and the fallback button 8 (stored back as
        ' 3).
        Select Case ds.m_n_dsw
            Case 0
                Rbt_gm011(3).Checked = True
            Case 1
                Rbt_gm011(4).Checked = True
            Case Else
                Rbt_gm011(5).Checked = True
        End Select

        Select Case ds.m_doat_sw
            Case 1
                Rbt_gm011(6).Checked = True
            Case 2
                Rbt_gm011(7).Checked = True
            Case Else
                Rbt_gm011(8).Checked = True
        End Select

        ' The index comes straight from nd_fusw, so it must be -1 or a valid item position;
        ' WinForms throws ArgumentOutOfRangeException for any other value.
        Cmb_gm0130.SelectedIndex = ds.nd_fusw

        '20200512 せん断破壊係数の表示追加 table3.csv用
        Txt_gm011(4).Text = Format$(ds.s_hokai(0), "0.0")
        Txt_gm011(5).Text = Format$(ds.s_hokai(1), "0.0")

        Txt_gm011(6).Text = Format(ds.s_alp(0), "0.0")

        Txt_gm011(7).Text = Format(ds.s_alp(1), "0.0")

        ' Only 0 checks Rbt_gm0141; every other value checks Rbt_gm0140, which the reader turns
        ' into 1.
        Select Case ds.sw_cal_alp
            Case 0
                Rbt_gm0141.Checked = True
            Case Else
                Rbt_gm0140.Checked = True
        End Select


    End Sub
#End Region
#Region "常時荷重"
    ''' <summary>
    ''' Sets the tab of the 常時荷重 region from js, first clearing both status-bar texts so a message
    ''' left by an earlier field does not stay visible.
    ''' </summary>
    Private Sub SetTabData_Cal_js(ByRef js As Cal_Joken_jis)
        stb1.Text = ""
        stb2.Text = ""


        ' snd_sw 0 makes Txt_gm0160 editable and disables the response-acceleration inputs, 1 does
        ' the reverse; this mirrors cases 0 and 1 of Rbt_Jishinji_CheckedChanged and both must
        ' change together. Other values leave these controls untouched.
        Select Case js.snd_sw
            Case 0
                Rbt_gm012(0).Checked = True

                Txt_gm0160.TabStop = True
                Txt_gm0160.ReadOnly = False


                '応答加速度法関連コントロール非表示
                Lbl_gm0100_Shindo.Enabled = False                               '震度
                Lbl_gm0101_Shindo.Enabled = False                               '震度
                Lbl_gm0102_Shindo.Enabled = False                               '震度
                Txt_gm0161.Enabled = False                                      '入力値B
                Txt_gm0162.Enabled = False                                      '入力値C
                Txt_gm0163.Enabled = False                                      '入力値D
                Gpb_gm0101.Enabled = False

            Case 1
                Rbt_gm012(1).Checked = True

                Txt_gm0160.TabStop = False
                Txt_gm0160.ReadOnly = True

                '応答加速度法関連コントロール表示
                Lbl_gm0100_Shindo.Enabled = True                               '震度
                Lbl_gm0101_Shindo.Enabled = True                               '震度
                Lbl_gm0102_Shindo.Enabled = True                               '震度
                Txt_gm0161.Enabled = True                                      '入力値B
                Txt_gm0162.Enabled = True                                      '入力値C
                Txt_gm0163.Enabled = True                                      '入力値D
                Gpb_gm0101.Enabled = True
        End Select

        Txt_gm012(0).Text = Format(js.snd, "0.00")

        Txt_gm012(1).Text = Format(js.snd_alp(0), "0.00")
        Txt_gm012(2).Text = Format(js.snd_alp(1), "0.00")
        Txt_gm012(3).Text = Format(js.snd_alp(2), "0.00")

        Txt_gm012(4).Text = Format(js.mkk_snd, "0.00")
        ' mkk_snd_sw 0 to 3 maps in order onto Rbt_gm012(2) to Rbt_gm012(5); other values check
        ' none of them.
        Select Case js.mkk_snd_sw
            Case 0
                Rbt_gm012(2).Checked = True
            Case 1
                Rbt_gm012(3).Checked = True
            Case 2
                Rbt_gm012(4).Checked = True
            Case 3
                Rbt_gm012(5).Checked = True
        End Select

        ' pdw_sw 1 checks button 6 and everything else button 7; the reader writes back 1 or 2
        ' only.
        Select Case js.pdw_sw
            Case 1
                Rbt_gm012(6).Checked = True
            Case Else
                Rbt_gm012(7).Checked = True
        End Select

        'RWL LWL
        Select Case js.rwl_sw
            Case 1
                Rbt_gm012(8).Checked = True
            Case 2
                Rbt_gm012(9).Checked = True
        End Select

        Select Case js.lwl_sw
            Case 1
                Rbt_gm012(10).Checked = True
            Case 2
                Rbt_gm012(11).Checked = True
        End Select


        '設計震度
        Select Case js.snd_mr
            Case 0
                Rbt_gm012(16).Checked = True
            Case Else
                Rbt_gm012(17).Checked = True
        End Select

        '見掛けの震度
        Select Case js.mkk_snd_mr
            Case 0
                Rbt_gm012(18).Checked = True
            Case Else
                Rbt_gm012(19).Checked = True
        End Select


        ' hokan_sw codes do not follow button order: 2 checks button 12, 1 button 13, 4 button 14
        ' and 3 button 15. Sindo_nen and Shindo_nen_10 use the button position 0 to 3, so code 4
        ' draws with index 2. Values outside 1 to 4 leave the buttons as they were.
        Select Case js.hokan_sw
            Case 2
                Rbt_gm012(12).Checked = True
            Case 1
                Rbt_gm012(13).Checked = True


            Case 4
                Rbt_gm012(14).Checked = True

            Case 3
                Rbt_gm012(15).Checked = True

        End Select



        '10%地震時荷重
        If js.mCompFlag_DL10 = 1 Then
            Chk_gm0100.Checked = True
        Else
            Chk_gm0100.Checked = False
        End If

        '10/3%地震時荷重
        If js.mCompFlag_10Dp = 1 Then
            Chk_gm0101.Checked = True
        Else
            Chk_gm0101.Checked = False
        End If


    End Sub
#End Region

#End Region
#Region "杭条件"

#End Region
#Region "杭計算条件"
    '*********************************************
    ' 杭条件設定条件をテキストボックスへ
    '*********************************************

    Private Sub SetTabData_CalKui(ByRef kui As Kui_Joken, ByRef ky As Yaita_Kui_Joken, ByRef yj As Cal_Joken_yit, ByRef ad As Add_Data)

        '杭条件設定 2008/04/23
        Rbt_gm05(0).Checked = False
        Rbt_gm05(1).Checked = False
        Rbt_gm05(2).Checked = False
        Select Case kui.calsw
            Case 1
                Rbt_gm05(0).Checked = True  '復元設計法
            Case 2
                Rbt_gm05(1).Checked = True  '終局設計法
            Case Else
                Rbt_gm05(2).Checked = True  '許容応力度設計法
        End Select

        Select Case kui.shiji_sw
            Case 1
                Rbt_gm05(3).Checked = True '上端固定
            Case 2
                Rbt_gm05(4).Checked = True '上端ピン
        End Select


        ' Only yit_sw 8 selects button 6; every other value shows button 5, which the reader
        ' stores as 4, so codes other than 4 and 8 do not survive a round trip.
        Select Case ky.yit_sw
            Case 8
                Rbt_gm05(6).Checked = True
            Case Else
                Rbt_gm05(5).Checked = True
        End Select
        Txt_gm05(0).Text = Format(ky.yng, "0.0") '矢板根入れ
        Txt_gm05(1).Text = Format(kui.kdist, "0.00") '杭間距離


        ' Each of the four width switches uses 1 for its first button; any other value shows the
        ' second button, which the reader writes as 2.
        Select Case kui.sw_frm_bz
            Case 1
                Rbt_gm05(7).Checked = True '設定する
            Case Else
                Rbt_gm05(8).Checked = True '設定しない
        End Select


        Select Case kui.sw_bet_bz
            Case 1
                Rbt_gm05(9).Checked = True  '設定する
            Case Else
                Rbt_gm05(10).Checked = True '設定しない
        End Select



        Select Case kui.sw_ork_bz
            Case 1
                Rbt_gm05(11).Checked = True  '設定する
            Case Else
                Rbt_gm05(12).Checked = True  '設定しない
        End Select


        Select Case kui.sw_sij_bz
            Case 1
                Rbt_gm05(13).Checked = True  '設定する
            Case Else
                Rbt_gm05(14).Checked = True  '設定しない
        End Select


        Select Case ad.msw
            Case 1
                Rbt_gm05(15).Checked = True  '鋼杭
            Case 2
                Rbt_gm05(16).Checked = True  'SC杭
        End Select

        ' Values other than 0 and 1 leave both buttons unchanged; Txt_gm05(2) below is filled
        ' regardless of the flag.
        Select Case kui.mKuiTeigenFlag
            Case 0
                Rbt_gm05(17).Checked = True  '自動計算
            Case 1
                Rbt_gm05(18).Checked = True  '手動入力
        End Select

        '係数入力
        Txt_gm05(2).Text = Format(kui.mKuiTeigenRitsu, "")


        'タイトルパネル 2009.04.01 追加
        Select Case kui.m_DoshiFlag
            Case 0  'タイトルパネル表示
                Rbt_gm05(19).Checked = True
            Case 1  '吊込み時の杭天端
                Rbt_gm05(20).Checked = True
            Case 3  '吊込み時の杭天端
                Rbt_gm05(21).Checked = True
            Case Else  '杭天端（検討なし）
                Rbt_gm05(22).Checked = True
        End Select

        Select Case kui.tos_sw
            Case 1
                Rbt_gm05(23).Checked = True
            Case 2
                Rbt_gm05(24).Checked = True
        End Select


        '応答変位法選択時　仮想海底面→曲げモーメント第一０点(MMブロック)
        If (yj.calsw = 1) Then

            Rbt_gm05(24).Text = "仮想海底面"

        End If

        '応答変位法選択時　仮想海底面→曲げモーメント第一０点(MMブロック)
        If (yj.calsw = 2) Then

            Rbt_gm05(24).Text = "曲げモーメント第一０点"

        End If

        '応答変位法選択時　仮想海底面→曲げモーメント第一０点(MMブロック)
        If (yj.calsw = 3) Then

            Rbt_gm05(24).Text = "設計海底面"

        End If

        Select Case ad.Zlsw
            Case 1
                Rbt_gm05(25).Checked = True  '入力
            Case 2
                Rbt_gm05(26).Checked = True  '自動計算
        End Select

        'ロングスパイラル杭
        Select Case kui.sw_ks_cal
            Case 2
                Rbt_gm05(28).Checked = True  '計算する
            Case Else
                Rbt_gm05(27).Checked = True  '計算しない
        End Select

    End Sub
#End Region
#End Region

#Region "テキストボックスから条件取得"
    ''' <summary>
    ''' Reads all four tabs back into members of WTN. The order matters: GetTabData_CalKui tests
    ''' WTN.cl.yt.calsw, so GetTabData_Cal_yt must run first to store the current radio choice.
    ''' </summary>
    Public Sub GetTabData_Cal()

        GetTabData_Cal_yt(WTN.cl.yt)
        GetTabData_Cal_ds(WTN.cl.ds, WTN.ad)
        GetTabData_Cal_js(WTN.cl.js)
        GetTabData_CalKui(WTN.kui, WTN.ky, WTN.cl.yt, WTN.ad)


    End Sub

    ''' <summary>
    ''' Val parses only the leading numeric characters, so "12.5m" gives 12.5 and an empty or
    ''' non-numeric box gives 0. Radio groups either start from a default or keep the record's
    ''' earlier value when none of their buttons is checked.
    ''' </summary>
    Private Sub GetTabData_Cal_yt(ByRef yj As Cal_Joken_yit)

        ' bln_onki is always True, so each Select Case Checked with Case bln_onki below is a plain
        ' test of Checked = True.
        Dim bln_onki As Boolean

        bln_onki = True

        ' Default used if none of the three buttons is checked; otherwise the checked button
        ' overwrites it.
        yj.calsw = 1

        If Rbt_gm010(0).Checked = True Then
            yj.calsw = 1             '見かけ
        End If

        If Rbt_gm010(1).Checked = True Then
            yj.calsw = 2             '見かけ
        End If

        If Rbt_gm010(2).Checked = True Then
            yj.calsw = 3             '設計
        End If

        yj.mrm_nei = Val(Txt_gm010(4).Text)           '内質モーメント

        yj.dlen = Val(Txt_gm010(5).Text)              '第一仮想海底面

        '軟弱層フラグセット 2008/07/16
        Select Case Chk_gm0110.Checked
            Case bln_onki '考慮する
                yj.lnsw = 1
            Case Else    '考慮しない
                yj.lnsw = 0
        End Select

        ' carea is read from the radios only when calsw is 1; for any other calsw it is forced to
        ' 2. With calsw 1 and neither button checked, carea keeps its earlier value.
        If yj.calsw = 1 Then
            If Rbt_gm010(3).Checked = True Then
                yj.carea = 1             '大きい方
            End If

            If Rbt_gm010(4).Checked = True Then
                yj.carea = 2             '小さい方
            End If
        Else
            yj.carea = 2             '小さい方
        End If

        Select Case Rbt_gm010(5).Checked
            Case bln_onki '自動計算
                yj.KasouCalFlag = 0
            Case Else    '手動入力
                yj.KasouCalFlag = 1
        End Select
        yj.KasouLevel(0) = Val(Txt_gm010(0).Text)
        yj.KasouLevel(1) = Val(Txt_gm010(1).Text)
        yj.KasouLevel(2) = Val(Txt_gm010(2).Text)

        yj.lh = Val(Txt_gm010(3).Text)

        ' With neither button checked mtsw keeps its earlier value, as there is no default here.
        If Rbt_gm010(7).Checked = True Then
            yj.mtsw = 0   '自動計算
        End If

        If Rbt_gm010(8).Checked = True Then
            yj.mtsw = 1   '手動入力
        End If

        'タイトルパネル 2009.04.03 改モーメント分布追加
        '図面選択インデックス値渡し
        yj.twm_mb_pic = Cmb_gm0100.SelectedIndex
        ' houkai_up is set to 1 on every read, independent of any control on the tab.
        yj.houkai_up = 1

    End Sub

    ''' <summary>
    ''' Reads the seismic tab. not_tana has a default of 1, but m_n_dsw and m_doat_sw have none and
    ''' keep their earlier values if none of their buttons is checked; sw_DAlh_zs is not written
    ''' here.
    ''' </summary>
    Private Sub GetTabData_Cal_ds(ByRef ds As Cal_Joken_dos, ByRef ad As Add_Data)

        Dim bln_onki As Boolean

        bln_onki = True

        ds.not_tana = 1

        If Rbt_gm011(0).Checked = True Then
            ds.not_tana = 1
        End If

        If Rbt_gm011(1).Checked = True Then
            ds.not_tana = 2
        End If

        If Rbt_gm011(2).Checked = True Then
            ds.not_tana = 3
        End If

        ds.nen_zero = Val(Txt_gm011(0).Text)
        ds.Kh_Alph(0) = Val(Txt_gm011(1).Text)
        ds.Kh_Alph(1) = Val(Txt_gm011(2).Text)


        ad.Nqu = Val(Txt_gm011(3).Text) '支持力係数

        '20200512 せん断破壊係数の表示追加 table3.csv用
        ds.s_hokai(0) = Val(Txt_gm011(4).Text)
        ds.s_hokai(1) = Val(Txt_gm011(5).Text)


        If Rbt_gm011(3).Checked = True Then
            ds.m_n_dsw = 0
        End If

        If Rbt_gm011(4).Checked = True Then
            ds.m_n_dsw = 1
        End If

        If Rbt_gm011(5).Checked = True Then
            ds.m_n_dsw = 2
        End If

        If Rbt_gm011(6).Checked = True Then
            ds.m_doat_sw = 1
        End If

        If Rbt_gm011(7).Checked = True Then
            ds.m_doat_sw = 2
        End If

        If Rbt_gm011(8).Checked = True Then
            ds.m_doat_sw = 3
        End If

        ' Stored unchanged; -1 when no item is selected.
        ds.nd_fusw = Cmb_gm0130.SelectedIndex

        ds.s_alp(0) = Val(Txt_gm011(6).Text)
        ds.s_alp(1) = Val(Txt_gm011(7).Text)

        Select Case Rbt_gm0141.Checked
            Case bln_onki '自動計算
                ds.sw_cal_alp = 0
            Case Else    '手動入力
                ds.sw_cal_alp = 1
        End Select


    End Sub

    ''' <summary>
    ''' Reads the 常時荷重 tab; snd_sw is 0 only when Rbt_gm012(0) is checked, and any other state,
    ''' including none checked, gives 1.
    ''' </summary>
    Private Sub GetTabData_Cal_js(ByRef js As Cal_Joken_jis)

        Dim bln_onki As Boolean

        bln_onki = True

        Select Case Rbt_gm012(0).Checked
            Case bln_onki
                js.snd_sw = 0
            Case Else
                js.snd_sw = 1
        End Select

        '設計震度 
        js.snd = Val(Txt_gm012(0).Text)

        js.snd_alp(0) = Val(Txt_gm012(1).Text)
        js.snd_alp(1) = Val(Txt_gm012(2).Text)
        js.snd_alp(2) = Val(Txt_gm012(3).Text)


        js.mkk_snd = Val(Txt_gm012(4).Text)

        ' mkk_snd_sw and hokan_sw have no default and keep their earlier values when none of their
        ' buttons is checked.
        If Rbt_gm012(2).Checked = True Then
            js.mkk_snd_sw = 0
        End If

        If Rbt_gm012(3).Checked = True Then
            js.mkk_snd_sw = 1
        End If

        If Rbt_gm012(4).Checked = True Then
            js.mkk_snd_sw = 2
        End If

        If Rbt_gm012(5).Checked = True Then
            js.mkk_snd_sw = 3
        End If

        Select Case Rbt_gm012(6).Checked
            Case bln_onki
                js.pdw_sw = 1
            Case Else
                js.pdw_sw = 2
        End Select

        Select Case Rbt_gm012(8).Checked
            Case bln_onki
                js.rwl_sw = 1
            Case Else
                js.rwl_sw = 2
        End Select

        Select Case Rbt_gm012(10).Checked
            Case bln_onki
                js.lwl_sw = 1
            Case Else
                js.lwl_sw = 2
        End Select

        Select Case Rbt_gm012(16).Checked
            Case bln_onki
                js.snd_mr = 0
            Case Else
                js.snd_mr = 1
        End Select

        Select Case Rbt_gm012(18).Checked
            Case bln_onki
                js.mkk_snd_mr = 0
            Case Else
                js.mkk_snd_mr = 1
        End Select

        ' Inverse of the mapping in SetTabData_Cal_js: button 12 gives 2, 13 gives 1, 14 gives 4
        ' and 15 gives 3.
        If Rbt_gm012(12).Checked = True Then
            js.hokan_sw = 2
        End If

        If Rbt_gm012(13).Checked = True Then
            js.hokan_sw = 1
        End If

        If Rbt_gm012(14).Checked = True Then
            js.hokan_sw = 4
        End If

        If Rbt_gm012(15).Checked = True Then
            js.hokan_sw = 3
        End If

        '10%地震時荷重
        If Chk_gm0100.Checked = True Then
            js.mCompFlag_DL10 = 1
        Else
            js.mCompFlag_DL10 = 0
        End If

        '10/3%地震時荷重
        If Chk_gm0101.Checked = True Then
            js.mCompFlag_10Dp = 1
        Else
            js.mCompFlag_10Dp = 0
        End If
    End Sub

    ''' <summary>
    ''' Reads the pile tab; yj must already hold the current calsw, because it decides whether
    ''' tos_sw is taken from the radios.
    ''' </summary>
    Private Sub GetTabData_CalKui(ByRef kui As Kui_Joken, ByRef ky As Yaita_Kui_Joken, ByRef yj As Cal_Joken_yit, ByRef ad As Add_Data)

        Dim bln_onki As Boolean

        bln_onki = True

        '杭条件設定 2008/04/23
        If Rbt_gm05(0).Checked = True Then
            kui.calsw = 1   '復元設計法
        End If

        If Rbt_gm05(1).Checked = True Then
            kui.calsw = 2   '終局設計法
        End If

        If Rbt_gm05(2).Checked = True Then
            kui.calsw = 3   '許容応力度設計法
        End If

        ' Default 1, changed only by Rbt_gm05(4); Rbt_gm05(3) itself is never read.
        kui.shiji_sw = 1
        If Rbt_gm05(4).Checked = True Then
            kui.shiji_sw = 2   '上端ピン
        End If

        ' yit_sw keeps its earlier value if neither button is checked; button 5 gives 4 and button
        ' 6 gives 8.
        If Rbt_gm05(5).Checked = True Then
            ky.yit_sw = 4    '入力
        End If
        If Rbt_gm05(6).Checked = True Then
            ky.yit_sw = 8    '自動
        End If
        ky.yng = Val(Txt_gm05(0).Text)       '矢板根入れ
        kui.kdist = Val(Txt_gm05(1).Text)    '杭間距離

        '幅指定
        Select Case Rbt_gm05(7).Checked
            Case bln_onki '設定する
                kui.sw_frm_bz = 1
            Case Else    '設定しない
                kui.sw_frm_bz = 2
        End Select

        Select Case Rbt_gm05(9).Checked
            Case bln_onki '設定する
                kui.sw_bet_bz = 1
            Case Else    '設定しない
                kui.sw_bet_bz = 2
        End Select

        Select Case Rbt_gm05(11).Checked
            Case bln_onki '設定する
                kui.sw_ork_bz = 1
            Case Else    '設定しない
                kui.sw_ork_bz = 2
        End Select

        Select Case Rbt_gm05(13).Checked
            Case bln_onki '設定する
                kui.sw_sij_bz = 1
            Case Else    '設定しない
                kui.sw_sij_bz = 2
        End Select

        ' msw defaults to 1 and becomes 2 only when Rbt_gm05(16) is checked.
        ad.msw = 1
        If Rbt_gm05(16).Checked = True Then
            ad.msw = 2
        End If

        kui.mKuiTeigenFlag = 0
        If Rbt_gm05(18).Checked = True Then
            kui.mKuiTeigenFlag = 1
        End If

        kui.mKuiTeigenRitsu = Val(Txt_gm05(2).Text)


        'タイトルパネル 2009.04.01 追加
        If Rbt_gm05(19).Checked = True Then
            kui.m_DoshiFlag = 0
        End If
        If Rbt_gm05(20).Checked = True Then
            kui.m_DoshiFlag = 1
        End If
        If Rbt_gm05(21).Checked = True Then
            kui.m_DoshiFlag = 3
        End If
        If Rbt_gm05(22).Checked = True Then
            kui.m_DoshiFlag = 2
        End If

        ' For calsw 1 or 2 the choice of Rbt_gm05(24) gives 2, otherwise 1; for any other calsw
        ' tos_sw is always 1 and the radio choice is dropped.
        If yj.calsw = 1 Or yj.calsw = 2 Then
            kui.tos_sw = 1
            If Rbt_gm05(24).Checked = True Then
                kui.tos_sw = 2
            End If
        Else
            kui.tos_sw = 1
        End If

        ad.Zlsw = 1
        If Rbt_gm05(26).Checked = True Then
            ad.Zlsw = 2
        End If

        'ロングスパイラル杭
        Select Case Rbt_gm05(27).Checked
            Case bln_onki
                kui.sw_ks_cal = 1
            Case Else
                kui.sw_ks_cal = 2
        End Select

    End Sub

#End Region

#End Region

#Region "イベント"
    ''' <summary>
    ''' Fires for both the button being unchecked and the one being checked; it reads Rbt_gm0168
    ''' each time, so the result depends only on the final state. It brings Pnl_gm0100 forward and
    ''' hides Pic_gm0800, as the two share the display area, and uses image 0 of ImageList1 for
    ''' pattern 1 and image 1 for pattern 2.
    ''' </summary>
    Private Sub Rbt_gm0168_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Rbt_gm0169.CheckedChanged, Rbt_gm0168.CheckedChanged

        Pnl_gm0100.Visible = True
        Pic_gm0800.Visible = False

        If Rbt_gm0168.Checked = True Then
            Pic_gm0100.Image = ImageList1.Images(0)
            Lbl_gm0100.Text = "　　設計震度"
            Lbl_gm0101.Text = "見かけの震度"
            Lbl_gm0102.Text = "パターン１"
            Lbl_gm0103.Text = "上側は設計震度、下側は見かけの震度を用いる"
        Else
            Pic_gm0100.Image = ImageList1.Images(1)
            Lbl_gm0100.Text = "　　設計震度"
            Lbl_gm0101.Text = "　　設計震度"
            Lbl_gm0102.Text = "パターン２"
            Lbl_gm0103.Text = "上・下共に設計震度を用いる"
        End If

    End Sub

    ''' <summary>
    ''' Same logic as the handler above for the second pair of buttons, using ImageList2 and the
    ''' Lbl_gm011x labels.
    ''' </summary>
    Private Sub Rbt_gm0170_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Rbt_gm0171.CheckedChanged, Rbt_gm0170.CheckedChanged

        Pnl_gm0100.Visible = True
        Pic_gm0800.Visible = False

        If Rbt_gm0170.Checked = True Then
            Pic_gm0101.Image = ImageList2.Images(0)
            Lbl_gm0110.Text = "設計震度"
            Lbl_gm0111.Text = "見かけの震度"
            Lbl_gm0112.Text = "パターン１"
            Lbl_gm0113.Text = "上側は設計震度、下側は見かけの震度を用いる"
        Else
            Pic_gm0101.Image = ImageList2.Images(1)
            Lbl_gm0110.Text = "設計震度"
            Lbl_gm0111.Text = "設計震度"
            Lbl_gm0112.Text = "パターン２"
            Lbl_gm0113.Text = "上・下共に設計震度を用いる"
        End If

    End Sub

    ''' <summary>
    ''' Entering any of the four pattern buttons brings the panel back without changing its content.
    ''' </summary>
    Private Sub Rbt_gm0168_Enter(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Rbt_gm0171.Enter, Rbt_gm0170.Enter, Rbt_gm0169.Enter, Rbt_gm0168.Enter

        Pnl_gm0100.Visible = True
        Pic_gm0800.Visible = False

    End Sub

    ''' <summary>
    ''' Brings the pattern panel forward when the pointer or focus reaches these group boxes or
    ''' buttons.
    ''' </summary>
    Private Sub Shindo_RWL_LWL_MouseEnter(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Rbt_gm0175.MouseEnter, Rbt_gm0175.Enter, Rbt_gm0173.MouseEnter, Rbt_gm0173.Enter, Rbt_gm0174.MouseEnter, Rbt_gm0174.Enter, Rbt_gm0172.MouseEnter, Rbt_gm0172.Enter, Gpb_gm0107.MouseEnter, Gpb_gm0106.MouseEnter

        Pnl_gm0100.Visible = True
        Pic_gm0800.Visible = False

    End Sub

    ''' <summary>
    ''' Switches the display area to Pic_gm0800 and redraws the figure for the current button choice
    ''' through Sindo_nen.
    ''' </summary>
    Private Sub Shindo_nen_MouseEnter(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Gpb_gm0108.MouseEnter, Gpb_gm0110.MouseEnter, Rbt_gm0175.MouseEnter, Rbt_gm0175.Enter, Rbt_gm0173.MouseEnter, Rbt_gm0173.Enter, Rbt_gm0174.MouseEnter, Rbt_gm0174.Enter, Rbt_gm0172.MouseEnter, Rbt_gm0172.Enter

        Pnl_gm0100.Visible = False
        Pic_gm0800.Visible = True
        Sindo_nen()

    End Sub

    ''' <summary>
    ''' Switches to Pic_gm0800 and draws the variant that also depends on the two load check boxes.
    ''' </summary>
    Private Sub Shindo_nen_10_MouseEnter(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Gpb_gm0111.MouseEnter, Chk_gm0101.MouseEnter, Chk_gm0101.Enter, Chk_gm0100.MouseEnter, Chk_gm0100.Enter

        Pnl_gm0100.Visible = False
        Pic_gm0800.Visible = True
        Shindo_nen_10()

    End Sub

    ''' <summary>
    ''' Redraws whenever the choice among the four interpolation buttons changes, so the figure
    ''' follows the selection.
    ''' </summary>
    Private Sub Rbt_gm0172_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Rbt_gm0175.CheckedChanged, Rbt_gm0173.CheckedChanged, Rbt_gm0174.CheckedChanged, Rbt_gm0172.CheckedChanged

        Pnl_gm0100.Visible = False
        Pic_gm0800.Visible = True
        Sindo_nen()

    End Sub

    Private Sub Chk_gm0100_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Chk_gm0101.CheckedChanged, Chk_gm0100.CheckedChanged

        Pnl_gm0100.Visible = False
        Pic_gm0800.Visible = True
        Shindo_nen_10()

    End Sub

    ''' <summary>
    ''' Finds which of Rbt_gm012(12) to Rbt_gm012(15) is checked and passes its position 0 to 3 to
    ''' Draw_Gmn.Draw_Jsn_CD with Pic_bm0800 and Pic_gm0800. If none is checked idx stays 0.
    ''' Example: hokan_sw 4 checks button 14, giving idx 2.
    ''' </summary>
    Public Sub Sindo_nen()

        Dim i As Integer
        Dim idx As Integer = 0

        For i = 0 To 3
            If Rbt_gm012(i + 12).Checked = True Then
                idx = i
            End If
        Next

        Draw_Gmn.Draw_Jsn_CD(Pic_bm0800, Pic_gm0800, idx)

    End Sub

    ''' <summary>
    ''' Uses the same index search as Sindo_nen and adds two 0/1 flags from Chk_gm0100 and
    ''' Chk_gm0101; with both boxes checked and button 15 selected, Draw_Jsn_CD_h receives idx 3
    ''' with flags 1 and 1.
    ''' </summary>
    Public Sub Shindo_nen_10()

        Dim i As Integer
        Dim idx As Integer
        Dim flg(1) As Integer

        If Chk_gm0100.Checked = True Then
            flg(0) = 1
        Else
            flg(0) = 0
        End If

        If Chk_gm0101.Checked = True Then
            flg(1) = 1
        Else
            flg(1) = 0
        End If

        idx = 0
        For i = 0 To 3
            If Rbt_gm012(i + 12).Checked = True Then
                idx = i
            End If
        Next

        Draw_Gmn.Draw_Jsn_CD_h(Pic_bm0800, Pic_gm0800, idx, flg(0), flg(1))

    End Sub

    ''' <summary>
    ''' Rbt_gm0133 shows both panels, Rbt_gm0134 only Pnl_gm0110, and any other state only
    ''' Pnl_gm0111.
    ''' </summary>
    Private Sub Rbt_gm0133_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Rbt_gm0135.CheckedChanged, Rbt_gm0134.CheckedChanged, Rbt_gm0133.CheckedChanged

        If Rbt_gm0133.Checked = True Then
            Pnl_gm0110.Visible = True
            Pnl_gm0111.Visible = True
        ElseIf Rbt_gm0134.Checked = True Then
            Pnl_gm0110.Visible = True
            Pnl_gm0111.Visible = False
        Else
            Pnl_gm0110.Visible = False
            Pnl_gm0111.Visible = True
        End If

    End Sub

    ''' <summary>
    ''' Rbt_gm0136 shows all three panels, Rbt_gm0137 the first two, and any other state only
    ''' Pnl_gm0114.
    ''' </summary>
    Private Sub Rbt_gm0136_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Rbt_gm0137.CheckedChanged, Rbt_gm0138.CheckedChanged, Rbt_gm0136.CheckedChanged

        If Rbt_gm0136.Checked = True Then
            Pnl_gm0112.Visible = True
            Pnl_gm0113.Visible = True
            Pnl_gm0114.Visible = True
        ElseIf Rbt_gm0137.Checked = True Then
            Pnl_gm0112.Visible = True
            Pnl_gm0113.Visible = True
            Pnl_gm0114.Visible = False
        Else
            Pnl_gm0112.Visible = False
            Pnl_gm0113.Visible = False
            Pnl_gm0114.Visible = True
        End If

    End Sub

    ''' <summary>
    ''' Normalises the text through Val and an integer format when focus leaves: "2.6" becomes "3"
    ''' and "abc" becomes "0".
    ''' </summary>
    Private Sub Text_Leave0(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Txt_gm0139.Leave, Txt_gm0138.Leave, Txt_gm0132.Leave, Txt_gm0131.Leave

        Dim txt As TextBox = CType(sender, TextBox)
        txt.Text = Format(Val(txt.Text), "0")

    End Sub

    ''' <summary>
    ''' Same normalisation with one decimal: "7" becomes "7.0" and "1.25x" becomes "1.3".
    ''' </summary>
    Private Sub Text_Leave00(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Txt_gm0103.Leave, Txt_gm0137.Leave, Txt_gm0136.Leave, Txt_gm0135.Leave, Txt_gm0134.Leave

        Dim txt As TextBox = CType(sender, TextBox)
        txt.Text = Format(Val(txt.Text), "0.0")

    End Sub

    ''' <summary>
    ''' Same normalisation with two decimals, e.g. "0.5" becomes "0.50".
    ''' </summary>
    Private Sub Text_Leave000(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Txt_gm0105.Leave, Txt_gm0104.Leave, Txt_gm0130.Leave, Txt_gm0160.Leave, Txt_gm0163.Leave, Txt_gm0161.Leave, Txt_gm0162.Leave, Txt_gm0164.Leave

        Dim txt As TextBox = CType(sender, TextBox)
        txt.Text = Format(Val(txt.Text), "0.00")

    End Sub

    ''' <summary>
    ''' Same normalisation with three decimals, e.g. "1.2" becomes "1.200".
    ''' </summary>
    Private Sub Text_Leave0000(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Txt_gm0102.Leave, Txt_gm0101.Leave, Txt_gm0100.Leave

        Dim txt As TextBox = CType(sender, TextBox)
        txt.Text = Format(Val(txt.Text), "0.000")

    End Sub

    ''' <summary>
    ''' MD_TXT_SEL_FLG flips on every mouse press and Txt_gm_Enter resets it to False, so the first
    ''' click after entering a box selects all text, the second only places the caret, and the third
    ''' selects all again. The flag is shared by all listed boxes.
    ''' </summary>
    Private Sub Txt_MouseDown(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Txt_gm0105.MouseDown, Txt_gm0104.MouseDown, Txt_gm0103.MouseDown, Txt_gm0102.MouseDown, Txt_gm0101.MouseDown, Txt_gm0100.MouseDown, Txt_gm0130.MouseDown, Txt_gm0139.MouseDown, Txt_gm0138.MouseDown, Txt_gm0137.MouseDown, Txt_gm0136.MouseDown, Txt_gm0135.MouseDown, Txt_gm0134.MouseDown, Txt_gm0133.MouseDown, Txt_gm0132.MouseDown, Txt_gm0131.MouseDown, Txt_gm0160.MouseDown, Txt_gm0163.MouseDown, Txt_gm0161.MouseDown, Txt_gm0162.MouseDown, Txt_gm0164.MouseDown

        Dim txt As TextBox = CType(sender, TextBox)

        If Not MD_TXT_SEL_FLG Then
            MD_TXT_SEL_FLG = True
        Else
            MD_TXT_SEL_FLG = False
        End If

        If MD_TXT_SEL_FLG Then
            txt.SelectAll()
        End If

    End Sub

    Private Sub Txt_gm_Enter(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Txt_gm0105.Enter, Txt_gm0104.Enter, Txt_gm0103.Enter, Txt_gm0102.Enter, Txt_gm0101.Enter, Txt_gm0100.Enter, Txt_gm0130.Enter, Txt_gm0139.Enter, Txt_gm0138.Enter, Txt_gm0137.Enter, Txt_gm0136.Enter, Txt_gm0135.Enter, Txt_gm0134.Enter, Txt_gm0133.Enter, Txt_gm0132.Enter, Txt_gm0131.Enter, Txt_gm0160.Enter, Txt_gm0163.Enter, Txt_gm0161.Enter, Txt_gm0162.Enter, Txt_gm0164.Enter

        Dim txt As TextBox = CType(sender, TextBox)
        ' Parses digits from the control name: for "Txt_gm0105", Mid from position 7 takes "01"
        ' and from 9 takes "05", giving gno 1 and ino 5 for the status-bar message lookup. This
        ' relies on the Txt_gm naming pattern.
        Dim gno As Integer = CInt(Val(Mid(txt.Name, 7, 2)))
        Dim ino As Integer = CInt(Val(Mid(txt.Name, 9, 2)))

        ' Reset here so the next MouseDown in this box selects all of its text.
        MD_TXT_SEL_FLG = False
        stb1.Text = Dsp_Msg.Disp_Msg(sender, gno, ino)

    End Sub

    ''' <summary>
    ''' The tenth character of the sender's name gives the button number, e.g. "Rbt_gm0163" gives 3.
    ''' Cases 0 and 1 repeat the snd_sw block of SetTabData_Cal_js.
    ''' </summary>
    Private Sub Rbt_Jishinji_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Rbt_gm0161.CheckedChanged, Rbt_gm0160.CheckedChanged, Rbt_gm0165.CheckedChanged, Rbt_gm0164.CheckedChanged, Rbt_gm0163.CheckedChanged, Rbt_gm0162.CheckedChanged

        Dim no As Integer = CInt(Val(Mid(CType(sender, RadioButton).Name, 10, 1)))

        Select Case no
            Case 0
                Txt_gm0160.TabStop = True
                Txt_gm0160.ReadOnly = False

                '応答加速度法関連コントロール非表示
                Lbl_gm0100_Shindo.Enabled = False
                Lbl_gm0101_Shindo.Enabled = False
                Lbl_gm0102_Shindo.Enabled = False
                Txt_gm0161.Enabled = False
                Txt_gm0162.Enabled = False
                Txt_gm0163.Enabled = False
                Gpb_gm0101.Enabled = False

            Case 1
                Txt_gm0160.TabStop = False
                Txt_gm0160.ReadOnly = True

                '応答加速度法関連コントロール表示
                Lbl_gm0100_Shindo.Enabled = True
                Lbl_gm0101_Shindo.Enabled = True
                Lbl_gm0102_Shindo.Enabled = True
                Txt_gm0161.Enabled = True
                Txt_gm0162.Enabled = True
                Txt_gm0163.Enabled = True
                Gpb_gm0101.Enabled = True
        End Select

        ' Both group boxes are re-enabled before the second Select so only the one a case names
        ' ends up disabled; cases 0 and 1 leave Txt_gm0164 as it was.
        Gpb_gm0105.Enabled = True
        Gpb_gm0104.Enabled = True

        ' Button 2 enables Txt_gm0164 and disables Gpb_gm0104, button 4 disables Txt_gm0164 and
        ' Gpb_gm0105, and buttons 3 and 5 disable only Txt_gm0164.
        Select Case no
            Case 2
                Txt_gm0164.Enabled = True
                Gpb_gm0104.Enabled = False
            Case 4
                Txt_gm0164.Enabled = False
                Gpb_gm0105.Enabled = False
            Case 3, 5
                Txt_gm0164.Enabled = False
        End Select

    End Sub
#End Region


End Class
