' Draws legend diagrams for a soil-layer model onto a supplied Graphics surface, then marks the
' PictureBox for repaint. Draw_Jsn_CD draws three columns of coloured bands with arrows, dots and
' explanatory text, and tsw selects what the second and third columns show. Draw_Jsn_CD_h draws
' two columns of quadrilaterals; ssw, csw and tsw reshape parts of the right column and choose
' which explanation text appears. Both routines call Draw_Arrow to place a red arrow between
' columns. Nothing is shared between calls: all positions are fixed design coordinates, fonts are
' created and disposed inside each call, and each call clears the canvas first.
Imports System.Drawing.Drawing2D

Module Draw_Gmn
    '----------------------------------------------------------------------------------------------
    '   矢印を描く
    '----------------------------------------------------------------------------------------------
    Public Sub Draw_Arrow(ByVal Pic_bm As Graphics, _
                          ByVal sx As Single, _
                          ByVal sy As Single)

        ' Draw_Arrow builds a closed 15-vertex outline from relative steps starting at (sx, sy)
        ' and fills it red. The result is a right-pointing arrow whose tip is 16 px right of sx
        ' and which spans sy-9 to sy+9. Its size is fixed in pixels and ignores any scale factor
        ' the callers use, so sx, sy should be the arrow's left-middle point.
        Dim n As Integer
        Dim i As Integer
        ' dx/dy hold 14 relative steps: the first seven are written out below and the other seven
        ' come from the mirror loop. p has one more slot than the step count because each step
        ' produces the next vertex.
        Dim dx(13) As Single
        Dim dy(13) As Single
        Dim p(14) As Point

        '基本の矢印の座標を設定する
        n = 0
        ' The first half walks from the start point to the tip: up 2, right 8 along the shaft,
        ' diagonally out to the barb at (sx+5, sy-9), right to (sx+8, sy-9), diagonally down to
        ' (sx+16, sy-1) and down 1 to the tip.
        dx(n) = 0
        dy(n) = -2
        n = n + 1
        dx(n) = 8
        dy(n) = 0
        n = n + 1
        dx(n) = -3
        dy(n) = -4
        n = n + 1
        dx(n) = 0
        dy(n) = -3
        n = n + 1
        dx(n) = 3
        dy(n) = 0
        n = n + 1
        dx(n) = 8
        dy(n) = 8
        n = n + 1
        dx(n) = 0
        dy(n) = 1
        n = n + 1

        '基本座標を左右反転して設定する
        For i = 0 To n - 1
            ' Step n+i copies step n-i-1 in reverse order, with x negated and y kept. For example,
            ' dx(8) = -dx(5) = -8 and dy(8) = dy(5) = 8, which moves from (sx+16, sy+1) to (sx+8,
            ' sy+9). The first seven dy sum to 0 and the first seven dx sum to 16, so the second
            ' half sums to -16 and 0, and p(14) lands back on p(0).
            dx(n + i) = -dx(n - i - 1)
            dy(n + i) = dy(n - i - 1)
        Next i

        ' CInt rounds the Single start point to the nearest integer, with halves going to even. A
        ' start x of 131.25 becomes 131, and every later vertex is offset from that rounded point.
        n = 0
        p(n).X = CInt(sx)
        p(n).Y = CInt(sy)

        ' n runs from 0 to 13, so each step is used exactly once. Because every step is a whole
        ' number, adding it to the already-rounded previous vertex never accumulates rounding
        ' error.
        For n = 0 To p.Length - 2
            p(n + 1).X = CInt(p(n).X + dx(n))
            p(n + 1).Y = CInt(p(n).Y + dy(n))
        Next n

        ' FillPolygon closes the figure itself, so p(14) repeating p(0) only adds a zero-length
        ' edge.
        Pic_bm.FillPolygon(Brushes.Red, p)
    End Sub
    '----------------------------------------------------------------------------------------------
    '   地盤モデルの凡例表示：土質区分（粘性土／砂質土（土圧強度））
    '----------------------------------------------------------------------------------------------
    Public Sub Draw_Jsn_CD(ByVal Pic_bm As Graphics, _
                           ByVal Pic_gm As PictureBox, _
                           ByVal tsw As Integer)

        ' Draw_Jsn_CD lays out three side-by-side columns of three bands each. The leftmost
        ' column, the two arrows and the circled numbers are drawn for every tsw. Cases 0 to 3
        ' fill the second and third columns and add explanation text; any other tsw leaves those
        ' columns empty. Positions are written in design units, multiplied by j_hw and shifted by
        ' the j_hy pixel offset.
        Dim sx As Single
        Dim sy As Single
        Dim ex As Single
        Dim ey As Single
        Dim x2 As Single
        Dim y2 As Single
        Dim p(2) As Point
        Dim j_hw As Single
        Dim jfont As Font
        Dim jfont2 As Font
        Dim wg As Single
        Dim j_hx As Single
        Dim j_hy As Single

        ' j_hw = 1.25 converts design units to pixels, so the 106-unit column step becomes 132.5
        ' px. In this routine j_hy is the fixed 10 px horizontal offset.
        j_hw = 1.25
        jfont = New Font("ＭＳ ゴシック", 11)
        jfont2 = New Font("ＭＳ ゴシック", 9)

        ' wg, the box width, is used only to place the explanation text, which starts just left of
        ' the box's horizontal middle.
        wg = Pic_gm.ClientRectangle.Width
        j_hx = Pic_gm.ClientRectangle.Height
        j_hy = 10

        ' Clearing must come first because every shape below is painted over the existing content,
        ' and nothing else removes the legend from a previous call.
        Pic_bm.Clear(Color.Black)

        '粘性を表す四角形を描く
        x2 = (12) * j_hw + j_hy
        ' Column 0 starts at x2 = 12*1.25 + 10 = 25 and is 100 px wide. Its bands occupy y
        ' 28.75–67.5, 70–137.5 and 140–198.75, leaving 2.5 px gaps where later columns place their
        ' boundary markers. Each case adds 132.5 to x2 to reach the next column.
        y2 = (23) * j_hw
        Pic_bm.FillRectangle(Brushes.Aquamarine, x2, y2, 80 * j_hw, 31 * j_hw)
        '砂利を表す四角形を描く
        y2 = (56) * j_hw
        Pic_bm.FillRectangle(Brushes.LemonChiffon, x2, y2, 80 * j_hw, 54 * j_hw)
        '粘性を表す四角形を描く
        y2 = (112) * j_hw
        Pic_bm.FillRectangle(Brushes.Aquamarine, x2, y2, 80 * j_hw, 47 * j_hw)
        '土質のテキストを表示する
        Pic_bm.DrawString("砂質土", jfont, Brushes.Black, (30) * j_hw + j_hy, (33) * j_hw)
        ' The y values 33, 78 and 130 place each word inside one of the three bands of column 0.
        Pic_bm.DrawString("粘性土", jfont, Brushes.Black, (30) * j_hw + j_hy, (78) * j_hw)
        Pic_bm.DrawString("砂質土", jfont, Brushes.Black, (30) * j_hw + j_hy, (130) * j_hw)
        'DLのテキストを表示する
        Pic_bm.DrawString("DL", jfont, Brushes.White, (74) * j_hw + j_hy, (10) * j_hw)
        'DL-10.0のテキストを表示する
        Pic_bm.DrawString("DL-10.0 m", jfont, Brushes.White, (34) * j_hw + j_hy, (160) * j_hw)

        '矢印を描く
        Draw_Arrow(Pic_bm, (97) * j_hw + j_hy, (81) * j_hw)
        ' Both arrows sit in the gaps between columns at y 101.25, the middle of the middle band.
        ' The first starts at 131.25, between column 0's right edge (125) and column 1 (157.5);
        ' the second starts at 263.75, before column 2 (290).
        Draw_Arrow(Pic_bm, (203) * j_hw + j_hy, (81) * j_hw)

        ' x = 25 + 50 + 132.5*k - 8 gives 199.5 for k = 1 and 332 for k = 2. That is the centre of
        ' column k moved 8 px left so the glyph sits roughly centred. x2 still holds column 0's
        ' start at this point.
        Pic_bm.DrawString("①", jfont, Brushes.White, x2 + 40 * j_hw + 106 * j_hw * 1 - 8, (10 * j_hw))
        Pic_bm.DrawString("②", jfont, Brushes.White, x2 + 40 * j_hw + 106 * j_hw * 2 - 8, (10 * j_hw))

        ' Every case advances x2 by 132.5 twice, so each case relies on x2 holding column 0's
        ' start when it begins.
        Select Case tsw
            Case 0
                '粘性土／砂質土 清書
                x2 = x2 + 106 * j_hw
                '粘性を表す四角形を描く
                y2 = (23) * j_hw
                sy = (23) * j_hw
                Pic_bm.FillRectangle(Brushes.Aquamarine, x2, y2, 80 * j_hw, 31 * j_hw)
                '砂利を表す四角形を描く
                y2 = (56) * j_hw
                Pic_bm.FillRectangle(Brushes.LemonChiffon, x2, y2, 80 * j_hw, 54 * j_hw)
                '粘性を表す四角形を描く
                y2 = (112) * j_hw
                Pic_bm.FillRectangle(Brushes.Aquamarine, x2, y2, 80 * j_hw, 47 * j_hw)

                'k1の表示
                sx = (140) * j_hw + j_hy
                ' The k1 label at (185, 68.75) sits just above the boundary between the top and
                ' middle bands of column 1, which spans x 157.5–257.5.
                sy = (55) * j_hw
                Pic_bm.DrawString("k", jfont, Brushes.Black, sx - 12, sy - 1 - 15)
                Pic_bm.DrawString("1", jfont2, Brushes.Black, sx - 7, sy - 1 - 10)

                'k2の表示
                ex = (140) * j_hw + j_hy
                ey = (111) * j_hw
                ' The vertical position uses y2, which still holds 140 from the bottom-band fill.
                ' The label therefore sits about 16 px above the top of the bottom band.
                Pic_bm.DrawString("k", jfont, Brushes.Black, ex - 12, y2 - 1 - 15)
                Pic_bm.DrawString("2", jfont2, Brushes.Black, ex - 7, y2 - 1 - 10)

                x2 = x2 + 106 * j_hw
                '粘性を表す四角形を描く
                y2 = (23) * j_hw
                Pic_bm.FillRectangle(Brushes.Aquamarine, x2, y2, 80 * j_hw, 31 * j_hw)
                '砂利を表す四角形を描く
                y2 = (56) * j_hw
                Pic_bm.FillRectangle(Brushes.LemonChiffon, x2, y2, 80 * j_hw, 54 * j_hw)
                '粘性を表す四角形を描く
                y2 = (112) * j_hw
                Pic_bm.FillRectangle(Brushes.Aquamarine, x2, y2, 80 * j_hw, 47 * j_hw)

                'k1描画
                y2 = (56) * j_hw
                ' Each marker is a 3 px tall bar starting at the column's left edge at y2-2,
                ' followed by a triangle head with an 8 px base and a tip 6 design units further
                ' right. Here the bar is 38*1.25 = 47.5 px long, so the tip is 55 px right of x2
                ' and the whole arrow lies on the top/middle band boundary.
                sx = x2
                sy = y2 - 2

                p(0).X = CInt(x2 + 38 * j_hw)
                p(0).Y = CInt(y2 - 1 - 4)
                p(1).X = CInt(x2 + 38 * j_hw)
                p(1).Y = CInt(y2 - 1 + 4)
                p(2).X = CInt(x2 + 44 * j_hw)
                p(2).Y = CInt(y2 - 1)

                Pic_bm.FillRectangle(Brushes.OrangeRed, sx, sy, 38 * j_hw, 3)
                Pic_bm.FillPolygon(Brushes.OrangeRed, p)

                ' The k offsets are raw pixels (2, 7, 11), while the P offsets are scaled units.
                ' Each subscript digit uses the smaller font and is shifted 5 right and about 5
                ' down from its letter.
                Pic_bm.DrawString("k", jfont, Brushes.Black, x2 + 2, y2 - 1 - 15 * j_hw)
                Pic_bm.DrawString("1", jfont2, Brushes.Black, x2 + 7, y2 - 1 - 10 * j_hw)
                Pic_bm.DrawString("→", jfont, Brushes.Blue, x2 + 11, y2 - 1 - 15 * j_hw)
                Pic_bm.DrawString("P", jfont, Brushes.OrangeRed, x2 + 25 * j_hw, y2 - 1 - 15 * j_hw)
                Pic_bm.DrawString("1", jfont2, Brushes.OrangeRed, x2 + 30 * j_hw, y2 - 1 - 10 * j_hw)

                'k2描画
                y2 = (112) * j_hw
                sx = x2
                sy = y2 - 2

                ' The second marker is longer (49 units instead of 38), so its head ends further
                ' right, at x2 + 55*1.25.
                p(0).X = CInt(x2 + 49 * j_hw)
                p(0).Y = CInt(y2 - 1 - 4)
                p(1).X = CInt(x2 + 49 * j_hw)
                p(1).Y = CInt(y2 - 1 + 4)
                p(2).X = CInt(x2 + 55 * j_hw)
                p(2).Y = CInt(y2 - 1)

                Pic_bm.FillRectangle(Brushes.OrangeRed, sx, sy, 49 * j_hw, 3)
                Pic_bm.FillPolygon(Brushes.OrangeRed, p)

                Pic_bm.DrawString("k", jfont, Brushes.Black, x2 + 2, y2 - 1 - 15 * j_hw)
                Pic_bm.DrawString("2", jfont2, Brushes.Black, x2 + 7, y2 - 1 - 10 * j_hw)
                Pic_bm.DrawString("→", jfont, Brushes.Blue, x2 + 11, y2 - 1 - 15 * j_hw)
                Pic_bm.DrawString("P", jfont, Brushes.OrangeRed, x2 + 25 * j_hw, y2 - 1 - 15 * j_hw)
                Pic_bm.DrawString("2", jfont2, Brushes.OrangeRed, x2 + 30 * j_hw, y2 - 1 - 10 * j_hw)

                ' The text starts at wg/2 + 10 - 20 in raw pixels, and each circled number is
                ' drawn 25 px to the left of its line. The second paragraph is 62.5 px below the
                ' first.
                sx = wg / 2 + j_hy - 20
                sy = 20 * j_hw
                Pic_bm.DrawString("①", jfont, Brushes.White, sx - 20 * j_hw, sy)
                Pic_bm.DrawString("粘性土層の上限・下限でみかけの震度を算出します", jfont, Brushes.White, sx, sy)
                sy = sy + 50 * j_hw
                Pic_bm.DrawString("②", jfont, Brushes.White, sx - 20 * j_hw, sy)
                Pic_bm.DrawString("①で算出したみかけの震度を用いて土圧強度を算定します", jfont, Brushes.White, sx, sy)

            Case 1
                '粘性土／砂質土 改良
                x2 = x2 + 106 * j_hw
                '粘性を表す四角形を描く
                y2 = (23) * j_hw
                ' In column 1 of case 1, only the top and middle bands are drawn before the first
                ' marker; the bottom band is added after it.
                Pic_bm.FillRectangle(Brushes.Aquamarine, x2, y2, 80 * j_hw, 31 * j_hw)
                '砂利を表す四角形を描く
                y2 = (56) * j_hw
                Pic_bm.FillRectangle(Brushes.LemonChiffon, x2, y2, 80 * j_hw, 54 * j_hw)

                'k1描画
                y2 = (56) * j_hw
                sx = x2
                sy = y2 - 2

                p(0).X = CInt(x2 + 28 * j_hw)
                p(0).Y = CInt(y2 - 1 - 4)
                p(1).X = CInt(x2 + 28 * j_hw)
                p(1).Y = CInt(y2 - 1 + 4)
                p(2).X = CInt(x2 + 34 * j_hw)
                p(2).Y = CInt(y2 - 1)

                ' This bar is 3*j_hw = 3.75 px tall, while the other markers use a 3 px bar.
                Pic_bm.FillRectangle(Brushes.OrangeRed, sx, sy, 28 * j_hw, 3 * j_hw)
                Pic_bm.FillPolygon(Brushes.OrangeRed, p)

                Pic_bm.DrawString("P", jfont, Brushes.OrangeRed, x2 + 10 * j_hw, y2 - 1 - 15 * j_hw)
                Pic_bm.DrawString("1", jfont2, Brushes.OrangeRed, x2 + 15 * j_hw, y2 - 1 - 10 * j_hw)

                '砂利を表す四角形を描く
                y2 = (112) * j_hw
                ' The bottom band of column 1 uses the same colour as the middle band in this
                ' case.
                Pic_bm.FillRectangle(Brushes.LemonChiffon, x2, y2, 80 * j_hw, 47 * j_hw)

                'k2描画
                sx = x2
                ' Adding the band height 47*j_hw and then 1 moves the marker to the band's bottom
                ' edge: 140 - 2 + 58.75 + 1 = 197.75, against an edge at 198.75.
                sy = y2 - 2 + 47 * j_hw + 1

                p(0).X = CInt(x2 + 48 * j_hw)
                p(0).Y = CInt(y2 - 1 - 4 + 47 * j_hw + 1)
                p(1).X = CInt(x2 + 48 * j_hw)
                p(1).Y = CInt(y2 - 1 + 4 + 47 * j_hw + 1)
                p(2).X = CInt(x2 + 54 * j_hw)
                p(2).Y = CInt(y2 - 1 + 47 * j_hw + 1)

                Pic_bm.FillRectangle(Brushes.CornflowerBlue, sx, sy, 48 * j_hw, 3)
                Pic_bm.FillPolygon(Brushes.CornflowerBlue, p)

                '-----
                '粘性土／砂質土 改良
                x2 = x2 + 106 * j_hw
                '粘性を表す四角形を描く
                y2 = (23) * j_hw
                ' Column 2 draws its top marker first and its bottom marker second so that both
                ' tips can be joined by a line.
                Pic_bm.FillRectangle(Brushes.Aquamarine, x2, y2, 80 * j_hw, 31 * j_hw)
                '砂利を表す四角形を描く
                y2 = (56) * j_hw
                Pic_bm.FillRectangle(Brushes.LemonChiffon, x2, y2, 80 * j_hw, 54 * j_hw)

                sx = x2
                sy = y2 - 2

                p(0).X = CInt(x2 + 28 * j_hw)
                p(0).Y = CInt(y2 - 1 - 4)
                p(1).X = CInt(x2 + 28 * j_hw)
                p(1).Y = CInt(y2 - 1 + 4)
                p(2).X = CInt(x2 + 34 * j_hw)
                p(2).Y = CInt(y2 - 1)

                Pic_bm.FillRectangle(Brushes.OrangeRed, sx, sy, 28 * j_hw, 3)
                Pic_bm.FillPolygon(Brushes.OrangeRed, p)

                Pic_bm.DrawString("P", jfont, Brushes.OrangeRed, x2 + 10 * j_hw, y2 - 1 - 15 * j_hw)
                Pic_bm.DrawString("1", jfont2, Brushes.OrangeRed, x2 + 15 * j_hw, y2 - 1 - 10 * j_hw)

                ' ex/ey capture the P1 marker's tip before p is overwritten by the next marker.
                ' With x2 = 290, the tip is CInt(332.5) = 332 (half rounds to even) and CInt(69) =
                ' 69.
                ex = p(2).X
                ey = p(2).Y

                '粘性を表す四角形を描く
                y2 = (112) * j_hw
                Pic_bm.FillRectangle(Brushes.Aquamarine, x2, y2, 80 * j_hw, 47 * j_hw)

                sx = x2
                sy = y2 - 2 + 47 * j_hw + 1

                p(0).X = CInt(x2 + 48 * j_hw)
                p(0).Y = CInt(y2 - 1 - 4 + 47 * j_hw + 1)
                p(1).X = CInt(x2 + 48 * j_hw)
                p(1).Y = CInt(y2 - 1 + 4 + 47 * j_hw + 1)
                p(2).X = CInt(x2 + 54 * j_hw)
                p(2).Y = CInt(y2 - 1 + 47 * j_hw + 1)

                Pic_bm.FillRectangle(Brushes.Gray, sx, sy, 48 * j_hw, 3)
                Pic_bm.FillPolygon(Brushes.Gray, p)

                ' The gray tip is at (CInt(357.5) = 358, CInt(198.75) = 199). The blue line joins
                ' the P1 tip to it.
                sx = p(2).X
                sy = p(2).Y
                Pic_bm.DrawLine(Pens.Blue, ex, ey, sx, sy)

                '-----

                '下限の表示
                y2 = (112) * j_hw
                ' The P2 marker is drawn last in the same column, and its tip (CInt(346.25) = 346,
                ' 139) falls on the blue line. At y = 139 the line's x is 332 + 26*70/130 ≈ 346.
                sx = x2
                sy = y2 - 2

                p(0).X = CInt(x2 + 39 * j_hw)
                p(0).Y = CInt(y2 - 1 - 4)
                p(1).X = CInt(x2 + 39 * j_hw)
                p(1).Y = CInt(y2 - 1 + 4)
                p(2).X = CInt(x2 + 45 * j_hw)
                p(2).Y = CInt(y2 - 1)

                Pic_bm.FillRectangle(Brushes.OrangeRed, sx, sy, 39 * j_hw, 3)
                Pic_bm.FillPolygon(Brushes.OrangeRed, p)
                Pic_bm.DrawString("P", jfont, Brushes.OrangeRed, x2 + 20 * j_hw, y2 - 1 - 15 * j_hw)
                Pic_bm.DrawString("2", jfont2, Brushes.OrangeRed, x2 + 25 * j_hw, y2 - 1 - 10 * j_hw)

                ' Lines within a paragraph are 16*j_hw = 20 px apart, and the ② paragraph starts
                ' 62.5 px below the last line of ①.
                sx = wg / 2 + j_hy - 20 * j_hw
                sy = 20 * j_hw
                Pic_bm.DrawString("①", jfont, Brushes.White, sx - 20, sy)
                Pic_bm.DrawString("DL～DL-10.0m間の粘性土層の上限位置はそのままで", jfont, Brushes.White, sx, sy)
                sy = sy + 16 * j_hw
                Pic_bm.DrawString("下限位置のみDL-10.0とし、その間を同一の粘性土層として", jfont, Brushes.White, sx, sy)
                sy = sy + 16 * j_hw
                Pic_bm.DrawString("みかけの震度および土圧強度を計算します", jfont, Brushes.White, sx, sy)

                sy = sy + 50 * j_hw
                Pic_bm.DrawString("②", jfont, Brushes.White, sx - 20 * j_hw, sy)
                Pic_bm.DrawString("①で計算した土圧強度を元に直線補間を行い", jfont, Brushes.White, sx, sy)
                sy = sy + 16 * j_hw
                Pic_bm.DrawString("粘性土層の下限位置での土圧強度を算出します", jfont, Brushes.White, sx, sy)

            Case 2
                '粘性土／砂質土 改良(粘性土を同一土質層と仮定した場合)
                x2 = x2 + 106 * j_hw
                ' In case 2, column 1 is drawn entirely in the sand colour, with blue markers on
                ' the top band's top edge (21 units long) and on the bottom band's bottom edge (48
                ' units long).
                y2 = (23) * j_hw
                Pic_bm.FillRectangle(Brushes.LemonChiffon, x2, y2, 80 * j_hw, 31 * j_hw)

                sx = x2
                ' y2 - 2 puts this marker on the top edge of the top band, at 28.75 - 2 = 26.75.
                sy = y2 - 2

                p(0).X = CInt(x2 + 21 * j_hw)
                p(0).Y = CInt(y2 - 1 - 4)
                p(1).X = CInt(x2 + 21 * j_hw)
                p(1).Y = CInt(y2 - 1 + 4)
                p(2).X = CInt(x2 + 27 * j_hw)
                p(2).Y = CInt(y2 - 1)

                Pic_bm.FillRectangle(Brushes.CornflowerBlue, sx, sy, 21 * j_hw, 3)
                Pic_bm.FillPolygon(Brushes.CornflowerBlue, p)

                y2 = (56) * j_hw
                Pic_bm.FillRectangle(Brushes.LemonChiffon, x2, y2, 80 * j_hw, 54 * j_hw)
                y2 = (112) * j_hw
                Pic_bm.FillRectangle(Brushes.LemonChiffon, x2, y2, 80 * j_hw, 47 * j_hw)

                sx = x2
                sy = y2 - 2 + 47 * j_hw + 1

                p(0).X = CInt(x2 + 48 * j_hw)
                p(0).Y = CInt(y2 - 1 - 4 + 47 * j_hw + 1)
                p(1).X = CInt(x2 + 48 * j_hw)
                p(1).Y = CInt(y2 - 1 + 4 + 47 * j_hw + 1)
                p(2).X = CInt(x2 + 54 * j_hw)
                p(2).Y = CInt(y2 - 1 + 47 * j_hw + 1)

                Pic_bm.FillRectangle(Brushes.CornflowerBlue, sx, sy, 48 * j_hw, 3)
                Pic_bm.FillPolygon(Brushes.CornflowerBlue, p)

                '--------------------

                x2 = x2 + 106 * j_hw
                '粘性を表す四角形を描く
                y2 = (23) * j_hw
                ' Column 2 gets a gray marker on its top edge, whose tip is saved, then a gray
                ' marker on its bottom edge, joined by a blue line.
                Pic_bm.FillRectangle(Brushes.Aquamarine, x2, y2, 80 * j_hw, 31 * j_hw)

                sx = x2
                sy = y2 - 2

                p(0).X = CInt(x2 + 21 * j_hw)
                p(0).Y = CInt(y2 - 1 - 4)
                p(1).X = CInt(x2 + 21 * j_hw)
                p(1).Y = CInt(y2 - 1 + 4)
                p(2).X = CInt(x2 + 27 * j_hw)
                p(2).Y = CInt(y2 - 1)

                Pic_bm.FillRectangle(Brushes.Gray, sx, sy, 21 * j_hw, 3)
                Pic_bm.FillPolygon(Brushes.Gray, p)

                ' With x2 = 290, this tip is (CInt(323.75) = 324, CInt(27.75) = 28); the bottom
                ' tip below comes out at (358, 199).
                ex = p(2).X
                ey = p(2).Y

                '砂利を表す四角形を描く
                y2 = (56) * j_hw
                Pic_bm.FillRectangle(Brushes.LemonChiffon, x2, y2, 80 * j_hw, 54 * j_hw)
                '粘性を表す四角形を描く
                y2 = (112) * j_hw
                Pic_bm.FillRectangle(Brushes.Aquamarine, x2, y2, 80 * j_hw, 47 * j_hw)

                sx = x2
                sy = y2 - 2 + 47 * j_hw + 1

                p(0).X = CInt(x2 + 48 * j_hw)
                p(0).Y = CInt(y2 - 1 - 4 + 47 * j_hw + 1)
                p(1).X = CInt(x2 + 48 * j_hw)
                p(1).Y = CInt(y2 - 1 + 4 + 47 * j_hw + 1)
                p(2).X = CInt(x2 + 54 * j_hw)
                p(2).Y = CInt(y2 - 1 + 47 * j_hw + 1)

                Pic_bm.FillRectangle(Brushes.Gray, sx, sy, 48 * j_hw, 3)
                Pic_bm.FillPolygon(Brushes.Gray, p)

                sx = p(2).X
                sy = p(2).Y
                Pic_bm.DrawLine(Pens.Blue, ex, ey, sx, sy)

                'k1描画
                y2 = (56) * j_hw
                ' The P1 and P2 markers are drawn after the line, and their tips (332, 69) and
                ' (346, 139) lie on it. At y = 69 the line's x is 324 + 34*41/171 ≈ 332.2, and at
                ' y = 139 it is ≈ 346.1.
                sx = x2
                sy = y2 - 2

                p(0).X = CInt(x2 + 28 * j_hw)
                p(0).Y = CInt(y2 - 1 - 4)
                p(1).X = CInt(x2 + 28 * j_hw)
                p(1).Y = CInt(y2 - 1 + 4)
                p(2).X = CInt(x2 + 34 * j_hw)
                p(2).Y = CInt(y2 - 1)

                Pic_bm.FillRectangle(Brushes.OrangeRed, sx, sy, 28 * j_hw, 3)
                Pic_bm.FillPolygon(Brushes.OrangeRed, p)
                Pic_bm.DrawString("P", jfont, Brushes.OrangeRed, x2 + 10 * j_hw, y2 - 1 - 15 * j_hw)
                Pic_bm.DrawString("1", jfont2, Brushes.OrangeRed, x2 + 15 * j_hw, y2 - 1 - 10 * j_hw)

                'k2描画
                y2 = (112) * j_hw
                sx = x2
                sy = y2 - 2

                p(0).X = CInt(x2 + 39 * j_hw)
                p(0).Y = CInt(y2 - 1 - 4)
                p(1).X = CInt(x2 + 39 * j_hw)
                p(1).Y = CInt(y2 - 1 + 4)
                p(2).X = CInt(x2 + 45 * j_hw)
                p(2).Y = CInt(y2 - 1)

                Pic_bm.FillRectangle(Brushes.OrangeRed, sx, sy, 39 * j_hw, 3)
                Pic_bm.FillPolygon(Brushes.OrangeRed, p)

                Pic_bm.DrawString("P", jfont, Brushes.OrangeRed, x2 + 20 * j_hw, y2 - 1 - 15 * j_hw)
                Pic_bm.DrawString("2", jfont2, Brushes.OrangeRed, x2 + 25 * j_hw, y2 - 1 - 10 * j_hw)


                '説明文章
                sx = wg / 2 + j_hy - 20 * j_hw
                ' The text starts at wg/2 + 10 - 25, and each circled number is 20 px left of its
                ' line.
                sy = 20 * j_hw
                Pic_bm.DrawString("①", jfont, Brushes.White, sx - 20, sy)
                Pic_bm.DrawString("DL～DL-10.0m間を同一の粘性土層として", jfont, Brushes.White, sx, sy)
                sy = sy + 16 * j_hw
                Pic_bm.DrawString("みかけの震度および土圧強度を計算します", jfont, Brushes.White, sx, sy)

                sy = sy + 50 * j_hw
                Pic_bm.DrawString("②", jfont, Brushes.White, sx - 20, sy)
                Pic_bm.DrawString("①で計算した土圧強度を元に直線補間を行い", jfont, Brushes.White, sx, sy)
                sy = sy + 16 * j_hw
                Pic_bm.DrawString("粘性土層の下限位置での土圧強度を算出します", jfont, Brushes.White, sx, sy)

            Case 3
                '粘性土／砂質土 上下部
                x2 = x2 + 106 * j_hw
                '粘性を表す四角形を描く
                y2 = (23) * j_hw
                ' This sy, the top edge at 28.75, is kept and used as the start of the blue line
                ' below.
                sy = (23) * j_hw
                Pic_bm.FillRectangle(Brushes.Aquamarine, x2, y2, 80 * j_hw, 31 * j_hw)
                '砂利を表す四角形を描く
                y2 = (56) * j_hw
                Pic_bm.FillRectangle(Brushes.LemonChiffon, x2, y2, 80 * j_hw, 54 * j_hw)
                '粘性を表す四角形を描く
                y2 = (112) * j_hw
                Pic_bm.FillRectangle(Brushes.Aquamarine, x2, y2, 80 * j_hw, 47 * j_hw)


                '補間線を描画する
                sx = x2 + 61 * j_hw
                ' The line runs from (233.75, 28.75), 61 units in along the top edge, down to the
                ' column's left edge at the bottom edge (157.5, 198.75). Each 5×5 ellipse offset
                ' by 2 roughly centres a dot on its endpoint.
                ex = x2
                ey = y2 + 47 * j_hw
                Pic_bm.DrawLine(Pens.Blue, sx, sy, ex, ey)
                Pic_bm.FillEllipse(Brushes.Gray, sx - 2, sy - 2, 5, 5)
                Pic_bm.FillEllipse(Brushes.Gray, ex - 2, ey - 2, 5, 5)


                'k1の表示
                sx = (165) * j_hw + j_hy
                ' The k1 dot at (216.25, 68.75) and the k2 dot at (185, 138.75) lie within about
                ' half a pixel of the line, whose x at those heights is ≈ 215.8 and ≈ 184.4.
                sy = (55) * j_hw
                Pic_bm.FillEllipse(Brushes.OrangeRed, sx - 2, sy - 2, 5, 5)
                Pic_bm.DrawString("k", jfont, Brushes.Black, sx - 12 * j_hw, sy - 1 - 15 * j_hw)
                Pic_bm.DrawString("1", jfont2, Brushes.Black, sx - 7, sy - 1 - 10 * j_hw)

                'k2の表示
                ex = (140) * j_hw + j_hy
                ey = (111) * j_hw
                Pic_bm.FillEllipse(Brushes.OrangeRed, ex - 2, ey - 2, 5, 5)
                ' As in case 0, the k2 label is placed from y2 (140) rather than from the dot's y.
                Pic_bm.DrawString("k", jfont, Brushes.Black, ex - 12 * j_hw, y2 - 1 - 15 * j_hw)
                Pic_bm.DrawString("2", jfont2, Brushes.Black, ex - 7, y2 - 1 - 10 * j_hw)

                ' The third column repeats case 0's third column: k1→P1 and k2→P2 markers on the
                ' two band boundaries.
                x2 = x2 + 106 * j_hw
                '粘性を表す四角形を描く
                y2 = (23) * j_hw
                Pic_bm.FillRectangle(Brushes.Aquamarine, x2, y2, 80 * j_hw, 31 * j_hw)
                '砂利を表す四角形を描く
                y2 = (56) * j_hw
                Pic_bm.FillRectangle(Brushes.LemonChiffon, x2, y2, 80 * j_hw, 54 * j_hw)
                '粘性を表す四角形を描く
                y2 = (112) * j_hw
                Pic_bm.FillRectangle(Brushes.Aquamarine, x2, y2, 80 * j_hw, 47 * j_hw)

                'k1描画
                y2 = (56) * j_hw
                sx = x2
                sy = y2 - 2

                p(0).X = CInt(x2 + 38 * j_hw)
                p(0).Y = CInt(y2 - 1 - 4)
                p(1).X = CInt(x2 + 38 * j_hw)
                p(1).Y = CInt(y2 - 1 + 4)
                p(2).X = CInt(x2 + 44 * j_hw)
                p(2).Y = CInt(y2 - 1)

                Pic_bm.FillRectangle(Brushes.OrangeRed, sx, sy, 38 * j_hw, 3)
                Pic_bm.FillPolygon(Brushes.OrangeRed, p)

                Pic_bm.DrawString("k", jfont, Brushes.Black, x2 + 2, y2 - 1 - 15 * j_hw)
                Pic_bm.DrawString("1", jfont2, Brushes.Black, x2 + 7, y2 - 1 - 10 * j_hw)
                Pic_bm.DrawString("→", jfont, Brushes.Blue, x2 + 11 * j_hw, y2 - 1 - 15 * j_hw)
                Pic_bm.DrawString("P", jfont, Brushes.OrangeRed, x2 + 25 * j_hw, y2 - 1 - 15 * j_hw)
                Pic_bm.DrawString("1", jfont2, Brushes.OrangeRed, x2 + 30 * j_hw, y2 - 1 - 10 * j_hw)

                'k2描画
                y2 = (112) * j_hw
                sx = x2
                sy = y2 - 2

                p(0).X = CInt(x2 + 49 * j_hw)
                p(0).Y = CInt(y2 - 1 - 4)
                p(1).X = CInt(x2 + 49 * j_hw)
                p(1).Y = CInt(y2 - 1 + 4)
                p(2).X = CInt(x2 + 55 * j_hw)
                p(2).Y = CInt(y2 - 1)

                Pic_bm.FillRectangle(Brushes.OrangeRed, sx, sy, 49 * j_hw, 3)
                Pic_bm.FillPolygon(Brushes.OrangeRed, p)

                Pic_bm.DrawString("k", jfont, Brushes.Black, x2 + 2, y2 - 1 - 15 * j_hw)
                Pic_bm.DrawString("2", jfont2, Brushes.Black, x2 + 7, y2 - 1 - 10 * j_hw)
                Pic_bm.DrawString("→", jfont, Brushes.Blue, x2 + 11, y2 - 1 - 15 * j_hw)
                Pic_bm.DrawString("P", jfont, Brushes.OrangeRed, x2 + 25 * j_hw, y2 - 1 - 15 * j_hw)
                Pic_bm.DrawString("2", jfont2, Brushes.OrangeRed, x2 + 30 * j_hw, y2 - 1 - 10 * j_hw)


                ' The explanation is a four-line paragraph at 20 px spacing, followed 62.5 px
                ' lower by the ② line.
                sx = wg / 2 + j_hy - 20 * j_hw
                sy = 20 * j_hw
                Pic_bm.DrawString("①", jfont, Brushes.White, sx - 20 * j_hw, sy)
                Pic_bm.DrawString("粘性土層の上限でみかけの震度を算出し", jfont, Brushes.White, sx, sy)
                sy = sy + 16 * j_hw
                Pic_bm.DrawString("DL位置のみかけの震度を上限のみかけの震度", jfont, Brushes.White, sx, sy)
                sy = sy + 16 * j_hw
                Pic_bm.DrawString("DL-10m位置のみかけの震度を0.0と仮定して直線補間を行い", jfont, Brushes.White, sx, sy)
                sy = sy + 16 * j_hw
                Pic_bm.DrawString("粘性土層の上限位置・下限位置でのみかけの震度を計算します", jfont, Brushes.White, sx, sy)

                sy = sy + 50 * j_hw
                Pic_bm.DrawString("②", jfont, Brushes.White, sx - 20 * j_hw, sy)
                Pic_bm.DrawString("①で算出したみかけの震度を用いて土圧強度を算定します", jfont, Brushes.White, sx, sy)

        End Select

        'リソースを解放する
        jfont.Dispose()
        ' The fonts are created on every call and disposed here. The stock Brushes and Pens are
        ' shared objects and must not be disposed. Invalidate then marks Pic_gm for repaint so the
        ' display picks up what was drawn.
        jfont2.Dispose()

        '再描画
        Pic_gm.Invalidate()
    End Sub

    Public Sub Draw_Jsn_CD_h(ByVal Pic_bm As Graphics, _
                             ByVal Pic_gm As PictureBox, _
                             ByVal csw As Integer, _
                             ByVal ssw As Integer, _
                             ByVal tsw As Integer)

        ' Draw_Jsn_CD_h draws two columns of five stacked quadrilaterals whose vertex order is
        ' top-left, bottom-left, bottom-right, top-right. The left edge is always vertical, and
        ' the top and bottom widths set each layer's shape. The left column is fixed; in the right
        ' column, ssw with csw shapes layer 2 and tsw shapes layer 5. Non-zero ssw or tsw adds
        ' explanation text, and pw adds guide lines.
        Dim wg As Single
        Dim hg As Single
        Dim sx As Single
        Dim sy As Single
        Dim s2x As Single
        Dim s3y As Single
        Dim x2 As Single
        Dim y2 As Single
        Dim p(3) As Point
        Dim n As Integer
        Dim s3x As Single
        Dim s2y As Single
        Dim j_hx As Single
        Dim jfont As Font
        Dim jfont2 As Font
        Dim j_hw As Single
        Dim pw As Integer

        ' These fonts are smaller (9 and 8) than those in Draw_Jsn_CD.
        jfont = New Font("ＭＳ ゴシック", 9)
        jfont2 = New Font("ＭＳ ゴシック", 8)

        ' In this routine j_hx, not j_hy, is the 10 px offset. hg is used only to place the tsw
        ' text in the lower half.
        j_hw = 1.25
        wg = Pic_gm.ClientRectangle.Width
        hg = Pic_gm.ClientRectangle.Height
        j_hx = 10

        Pic_bm.Clear(Color.Black)

        ' s2x = 168*1.25 = 210 px is the offset from the left column to the right column.
        s2x = (160 + 8) * j_hw

        '土圧の計算で使用している土層区分を起点とした四角形を描く
        sx = (5 + 1) + j_hx
        ' The left column's edge is fixed at 16 px, and its first layer starts at y 26.25.
        sy = (21) * j_hw

        ' n indexes the four slots of p. Layer 1 is 69 units wide at the top and 80 at the bottom,
        ' which is 86.25 and 100 px.
        n = 0
        p(n).X = CInt(sx)
        p(n).Y = CInt(sy)
        n = n + 1
        p(n).X = CInt(sx)
        p(n).Y = CInt(sy + (23) * j_hw)
        n = n + 1
        p(n).X = CInt(sx + (80) * j_hw)
        p(n).Y = CInt(sy + (23) * j_hw)
        n = n + 1
        p(n).X = CInt(sx + (80 - 11) * j_hw)
        p(n).Y = CInt(sy)
        n = n + 1

        Pic_bm.FillPolygon(Brushes.Aquamarine, p)

        ' Each advance is the previous layer's height plus a 3-unit gap (23+3, 33+3, 29+3, 21+3),
        ' so the layers start at y 26.25, 58.75, 103.75, 143.75 and 173.75.
        sy = sy + (26) * j_hw

        n = 0
        p(n).X = CInt(sx)
        p(n).Y = CInt(sy)
        n = n + 1
        p(n).X = CInt(sx)
        p(n).Y = CInt(sy + (33) * j_hw)
        n = n + 1
        ' Layer 2 narrows downward, from 63 units at the top to 52 at the bottom.
        p(n).X = CInt(sx + (52) * j_hw)
        p(n).Y = CInt(sy + (33) * j_hw)
        n = n + 1
        p(n).X = CInt(sx + (63) * j_hw)
        p(n).Y = CInt(sy)
        n = n + 1

        Pic_bm.FillPolygon(Brushes.LemonChiffon, p)

        sy = sy + (36) * j_hw

        n = 0
        p(n).X = CInt(sx)
        p(n).Y = CInt(sy)
        n = n + 1
        p(n).X = CInt(sx)
        p(n).Y = CInt(sy + (29) * j_hw)
        n = n + 1
        ' Layer 3 widens from 82 to 99 units. Layer 4 widens from 109 to 122, and layer 5 narrows
        ' from 139 to 112.
        p(n).X = CInt(sx + (99) * j_hw)
        p(n).Y = CInt(sy + (29) * j_hw)
        n = n + 1
        p(n).X = CInt(sx + (82) * j_hw)
        p(n).Y = CInt(sy)
        n = n + 1

        Pic_bm.FillPolygon(Brushes.Aquamarine, p)

        sy = sy + (32) * j_hw

        n = 0
        p(n).X = CInt(sx)
        p(n).Y = CInt(sy)
        n = n + 1
        p(n).X = CInt(sx)
        p(n).Y = CInt(sy + (21) * j_hw)
        n = n + 1
        p(n).X = CInt(sx + (122) * j_hw)
        p(n).Y = CInt(sy + (21) * j_hw)
        n = n + 1
        p(n).X = CInt(sx + (109) * j_hw)
        p(n).Y = CInt(sy)
        n = n + 1

        Pic_bm.FillPolygon(Brushes.LemonChiffon, p)

        sy = sy + (24) * j_hw

        n = 0
        p(n).X = CInt(sx)
        p(n).Y = CInt(sy)
        n = n + 1
        p(n).X = CInt(sx)
        p(n).Y = CInt(sy + (30) * j_hw)
        n = n + 1
        p(n).X = CInt(sx + (112) * j_hw)
        p(n).Y = CInt(sy + (30) * j_hw)
        n = n + 1
        p(n).X = CInt(sx + (139) * j_hw)
        p(n).Y = CInt(sy)
        n = n + 1

        Pic_bm.FillPolygon(Brushes.LemonChiffon, p)

        '土圧強度の分布の説明
        Pic_bm.DrawString("砂土層 土圧", jfont, Brushes.Black, (12) * j_hw + j_hx, (75 + 16) * j_hw)
        ' Both labels sit near the left edge: one at y 113.75 in layer 3, the other at y 185 in
        ' layer 5.
        Pic_bm.DrawString("粘土層 土圧", jfont, Brushes.Black, (12) * j_hw + j_hx, (148) * j_hw)

        ' The arrow at (163.75, 72.5) sits in layer 2's height range, between the left column's
        ' layer 2 (right edge at most 94.75) and the right column's start at 226.
        Draw_Arrow(Pic_bm, (123) * j_hw + j_hx, (58) * j_hw)

        ' sx moves to 226 and sy returns to the top, so both columns share the same layer heights.
        sx = sx + s2x
        sy = (21) * j_hw

        Pic_bm.DrawString("DL", jfont2, Brushes.White, (50) * j_hw + j_hx, 8)
        Pic_bm.DrawString("DL-10.0 m", jfont2, Brushes.White, (93 + 15) * j_hw + j_hx, (102) * j_hw)


        '粘性土／砂質土地層の凡例
        n = 0
        p(n).X = CInt(sx)
        p(n).Y = CInt(sy)
        n = n + 1
        p(n).X = CInt(sx)
        p(n).Y = CInt(sy + (23) * j_hw)
        n = n + 1
        p(n).X = CInt(sx + (80) * j_hw)
        p(n).Y = CInt(sy + (23) * j_hw)
        n = n + 1
        p(n).X = CInt(sx + (80 - 11) * j_hw)
        p(n).Y = CInt(sy)
        n = n + 1

        ' x2/y2 are the anchor for the pw lines, placed 4 px right of the right column's layer-1
        ' top-right corner. CInt(226 + 86.25) = 312, so x2 = 316 and y2 = 26. They must be read
        ' before p is reused.
        x2 = p(n - 1).X + 4
        y2 = p(n - 1).Y

        Pic_bm.FillPolygon(Brushes.Aquamarine, p)

        sy = sy + (26) * j_hw

        n = 0
        p(n).X = CInt(sx)
        p(n).Y = CInt(sy)
        n = n + 1
        p(n).X = CInt(sx)
        p(n).Y = CInt(sy + (33) * j_hw)
        n = n + 1

        ' pw is reset on each call and set to 1 only when ssw is non-zero and csw is 2 or 3.
        pw = 0
        ' When ssw = 0, layer 2 keeps the left column's shape (52 units at the bottom). Otherwise
        ' csw 0 or 1 gives 63 units and csw 2 or 3 gives 73. The top corner below gets the same
        ' value in each of these cases, so the right side becomes vertical. For any other csw,
        ' p(2).X keeps the value left from layer 1.
        Select Case ssw
            Case 0
                p(n).X = CInt(sx + (52) * j_hw)

            Case Else
                Select Case csw
                    Case 0
                        p(n).X = CInt(sx + (52 + 11) * j_hw)

                    Case 1
                        p(n).X = CInt(sx + (52 + 11) * j_hw)

                    Case 2
                        p(n).X = CInt(sx + (52 + 11 + 10) * j_hw)
                        pw = 1

                    Case 3
                        p(n).X = CInt(sx + (52 + 11 + 10) * j_hw)
                        pw = 1

                End Select

        End Select

        p(n).Y = CInt(sy + (33) * j_hw)
        ' This bottom-right corner is the red line's target. For csw = 2 it is (CInt(317.25) =
        ' 317, 100).
        s3x = p(n).X
        s3y = p(n).Y

        n = n + 1

        ' With ssw = 0 the top-right corner stays at 63 units, matching the left column.
        Select Case ssw
            Case 0
                p(n).X = CInt(sx + (52 + 11) * j_hw)

            Case Else
                Select Case csw
                    Case 0
                        p(n).X = CInt(sx + (52 + 11) * j_hw)

                    Case 1
                        p(n).X = CInt(sx + (52 + 11) * j_hw)

                    Case 2
                        p(n).X = CInt(sx + (52 + 11 + 10) * j_hw)

                    Case 3
                        p(n).X = CInt(sx + (52 + 11 + 10) * j_hw)

                End Select

        End Select

        p(n).Y = CInt(sy)
        n = n + 1

        Pic_bm.FillPolygon(Brushes.LemonChiffon, p)

        sy = sy + (36) * j_hw

        n = 0
        p(n).X = CInt(sx)
        p(n).Y = CInt(sy)
        n = n + 1
        p(n).X = CInt(sx)
        p(n).Y = CInt(sy + (29) * j_hw)
        ' s2y is layer 3's bottom y, CInt(103.75 + 36.25) = 140, used as the orange line's end.
        s2y = p(n).Y
        n = n + 1
        p(n).X = CInt(sx + (99) * j_hw)
        p(n).Y = CInt(sy + (29) * j_hw)
        n = n + 1
        p(n).X = CInt(sx + (82) * j_hw)
        p(n).Y = CInt(sy)
        n = n + 1

        Pic_bm.FillPolygon(Brushes.Aquamarine, p)

        sy = sy + (32) * j_hw

        n = 0
        p(n).X = CInt(sx)
        p(n).Y = CInt(sy)
        n = n + 1
        p(n).X = CInt(sx)
        p(n).Y = CInt(sy + (21) * j_hw)
        n = n + 1
        p(n).X = CInt(sx + (122) * j_hw)
        p(n).Y = CInt(sy + (21) * j_hw)
        n = n + 1
        p(n).X = CInt(sx + (109) * j_hw)
        p(n).Y = CInt(sy)
        n = n + 1

        Pic_bm.FillPolygon(Brushes.LemonChiffon, p)

        sy = sy + (24) * j_hw

        n = 0
        p(n).X = CInt(sx)
        p(n).Y = CInt(sy)
        n = n + 1
        p(n).X = CInt(sx)
        p(n).Y = CInt(sy + (30) * j_hw)
        n = n + 1

        ' tsw = 0 keeps the 139→112 narrowing of the left column. Any other value makes the bottom
        ' 139 units as well, giving a vertical right side.
        Select Case tsw
            Case 0
                p(n).X = CInt(sx + (112) * j_hw)

            Case Else
                p(n).X = CInt(sx + (139) * j_hw)

        End Select

        p(n).Y = CInt(sy + (30) * j_hw)
        n = n + 1
        p(n).X = CInt(sx + (139) * j_hw)
        p(n).Y = CInt(sy)
        n = n + 1

        Pic_bm.FillPolygon(Brushes.LemonChiffon, p)

        ' When pw is set, a red line runs from the anchor to layer 2's bottom-right corner and an
        ' orange line runs to (276, 140). A 2 px thick red line extends 91.25 px to the left of
        ' the anchor, ending in a right-pointing head with vertices (316,26), (311,23), (311,30)
        ' and (316,27).
        If pw <> 0 Then
            Pic_bm.DrawLine(Pens.Red, x2, y2, s3x, s3y)
            Pic_bm.DrawLine(Pens.Orange, x2, y2, sx + (40) * j_hw, s2y)
            Pic_bm.DrawLine(Pens.Red, x2, y2, x2 - (73) * j_hw, y2)
            Pic_bm.DrawLine(Pens.Red, x2, y2 + 1, x2 - (73) * j_hw, y2 + 1)

            n = 0
            p(n).X = CInt(x2)
            p(n).Y = CInt(y2)
            n = n + 1
            p(n).X = CInt(x2 - 5)
            p(n).Y = CInt(y2 - 3)
            n = n + 1
            p(n).X = CInt(x2 - 5)
            p(n).Y = CInt(y2 + 4)
            n = n + 1
            p(n).X = CInt(x2)
            p(n).Y = CInt(y2 + 1)
            n = n + 1

            Pic_bm.FillPolygon(Brushes.Red, p)
        End If


        ' j_hx is changed to 12.5 here, after all shapes are drawn, so it only moves the text,
        ' which starts at x = wg/2 - 12.5. The first line step is 16 raw px; later steps are 20
        ' px.
        If ssw <> 0 Then
            j_hx = 10 * j_hw
            sx = wg / 2 + j_hx - 20 * j_hw
            sy = 20 * j_hw
            Pic_bm.DrawString("(DL～DL-10m)", jfont, Brushes.White, sx, sy)

            sy = sy + 16
            ' csw 0 and 1 draw the same text, and so do csw 2 and 3. Any other value draws nothing
            ' but still advances sy.
            Select Case csw
                Case 0
                    Pic_bm.DrawString("土圧上限と下限の土圧強度を比較し", jfont, Brushes.White, sx, sy)
                Case 1
                    Pic_bm.DrawString("土圧上限と下限の土圧強度を比較し", jfont, Brushes.White, sx, sy)
                Case 2
                    Pic_bm.DrawString("土圧上限・下限と直線補間で用いたDL位置の土圧強度を比較し", jfont, Brushes.White, sx, sy)
                Case 3
                    Pic_bm.DrawString("土圧上限・下限と直線補間で用いたDL位置の土圧強度を比較し", jfont, Brushes.White, sx, sy)

            End Select
            sy = sy + 16 * j_hw
            Select Case csw
                Case 0
                    Pic_bm.DrawString("下限値の土圧強度が小さくなる場合", jfont, Brushes.White, sx, sy)
                Case 1
                    Pic_bm.DrawString("下限値の土圧強度が小さくなる場合", jfont, Brushes.White, sx, sy)
                Case 2
                    Pic_bm.DrawString("上限／下限の土圧強度が小さくなる場合", jfont, Brushes.White, sx, sy)
                Case 3
                    Pic_bm.DrawString("上限／下限の土圧強度が小さくなる場合", jfont, Brushes.White, sx, sy)
            End Select
            sy = sy + 16 * j_hw
            Select Case csw
                Case 0
                    Pic_bm.DrawString("下限値に上限値の値を採用します", jfont, Brushes.White, sx, sy)
                Case 1
                    Pic_bm.DrawString("下限値に上限値の値を採用します", jfont, Brushes.White, sx, sy)
                Case 2
                    Pic_bm.DrawString("上限／下限の該当する土圧強度に直線補間で用いた", jfont, Brushes.White, sx, sy)
                    sy = sy + 16
                    Pic_bm.DrawString("DL位置の土圧強度を採用します", jfont, Brushes.White, sx, sy)
                Case 3
                    Pic_bm.DrawString("上限／下限の該当する土圧強度に直線補間で用いた", jfont, Brushes.White, sx, sy)
                    sy = sy + 16
                    Pic_bm.DrawString("DL位置の土圧強度を採用します", jfont, Brushes.White, sx, sy)
            End Select

        End If

        ' This block starts at hg/2 + 20 and does not depend on the ssw block, so both blocks can
        ' appear together.
        If tsw <> 0 Then
            j_hx = 10 * j_hw
            sx = wg / 2 + j_hx - 20 * j_hw
            sy = hg / 2 + 16 * j_hw
            Pic_bm.DrawString("(DL-10m以深)", jfont, Brushes.White, sx, sy)
            sy = sy + 16
            Pic_bm.DrawString("土圧上限と下限の土圧強度を比較し", jfont, Brushes.White, sx, sy)
            sy = sy + 16
            Pic_bm.DrawString("下限値の土圧強度が小さくなる場合", jfont, Brushes.White, sx, sy)
            sy = sy + 16
            Pic_bm.DrawString("下限値に上限値の値を採用します", jfont, Brushes.White, sx, sy)
        End If

        'リソースを解放する
        jfont.Dispose()
        ' As in Draw_Jsn_CD, the fonts are disposed and the box is invalidated so the new drawing
        ' is shown.
        jfont2.Dispose()

        '再描画
        Pic_gm.Invalidate()
    End Sub
End Module
