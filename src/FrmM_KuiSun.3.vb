' Moves the pile-design settings between the calculation data records and the controls and grids
' of the pile tab. SetTabData_Kui fills the tab from the records by calling the sub-setters for
' calculation options, the steel layout grid, the support conditions and the pile-head data.
' GetTabData_Kui reads back the steel grid, the support conditions and the pile-head data into
' kzh, sji, tob and gjd. Each stored code is tied to a fixed index in Rbt_gm05, so every setter
' and its matching getter must agree on that mapping. The sixteen column indexes defined in
' Set_Grid_Kzi are also relied on by the grid fill and read routines, and Option Compare Text
' makes their string matches ignore case.
Option Compare Text

Imports ED_GARDENIA_MODULE.ED_GARDENIA_FUNCTION
Imports System.Math

Partial Public Class FrmM_KuiSun
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Reflects calculation options held in kui, ky, yj and ad onto radio buttons 0 to 28 and two
    ''' text boxes. Where a Select Case has a Case Else, every code value checks some button. Where
    ''' it has none, an unlisted code leaves the group's earlier choice in place.
    ''' </summary>
    Private Sub SetTabData_KuiCal(ByRef kui As Kui_Joken, ByRef ky As Yaita_Kui_Joken, ByRef yj As Cal_Joken_yit, ByRef ad As Add_Data)
        ' The first three buttons are cleared before the calsw branch checks exactly one of them.
        ' Any calsw other than 1 or 2, including 0, selects button 2.
        Rbt_gm05(0).Checked = False
        Rbt_gm05(1).Checked = False
        Rbt_gm05(2).Checked = False

        Select Case kui.calsw
            Case 1      '仮想海底面から
                Rbt_gm05(0).Checked = True
            Case 2      '杭の曲げモーメント第一０点から
                Rbt_gm05(1).Checked = True
            Case Else   '海底面から
                Rbt_gm05(2).Checked = True
        End Select
        '
        Select Case kui.shiji_sw
            ' Only shiji_sw values 1 and 2 change buttons 3 and 4. Any other value leaves
            ' whichever was checked before.
            Case 1      '杭の検討断面
                Rbt_gm05(3).Checked = True
            Case 2
                Rbt_gm05(4).Checked = True
        End Select
        '
        Select Case ky.yit_sw
            ' Only the code 8 selects button 6. Every other yit_sw value, for example 0 or 7,
            ' selects button 5.
            Case 8      '地盤反力係数で求める
                Rbt_gm05(6).Checked = True
            Case Else
                Rbt_gm05(5).Checked = True
        End Select
        '地震時水平震度データ威力
        If sw_BbrH_cl = 0 Then
            ' The seismic group box is shown only when sw_BbrH_cl is nonzero.
            Gpb_gm0530.Visible = False
        Else
            Gpb_gm0530.Visible = True
        End If

        ' A fixed decimal pattern is applied, so a kdist of 1.5 is shown as "1.50" and a yng of 3
        ' as "3.0".
        Txt_gm05(0).Text = Format(ky.yng, "0.0") '載荷高
        Txt_gm05(1).Text = Format(kui.kdist, "0.00") '載荷幅

        Select Case kui.sw_frm_bz
            ' This and the next three switches share one rule: a value of exactly 1 checks the
            ' first button of the pair, and any other value checks the second.
            Case 1
                Rbt_gm05(7).Checked = True
            Case Else
                Rbt_gm05(8).Checked = True

        End Select

        Select Case kui.sw_bet_bz
            Case 1
                Rbt_gm05(9).Checked = True
            Case Else
                Rbt_gm05(10).Checked = True

        End Select
        Select Case kui.sw_ork_bz
            Case 1
                Rbt_gm05(11).Checked = True
            Case Else
                Rbt_gm05(12).Checked = True
        End Select
        Select Case kui.sw_sij_bz
            Case 1
                Rbt_gm05(13).Checked = True
            Case Else
                Rbt_gm05(14).Checked = True

        End Select

        '杭 2018/10/22 新規追加 START
        Select Case ad.msw

            Case 1      '上載荷重のみ
                ' An msw other than 1 or 2 leaves buttons 15 and 16 untouched.
                Rbt_gm05(15).Checked = True
            Case 2      '上載荷重＋放射荷重時
                Rbt_gm05(16).Checked = True
        End Select
        Select Case kui.mKuiTeigenFlag
            Case 0      'フリー部長さをランキン構造物の回転成分を計算する際の定着度として計算する
                Rbt_gm05(17).Checked = True
            Case 1      '定着度指定
                Rbt_gm05(18).Checked = True
        End Select
        ' Unlike the other text boxes, no fixed decimal pattern is applied to this rate.
        Txt_gm05(2).Text = Format(kui.mKuiTeigenRitsu, "") '定着度
        '変位同定係数
        Select Case kui.m_DoshiFlag
            Case 0      '変位同定係数 ０ HP級数関数を用いた解析モードで解析する
                ' Codes 0, 1 and 3 each have their own button. Code 2 and any unlisted value share
                ' button 22.
                Rbt_gm05(19).Checked = True
            Case 1      '変位同定係数 １
                Rbt_gm05(20).Checked = True
            Case 3      '変位同定係数 ３
                Rbt_gm05(21).Checked = True
            Case Else   '変位同定係数 ２
                Rbt_gm05(22).Checked = True
        End Select
        '杭 2018/10/22 新規追加 END

        Select Case kui.tos_sw
            Case 1      '仮想海底面
                Rbt_gm05(23).Checked = True
            Case 2      '0点のみ
                Rbt_gm05(24).Checked = True
        End Select

        '杭 2018/10/22 コメント修正 START 
        If yj.calsw = 1 Then
            ' The caption of button 24 follows yj.calsw. For a calsw outside 1 to 3, the caption
            ' keeps whatever text it already had.
            Rbt_gm05(24).Text = "仮想海底面"
        End If
        If yj.calsw = 2 Then
            Rbt_gm05(24).Text = "曲げモーメント第一０点"
        End If
        If yj.calsw = 3 Then
            Rbt_gm05(24).Text = "設計海底面"
        End If
        '杭 2018/10/22 コメント修正 END

        Select Case ad.Zlsw
            Case 1
                ' A Zlsw outside 1 and 2 leaves both buttons as they were.
                Rbt_gm05(25).Checked = True
            Case 2
                Rbt_gm05(26).Checked = True
        End Select

        '鋼管杭検討条件を書き括った。　１８，０４，０５
        Select Case kui.sw_ks_cal
            Case 2
                ' Only sw_ks_cal = 2 selects button 28. Every other value, including 0, selects
                ' button 27.
                Rbt_gm05(28).Checked = True
            Case Else
                Rbt_gm05(27).Checked = True
        End Select

    End Sub

    ''' <summary>
    ''' The grid layout is built first, and only then are kzh's rows written into it. The support
    ''' and pile-head setters later size their own rows from this grid.
    ''' </summary>
    Private Sub SetTabData_KuiSun(ByRef kzh As Kozai_Haichi)
        'グリッドの設定をする 鋼材仕様の設定する'
        Mk_Grid_Kui_Area()
        'グリッドのデータセット
        Call Set_Grid_Kzi_Data(GridofkuiShgn, kzh)
    End Sub

    Private Sub SetTabData_KuiSji(ByRef kzh As Kozai_Haichi, ByRef sji As Shiji_Joken)
        Select Case sji.dasetu_sw
            Case 1
                ' The codes map out of numeric order: 1 goes to button 29, 4 to 30, 5 to 31, 2 to
                ' 32, and anything else to 33. GetTabData_KuiSji turns button 33 back into 3. So a
                ' stored value such as 7 is shown on button 33 and saved again as 3.
                Rbt_gm05(29).Checked = True
            Case 4
                Rbt_gm05(30).Checked = True
            Case 5
                Rbt_gm05(31).Checked = True
            Case 2
                Rbt_gm05(32).Checked = True
            Case Else
                Rbt_gm05(33).Checked = True
        End Select

        Mk_Rbt_KuiBane_Area() '杭頭バネデータエリア作成

        Select Case sji.mButtDFlag(0)
            Case 0
                ' Each element of mButtDFlag drives its own pair of buttons. Values other than 0
                ' or 1 leave that pair unchanged.
                Rbt_gm05(34).Checked = True
            Case 1
                Rbt_gm05(35).Checked = True
        End Select
        Select Case sji.mButtDFlag(1)
            Case 0
                Rbt_gm05(36).Checked = True
            Case 1
                Rbt_gm05(37).Checked = True
        End Select
        '応答変位法　下部構造物の断面力を算出する方法
        Select Case sji.m_smsl
            Case 0
                Rbt_gm05(38).Checked = True     '杭頭と地表面のモーメント差を段数で分割した面積で除して求める
            Case 1
                Rbt_gm05(39).Checked = True     '杭長とモーメント分布形状より求める。
        End Select

        '上部構造物の有る無しを跳び越した結果　入力範囲を蹴られてしまった為対処　２０１６．１１．２５
        Select Case sji.nkswH29
            Case 0 '単一荷重　'初期値
                ' Codes 0, 1 and 2 have their own buttons, and every other value lands on button
                ' 43. That button is read back as 3, so an unlisted value such as 5 becomes 3
                ' after a round trip.
                Rbt_gm05(40).Checked = True
            Case 1  '複数荷重　
                Rbt_gm05(41).Checked = True
            Case 2  '荷重組み合わせ　
                Rbt_gm05(42).Checked = True
            Case Else '単一荷重　'初期値
                Rbt_gm05(43).Checked = True
        End Select


        Select Case sji.nk_d_sw
            Case 1
                ' Codes 1 to 4 map to buttons 44 to 47 and code 6 to button 48. Any other value,
                ' for example 0 or 5, selects button 49, which the getter stores as 5.
                Rbt_gm05(44).Checked = True
            Case 2
                Rbt_gm05(45).Checked = True
            Case 3
                Rbt_gm05(46).Checked = True
            Case 4
                Rbt_gm05(47).Checked = True
                'H30拡張関連
            Case 6  '杭打ちＫｅｙ鋼管杭
                Rbt_gm05(48).Checked = True
            Case Else
                Rbt_gm05(49).Checked = True
        End Select

        '20171020 ADDED
        Select Case sji.m_max_masatsufi
            Case 0
                Rbt_gm05(50).Checked = True '杭頭から杭長１／２を範囲とする
            Case 1
                Rbt_gm05(51).Checked = True '下方の杭長の幅を考慮する
        End Select

        '杭 2018/10/22 追加 START
        Select Case sji.sw_jr_pos
            Case 0 '梁上
                ' A sw_jr_pos other than 0 or 1 leaves buttons 54 and 55 unchanged. The same holds
                ' below for a bh_d_sw outside 1 to 3.
                Rbt_gm05(54).Checked = True
            Case 1 '梁間
                Rbt_gm05(55).Checked = True
        End Select
        '杭 2018/10/22 追加 END

        Select Case sji.bh_d_sw
            Case 1  'バネ１　1段目バネ定数入力
                Rbt_gm05(56).Checked = True
            Case 2  'バネ２　2段目バネ定数入力
                Rbt_gm05(57).Checked = True
            Case 3  'バネ３　3段目バネ定数入力
                Rbt_gm05(58).Checked = True
        End Select


        ' The section grid is filled across all its rows. The call after it then sets row
        ' visibility from a value computed on GridofkuiShgn, so the steel grid must already hold
        ' kzh's rows. SetTabData_Kui guarantees this by calling SetTabData_KuiSun first.
        Set_Grid_kuiSntn_Data(GridofKuiSntn, GridofKuiSntn.RowCount, sji)
        '
        Set_Grid_Kzi_Row_Visible(GridofKuiSntn, Get_Grid_Kzi_num(GridofkuiShgn), kzh)

    End Sub
    ''' <summary>
    ''' The analysis case jk.ktcase decides which pile-head group is usable. For case 1, group 0528
    ''' is enabled and reflects tob.h_sw. For any other case, group 0527 is enabled and its four
    ''' check boxes mirror gjd.kntsw.
    ''' </summary>
    Private Sub SetTabData_KuiTob(ByRef kzh As Kozai_Haichi, ByRef tob As Kui_Tob_Data, ByRef jk As Kihon_Joken, ByRef gjd As Genkai_Data)

        '初期設定
        If jk.ktcase = 1 Then
            Gpb_gm0527.Enabled = False
            Gpb_gm0528.Enabled = True
        Else
            Gpb_gm0527.Enabled = True
            Gpb_gm0528.Enabled = False
        End If
        If jk.ktcase = 1 Then
            Select Case tob.h_sw 'grp0528
                Case 1
                    ' Only h_sw = 1 checks button 52. Every other value checks button 53, which
                    ' GetTabData_KuiTob stores as 2, so an h_sw of 0 is saved back as 2.
                    Rbt_gm05(52).Checked = True
                Case Else
                    Rbt_gm05(53).Checked = True
            End Select
        Else
            Dim i As Integer
            For i = 0 To 3 'grp0527
                ' A check box is ticked for any nonzero kntsw entry, so a stored 2 becomes a tick
                ' and is later saved as 1.
                Chk_gm05(i).Checked = (gjd.kntsw(i) <> 0)
            Next
        End If
        ' The pile-head grid is sized from the section grid's row count. It must therefore come
        ' after SetTabData_KuiSji, and the steel-grid row visibility is applied to it in the same
        ' way.
        Set_Grid_Kuito_Data(GridofKuito, tob, GridofKuiSntn.RowCount)
        '
        Set_Grid_Kzi_Row_Visible(GridofKuito, Get_Grid_Kzi_num(GridofkuiShgn), kzh)

    End Sub

    Private Sub SetTabData_Kui(ByRef kzh As Kozai_Haichi, ByRef kui As Kui_Joken, ByRef ky As Yaita_Kui_Joken, ByRef sji As Shiji_Joken, ByRef yj As Cal_Joken_yit, ByRef ad As Add_Data, ByRef jk As Kihon_Joken, ByRef tob As Kui_Tob_Data, ByRef gjd As Genkai_Data)
        ' Clears both status texts and records the current tab index in B_Index. The sub-setters
        ' then run in order: calculation options, steel grid, support conditions, pile head. The
        ' later ones read the steel grid, so that order matters. inp_Kui_Flg is set only after
        ' every part has been filled.
        stb1.Text = ""
        stb2.Text = ""
        B_Index = Tab_C005.SelectedIndex ' C253(創設時の入力画面制御)

        Call SetTabData_KuiCal(kui, ky, yj, ad)

        Call SetTabData_KuiSun(kzh)
        Call SetTabData_KuiSji(kzh, sji)
        Call SetTabData_KuiTob(kzh, tob, jk, gjd)
        Call Mk_Grid_Kuitou_Area()   '杭頭部の入力エリア

        inp_Kui_Flg = True
    End Sub

    '
    Public Sub GetTabData_Kui()

        ' Passes WTN's members in the private overload's parameter order, which differs from
        ' SetTabData_Kui's order: here jk comes first and yj fifth.
        Call GetTabData_Kui(WTN.jk, WTN.kui, WTN.ky, WTN.ad, WTN.cl.yt, WTN.kzh, WTN.sji, WTN.tob, WTN.gjd)

    End Sub

    Private Sub GetTabData_KuiSun(ByRef kzh As Kozai_Haichi)
        ' EndEdit commits the cell currently being edited, so text the user has typed but not yet
        ' left is included in the read.
        GridofkuiShgn.EndEdit()
        Call Get_Grid_Kzi_Data(GridofkuiShgn, kzh)
    End Sub

    Private Sub GetTabData_KuiSji(ByRef kzh As Kozai_Haichi, ByRef sji As Shiji_Joken)
        Dim aaa As Integer
        ' When called from GetTabData_Kui, kzh.count has already been refreshed from the steel
        ' grid. The section rows read below therefore match the number of steel rows.
        aaa = kzh.count

        ' Each checked button overwrites its field. If no button in a group is checked, the field
        ' keeps its earlier value.
        If Rbt_gm05(29).Checked = True Then sji.dasetu_sw = 1
        If Rbt_gm05(30).Checked = True Then sji.dasetu_sw = 4
        If Rbt_gm05(31).Checked = True Then sji.dasetu_sw = 5
        If Rbt_gm05(32).Checked = True Then sji.dasetu_sw = 2
        If Rbt_gm05(33).Checked = True Then sji.dasetu_sw = 3
        If Rbt_gm05(34).Checked = True Then sji.mButtDFlag(0) = 0
        If Rbt_gm05(35).Checked = True Then sji.mButtDFlag(0) = 1
        If Rbt_gm05(36).Checked = True Then sji.mButtDFlag(1) = 0
        If Rbt_gm05(37).Checked = True Then sji.mButtDFlag(1) = 1
        '応答変位法　下部構造物の断面力を算出する方法
        If Rbt_gm05(38).Checked = True Then
            sji.m_smsl = 0 '杭頭と地表面のモーメント差を段数で分割した面積で除して求める
        End If
        If Rbt_gm05(39).Checked = True Then
            sji.m_smsl = 1 '杭長とモーメント分布形状より求める
        End If

        '上部構造物の有る無しを跳び越した結果　入力範囲を蹴られてしまった為対処　２０１６．１１．２５
        If Rbt_gm05(40).Checked Then
            sji.nkswH29 = 0 '単一荷重
        End If
        If Rbt_gm05(41).Checked Then
            sji.nkswH29 = 1 '複数荷重
        End If
        If Rbt_gm05(42).Checked Then
            sji.nkswH29 = 2 '荷重組み合わせ
        End If
        If Rbt_gm05(43).Checked Then
            ' Button 43 writes 3, which is the value the setter shows on this button for any code
            ' outside 0 to 2.
            sji.nkswH29 = 3 '単一荷重
        End If


        If Rbt_gm05(44).Checked = True Then sji.nk_d_sw = 1
        If Rbt_gm05(45).Checked = True Then sji.nk_d_sw = 2
        If Rbt_gm05(46).Checked = True Then sji.nk_d_sw = 3
        If Rbt_gm05(47).Checked = True Then sji.nk_d_sw = 4
        'H30拡張関連
        If Rbt_gm05(48).Checked = True Then sji.nk_d_sw = 6 '杭打Key鋼管杭
        ' Button 49 stores 5, closing the round trip for any nk_d_sw value the setter did not
        ' list.
        If Rbt_gm05(49).Checked = True Then sji.nk_d_sw = 5

        '20171020 ADDED
        If Rbt_gm05(50).Checked = True Then sji.m_max_masatsufi = 0 '杭頭から杭長１／２を範囲とする
        If Rbt_gm05(51).Checked = True Then sji.m_max_masatsufi = 1 '下方の杭長の幅を考慮する

        '杭 2018/10/22 追加 START
        If Rbt_gm05(54).Checked = True Then sji.sw_jr_pos = 0 '梁上
        If Rbt_gm05(55).Checked = True Then sji.sw_jr_pos = 1 '梁間
        '杭 2018/10/22 追加 END

        If Rbt_gm05(56).Checked = True Then sji.bh_d_sw = 1
        If Rbt_gm05(57).Checked = True Then sji.bh_d_sw = 2
        If Rbt_gm05(58).Checked = True Then sji.bh_d_sw = 3


        ' The row limit passed here is the steel row count captured at the start, not the section
        ' grid's own row count.
        Call Get_Grid_kuiSntn_Data(GridofKuiSntn, aaa, sji)

    End Sub
    Private Sub GetTabData_KuiTob(ByRef kzh As Kozai_Haichi, ByRef tob As Kui_Tob_Data, ByRef jk As Kihon_Joken, ByRef gjd As Genkai_Data)

        '杭頭部法線直角方向軸バネの有り無しを退避する
        Dim aaa2 As Boolean = True
        Dim aaa As Integer
        aaa = kzh.count

        ' Only the group that SetTabData_KuiTob enabled for this ktcase is read. The data of the
        ' other group is left untouched.
        If jk.ktcase = 1 Then
            If Rbt_gm05(52).Checked = True Then tob.h_sw = 1
            If Rbt_gm05(53).Checked = True Then tob.h_sw = 2
        Else
            Dim i As Integer
            For i = 0 To 3
                Select Case Chk_gm05(i).Checked
                    Case aaa2
                        gjd.kntsw(i) = 1
                    Case Else
                        gjd.kntsw(i) = 0
                End Select
            Next
        End If
        ' Pile-head rows are read up to the steel row count taken from kzh.
        Call Get_Grid_Kuito_Data(GridofKuito, tob, aaa)


    End Sub

    ''' <summary>
    ''' GetTabData_KuiSun must run first because it resets kzh.count, which the support and
    ''' pile-head readers use as their row limit.
    ''' </summary>
    Private Sub GetTabData_Kui(ByRef jk As Kihon_Joken, ByRef kui As Kui_Joken, ByRef ky As Yaita_Kui_Joken, ByRef ad As Add_Data, ByRef yj As Cal_Joken_yit, ByRef kzh As Kozai_Haichi, ByRef sji As Shiji_Joken, ByRef tob As Kui_Tob_Data, ByRef gjd As Genkai_Data)
        Call GetTabData_KuiSun(kzh)
        Call GetTabData_KuiSji(kzh, sji)
        Call GetTabData_KuiTob(kzh, tob, jk, gjd)
    End Sub
    '
    '
    Private Sub Set_Grid_Kzi(ByVal Grid As GARDENIA_GRID)


        '基本グリッド設定
        Grid.BorderStyle = BorderStyle.None

        Grid.GARDENIA_LineMenuFlag = True         ' 行間挿入・削除をエクセル表メニューに追加

        Grid.Set_GridofRowCount_TxtAll(16)  '初期表示行数と列数設定

        ' Thirty rows are created up front. Because AllowUserToAddRows is off, this caps the steel
        ' rows the grid can hold and that Set_Grid_Kzi_Data may write.
        Grid.RowCount = 30
        '基本設定
        Grid.AllowUserToAddRows = False    '追加
        Grid.AllowUserToDeleteRows = False '削除禁止
        Grid.AllowUserToResizeRows = False '行の高さが変更禁止
        Grid.AllowUserToResizeColumns = False '列の幅が変更禁止
        Grid.ColumnHeadersHeightSizeMode = DataGridViewColumnHeadersHeightSizeMode.DisableResizing
        Grid.RowHeadersDefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter
        Grid.ColumnHeadersDefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter

        '1行目
        Grid.Columns(0).HeaderCell.Value = "距離(m)"
        Grid.Columns(1).HeaderCell.Value = "杭長(m)"
        Grid.Columns(2).HeaderCell.Value = "杭径(mm)"
        Grid.Columns(3).HeaderCell.Value = "厚さ(mm)"
        Grid.Columns(4).HeaderCell.Value = "幅(mm)"
        Grid.Columns(5).HeaderCell.Value = "高さ(mm)"
        Grid.Columns(6).HeaderCell.Value = "ウェブ(mm)"
        Grid.Columns(7).HeaderCell.Value = "フランジ(mm)"
        Grid.Columns(8).HeaderCell.Value = "材質"   '上部'
        Grid.Columns(9).HeaderCell.Value = "材質1"  '下部'
        Grid.Columns(10).HeaderCell.Value = "厚さ2(mm)"
        Grid.Columns(11).HeaderCell.Value = "材質2"
        Grid.Columns(12).HeaderCell.Value = "杭厚さ変化位置(m)"
        Grid.Columns(13).HeaderCell.Value = "傾斜角(度)"
        Grid.Columns(14).HeaderCell.Value = "腐食速度(mm/年)"
        Grid.Columns(15).HeaderCell.Value = "杭本数(本)"

        Dim ii As Integer = 0
        ' The property names are assigned in the same sequence as the sixteen headers above. ii
        ' therefore runs from 0 to 15, and each name must stay aligned with its header index.
        Grid.Columns(ii).DataPropertyName = "距離"
        ii += 1
        Grid.Columns(ii).DataPropertyName = "杭長"
        ii += 1
        Grid.Columns(ii).DataPropertyName = "杭径"
        ii += 1
        Grid.Columns(ii).DataPropertyName = "厚さ"
        ii += 1
        Grid.Columns(ii).DataPropertyName = "幅"
        ii += 1
        Grid.Columns(ii).DataPropertyName = "高さ"
        ii += 1
        Grid.Columns(ii).DataPropertyName = "ウェブ"
        ii += 1
        Grid.Columns(ii).DataPropertyName = "フランジ"
        '上部'
        ii += 1
        Grid.Columns(ii).DataPropertyName = "材質"

        ii += 1
        Grid.Columns(ii).DataPropertyName = "材質1"

        ii += 1
        Grid.Columns(ii).DataPropertyName = "厚さ2"

        ii += 1
        Grid.Columns(ii).DataPropertyName = "材質2"

        ii += 1
        Grid.Columns(ii).DataPropertyName = "杭厚さ変化位置"

        ii += 1
        Grid.Columns(ii).DataPropertyName = "傾斜角"

        ii += 1
        Grid.Columns(ii).DataPropertyName = "腐食速度"

        ii += 1
        Grid.Columns(ii).DataPropertyName = "杭本数"

        ii = 8

        ' Columns 8, 9 and 11 become drop-downs. Their item strings must match exactly the strings
        ' written by Set_Grid_Kzi_Data and matched by Get_Grid_Kzi_Data, or a material code will
        ' not round-trip.
        Grid.Set_GridofCol_ComboBox(ii, "SHK400M|SHK490M", 0)
        ii = 9

        Grid.Set_GridofCol_ComboBox(ii, "SKK400|SKK490|SM490Y相当|SM570相当", 0)

        ii = 11
        Grid.Set_GridofCol_ComboBox(ii, "SKK400|SKK490|SM490Y相当|SM570相当", 0)

        '文字の表示フォーマット
        '0.00 数値は、2桁まで表示 （小数点第3位を四捨五入します。）
        Grid.Set_KetaMoji(0, "#0.00", True) '距離
        ' These patterns match the ones Set_Grid_Kzi_Data uses when filling cells, so reloaded
        ' values keep the same precision. The pile count in column 15 has three decimals.
        Grid.Set_KetaMoji(1, "#0.00", True) '杭長
        Grid.Set_KetaMoji(2, "#0.0", True) '杭径
        Grid.Set_KetaMoji(3, "#0.0", True) '厚さ
        Grid.Set_KetaMoji(4, "#0.0", True) '幅
        Grid.Set_KetaMoji(5, "#0.0", True) '高さ
        Grid.Set_KetaMoji(6, "#0.0", True) 'ウェブ
        Grid.Set_KetaMoji(7, "#0.0", True) 'フランジ
        '　8,9
        Grid.Set_KetaMoji(10, "#0.0", True) '厚さ2

        '11は　コンボボックス
        Grid.Set_KetaMoji(12, "#0.00", True) '杭厚さ変化位置
        Grid.Set_KetaMoji(13, "#0.0", True) '傾斜角
        Grid.Set_KetaMoji(14, "#0.000", True) '腐食速度
        Grid.Set_KetaMoji(15, "#0.000", True) '杭本数

        '列幅

        For ii = 0 To Grid.ColumnCount - 1
            ' Every column first gets width 75, and the three drop-down columns are then widened
            ' to 90. Set_Grid_Kzi_Visible_Size sums these widths to size the control.
            Grid.Columns(ii).Width = 75
        Next

        ii = 8
        Grid.Columns(ii).Width = 90
        ii = 9
        Grid.Columns(ii).Width = 90
        ii = 11
        Grid.Columns(ii).Width = 90

        Grid.GARDENIA_LineNoFlag = True : Grid.GARDENIA_EnterFlg = True

    End Sub

    '鋼管杭基本データ
    Private Sub Set_Grid_Kzi_Visible_Size(ByVal Grid As GARDENIA_GRID, ByVal b1 As Boolean, ByVal b2 As Boolean)

        ' Chooses the visible column set and then sizes the control to fit it. b1 True shows the
        ' pipe-pile columns 0 to 3, 9 and 14; b2 False adds 10 to 13. b1 False shows the
        ' shaped-section columns 0, 1, 4 to 8 and 14; b2 False adds 13. Column 15 follows
        ' sw_Hon_Kui.
        Dim d12 As Single = 0
        Dim d1 As Single = 0
        Dim i As Integer

        '初期化
        For i = 0 To Grid.Columns.Count - 1
            Grid.Columns(i).Visible = False
        Next

        If b1 = True Then
            Grid.Columns(0).Visible = True : '距離
            Grid.Columns(1).Visible = True : '杭長
            Grid.Columns(2).Visible = True : '杭径
            Grid.Columns(3).Visible = True : '厚さ
            If b2 = True Then
                Grid.Columns(9).Visible = True : '材質1
            Else
                Grid.Columns(9).Visible = True

                Grid.Columns(10).Visible = True
                Grid.Columns(11).Visible = True
                Grid.Columns(12).Visible = True : '杭厚さ変化位置
                Grid.Columns(13).Visible = True

            End If
            Grid.Columns(14).Visible = True
        Else
            ' Column 9 stays hidden in this branch, so only the upper material in column 8 is
            ' editable for this section type.
            Grid.Columns(0).Visible = True
            Grid.Columns(1).Visible = True
            Grid.Columns(4).Visible = True : '幅
            Grid.Columns(5).Visible = True : '高さ
            Grid.Columns(6).Visible = True : 'ｳｪﾌﾞ
            Grid.Columns(7).Visible = True : 'ﾌﾗﾝｼﾞ
            Grid.Columns(8).Visible = True : '材質
            If b2 = False Then Grid.Columns(13).Visible = True
            Grid.Columns(14).Visible = True

        End If
        If sw_Hon_Kui = 0 Then
            Grid.Columns(15).Visible = False
        Else
            Grid.Columns(15).Visible = True
        End If
        'ヘッダ高さ決定
        Grid.ColumnHeadersHeight = 51
        '行ヘッダ幅決定
        Grid.RowHeadersWidth = 50


        d12 = Grid.ColumnHeadersHeight
        d1 = Grid.RowHeadersWidth
        ' Width is the 50-pixel row header, plus 17, plus each visible column's width. With b1 and
        ' b2 True and column 15 hidden, that is 50 + 17 + 5×75 + 90 = 532, given the widths set in
        ' Set_Grid_Kzi.
        d1 += 17
        '列幅決定
        For i = 0 To Grid.Columns.Count - 1
            If Grid.Columns(i).Visible = True Then d1 += Grid.Columns(i).Width
        Next

        '行方向
        For i = 0 To 6
            ' Seven rows of 21 pixels are added to the 51-pixel header, giving a height of 198.
            ' The grid must already have at least seven rows, which Set_Grid_Kzi's thirty rows
            ' provide.
            Grid.Rows(i).Height = 21
            d12 += Grid.Rows(i).Height
        Next

        '
        Grid.Width = d1
        Grid.Height = d12


        Grid.GARDENIA_LineNoFlag = True : Grid.GARDENIA_EnterFlg = True
        Try
            ' Moving the current cell to the top-left and clearing its selection is wrapped in an
            ' empty Catch, so a failure here does not stop the sizing already applied.
            Grid.CurrentCell = Grid(0, 0)
            Grid.CurrentCell.Selected = False
            Grid.CurrentRow.Selected = False
        Catch ex As Exception
        End Try

    End Sub

    Private Sub Set_Grid_Kzi_Data(ByVal Grid As GARDENIA_GRID, ByRef kzh As Kozai_Haichi)
        Dim i As Integer
        ' After the grid is cleared, the first kzh.count rows are written with one-based row
        ' headers. kzh.count must not exceed the grid's row count.
        Grid.Dsp_Clear()

        For i = 0 To kzh.count - 1 '表示する
            Grid.Rows(i).HeaderCell.Value = CStr(i + 1)
            Grid.Rows(i).Cells(0).Value = Format(kzh.kyori(i), "#0.00") '距離
            Grid.Rows(i).Cells(1).Value = Format(kzh.klen(i), "#0.00") '杭長
            Grid.Rows(i).Cells(2).Value = Format(kzh.kd(i), "#0.0") '杭径
            Grid.Rows(i).Cells(3).Value = Format(kzh.kt1(i), "#0.0") '厚さ
            Grid.Rows(i).Cells(4).Value = Format(kzh.hb(i), "#0.0") '幅
            Grid.Rows(i).Cells(5).Value = Format(kzh.hh(i), "#0.0") '高さ
            Grid.Rows(i).Cells(6).Value = Format(kzh.h1(i), "#0.0") 'ウェブ
            Grid.Rows(i).Cells(7).Value = Format(kzh.h2(i), "#0.0") 'フランジ

            ' Material codes become drop-down text. Any unlisted code, including 0, shows the
            ' first item. For example, zsH = 0 shows "SHK400M", and Get_Grid_Kzi_Data then stores
            ' it as 1.
            Select Case kzh.zsH(i) '上部
                Case 1
                    Grid.Rows(i).Cells(8).Value = "SHK400M"
                Case 2
                    Grid.Rows(i).Cells(8).Value = "SHK490M"
                Case Else
                    Grid.Rows(i).Cells(8).Value = "SHK400M"
            End Select

            Select Case kzh.zs1(i)
                Case 1
                    Grid.Rows(i).Cells(9).Value = "SKK400"
                Case 2
                    Grid.Rows(i).Cells(9).Value = "SKK490"
                Case 3
                    Grid.Rows(i).Cells(9).Value = "SM490Y相当"
                Case 4
                    Grid.Rows(i).Cells(9).Value = "SM570相当"
                Case Else
                    Grid.Rows(i).Cells(9).Value = "SKK400"
            End Select

            Grid.Rows(i).Cells(10).Value = Format(kzh.kt2(i), "#0.0") '厚さ2

            Select Case kzh.zs2(i)
                Case 1
                    Grid.Rows(i).Cells(11).Value = "SKK400"
                Case 2
                    Grid.Rows(i).Cells(11).Value = "SKK490"
                Case 3
                    Grid.Rows(i).Cells(11).Value = "SM490Y相当"
                Case 4
                    Grid.Rows(i).Cells(11).Value = "SM570相当"
                Case Else
                    Grid.Rows(i).Cells(11).Value = "SKK400"
            End Select

            Grid.Rows(i).Cells(12).Value = Format(kzh.kchpos(i), "#0.00") '杭厚さ変化位置
            Grid.Rows(i).Cells(13).Value = Format(kzh.beta(i), "#0.0") '傾斜角
            Grid.Rows(i).Cells(14).Value = Format(kzh.fsk(i), "#0.000") '腐食速度
            Grid.Rows(i).Cells(15).Value = Format(kzh.khon(i), "#0.000") '杭本数

        Next

        ' The grid is told how many data rows it holds, matching the rows just written.
        Grid.GARDENIA_RowCount = kzh.count

        Try
            Grid.CurrentCell = Grid(0, 0)
            Grid.CurrentCell.Selected = False
            Grid.CurrentRow.Selected = False
        Catch ex As Exception
        End Try

    End Sub
    ''' <summary>
    ''' The row count is taken as the number of leading rows whose distance cell is non-empty; a
    ''' cell holding Nothing also compares equal to "". If rows 1 and 2 are filled, row 3 is blank
    ''' and row 4 is filled, the count is 2 and row 4 is ignored.
    ''' </summary>
    Private Sub Get_Grid_Kzi_Data(ByVal Grid As GARDENIA_GRID, ByRef kzh As Kozai_Haichi)

        Dim i As Integer
        Dim jj As Integer

        jj = 0
        For i = 0 To Grid.Rows.Count - 1
            If Grid.Rows(i).Cells(0).Value = "" Then : Exit For : End If
            jj = jj + 1
        Next i

        If kzh.count <> jj Then : kzh.count = jj : End If

        For i = 0 To kzh.count - 1 '表示する
            ' Val converts the leading numeric text of each cell. An empty or non-numeric cell
            ' gives 0.
            kzh.kyori(i) = Val(Grid.Rows(i).Cells(0).Value) '距離
            kzh.klen(i) = Val(Grid.Rows(i).Cells(1).Value) '杭長
            kzh.kd(i) = Val(Grid.Rows(i).Cells(2).Value) '杭径
            kzh.kt1(i) = Val(Grid.Rows(i).Cells(3).Value) '厚さ
            kzh.hb(i) = Val(Grid.Rows(i).Cells(4).Value) '幅
            kzh.hh(i) = Val(Grid.Rows(i).Cells(5).Value) '高さ
            kzh.h1(i) = Val(Grid.Rows(i).Cells(6).Value) 'ウェブ
            kzh.h2(i) = Val(Grid.Rows(i).Cells(7).Value) 'フランジ

            ' Only the listed material strings update the code, matched without regard to case
            ' because of Option Compare Text. Any other text leaves the earlier code in kzh.
            Select Case Grid.Rows(i).Cells(8).Value '上部
                Case "SHK400M"
                    kzh.zsH(i) = 1
                Case "SHK490M"
                    kzh.zsH(i) = 2
            End Select

            Select Case Grid.Rows(i).Cells(9).Value
                Case "SKK400"
                    kzh.zs1(i) = 1
                Case "SKK490"
                    kzh.zs1(i) = 2
                Case "SM490Y相当"
                    kzh.zs1(i) = 3
                Case "SM570相当"
                    kzh.zs1(i) = 4
            End Select

            kzh.kt2(i) = Val(Grid.Rows(i).Cells(10).Value) '厚さ2

            Select Case Grid.Rows(i).Cells(11).Value
                Case "SKK400"
                    kzh.zs2(i) = 1
                Case "SKK490"
                    kzh.zs2(i) = 2
                Case "SM490Y相当"
                    kzh.zs2(i) = 3
                Case "SM570相当"
                    kzh.zs2(i) = 4
            End Select

            kzh.kchpos(i) = Val(Grid.Rows(i).Cells(12).Value) '杭厚さ変化位置
            kzh.beta(i) = Val(Grid.Rows(i).Cells(13).Value) '傾斜角
            kzh.fsk(i) = Val(Grid.Rows(i).Cells(14).Value) '腐食速度
            kzh.khon(i) = Val(Grid.Rows(i).Cells(15).Value) '杭本数

        Next

    End Sub
    '
End Class
