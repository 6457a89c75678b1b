''' <summary>
''' Redraws the whole cross-section view on a black background in layers. The layers are reference
''' elevation lines, extra-width verticals, blocks, block numbers, nodes, lines and support points,
''' and last a highlight for the current selection mode. Every model point becomes pixels by pd.Gx +
''' (x - pd.kx) * pd.scl and pd.Gy - (y - pd.ky) * pd.scl, where the minus flips y so higher
''' elevations sit higher on screen. Later layers paint over earlier ones, so the selection
''' highlight ends on top.
''' </summary>
Module Dsp_Jyobu

    '柱軸の描画
    Public Sub Disp_Jyobu(ByVal Pic_Jyobu As PictureBox, ByVal Grp_Jyobu As Graphics, ByVal xy As Jyobu_Zahyo_Data, ByVal ln As Jyobu_Line_Data, ByVal bk As Jyobu_Block_Data, ByVal knt As Jyobu_Kentouten_Data, ByVal khn As Kihon_Joken)
        Dim i As Integer, m As Integer
        Dim px1, py1, px2, py2 As Single
        Dim drawString As String

        ' The pens and font created here are disposed at the end of the sub. The stock Pens and
        ' Brushes used below are shared objects and are not disposed.
        Dim My_Pen As New System.Drawing.Pen(System.Drawing.Color.Magenta)
        My_Pen.DashStyle = Drawing2D.DashStyle.Dash
        Dim Kj_Pen As New System.Drawing.Pen(System.Drawing.Color.Green)
        Kj_Pen.DashStyle = Drawing2D.DashStyle.Dash
        Dim MyFont As New Font("ＭＳ ゴシック", 11)

        '描画クリア
        Grp_Jyobu.Clear(System.Drawing.Color.Black)

        ' The elevation lines are drawn only when both tn_tnb and ti_tnb differ from tn_tei. If
        ' either equals it, the whole group is skipped, including the tn_tei line.
        If khn.tn_tnb <> khn.tn_tei And khn.ti_tnb <> khn.tn_tei Then    '法線方向必要設計する？　Ｇ群で処理
            Pic_Jyobu.ForeColor = System.Drawing.Color.Magenta
            ' -999 means no node was found. The search takes the first node whose y lies within
            ' 0.0001 of tn_tnb, so a value that is only close still matches.
            m = -999
            For i = 0 To xy.count - 1
                If Math.Abs(xy.yy(i) - khn.tn_tnb) < 0.0001 Then
                    m = i
                    Exit For
                End If
            Next

            If m >= 0 Then
                px1 = 10
                ' Example: with pd.Gy = 300, pd.ky = 0 and pd.scl = 20, an elevation of 2.5 gives
                ' py1 = 300 - 2.5 * 20 = 250.
                py1 = pd.Gy - (khn.tn_tnb - pd.ky) * pd.scl
                ' When a node sits at this elevation, the line runs from the left margin to that
                ' node instead of across the full width.
                px2 = pd.Gx + (xy.xx(m) - pd.kx) * pd.scl
                py2 = pd.Gy - (xy.yy(m) - pd.ky) * pd.scl
                '法線（本来は線上）
                Grp_Jyobu.DrawLine(My_Pen, px1, py1, px2, py2)			'工事基面の場所や標高によっては見えないので、画面端で描画
            Else
                '法線（線上）
                px1 = 10
                py1 = pd.Gy - (khn.tn_tnb - pd.ky) * pd.scl
                ' With no matching node, the line spans the picture from 10 px inside the left
                ' edge to 10 px inside the right edge.
                px2 = Pic_Jyobu.ClientRectangle.Width - 10
                py2 = py1
                Grp_Jyobu.DrawLine(My_Pen, px1, py1, px2, py2)			'工事基面の場所や標高によっては見えないので、画面端で描画
            End If
            ' Format already gives negatives their minus sign, and positives get an explicit plus:
            ' 1.5 becomes "+1.50" and -1.5 becomes "-1.50".
            If khn.tn_tnb < 0 Then
                drawString = Format(khn.tn_tnb, "0.00")
            Else
                drawString = Format(khn.tn_tnb, "+0.00")
            End If		                '工事基面の場所や標高によっては見えないので、画面端で描画
            ' px1 is 10 in both branches, so the label starts at x = 19, 18 px above the line.
            Grp_Jyobu.DrawString(drawString, MyFont, System.Drawing.Brushes.Magenta, px1 + 9, py1 - 18)	'工事基面の場所や標高によっては見えないので、画面端で描画

            px1 = 10
            ' tn_tei is always drawn full width, with no node search.
            py1 = pd.Gy - (khn.tn_tei - pd.ky) * pd.scl
            px2 = Pic_Jyobu.ClientRectangle.Width - 10
            py2 = py1
            Grp_Jyobu.DrawLine(My_Pen, px1, py1, px2, py2)			'工事基面の場所や標高によっては見えないので、画面端で描画
            If khn.tn_tei < 0 Then
                drawString = Format(khn.tn_tei, "0.00")
            Else
                drawString = Format(khn.tn_tei, "+0.00")
            End If		                '工事基面の場所や標高によっては見えないので、画面端で描画
            Grp_Jyobu.DrawString(drawString, MyFont, System.Drawing.Brushes.Magenta, px1 + 9, py1 - 18)

            m = -999
            For i = 0 To xy.count - 1
                If Math.Abs(xy.yy(i) - khn.ti_tnb) < 0.0001 Then
                    m = i
                    Exit For
                End If
            Next
            If m >= 0 Then
                ' The ti_tnb line mirrors the tn_tnb one but is anchored at the right margin.
                px1 = Pic_Jyobu.ClientRectangle.Width - 10
                py1 = pd.Gy - (khn.ti_tnb - pd.ky) * pd.scl
                px2 = pd.Gx + (xy.xx(m) - pd.kx) * pd.scl
                py2 = pd.Gy - (xy.yy(m) - pd.ky) * pd.scl
                '法線（本来線上）
                Grp_Jyobu.DrawLine(My_Pen, px1, py1, px2, py2)			'工事基面の場所や標高によっては見えないので、画面端で描画
            Else
                px1 = 10
                py1 = pd.Gy - (khn.ti_tnb - pd.ky) * pd.scl
                px2 = Pic_Jyobu.ClientRectangle.Width - 10
                py2 = py1
                '法線（線上）
                Grp_Jyobu.DrawLine(My_Pen, px1, py1, px2, py2)			'工事基面の場所や標高によっては見えないので、画面端で描画
            End If
            If khn.ti_tnb < 0 Then
                drawString = Format(khn.ti_tnb, "0.00")
            Else
                drawString = Format(khn.ti_tnb, "+0.00")
            End If		                '工事基面の場所や標高によっては見えないので、画面端で描画
            ' px1 is reset because the no-match branch left it at the left margin.
            px1 = Pic_Jyobu.ClientRectangle.Width - 10
            ' The label is right-aligned by allowing 9 px per character plus one spare: "+1.50"
            ' has 5 characters, so it starts 54 px left of the right margin.
            Grp_Jyobu.DrawString(drawString, MyFont, System.Drawing.Brushes.Magenta, px1 - 9 * (Len(drawString) + 1), py1 - 18)	'工事基面の場所や標高によっては見えないので、画面端で描画
        End If

        '追加幅の法線を描画
        If khn.tn_haba <> 0 Then
            ' Two vertical lines mark jx_min and jx_min + tn_haba, running from 10 px below the
            ' top to 25 px above the bottom. A negative tn_haba puts the second line left of the
            ' first.
            px1 = pd.Gx + (jx_min - pd.kx) * pd.scl
            py1 = 10
            px2 = px1
            py2 = Pic_Jyobu.ClientRectangle.Height - 25
            Grp_Jyobu.DrawLine(Kj_Pen, px1, py1, px2, py2)
            drawString = Format(jx_min, "0.00")
            Grp_Jyobu.DrawString(drawString, MyFont, System.Drawing.Brushes.Green, px1 + 9, py2 - 18)

            px1 = pd.Gx + (khn.tn_haba + jx_min - pd.kx) * pd.scl
            py1 = 10
            px2 = px1
            py2 = Pic_Jyobu.ClientRectangle.Height - 25
            Grp_Jyobu.DrawLine(Kj_Pen, px1, py1, px2, py2)
            drawString = Format(khn.tn_haba + jx_min, "0.00")
            ' This label is shifted left by 9 px per character so it ends near its line. The first
            ' label instead starts 9 px to the right of its line.
            Grp_Jyobu.DrawString(drawString, MyFont, System.Drawing.Brushes.Green, px1 - 9 * Len(drawString), py2 - 18)
        End If

        ' Entries with no <= 0 are deleted ones (for example -999) and are skipped in every layer.
        For i = 0 To bk.count - 1
            If bk.no(i) > 0 Then
                Call Disp_Blk(Grp_Jyobu, i, bk, knt, xy, 0)
            End If
        Next

        ' Numbers get their own pass so that no block drawn later in the first loop can paint over
        ' an earlier block's number.
        For i = 0 To bk.count - 1
            If bk.no(i) > 0 Then
                Call Disp_Blk_BNo(Grp_Jyobu, i, bk, System.Drawing.Brushes.Cyan)
            End If

        Next

        'Xy
        For i = 0 To xy.count - 1
            If xy.no(i) > 0 Then
                Call Disp_Xy(Grp_Jyobu, i, xy, System.Drawing.Pens.White, System.Drawing.Brushes.White)
            End If
        Next

        'Line
        For i = 0 To ln.count - 1
            If ln.no(i) > 0 Then
                ' sno and eno are node indexes into xy, not coordinates.
                Call Disp_Line(Grp_Jyobu, xy.xx(ln.sno(i)), xy.yy(ln.sno(i)), xy.xx(ln.eno(i)), xy.yy(ln.eno(i)), System.Drawing.Pens.White)
            End If
        Next

        'Knt
        For i = 0 To knt.count - 1
            If knt.no(i) > 0 Then
                Call Disp_Knt(Grp_Jyobu, i, knt, xy, System.Drawing.Pens.Red, System.Drawing.Brushes.Red)
            End If
        Next

        ' The selection layer comes after all base geometry so the yellow overlays the white.
        If Jmenu_Sw = 2 Then     '線分番号指定
            If Slcount > 0 Then
                For i = 0 To Slcount - 1
                    ' Only entries flagged 1 in SLsw are highlighted, and Slno holds line indexes.
                    If SLsw(i) = 1 Then
                        Call Disp_Line(Grp_Jyobu, xy.xx(ln.sno(Slno(i))), xy.yy(ln.sno(Slno(i))), xy.xx(ln.eno(Slno(i))), xy.yy(ln.eno(Slno(i))), System.Drawing.Pens.Yellow)
                    End If
                Next
            End If
        ElseIf Jmenu_Sw = 3 Then     '区間指定
            If Bkcount > 0 Then
                ' Blk is a chain of node indexes. Bkcount nodes give Bkcount - 1 segments, so a
                ' single node draws nothing.
                For i = 0 To Bkcount - 2
                    Call Disp_Line(Grp_Jyobu, xy.xx(Blk(i)), xy.yy(Blk(i)), xy.xx(Blk(i + 1)), xy.yy(Blk(i + 1)), System.Drawing.Pens.Yellow)
                Next
            End If
        ElseIf Jmenu_Sw = 4 Then     'ブロック選択
            If Blk_No > -1 Then     'ブロック選択
                Call Disp_Blk(Grp_Jyobu, Blk_No, bk, knt, xy, 1)
            End If
        ElseIf Jmenu_Sw = 8 Then
            If Knt_No > -1 Then
                '矢板、杭入れ
                Call Disp_Knt(Grp_Jyobu, Knt_No, knt, xy, Pens.Yellow, Brushes.Yellow)
            End If
        ElseIf Jmenu_Sw = 10 Then   '掘削範囲指定
            If Knt_No > -1 Then
                Call Disp_Knt(Grp_Jyobu, Knt_No, knt, xy, Pens.Yellow, Brushes.Yellow)
                If Sbcount > 0 Then
                    For i = 0 To Sbcount - 1
                        If Sbsw(i) = 1 Then
                            ' Selected blocks are drawn first and their numbers in a second loop,
                            ' matching the base layer's order.
                            Call Disp_Blk(Grp_Jyobu, Sbno(i), bk, knt, xy, 1)
                        End If
                    Next

                    For i = 0 To Sbcount - 1
                        If Sbsw(i) = 1 Then
                            Call Disp_Blk_BNo(Grp_Jyobu, Sbno(i), bk, Brushes.Yellow)
                        End If
                    Next
                End If
            End If
        ElseIf Jmenu_Sw = 11 Then   '土圧範囲指定
            If Knt_No > -1 Then
                Call Disp_Knt(Grp_Jyobu, Knt_No, knt, xy, Pens.Yellow, Brushes.Yellow)
                If knt.dcount(Knt_No) > 0 Then
                    ' Each earth-pressure node of the chosen support is labelled with its 1-based
                    ' position in the list (i + 1), not its node index.
                    For i = 0 To knt.dcount(Knt_No) - 1
                        Call Disp_Knt_Doatu(Grp_Jyobu, i + 1, knt.dno(Knt_No, i), xy, Pens.LawnGreen, Brushes.LawnGreen)
                    Next

                End If
            End If
        End If

        ' Only the objects created at the top are disposed.
        My_Pen.Dispose()
        Kj_Pen.Dispose()
        MyFont.Dispose()

    End Sub

End Module
