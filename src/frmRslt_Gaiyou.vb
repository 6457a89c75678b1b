' Fills the result-summary panels of frmRslt for one load case (Index) and one pile (kno) from the
' values held in c_tl, working through the Yit, Tai and Hroks sections in turn and then the Kui
' section. Every check follows one pattern: a computed value na is compared with a limit a, and
' the result is shown as "na ≦ a" in blue on a white panel, or as "na ＞ a" in black on a MistyRose
' panel with an NG flag set. When KOU_GYO_SW is 3, most checks become ratios against a fixed limit
' of 1.0 shown to three decimals, and the titles change to match. Set_Rst_Data calls Get_Rst_kui
' last. Get_Rst_kui then passes control to one of two Kuitou routines chosen by ktcase and finally
' updates the pile counter label. The Chk_Ng_* arrays are only ever set to 1 here, so any reset
' must happen before these methods run.
Partial Public Class frmRslt
    Inherits Form

    ''' <summary>
    ''' Index is the second subscript of every per-case array read below, so it must be a valid case
    ''' column; kno is not used here and is only passed on to Get_Rst_kui.
    ''' </summary>
    Private Sub Set_Rst_Data(Index As Integer, kno As Integer)
        Dim i As Integer
        Dim na As Double
        Dim a As Double

        ' Index 0 and 1 pick a title according to KOU_GYO_SW; any other Index value gets the third
        ' title whatever the switch is.
        If Index = 0 Then
            If c_tl.KOU_GYO_SW = 3 Then
                Lbl_Title.Text = "永続状態"
            Else
                Lbl_Title.Text = "常時"
            End If
        ElseIf Index = 1 Then
            If c_tl.KOU_GYO_SW = 3 Then
                Lbl_Title.Text = "L1地震動"
            Else
                Lbl_Title.Text = "地震時"
            End If
        Else
            Lbl_Title.Text = "津波時"

        End If

        ' Subtracting 1 turns c_tl.zn into the zero-based row i that every Yit lookup in this
        ' block uses.
        i = c_tl.zn - 1
        Lbl_Yit_Name.Text = c_tl.znm(i)

        ' When ksw is 2 or 4, the row is checked on the moment taken from zmm rather than on a
        ' stress array, and this title is used whether or not KOU_GYO_SW is 3.
        If c_tl.ksw(i) = 2 Or c_tl.ksw(i) = 4 Then
            Lbl_Yit_Oryk_Title.Text = "最大曲げモーメント (kN･m/m)"

        Else
            '2019/10/08 修正1行
            If c_tl.KOU_GYO_SW = 3 Then
                Lbl_Yit_Oryk_Title.Text = "応力照査"
            Else
                Lbl_Yit_Oryk_Title.Text = "発生応力 (N/mm²)"
            End If
        End If

        ' There are two regimes: with the switch at 3, the value is a ratio compared with 1.0 and
        ' shown to three decimals; otherwise it is compared with the row's own limit from zsigma
        ' and shown to one decimal.
        If c_tl.KOU_GYO_SW = 3 Then
            ' Two "<>" tests joined by And give the exact complement of the test on the title
            ' above, so the title and the value source always agree.
            If c_tl.ksw(i) <> 2 And c_tl.ksw(i) <> 4 Then
                na = c_tl.zsgsgm(i, Index)
            Else
                na = c_tl.zmm(i, Index)
            End If
            a = 1.0#

            ' The comparison uses the unrounded doubles, so equality passes; na = 1.0004 fails but
            ' is displayed as "1.000 ＞ 1.000" because of the three-decimal format.
            If na <= a Then
                Lbl_Yit_Oryk_RstL.Text = Format(na, "0.000")
                Lbl_Yit_Oryk_RstL.ForeColor = Color.Blue
                Lbl_Yit_Oryk_RstF.Text = "≦"
                Lbl_Yit_Oryk_RstR.Text = Format(a, "0.000")
                Pnl_Yit_Oryk.BackColor = Color.White
            Else
                ' The flag is raised for this Index only and is never cleared here, so a failure
                ' found earlier stays set unless the caller resets it.
                Chk_Ng_Yit(Index) = 1
                Lbl_Yit_Oryk_RstL.Text = Format(na, "0.000")
                Lbl_Yit_Oryk_RstL.ForeColor = Color.Black
                Lbl_Yit_Oryk_RstF.Text = "＞"
                Lbl_Yit_Oryk_RstR.Text = Format(a, "0.000")
                Pnl_Yit_Oryk.BackColor = Color.MistyRose
            End If
        Else
            If c_tl.ksw(i) <> 2 And c_tl.ksw(i) <> 4 Then
                na = c_tl.zsigm(i, Index)
            Else
                na = c_tl.zmm(i, Index)
            End If
            ' The limit comes from the same row i and case Index as na, so each case is checked
            ' against its own allowable value.
            a = c_tl.zsigma(i, Index)

            If na <= a Then
                ' The "0.0" format rounds for display only; for example, 123.46 shows as "123.5"
                ' while the comparison above used 123.46.
                Lbl_Yit_Oryk_RstL.Text = Format(na, "0.0")
                Lbl_Yit_Oryk_RstL.ForeColor = Color.Blue
                Lbl_Yit_Oryk_RstF.Text = "≦"
                Lbl_Yit_Oryk_RstR.Text = Format(a, "0.0")
                Pnl_Yit_Oryk.BackColor = Color.White
            Else
                Chk_Ng_Yit(Index) = 1
                Lbl_Yit_Oryk_RstL.Text = Format(na, "0.0")
                Lbl_Yit_Oryk_RstL.ForeColor = Color.Black
                Lbl_Yit_Oryk_RstF.Text = "＞"
                Lbl_Yit_Oryk_RstR.Text = Format(a, "0.0")
                Pnl_Yit_Oryk.BackColor = Color.MistyRose
            End If

        End If

        ' This value is picked by the current case.
        Lbl_Yit_Neire_Rst.Text = Format(c_tl.zel(Index), "0.000")

        ' Slot 3 is read whatever the Index is, so this label shows the same value on every case.
        Lbl_Yit_SekoNeire_Rst.Text = Format(c_tl.zel(3), "0.000")


        ' The Tai section is filled only when sw_hikae is 0; any other value shows dashes and
        ' leaves Chk_Ng_Tai untouched.
        If c_tl.sw_hikae = 0 Then
            ' i is reused here and now holds the Tai row taken from c_tl.tn, so the Yit row is no
            ' longer available after this point.
            i = c_tl.tn - 1
            If c_tl.typ = 1 Then
                ' "##0" rounds the diameter to a whole number; for example, 32.6 shows as "33".
                Lbl_Tai_Name.Text = "タイロッド：" + Trim(c_tl.tnm) + " 径：" + Format(c_tl.tkei(i), "##0") + " mm"
                ' 2019/10/30追加
                If c_tl.KOU_GYO_SW = 3 Then
                    Lbl_Tai_Oryk_Title.Text = "応力照査"
                Else
                    Lbl_Tai_Oryk_Title.Text = "発生応力 (N/mm²)"

                End If
            Else
                ' For typ values other than 1, the name is built from tnm and the row's Tzi entry,
                ' with no diameter shown.
                Lbl_Tai_Name.Text = Trim(c_tl.tnm) + "：" + c_tl.Tzi(i)
                ' 2019/10/30
                If c_tl.KOU_GYO_SW = 3 Then
                    Lbl_Tai_Oryk_Title.Text = "耐力照査"
                Else
                    Lbl_Tai_Oryk_Title.Text = "引張荷重 (kN)"
                End If
            End If
            ' With the switch at 3, tsgsgm is compared with 1.0 for both typ branches; only the
            ' title set above differs between them.
            If c_tl.KOU_GYO_SW = 3 Then
                na = c_tl.tsgsgm(i, Index)
                a = 1.0#
                If na <= a Then
                    Lbl_Tai_Oryk_RstL.Text = Format(na, "0.000")
                    Lbl_Tai_Oryk_RstL.ForeColor = Color.Blue
                    Lbl_Tai_Oryk_RstF.Text = "≦"
                    Lbl_Tai_Oryk_RstR.Text = Format(a, "0.000")
                    Pnl_Tai_Oryk.BackColor = Color.White
                Else
                    Chk_Ng_Tai(Index) = 1
                    Lbl_Tai_Oryk_RstL.Text = Format(na, "0.000")
                    Lbl_Tai_Oryk_RstL.ForeColor = Color.Black
                    Lbl_Tai_Oryk_RstF.Text = "＞"
                    Lbl_Tai_Oryk_RstR.Text = Format(a, "0.000")
                    Pnl_Tai_Oryk.BackColor = Color.MistyRose
                End If

            Else
                ' 2019/10/30
                If c_tl.typ = 1 Then
                    ' When typ is 1, the value and the limit are compared and displayed to one
                    ' decimal.
                    na = c_tl.tsigm(i, Index)
                    a = c_tl.tsigma(i, Index)
                    If na <= a Then
                        Lbl_Tai_Oryk_RstL.Text = Format(na, "0.0")
                        Lbl_Tai_Oryk_RstL.ForeColor = Color.Blue
                        Lbl_Tai_Oryk_RstF.Text = "≦"
                        Lbl_Tai_Oryk_RstR.Text = Format(a, "0.0")
                        Pnl_Tai_Oryk.BackColor = Color.White
                    Else
                        Chk_Ng_Tai(Index) = 1
                        Lbl_Tai_Oryk_RstL.Text = Format(na, "0.0")
                        Lbl_Tai_Oryk_RstL.ForeColor = Color.Black
                        Lbl_Tai_Oryk_RstF.Text = "＞"
                        Lbl_Tai_Oryk_RstR.Text = Format(a, "0.0")
                        Pnl_Tai_Oryk.BackColor = Color.MistyRose
                    End If
                Else
                    ' For other typ values, the value read from c_tl.t is compared with the same
                    ' tsigma limit but displayed to three decimals.
                    na = c_tl.t(i, Index)
                    a = c_tl.tsigma(i, Index)
                    If na <= a Then
                        Lbl_Tai_Oryk_RstL.Text = Format(na, "0.000")
                        Lbl_Tai_Oryk_RstL.ForeColor = Color.Blue
                        Lbl_Tai_Oryk_RstF.Text = "≦"
                        Lbl_Tai_Oryk_RstR.Text = Format(a, "0.000")
                        Pnl_Tai_Oryk.BackColor = Color.White
                    Else
                        Chk_Ng_Tai(Index) = 1
                        Lbl_Tai_Oryk_RstL.Text = Format(na, "0.000")
                        Lbl_Tai_Oryk_RstL.ForeColor = Color.Black
                        Lbl_Tai_Oryk_RstF.Text = "＞"
                        Lbl_Tai_Oryk_RstR.Text = Format(a, "0.000")
                        Pnl_Tai_Oryk.BackColor = Color.MistyRose
                    End If
                End If

            End If
        Else
            ' Only the name, the value texts and the panel colour are reset; the title label and
            ' the RstL fore colour keep whatever they last had.
            Lbl_Tai_Name.Text = "―"
            Lbl_Tai_Oryk_RstL.Text = ""
            Lbl_Tai_Oryk_RstF.Text = "―"
            Lbl_Tai_Oryk_RstR.Text = ""
            Pnl_Tai_Oryk.BackColor = Color.White
        End If


        ' The same sw_hikae test controls the Hroks section, so Tai and Hroks are always shown or
        ' blanked together.
        If c_tl.sw_hikae = 0 Then
            ' i now switches to the Hroks row, taken from c_tl.rn minus one.
            i = c_tl.rn - 1
            Lbl_Hroks_Name.Text = c_tl.rnm(i)
            '2019/10/08 追加
            If c_tl.KOU_GYO_SW = 3 Then
                Lbl_Hroks_Oryk_Title.Text = "応力照査"
            Else
                Lbl_Hroks_Oryk_Title.Text = "発生応力 (N/mm²)"
            End If
            ' Here the switch chooses the value and limit pair: rsgsgm against 1.0 to three
            ' decimals, or rsigm against rsigma to one decimal.
            If c_tl.KOU_GYO_SW = 3 Then
                na = c_tl.rsgsgm(i, Index)
                a = 1.0#
                If na <= a Then
                    Lbl_Hroks_Oryk_RstL.Text = Format(na, "0.000")
                    Lbl_Hroks_Oryk_RstL.ForeColor = Color.Blue
                    Lbl_Hroks_Oryk_RstF.Text = "≦"
                    Lbl_Hroks_Oryk_RstR.Text = Format(a, "0.000")
                    Pnl_Hroks_Oryk.BackColor = Color.White
                Else
                    ' Hroks failures go to their own flag array, separate from the Yit and Tai
                    ' flags.
                    Chk_Ng_Hroks(Index) = 1
                    Lbl_Hroks_Oryk_RstL.Text = Format(na, "0.000")
                    Lbl_Hroks_Oryk_RstL.ForeColor = Color.Black
                    Lbl_Hroks_Oryk_RstF.Text = "＞"
                    Lbl_Hroks_Oryk_RstR.Text = Format(a, "0.000")
                    Pnl_Hroks_Oryk.BackColor = Color.MistyRose
                End If
            Else
                na = c_tl.rsigm(i, Index)
                a = c_tl.rsigma(i, Index)
                If na <= a Then
                    Lbl_Hroks_Oryk_RstL.Text = Format(na, "0.0")
                    Lbl_Hroks_Oryk_RstL.ForeColor = Color.Blue
                    Lbl_Hroks_Oryk_RstF.Text = "≦"
                    Lbl_Hroks_Oryk_RstR.Text = Format(a, "0.0")
                    Pnl_Hroks_Oryk.BackColor = Color.White
                Else
                    Chk_Ng_Hroks(Index) = 1
                    Lbl_Hroks_Oryk_RstL.Text = Format(na, "0.0")
                    Lbl_Hroks_Oryk_RstL.ForeColor = Color.Black
                    Lbl_Hroks_Oryk_RstF.Text = "＞"
                    Lbl_Hroks_Oryk_RstR.Text = Format(a, "0.0")
                    Pnl_Hroks_Oryk.BackColor = Color.MistyRose
                End If
            End If
        Else
            ' As with Tai, the title label is not reset in the blanked state.
            Lbl_Hroks_Name.Text = "―"
            Lbl_Hroks_Oryk_RstL.Text = ""
            Lbl_Hroks_Oryk_RstF.Text = "―"
            Lbl_Hroks_Oryk_RstR.Text = ""
            Pnl_Hroks_Oryk.BackColor = Color.White
        End If

        ' The pile results are filled last, after all the wall-side flags for this Index have been
        ' decided.
        Get_Rst_kui(Index, kno)
    End Sub

    ''' <summary>
    ''' kno selects the pile's row in kzd and its column in every (Index, kno) array; all the pile
    ''' checks below, whether stress, bearing or Masatsu, raise the same Chk_Ng_TanaKui(Index, kno)
    ''' flag.
    ''' </summary>
    Private Sub Get_Rst_kui(Index As Integer, kno As Integer)
        Dim na As Double
        Dim a As Double

        ' When the third and fourth dimensions are both zero, the pile is labelled as a pipe; for
        ' example, kzd row (500, 9, 0, 0) gives "鋼管杭：φ500.0×9.0t". Otherwise all four dimensions
        ' are listed.
        If c_tl.kzd(kno, 2) = 0 And c_tl.kzd(kno, 3) = 0 Then
            Lbl_Kui_Name.Text = "鋼管杭：φ" + Format(c_tl.kzd(kno, 0), "##0.0") + "×" + Format(c_tl.kzd(kno, 1), "#0.0") + "t"
        Else
            Lbl_Kui_Name.Text = "H形鋼杭：" + Format(c_tl.kzd(kno, 0), "##0.0") + "×" + Format(c_tl.kzd(kno, 1), "##0.0") + "×" + Format(c_tl.kzd(kno, 2), "##0.0") + "×" + Format(c_tl.kzd(kno, 3), "##0.0")
        End If

        ' delt is indexed by case only, so every pile shows the same displacement for a given
        ' Index.
        Lbl_Kui_Heni_Rst.Text = Format(c_tl.delt(Index), "###0.000")

        ' A positive jik gives the compression title; a zero or negative value gives the tension
        ' title.
        If c_tl.KOU_GYO_SW = 3 Then
            If c_tl.jik(Index, kno) > 0 Then
                Lbl_Kui_Oryk_Title.Text = "応力照査[圧縮]"
            Else
                Lbl_Kui_Oryk_Title.Text = "応力照査[引張]"
            End If
            ' With the switch at 3, both compression and tension read krsigm and krsigma, so only
            ' the title tells them apart.
            na = c_tl.krsigm(Index, kno)
            a = c_tl.krsigma(Index, kno)
            If na <= a Then
                Lbl_Kui_Oryk_RstL.Text = Format(na, "0.000")
                Lbl_Kui_Oryk_RstL.ForeColor = Color.Blue
                Lbl_Kui_Oryk_RstF.Text = "≦"
                Lbl_Kui_Oryk_RstR.Text = Format(a, "0.000")
                Pnl_Kui_Oryk.BackColor = Color.White
            Else
                Chk_Ng_TanaKui(Index, kno) = 1
                Lbl_Kui_Oryk_RstL.Text = Format(na, "0.000")
                Lbl_Kui_Oryk_RstL.ForeColor = Color.Black
                Lbl_Kui_Oryk_RstF.Text = "＞"
                Lbl_Kui_Oryk_RstR.Text = Format(a, "0.000")
                Pnl_Kui_Oryk.BackColor = Color.MistyRose
            End If
        Else
            ' Without the switch, the sign of jik also chooses the data: krsigm and krsigma for
            ' compression, kpsigm and kpsigma for tension.
            If c_tl.jik(Index, kno) > 0 Then
                Lbl_Kui_Oryk_Title.Text = "応力照査[圧縮]"
                na = c_tl.krsigm(Index, kno)
                a = c_tl.krsigma(Index, kno)
                If na <= a Then
                    Lbl_Kui_Oryk_RstL.Text = Format(na, "0.000")
                    Lbl_Kui_Oryk_RstL.ForeColor = Color.Blue
                    Lbl_Kui_Oryk_RstF.Text = "≦"
                    Lbl_Kui_Oryk_RstR.Text = Format(a, "0.000")
                    Pnl_Kui_Oryk.BackColor = Color.White
                Else
                    Chk_Ng_TanaKui(Index, kno) = 1
                    Lbl_Kui_Oryk_RstL.Text = Format(na, "0.000")
                    Lbl_Kui_Oryk_RstL.ForeColor = Color.Black
                    Lbl_Kui_Oryk_RstF.Text = "＞"
                    Lbl_Kui_Oryk_RstR.Text = Format(a, "0.000")
                    Pnl_Kui_Oryk.BackColor = Color.MistyRose
                End If
            Else
                Lbl_Kui_Oryk_Title.Text = "応力照査[引張] (N/mm²)"
                na = c_tl.kpsigm(Index, kno)
                a = c_tl.kpsigma(Index, kno)
                If na <= a Then
                    ' The tension values use the "0" format and are shown as whole numbers; for
                    ' example, 187.6 shows as "188".
                    Lbl_Kui_Oryk_RstL.Text = Format(na, "0")
                    Lbl_Kui_Oryk_RstL.ForeColor = Color.Blue
                    Lbl_Kui_Oryk_RstF.Text = "≦"
                    Lbl_Kui_Oryk_RstR.Text = Format(a, "0")
                    Pnl_Kui_Oryk.BackColor = Color.White
                Else
                    Chk_Ng_TanaKui(Index, kno) = 1
                    Lbl_Kui_Oryk_RstL.Text = Format(na, "0")
                    Lbl_Kui_Oryk_RstL.ForeColor = Color.Black
                    Lbl_Kui_Oryk_RstF.Text = "＞"
                    Lbl_Kui_Oryk_RstR.Text = Format(a, "0")
                    Pnl_Kui_Oryk.BackColor = Color.MistyRose
                End If
            End If
        End If

        ' The ground-level displacement is shown only when mHenKjnSw is 1 or 3; any other value
        ' shows a dash.
        If c_tl.mHenKjnSw = 1 Or c_tl.mHenKjnSw = 3 Then
            Lbl_Kui_JimenHeni_Rst.Text = Format(c_tl.mKuiDelta(Index, kno), "###0.000")
        Else
            Lbl_Kui_JimenHeni_Rst.Text = "─"
        End If
        ' This value is always shown, whatever the switches are.
        Lbl_Kui_3beta_Rst.Text = Format(c_tl.mKuiLv(Index, kno), "###0.000")

        ' jksw equal to 0 gives the push-in title and any other value gives the pull-out title;
        ' with the switch at 3, both use the sjhn ratio against 1.0.
        If c_tl.KOU_GYO_SW = 3 Then
            If c_tl.jksw(Index, kno) = 0 Then
                Lbl_Shiji_Kui_Title.Text = "押し込み杭"
            Else
                Lbl_Shiji_Kui_Title.Text = "引き抜き杭"
            End If
            na = c_tl.sjhn(Index, kno)
            a = 1.0#
            If na <= a Then
                Lbl_Shiji_Oshi_RstL.Text = Format(na, "0.000")
                Lbl_Shiji_Oshi_RstL.ForeColor = Color.Blue
                Lbl_Shiji_Oshi_RstF.Text = "≦"
                Lbl_Shiji_Oshi_RstR.Text = Format(a, "0.000")
                Pnl_Shiji_Kui.BackColor = Color.White
            Else
                Chk_Ng_TanaKui(Index, kno) = 1
                Lbl_Shiji_Oshi_RstL.Text = Format(na, "0.000")
                Lbl_Shiji_Oshi_RstL.ForeColor = Color.Black
                Lbl_Shiji_Oshi_RstF.Text = "＞"
                Lbl_Shiji_Oshi_RstR.Text = Format(a, "0.000")
                Pnl_Shiji_Kui.BackColor = Color.MistyRose
            End If
        Else
            ' Without the switch, jksw chooses between the jr/ra pair and the jp/pa pair.
            If c_tl.jksw(Index, kno) = 0 Then
                Lbl_Shiji_Kui_Title.Text = "押し込み杭"
                na = c_tl.jr(Index, kno)
                a = c_tl.ra(Index, kno)
            Else
                Lbl_Shiji_Kui_Title.Text = "引き抜き杭"
                na = c_tl.jp(Index, kno)
                a = c_tl.pa(Index, kno)
            End If
            ' The value uses three decimals but the limit only one; for example, 812.3456 against
            ' 900 shows as "812.346 ≦ 900.0".
            If na <= a Then
                Lbl_Shiji_Oshi_RstL.Text = Format(na, "0.000")
                Lbl_Shiji_Oshi_RstL.ForeColor = Color.Blue
                Lbl_Shiji_Oshi_RstF.Text = "≦"
                Lbl_Shiji_Oshi_RstR.Text = Format(a, "0.0")
                Pnl_Shiji_Kui.BackColor = Color.White
            Else
                ' A bearing failure raises the same flag as a stress failure, so the flag does not
                ' record which check failed.
                Chk_Ng_TanaKui(Index, kno) = 1
                Lbl_Shiji_Oshi_RstL.Text = Format(na, "0.000")
                Lbl_Shiji_Oshi_RstL.ForeColor = Color.Black
                Lbl_Shiji_Oshi_RstF.Text = "＞"
                Lbl_Shiji_Oshi_RstR.Text = Format(a, "0.0")
                Pnl_Shiji_Kui.BackColor = Color.MistyRose
            End If
        End If

        ' The two Masatsu checks run only when m_syhnm_sw for this pile is 1. A compares sym(0)
        ' with sym(1), and B compares sym(2) with sym(3).
        If c_tl.m_syhnm_sw(kno) = 1 Then
            ' sym has no Index subscript, so the same numbers appear on every case, but a failure
            ' still sets the flag for the current Index.
            na = c_tl.sym(0, kno)
            a = c_tl.sym(1, kno)
            ' With the switch at 3, the title shows a ratio form and the values are shown to three
            ' decimals; otherwise the title shows an inequality in kN and the values are shown to
            ' one decimal.
            If c_tl.KOU_GYO_SW = 3 Then
                Lbl_Masatsu_A_Title.Text = "m・(Rd+Rnf,max)/(Rp)"
                If na <= a Then
                    Lbl_Masatsu_A_RstL.Text = Format(na, "0.000")
                    Lbl_Masatsu_A_RstL.ForeColor = Color.Blue
                    Lbl_Masatsu_A_RstF.Text = "≦"
                    Lbl_Masatsu_A_RstR.Text = Format(a, "0.000")
                    Pnl_Masatsu_A.BackColor = Color.White
                Else
                    Chk_Ng_TanaKui(Index, kno) = 1
                    Lbl_Masatsu_A_RstL.Text = Format(na, "0.000")
                    Lbl_Masatsu_A_RstL.ForeColor = Color.Black
                    Lbl_Masatsu_A_RstF.Text = "＞"
                    Lbl_Masatsu_A_RstR.Text = Format(a, "0.000")
                    Pnl_Masatsu_A.BackColor = Color.MistyRose
                End If
            Else
                Lbl_Masatsu_A_Title.Text = "Ra≦Rd/1.2 - Rnf,max(kN)"
                If na <= a Then
                    Lbl_Masatsu_A_RstL.Text = Format(na, "0.0")
                    Lbl_Masatsu_A_RstL.ForeColor = Color.Blue
                    Lbl_Masatsu_A_RstF.Text = "≦"
                    Lbl_Masatsu_A_RstR.Text = Format(a, "0.0")
                    Pnl_Masatsu_A.BackColor = Color.White
                Else
                    Chk_Ng_TanaKui(Index, kno) = 1
                    Lbl_Masatsu_A_RstL.Text = Format(na, "0.0")
                    Lbl_Masatsu_A_RstL.ForeColor = Color.Black
                    Lbl_Masatsu_A_RstF.Text = "＞"
                    Lbl_Masatsu_A_RstR.Text = Format(a, "0.0")
                    Pnl_Masatsu_A.BackColor = Color.MistyRose
                End If

            End If
            ' Check B follows the same pattern as A, using sym slots 2 and 3.
            na = c_tl.sym(2, kno)
            a = c_tl.sym(3, kno)
            If c_tl.KOU_GYO_SW = 3 Then
                Lbl_Masatsu_B_Title.Text = "m・(Rd+Rnf,max)/(σf・Ae)"
                If na <= a Then
                    Lbl_Masatsu_B_RstL.Text = Format(na, "0.000")
                    Lbl_Masatsu_B_RstL.ForeColor = Color.Blue
                    Lbl_Masatsu_B_RstF.Text = "≦"
                    Lbl_Masatsu_B_RstR.Text = Format(a, "0.000")
                    Pnl_Masatsu_B.BackColor = Color.White
                Else
                    Chk_Ng_TanaKui(Index, kno) = 1
                    Lbl_Masatsu_B_RstL.Text = Format(na, "0.000")
                    Lbl_Masatsu_B_RstL.ForeColor = Color.Black
                    Lbl_Masatsu_B_RstF.Text = "＞"
                    Lbl_Masatsu_B_RstR.Text = Format(a, "0.000")
                    Pnl_Masatsu_B.BackColor = Color.MistyRose
                End If
            Else
                Lbl_Masatsu_B_Title.Text = "Ra≦σf・Ae - Rnf,max(kN)"
                If na <= a Then
                    Lbl_Masatsu_B_RstL.Text = Format(na, "0.0")
                    Lbl_Masatsu_B_RstL.ForeColor = Color.Blue
                    Lbl_Masatsu_B_RstF.Text = "≦"
                    Lbl_Masatsu_B_RstR.Text = Format(a, "0.0")
                    Pnl_Masatsu_B.BackColor = Color.White
                Else
                    Chk_Ng_TanaKui(Index, kno) = 1
                    Lbl_Masatsu_B_RstL.Text = Format(na, "0.0")
                    Lbl_Masatsu_B_RstL.ForeColor = Color.Black
                    Lbl_Masatsu_B_RstF.Text = "＞"
                    Lbl_Masatsu_B_RstR.Text = Format(a, "0.0")
                    Pnl_Masatsu_B.BackColor = Color.MistyRose
                End If
            End If
        Else
            ' When the Masatsu checks are off, only the values, signs and colours are cleared; the
            ' A and B titles keep their previous text.
            Lbl_Masatsu_A_RstL.Text = ""
            Lbl_Masatsu_A_RstF.Text = "―"
            Lbl_Masatsu_A_RstR.Text = ""
            Pnl_Masatsu_A.BackColor = Color.White

            Lbl_Masatsu_B_RstL.Text = ""
            Lbl_Masatsu_B_RstF.Text = "―"
            Lbl_Masatsu_B_RstR.Text = ""
            Pnl_Masatsu_B.BackColor = Color.White
        End If

        ' A ktcase of 1 selects the Kyoyou routine, and any other value falls through to the
        ' Genkai routine.
        If c_tl.ktcase = 1 Then
            Get_Rst_kui_Kuitou_Kyoyou(Index, kno)
        Else
            Get_Rst_kui_Kuitou_Genkai(Index, kno)
        End If


        ' The counter is built from the form's KuiNo, not from the kno parameter; for example,
        ' KuiNo 0 with kui_cnt 3 shows "1 / 3".
        Lbl_Kui_Number.Text = CStr(KuiNo + 1) + " / " + CStr(c_tl.kui_cnt)

    End Sub

End Class
