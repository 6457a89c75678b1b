' Fills the four result rows of the pile-head check panel for one pile, picked by Index and Kno,
' from the arrays in FILE_I_Rst.c_tl, and lets the user step between piles.
' Get_Rst_kui_Kuitou_Kyoyou and Get_Rst_kui_Kuitou_Genkai write to the same Sendan, Pow, Mom and
' Hsendan labels and panels, so whichever of them runs last decides what is on screen. Each row
' compares a computed value sgv with a limit sga, shows the pair with a sign and a row colour, and
' sets Chk_Ng_TanaKui(Index, Kno) to 1 when the limit is exceeded; neither method sets that flag
' back to 0. Btn_KuiChange_Click keeps KuiNo within the pile range and passes it to Get_Rst_kui.
Partial Public Class frmRslt
    Inherits System.Windows.Forms.Form

    '個々部材の照査結果を判定する

    Private Sub Get_Rst_kui_Kuitou_Kyoyou(ByVal Index As Integer, ByVal Kno As Integer)

        ' sgv holds the value being checked and sga the limit it is checked against; both are
        ' reused by every row, so each row loads its own pair before comparing.
        Dim sgv As Double
        Dim sga As Double

        '垂直支圧応力度
        If FILE_I_Rst.c_tl.swa(Index, Kno) = 1 Then
            ' When swa is 1 the vertical bearing row is judged; otherwise it shows a dash with
            ' blank values. The title is written only in this branch, so when swa is not 1 the
            ' title label keeps whatever text it had before.
            Lbl_Kuitou_Sendan_Title.Text = "垂直支圧応力度 (N/mm²)"
            sgv = FILE_I_Rst.c_tl.sigcv(Index, Kno)
            sga = FILE_I_Rst.c_tl.sigca(Index, Kno)
            ' Equality passes: sgv 1.25 against sga 1.25 shows "1.25 ≦ 1.25" in blue on white. The
            ' test uses the raw doubles, not the printed text, so 1.004 against 1.001 fails even
            ' though both print as 1.00.
            If sgv <= sga Then
                Lbl_Kuitou_Sendan_RstL.Text = Format(sgv, "0.00")
                Lbl_Kuitou_Sendan_RstL.ForeColor = Color.Blue
                Lbl_Kuitou_Sendan_RstF.Text = "≦"
                Lbl_Kuitou_Sendan_RstR.Text = Format(sga, "0.00")
                Pnl_Kuitou_Sendan.BackColor = Color.White
            Else
                ' The flag is only ever raised here, so a pile flagged by an earlier call stays at
                ' 1 even if every row passes now.
                Chk_Ng_TanaKui(Index, Kno) = 1
                Lbl_Kuitou_Sendan_RstL.Text = Format(sgv, "0.00")
                Lbl_Kuitou_Sendan_RstL.ForeColor = Color.Black
                Lbl_Kuitou_Sendan_RstF.Text = "＞"
                Lbl_Kuitou_Sendan_RstR.Text = Format(sga, "0.00")
                Pnl_Kuitou_Sendan.BackColor = Color.MistyRose
            End If
        Else
            ' RstL.ForeColor is not touched in this branch, so it keeps the colour left by the
            ' previous display.
            Lbl_Kuitou_Sendan_RstL.Text = ""
            Lbl_Kuitou_Sendan_RstF.Text = "―"
            Lbl_Kuitou_Sendan_RstR.Text = ""
            Pnl_Kuitou_Sendan.BackColor = Color.White
        End If

        '押し抜きせん断/ 引き抜きせん断応力度
        Lbl_Kuitou_Pow_Title.Text = "押し抜きせん断/ 引き抜きせん断応力度 (N/mm²)"

        ' The same swa switch picks the shear pair: tauv against taua when it is 1, otherwise
        ' tauvt against tauat. Unlike the first row, this row is judged in every case and can
        ' raise the flag either way.
        If FILE_I_Rst.c_tl.swa(Index, Kno) = 1 Then
            sgv = FILE_I_Rst.c_tl.tauv(Index, Kno)
            sga = FILE_I_Rst.c_tl.taua(Index, Kno)
        Else
            sgv = FILE_I_Rst.c_tl.tauvt(Index, Kno)
            sga = FILE_I_Rst.c_tl.tauat(Index, Kno)
        End If
        If sgv <= sga Then
            Lbl_Kuitou_Pow_RstL.Text = Format(sgv, "0.00")
            Lbl_Kuitou_Pow_RstL.ForeColor = Color.Blue
            Lbl_Kuitou_Pow_RstF.Text = "≦"
            Lbl_Kuitou_Pow_RstR.Text = Format(sga, "0.00")
            Pnl_Kuitou_Pow.BackColor = Color.White
        Else
            Chk_Ng_TanaKui(Index, Kno) = 1
            Lbl_Kuitou_Pow_RstL.Text = Format(sgv, "0.00")
            Lbl_Kuitou_Pow_RstL.ForeColor = Color.Black
            Lbl_Kuitou_Pow_RstF.Text = "＞"
            Lbl_Kuitou_Pow_RstR.Text = Format(sga, "0.00")
            Pnl_Kuitou_Pow.BackColor = Color.MistyRose
        End If

        '水平支圧応力度
        Lbl_Kuitou_Mom_Title.Text = "水平支圧応力度 (N/mm²)"
        ' Horizontal bearing uses sigca, the same limit as the vertical bearing row, and is judged
        ' whatever swa holds.
        sgv = FILE_I_Rst.c_tl.sigch(Index, Kno)
        sga = FILE_I_Rst.c_tl.sigca(Index, Kno)
        If sgv <= sga Then
            Lbl_Kuitou_Mom_RstL.Text = Format(sgv, "0.00")
            Lbl_Kuitou_Mom_RstL.ForeColor = Color.Blue
            Lbl_Kuitou_Mom_RstF.Text = "≦"
            Lbl_Kuitou_Mom_RstR.Text = Format(sga, "0.00")
            Pnl_Kuitou_Mom.BackColor = Color.White
        Else
            Chk_Ng_TanaKui(Index, Kno) = 1
            Lbl_Kuitou_Mom_RstL.Text = Format(sgv, "0.00")
            Lbl_Kuitou_Mom_RstL.ForeColor = Color.Black
            Lbl_Kuitou_Mom_RstF.Text = "＞"
            Lbl_Kuitou_Mom_RstR.Text = Format(sga, "0.00")
            Pnl_Kuitou_Mom.BackColor = Color.MistyRose
        End If

        '水平方向押し抜きせん断応力度

        '端末杭の場合は計算結果を表示する、中間杭の時は－－と表示する
        Lbl_Kuitou_Hsendan_Title.Text = "水平方向押し抜きせん断応力度 (N/mm²)"

        ' swb, not swa, decides this row; its limit taua is the same one the shear row uses when
        ' swa is 1.
        If FILE_I_Rst.c_tl.swb(Index, Kno) = 1 Then
            sgv = FILE_I_Rst.c_tl.tauh(Index, Kno)
            sga = FILE_I_Rst.c_tl.taua(Index, Kno)

            If sgv <= sga Then
                Lbl_Kuitou_Hsendan_RstL.Text = Format(sgv, "0.00")
                Lbl_Kuitou_Hsendan_RstL.ForeColor = Color.Blue
                Lbl_Kuitou_Hsendan_RstF.Text = "≦"
                Lbl_Kuitou_Hsendan_RstR.Text = Format(sga, "0.00")
                Pnl_Kuitou_Hsendan.BackColor = Color.White
            Else
                Chk_Ng_TanaKui(Index, Kno) = 1
                Lbl_Kuitou_Hsendan_RstL.Text = Format(sgv, "0.00")
                Lbl_Kuitou_Hsendan_RstL.ForeColor = Color.Black
                Lbl_Kuitou_Hsendan_RstF.Text = "＞"
                Lbl_Kuitou_Hsendan_RstR.Text = Format(sga, "0.00")
                Pnl_Kuitou_Hsendan.BackColor = Color.MistyRose
            End If
        Else
            Lbl_Kuitou_Hsendan_RstL.Text = ""
            Lbl_Kuitou_Hsendan_RstF.Text = "―"
            Lbl_Kuitou_Hsendan_RstR.Text = ""
            Pnl_Kuitou_Hsendan.BackColor = Color.White
        End If

    End Sub

    ''' <summary>
    ''' Second way of filling the same four rows: kntsw(0) to kntsw(3) each switch one row on, and
    ''' KOU_GYO_SW = 3 chooses three-decimal output with titles that carry no units. A row switched
    ''' off shows a dash and leaves the NG flag as it was.
    ''' </summary>
    Private Sub Get_Rst_kui_Kuitou_Genkai(ByVal Index As Integer, ByVal Kno As Integer)
        Dim sgv As Double
        Dim sga As Double

        ' Only this row's title is set before its switch is tested, so it changes even when
        ' kntsw(0) is not 1; the other titles are written only inside their enabled branches.
        Lbl_Kuitou_Sendan_Title.Text = "押込みせん断/ 引抜きせん断"
        If FILE_I_Rst.c_tl.kntsw(0) = 1 Then
            sgv = FILE_I_Rst.c_tl.tauv(Index, Kno)
            ' The limit here is tauaa, not the taua used by the other method.
            sga = FILE_I_Rst.c_tl.tauaa(Index, Kno)

            ' With KOU_GYO_SW = 3 both sides print to three decimals; otherwise sgv prints with
            ' two and sga with one, so an sga of 2.46 appears as 2.5 while the judgment still uses
            ' 2.46.
            If FILE_I_Rst.c_tl.KOU_GYO_SW = 3 Then
                '参考資料
                If sgv <= sga Then
                    Lbl_Kuitou_Sendan_RstL.Text = Format(sgv, "0.000")
                    Lbl_Kuitou_Sendan_RstL.ForeColor = Color.Blue
                    Lbl_Kuitou_Sendan_RstF.Text = "≦"
                    Lbl_Kuitou_Sendan_RstR.Text = Format(sga, "0.000")
                    Pnl_Kuitou_Sendan.BackColor = Color.White
                Else
                    Chk_Ng_TanaKui(Index, Kno) = 1
                    Lbl_Kuitou_Sendan_RstL.Text = Format(sgv, "0.000")
                    Lbl_Kuitou_Sendan_RstL.ForeColor = Color.Black
                    Lbl_Kuitou_Sendan_RstF.Text = "＞"
                    Lbl_Kuitou_Sendan_RstR.Text = Format(sga, "0.000")
                    Pnl_Kuitou_Sendan.BackColor = Color.MistyRose
                End If
            Else
                '制定時はそのまま
                If sgv <= sga Then
                    Lbl_Kuitou_Sendan_RstL.Text = Format(sgv, "0.00")
                    Lbl_Kuitou_Sendan_RstL.ForeColor = Color.Blue
                    Lbl_Kuitou_Sendan_RstF.Text = "≦"
                    Lbl_Kuitou_Sendan_RstR.Text = Format(sga, "0.0")
                    Pnl_Kuitou_Sendan.BackColor = Color.White
                Else
                    Chk_Ng_TanaKui(Index, Kno) = 1
                    Lbl_Kuitou_Sendan_RstL.Text = Format(sgv, "0.00")
                    Lbl_Kuitou_Sendan_RstL.ForeColor = Color.Black
                    Lbl_Kuitou_Sendan_RstF.Text = "＞"
                    Lbl_Kuitou_Sendan_RstR.Text = Format(sga, "0.0")
                    Pnl_Kuitou_Sendan.BackColor = Color.MistyRose
                End If
            End If
        Else
            Lbl_Kuitou_Sendan_RstL.Text = ""
            Lbl_Kuitou_Sendan_RstF.Text = "―"
            Lbl_Kuitou_Sendan_RstR.Text = ""
            Pnl_Kuitou_Sendan.BackColor = Color.White
        End If

        '軸方向力
        If FILE_I_Rst.c_tl.kntsw(1) = 1 Then
            ' jcl is compared with L(Index, Kno); the bending row below uses the same L as its
            ' limit, with mcl as the value.
            sgv = FILE_I_Rst.c_tl.jcl(Index, Kno)
            sga = FILE_I_Rst.c_tl.L(Index, Kno)
            If FILE_I_Rst.c_tl.KOU_GYO_SW = 3 Then
                Lbl_Kuitou_Pow_Title.Text = "軸方向力"

                If sgv <= sga Then
                    Lbl_Kuitou_Pow_RstL.Text = Format(sgv, "0.000")
                    Lbl_Kuitou_Pow_RstL.ForeColor = Color.Blue
                    Lbl_Kuitou_Pow_RstF.Text = "≦"
                    Lbl_Kuitou_Pow_RstR.Text = Format(sga, "0.000")
                    Pnl_Kuitou_Pow.BackColor = Color.White
                Else
                    Chk_Ng_TanaKui(Index, Kno) = 1
                    Lbl_Kuitou_Pow_RstL.Text = Format(sgv, "0.000")
                    Lbl_Kuitou_Pow_RstL.ForeColor = Color.Black
                    Lbl_Kuitou_Pow_RstF.Text = "＞"
                    Lbl_Kuitou_Pow_RstR.Text = Format(sga, "0.000")
                    Pnl_Kuitou_Pow.BackColor = Color.MistyRose
                End If
            Else
                ' Outside KOU_GYO_SW = 3 the title depends on whether the switch is 1, but both
                ' titles show the values to three decimals with the same comparison.
                If FILE_I_Rst.c_tl.KOU_GYO_SW = 1 Then
                    Lbl_Kuitou_Pow_Title.Text = "軸方向力 (m)"
                Else
                    Lbl_Kuitou_Pow_Title.Text = "押し込み力/ 引き抜き力 (m)"
                End If
                If sgv <= sga Then
                    Lbl_Kuitou_Pow_RstL.Text = Format(sgv, "0.000")
                    Lbl_Kuitou_Pow_RstL.ForeColor = Color.Blue
                    Lbl_Kuitou_Pow_RstF.Text = "≦"
                    Lbl_Kuitou_Pow_RstR.Text = Format(sga, "0.000")
                    Pnl_Kuitou_Pow.BackColor = Color.White
                Else
                    Chk_Ng_TanaKui(Index, Kno) = 1
                    Lbl_Kuitou_Pow_RstL.Text = Format(sgv, "0.000")
                    Lbl_Kuitou_Pow_RstL.ForeColor = Color.Black
                    Lbl_Kuitou_Pow_RstF.Text = "＞"
                    Lbl_Kuitou_Pow_RstR.Text = Format(sga, "0.000")
                    Pnl_Kuitou_Pow.BackColor = Color.MistyRose
                End If
            End If
        Else
            Lbl_Kuitou_Pow_RstL.Text = ""
            Lbl_Kuitou_Pow_RstF.Text = "―"
            Lbl_Kuitou_Pow_RstR.Text = ""
            Pnl_Kuitou_Pow.BackColor = Color.White
        End If

        '曲げモーメント
        If FILE_I_Rst.c_tl.kntsw(2) = 1 Then
            sgv = FILE_I_Rst.c_tl.mcl(Index, Kno)
            sga = FILE_I_Rst.c_tl.L(Index, Kno)
            ' Both branches format and judge identically; only the title differs, with or without
            ' the (m) suffix.
            If FILE_I_Rst.c_tl.KOU_GYO_SW = 3 Then
                Lbl_Kuitou_Mom_Title.Text = "曲げモーメント"

                If sgv <= sga Then
                    Lbl_Kuitou_Mom_RstL.Text = Format(sgv, "0.000")
                    Lbl_Kuitou_Mom_RstL.ForeColor = Color.Blue
                    Lbl_Kuitou_Mom_RstF.Text = "≦"
                    Lbl_Kuitou_Mom_RstR.Text = Format(sga, "0.000")
                    Pnl_Kuitou_Mom.BackColor = Color.White
                Else
                    Chk_Ng_TanaKui(Index, Kno) = 1
                    Lbl_Kuitou_Mom_RstL.Text = Format(sgv, "0.000")
                    Lbl_Kuitou_Mom_RstL.ForeColor = Color.Black
                    Lbl_Kuitou_Mom_RstF.Text = "＞"
                    Lbl_Kuitou_Mom_RstR.Text = Format(sga, "0.000")
                    Pnl_Kuitou_Mom.BackColor = Color.MistyRose
                End If
            Else
                Lbl_Kuitou_Mom_Title.Text = "曲げモーメント (m)"
                If sgv <= sga Then
                    Lbl_Kuitou_Mom_RstL.Text = Format(sgv, "0.000")
                    Lbl_Kuitou_Mom_RstL.ForeColor = Color.Blue
                    Lbl_Kuitou_Mom_RstF.Text = "≦"
                    Lbl_Kuitou_Mom_RstR.Text = Format(sga, "0.000")
                    Pnl_Kuitou_Mom.BackColor = Color.White
                Else
                    Chk_Ng_TanaKui(Index, Kno) = 1
                    Lbl_Kuitou_Mom_RstL.Text = Format(sgv, "0.000")
                    Lbl_Kuitou_Mom_RstL.ForeColor = Color.Black
                    Lbl_Kuitou_Mom_RstF.Text = "＞"
                    Lbl_Kuitou_Mom_RstR.Text = Format(sga, "0.000")
                    Pnl_Kuitou_Mom.BackColor = Color.MistyRose
                End If
            End If
        Else
            Lbl_Kuitou_Mom_RstL.Text = ""
            Lbl_Kuitou_Mom_RstF.Text = "―"
            Lbl_Kuitou_Mom_RstR.Text = ""
            Pnl_Kuitou_Mom.BackColor = Color.White
        End If


        '水平方向押し抜きせん断
        If FILE_I_Rst.c_tl.kntsw(3) = 1 Then
            ' This row needs both kntsw(3) and swb(Index, Kno) to be 1; if either is not, the same
            ' dash display is shown.
            If FILE_I_Rst.c_tl.swb(Index, Kno) = 1 Then
                sgv = FILE_I_Rst.c_tl.tauh(Index, Kno)
                sga = FILE_I_Rst.c_tl.taua(Index, Kno)
                If FILE_I_Rst.c_tl.KOU_GYO_SW = 3 Then
                    Lbl_Kuitou_Hsendan_Title.Text = "水平方向押し抜きせん断"
                    If sgv <= sga Then
                        Lbl_Kuitou_Hsendan_RstL.Text = Format(sgv, "0.000")
                        Lbl_Kuitou_Hsendan_RstL.ForeColor = Color.Blue
                        Lbl_Kuitou_Hsendan_RstF.Text = "≦"
                        Lbl_Kuitou_Hsendan_RstR.Text = Format(sga, "0.000")
                        Pnl_Kuitou_Hsendan.BackColor = Color.White
                    Else
                        Chk_Ng_TanaKui(Index, Kno) = 1
                        Lbl_Kuitou_Hsendan_RstL.Text = Format(sgv, "0.000")
                        Lbl_Kuitou_Hsendan_RstL.ForeColor = Color.Black
                        Lbl_Kuitou_Hsendan_RstF.Text = "＞"
                        Lbl_Kuitou_Hsendan_RstR.Text = Format(sga, "0.000")
                        Pnl_Kuitou_Hsendan.BackColor = Color.MistyRose
                    End If
                Else
                    ' Outside KOU_GYO_SW = 3 the title carries kN/m² and, as in the first row, sga
                    ' is printed to one decimal while the comparison keeps full precision.
                    Lbl_Kuitou_Hsendan_Title.Text = "水平方向押し抜きせん断 (kN/m²)"
                    If sgv <= sga Then
                        Lbl_Kuitou_Hsendan_RstL.Text = Format(sgv, "0.00")
                        Lbl_Kuitou_Hsendan_RstL.ForeColor = Color.Blue
                        Lbl_Kuitou_Hsendan_RstF.Text = "≦"
                        Lbl_Kuitou_Hsendan_RstR.Text = Format(sga, "0.0")
                        Pnl_Kuitou_Hsendan.BackColor = Color.White
                    Else
                        Chk_Ng_TanaKui(Index, Kno) = 1
                        Lbl_Kuitou_Hsendan_RstL.Text = Format(sgv, "0.00")
                        Lbl_Kuitou_Hsendan_RstL.ForeColor = Color.Black
                        Lbl_Kuitou_Hsendan_RstF.Text = "＞"
                        Lbl_Kuitou_Hsendan_RstR.Text = Format(sga, "0.0")
                        Pnl_Kuitou_Hsendan.BackColor = Color.MistyRose
                    End If
                End If
            Else
                Lbl_Kuitou_Hsendan_RstL.Text = ""
                Lbl_Kuitou_Hsendan_RstF.Text = "―"
                Lbl_Kuitou_Hsendan_RstR.Text = ""
                Pnl_Kuitou_Hsendan.BackColor = Color.White
            End If
        Else
            Lbl_Kuitou_Hsendan_RstL.Text = ""
            Lbl_Kuitou_Hsendan_RstF.Text = "―"
            Lbl_Kuitou_Hsendan_RstR.Text = ""
            Pnl_Kuitou_Hsendan.BackColor = Color.White
        End If

    End Sub


    '杭№移動ボタン押下  ######################################################################
    Private Sub Btn_KuiChange_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Btn_KuiChange01.Click, Btn_KuiChange00.Click
        ' The step direction is read from the button's name starting at its 15th character:
        ' Btn_KuiChange00 gives "0" and Btn_KuiChange01 gives "1", and Val turns that text into 0
        ' or 1, so renaming either button changes the result.
        Dim FncNo As Integer = CInt(Val(Mid(CType(sender, Button).Name, 15)))
        ' 0 steps back and 1 forward; any other number leaves KuiNo unchanged, but the display is
        ' still refreshed below.
        Select Case FncNo
            Case 0
                KuiNo -= 1
                ' KuiNo is held between 0 and kui_cnt - 1: pressing back at 0 keeps 0, and with
                ' kui_cnt 5 pressing forward at 4 keeps 4.
                If KuiNo < 0 Then
                    KuiNo = 0
                End If
            Case 1
                KuiNo += 1
                If KuiNo > FILE_I_Rst.c_tl.kui_cnt - 1 Then
                    KuiNo = FILE_I_Rst.c_tl.kui_cnt - 1
                End If
        End Select

        ' KntNo is not changed here; only the pile number moves before the results are requested
        ' again.
        Get_Rst_kui(KntNo, KuiNo)


    End Sub
End Class
