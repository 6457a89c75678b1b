' Draws a cross-section of soil layers, a structure, piles, loads and water levels onto a
' PictureBox's Graphics, turning model coordinates into pixels with pd.Gx, pd.Gy, pd.kx, pd.ky and
' pd.scl. Set_Color must fill the module's 50-entry colour table before Disp_Kent_Zu runs, because
' every soil fill looks up its colour by the layer's BrushNum. Disp_Kent_Zu first numbers the
' layers with Set_Dos_BrushNumber, so that equal soils share a colour. It then paints in a fixed
' order: load diagram, pile-section layers, right-side and left-side layers, blocks and lines,
' piles, the D.L. slope, labels and water lines. Chk_Jyobu reports how far the drawn structure
' lines reach at a given elevation, which sets where right-side fills and water lines begin.
Option Strict Off
Option Explicit On
Imports VB = Microsoft.VisualBasic
Module Dsp_Msk
    ''' <summary>
    ''' Fifty semi-transparent brushes filled by Set_Brush, with the same RGB values in the same
    ''' order as Ds_Color.
    ''' </summary>
    Private Ds_Brush() As SolidBrush
    ''' <summary>
    ''' Palette read by every soil fill as Ds_Color(BrushNum). Set_Color fills entries 0 to 49, so
    ''' each BrushNum must fall in that range, and the table must be set before any drawing.
    ''' </summary>
    Private Ds_Color() As Color
    ''' <summary>
    ''' Paints the whole section onto Grp_Msk in stages, and each later stage draws over the earlier
    ''' ones, so the order of the blocks below decides what stays visible. Model x and elevation
    ''' become pixels as Px = pd.Gx + (x - pd.kx)·pd.scl and Py = pd.Gy - (z - pd.ky)·pd.scl; the
    ''' minus flips elevation because screen y grows downward. Example: pd.Gx = 100, pd.kx = 0,
    ''' pd.scl = 20 and x = 3 give Px = 160; pd.Gy = 400, pd.ky = 0 and z = 2 give Py = 360.
    ''' </summary>
    Public Sub Disp_Kent_Zu(ByVal Pic_Msk As PictureBox, ByVal Grp_Msk As Graphics)
        ' Every label uses this font, and the 18-pixel row steps used for labels below are sized
        ' to it.
        Dim font = New Font("ＭＳ ゴシック", 11.0)
        Dim itm0 As String

        Dim pt4() As Point
        Dim pt0() As Point
        Dim pt1() As Point
        Dim pt() As Point
        Dim x_tous As Double
        Dim y_tous As Double
        Dim tous As Double
        Dim y_tc As Double
        Dim Gy1 As Single
        Dim Gy2 As Single
        Dim Gx1 As Single
        Dim Gx2 As Single
        Dim Px As Single
        Dim Py As Single
        Dim ytmp As Double
        Dim ienum As Integer
        Dim itm1 As String
        Dim i, j As Integer
        Dim PWidth As Integer
        Dim ps As Double
        Dim pc As Double
        Dim dx As Double
        Dim dy As Double
        Dim y_bank As Double
        Dim z_sta As Double
        Dim z_end As Double
        Dim x_min As Double
        Dim ouryo As Double
        Dim ix, iy As Integer
        Dim tprStr() As Double

        ' Red dashed pen for layer boundaries and the kagen lines.
        Dim penR As New Pen(Color.Red)
        penR.DashStyle = Drawing2D.DashStyle.Dash

        Dim brsO As New SolidBrush(Color.FromArgb(255, 255, 222, 100))
        Dim brsY As New SolidBrush(Color.FromArgb(255, 255, 255, 100))
        ' Cyan dashed pen for the water level lines.
        Dim penC As New Pen(Color.Cyan)
        penC.DashStyle = Drawing2D.DashStyle.Dash

        ' White dash-dot pen for pile axis lines.
        Dim penW As New Pen(Color.White, 1)
        penW.DashStyle = Drawing2D.DashStyle.DashDot

        ' pt0 holds four pile corners, pt1 holds four left-side layer corners, and pt holds the
        ' three D.L. triangle vertices.
        ReDim pt0(3)
        ReDim pt1(3)
        ReDim pt(2)
        '図面クリア
        Grp_Msk.Clear(Color.Black)

        Dim strr As String

        ' With a scale this close to zero, every point would collapse onto pd.Gx, pd.Gy, so only
        ' the black clear is left on screen.
        If pd.scl < 0.0001 Then Exit Sub
        '土質番号をセットする
        Dim BNumber As Integer

        Dim sec_dc As Integer

        ' Numbers the right-side (sds) and left-side (jds) layers so that identical soils share a
        ' palette index. The return value is the first unused index, which is passed on below to
        ' the pile-section layers.
        BNumber = Set_Dos_BrushNumber(WTN.sds, WTN.jds)
        ' tous is the horizontal distance from Tana_MLeft to where the right-side layers begin. It
        ' is the structure offset ydist normally, and the full width tn_haba when piles are shown.
        If DOS_DSP_SW = 0 Then
            tous = WTN.jk.ydist
        Else '杭の表示
            Grp_Msk.DrawString("杭の計算", font, Brushes.White, 10, 20)
            tous = WTN.jk.tn_haba
            ' kzh is loaded from kkd for pile kind 4 or from hkd for kind 8 before its count is
            ' read, so the number of sections equals the number of piles.
            Select Case WTN.ky.yit_sw
                Case 4
                    WTN.kzh.Copy_K(WTN.kkd)
                Case 8
                    WTN.kzh.Copy_H(WTN.hkd)
            End Select
            sec_dc = WTN.kzh.count
            ' Per-section layers (tds) reuse matching sds or jds numbers and take new numbers
            ' counting up from BNumber.
            Set_Dos_BrushNumber(WTN.sds, WTN.jds, sec_dc, WTN.tds, BNumber)
        End If
        '上載荷重の表示
        Disp_Jyosai(Pic_Msk, Grp_Msk)

        '壁の差込み部分の表示
        Chk_Jyobu(1,
                  Tana_MLeft + WTN.jk.ydist, WTN.jk.ti_tnb, 500, WTN.jk.ti_tnb, y_tc)

        ' Chk_Jyobu above returned in y_tc the farthest right point that the structure lines reach
        ' at elevation ti_tnb. The green line therefore starts at the structure's edge and runs to
        ' the picture's right border.
        Gx1 = pd.Gx + (y_tc - pd.kx) * pd.scl
        Gy1 = pd.Gy - (WTN.jk.ti_tnb - pd.ky) * pd.scl
        Gx2 = Pic_Msk.ClientRectangle.Width
        Gy2 = Gy1
        Grp_Msk.DrawLine(Pens.LawnGreen, Gx1, Gy1, Gx2, Gy2)

        ' A leading plus is used only for values of zero or more; negative values use the plain
        ' pattern so that the minus sign shows alone.
        strr = "+0.00"
        If WTN.jk.ti_tnb < 0 Then strr = "0.00"
        itm0 = Format$(WTN.jk.ti_tnb, strr)
        ' The label is shifted left by the width Char_lengthP reports plus 9 pixels, so it stays
        ' inside the right border, and it sits 18 pixels above its line.
        ienum = Char_lengthP(itm0, 18) + 9
        Grp_Msk.DrawString(itm0, font, Brushes.LawnGreen, Gx2 - ienum, Gy2 - 18)

        ' y_bank and ouryo are reset before the layer tracing further down, which reads y_bank in
        ' its loop test.
        y_bank = -9999
        ouryo = 0
        ' Pile mode paints a separate layer column for each pile section. Section n runs from
        ' x_tous to y_tous. The first section starts at the structure face; each boundary lies
        ' half-way between pile centres n and n+1, which sit at Tana_MLeft plus the running sum of
        ' kyori; the last section ends at Tana_MLeft + tn_haba. Example: Tana_MLeft = 0, kyori =
        ' 1, 2, 2 and tn_haba = 6 give boundaries at 1 + 2/2 = 2 and 1 + 2 + 2/2 = 4, so the
        ' sections span face to 2, 2 to 4 and 4 to 6.
        If DOS_DSP_SW <> 0 Then
            tous = WTN.jk.tn_haba
            x_tous = Tana_MLeft + WTN.jk.ydist
            For n = 0 To sec_dc - 1
                ' A single section spans the whole width; otherwise the last section starts at the
                ' previous boundary.
                If n = sec_dc - 1 Then
                    If n = 0 Then
                        'すべて同じ断面
                        y_tous = Tana_MLeft + tous
                    Else
                        '右端
                        x_tous = y_tous
                        y_tous = Tana_MLeft + tous
                    End If
                Else
                    If n = 0 Then
                        '左端
                        y_tous = Tana_MLeft
                        ' After this loop i equals n + 1, so the next line adds half the spacing
                        ' to the following pile.
                        For i = 0 To n
                            y_tous += WTN.kzh.kyori(i)
                        Next i
                        y_tous += WTN.kzh.kyori(i) / 2
                    Else
                        x_tous = y_tous
                        y_tous = Tana_MLeft
                        '前の杭中心
                        For i = 0 To n
                            y_tous += WTN.kzh.kyori(i)
                        Next i
                        '今回の中心
                        y_tous += WTN.kzh.kyori(i) / 2
                    End If
                End If

                ' Each layer reaches down to the top of the next layer, and the last one reaches
                ' down to kagen.
                For j = 0 To WTN.tds(n).count - 1
                    z_sta = WTN.tds(n).lv(j)
                    If j = WTN.tds(n).count - 1 Then
                        z_end = WTN.jk.kagen
                    Else
                        z_end = WTN.tds(n).lv(j + 1)
                    End If
                    '堤頂より上は　表示しない
                    If z_sta > WTN.jk.tn_tei Then z_sta = WTN.jk.tn_tei
                    ' The four corners of the layer's rectangle, in order: left-top, left-bottom,
                    ' right-bottom, right-top.
                    ReDim pt4(3)
                    Px = pd.Gx + (x_tous - pd.kx) * pd.scl
                    Py = pd.Gy - (z_sta - pd.ky) * pd.scl
                    pt4(0) = New Point(Px, Py)
                    Py = pd.Gy - (z_end - pd.ky) * pd.scl
                    pt4(1) = New Point(Px, Py)
                    Px = pd.Gx + (y_tous - pd.kx) * pd.scl
                    pt4(2) = New Point(Px, Py)
                    Py = pd.Gy - (z_sta - pd.ky) * pd.scl
                    pt4(3) = New Point(Px, Py)

                    '堤体
                    If WTN.tds(n).mdsFlag(j) = 0 Then
                        ' mdsFlag 0 paints a black confetti hatch over the layer colour, and any
                        ' other value paints the colour solid. Every layer fill below follows the
                        ' same rule.
                        Dim rb As New Drawing2D.HatchBrush(Drawing2D.HatchStyle.LargeConfetti, Color.Black, Ds_Color(WTN.tds(n).BrushNum(j)))
                        Grp_Msk.FillPolygon(rb, pt4, Drawing2D.FillMode.Winding)
                    Else
                        Dim rb As New SolidBrush(Ds_Color(WTN.tds(n).BrushNum(j)))
                        Grp_Msk.FillPolygon(rb, pt4, Drawing2D.FillMode.Winding)
                    End If
                Next j
            Next n
        End If
        ' Reset so that the first tracing pass below starts from a fresh y_bank.
        y_bank = -9999
        '設計水位線の  目盛状況の表示
        For i = 0 To WTN.sds.count - 1
            ' PWidth counts the points of the traced outline. It must start at 0 so that the
            ' tracing loop below runs at least once for this layer.
            PWidth = 0
            ' y_tc comes back as Tana_MLeft + tous when no structure line at this layer's top
            ' reaches further right. That case needs only a plain four-corner rectangle.
            Chk_Jyobu(1, Tana_MLeft + tous, WTN.sds.lv(i), 500, WTN.sds.lv(i), y_tc)
            If Math.Abs(Tana_MLeft + tous - y_tc) < 0.0001 Then '地表で剛線表示する土質
                ' An earlier traced layer can leave pt4 longer than four entries, and trimming it
                ' back keeps stale points out of this fill.
                ReDim Preserve pt4(3)
                Px = pd.Gx + (y_tc - pd.kx) * pd.scl
                Py = pd.Gy - (WTN.sds.lv(i) - pd.ky) * pd.scl
                pt4(0) = New Point(Px, Py)
                '幅広にする
                Px = Pic_Msk.ClientRectangle.Width
                pt4(1) = New Point(Px, Py)
                ' The last layer's bottom is kagen, and the others end at the top of the next
                ' layer. The bottom edge returns to the start x of the right side, not to y_tc.
                If i = WTN.sds.count - 1 Then
                    Px = Pic_Msk.ClientRectangle.Width
                    Py = pd.Gy - (WTN.jk.kagen - pd.ky) * pd.scl
                    pt4(2) = New Point(Px, Py)
                    Px = pd.Gx + (Tana_MLeft + tous - pd.kx) * pd.scl
                    pt4(3) = New Point(Px, Py)
                Else
                    Px = Pic_Msk.ClientRectangle.Width
                    Py = pd.Gy - (WTN.sds.lv(i + 1) - pd.ky) * pd.scl
                    pt4(2) = New Point(Px, Py)
                    Px = pd.Gx + (Tana_MLeft + tous - pd.kx) * pd.scl
                    pt4(3) = New Point(Px, Py)
                End If
                If WTN.sds.mdsFlag(i) = 0 Then
                    Dim rb As New Drawing2D.HatchBrush(Drawing2D.HatchStyle.LargeConfetti, Color.Black, Ds_Color(WTN.sds.BrushNum(i)))
                    Grp_Msk.FillPolygon(rb, pt4, Drawing2D.FillMode.Winding)
                Else
                    Dim rb As New SolidBrush(Ds_Color(WTN.sds.BrushNum(i)))
                    Grp_Msk.FillPolygon(rb, pt4, Drawing2D.FillMode.Winding)
                End If
            Else
                ' ouryo is the bottom elevation of this layer, where the tracing stops.
                If i = WTN.sds.count - 1 Then
                    ouryo = WTN.jk.kagen
                Else
                    ouryo = WTN.sds.lv(i + 1)
                End If
                ' Traces the left edge of this layer downward in 0.01 steps. At each step
                ' Chk_Jyobu reports how far right the structure reaches at that elevation.
                ' Example: lv(i) = 2.00 and a bottom of 1.50 give 51 points: 2.00, 1.99 … 1.50.
                ' The loop runs at least once and ends when y_bank comes within 0.001 of ouryo or
                ' passes it, so a thickness that is not a whole number of 0.01 steps ends one
                ' step below the bottom.
                While PWidth = 0 OrElse y_bank - ouryo > 0.001
                    ReDim Preserve pt4(PWidth)
                    y_bank = WTN.sds.lv(i) - PWidth * 0.01
                    Chk_Jyobu(1, Tana_MLeft + tous, y_bank, 500, y_bank, y_tc)
                    Px = pd.Gx + (y_tc - pd.kx) * pd.scl
                    Py = pd.Gy - (y_bank - pd.ky) * pd.scl
                    pt4(PWidth) = New Point(Px, Py)

                    PWidth = PWidth + 1
                End While
                ' Closes the traced outline with two points: one at the right border at the last
                ' traced elevation, then one at the right border at the layer top. The fill
                ' therefore covers everything from the structure's outline to the border.
                ReDim Preserve pt4(PWidth)
                Px = Pic_Msk.ClientRectangle.Width
                pt4(PWidth) = New Point(Px, Py)
                PWidth = PWidth + 1

                ReDim Preserve pt4(PWidth)
                Py = pd.Gy - (WTN.sds.lv(i) - pd.ky) * pd.scl
                pt4(PWidth) = New Point(Px, Py)
                PWidth = PWidth + 1
                If WTN.sds.mdsFlag(i) = 0 Then
                    Dim rb As New Drawing2D.HatchBrush(Drawing2D.HatchStyle.LargeConfetti, Color.Black, Ds_Color(WTN.sds.BrushNum(i)))
                    Grp_Msk.FillPolygon(rb, pt4, Drawing2D.FillMode.Winding)
                Else
                    Dim rb As New SolidBrush(Ds_Color(WTN.sds.BrushNum(i)))
                    Grp_Msk.FillPolygon(rb, pt4, Drawing2D.FillMode.Winding)
                End If

            End If
        Next i

        ' A second pass over the right-side layers draws boundary lines and labels after all the
        ' fills, so no later fill hides them.
        For i = 0 To WTN.sds.count - 1
            Chk_Jyobu(1, Tana_MLeft + tous, WTN.sds.lv(i), 500, WTN.sds.lv(i), y_tc)
            Gx1 = pd.Gx + (y_tc - pd.kx) * pd.scl
            Gy1 = pd.Gy - (WTN.sds.lv(i) - pd.ky) * pd.scl
            Gx2 = Pic_Msk.ClientRectangle.Width
            Gy2 = Gy1

            Grp_Msk.DrawLine(penR, Gx1, Gy1, Gx2, Gy2)
            strr = "+0.00"
            If WTN.sds.lv(i) < 0 Then strr = "0.00"
            itm0 = Format$(WTN.sds.lv(i), strr)

            ienum = Char_lengthP(itm0, 18) + 9
            Grp_Msk.DrawString(itm0, font, Brushes.White, Gx2 - ienum, Gy2 - 18)
        Next i

        '構造物上面
        Gx1 = pd.Gx + (Tana_MLeft + WTN.jk.ydist - pd.kx) * pd.scl
        ' Red line at kagen, the bottom used for the last layer on both sides, running from the
        ' structure face to the right border.
        Gy1 = pd.Gy - (WTN.jk.kagen - pd.ky) * pd.scl
        Gx2 = Pic_Msk.ClientRectangle.Width
        Gy2 = Gy1
        Grp_Msk.DrawLine(penR, Gx1, Gy1, Gx2, Gy2)
        strr = "+0.00"
        If WTN.jk.kagen < 0 Then strr = "0.00"
        itm0 = Format$(WTN.jk.kagen, strr)
        ienum = Char_lengthP(itm0, 18) + 9
        Grp_Msk.DrawString(itm0, font, Brushes.White, Gx2 - ienum, Gy2 - 18)
        '地表面
        For i = 0 To WTN.jds.count - 1

            ' Left-side layers run from the structure face at Tana_MLeft + ydist to the picture's
            ' left border at x = 0. Each reaches down to the next layer's top, or to kagen for the
            ' last one.
            Px = pd.Gx + (Tana_MLeft + WTN.jk.ydist - pd.kx) * pd.scl
            Py = pd.Gy - (WTN.jds.lv(i) - pd.ky) * pd.scl
            pt1(0) = New Point(Px, Py)
            '幅広にする
            Px = 0
            pt1(1) = New Point(Px, Py)
            If i = WTN.jds.count - 1 Then
                Px = 0
                Py = pd.Gy - (WTN.jk.kagen - pd.ky) * pd.scl
                pt1(2) = New Point(Px, Py)
                Px = pd.Gx + (Tana_MLeft + WTN.jk.ydist - pd.kx) * pd.scl
                pt1(3) = New Point(Px, Py)
            Else
                Px = 0
                Py = pd.Gy - (WTN.jds.lv(i + 1) - pd.ky) * pd.scl
                pt1(2) = New Point(Px, Py)
                Px = pd.Gx + (Tana_MLeft + WTN.jk.ydist - pd.kx) * pd.scl
                pt1(3) = New Point(Px, Py)
            End If
            If WTN.jds.mdsFlag(i) = 0 Then
                Dim rb As New Drawing2D.HatchBrush(Drawing2D.HatchStyle.LargeConfetti, Color.Black, Ds_Color(WTN.jds.BrushNum(i)))
                Grp_Msk.FillPolygon(rb, pt1, Drawing2D.FillMode.Winding)
            Else
                Dim rb As New SolidBrush(Ds_Color(WTN.jds.BrushNum(i)))
                Grp_Msk.FillPolygon(rb, pt1, Drawing2D.FillMode.Winding)
            End If
        Next i

        '地表面の  目盛状況の表示   ＋表示
        For i = 0 To WTN.jds.count - 1
            ' A boundary within 0.001 of kt_lvl gets no line or label here, because the D.L. label
            ' is drawn at that level later.
            If Math.Abs(WTN.jds.lv(i) - WTN.jk.kt_lvl) >= 0.001 Then
                Gx1 = pd.Gx + (Tana_MLeft + WTN.jk.ydist - pd.kx) * pd.scl
                Gy1 = pd.Gy - (WTN.jds.lv(i) - pd.ky) * pd.scl
                Gx2 = 0
                Gy2 = Gy1
                Grp_Msk.DrawLine(penR, Gx1, Gy1, Gx2, Gy2)
                strr = "+0.00"
                If WTN.jds.lv(i) < 0 Then strr = "0.00"
                itm0 = Format$(WTN.jds.lv(i), strr)
                '文字表示
                Grp_Msk.DrawString(itm0, font, Brushes.White, Gx2 + 9, Gy2 - 18)

            End If
        Next i
        ' Extends the kagen line from the face to the left border, matching the right-side line
        ' drawn earlier.
        Gx1 = pd.Gx + (Tana_MLeft + WTN.jk.ydist - pd.kx) * pd.scl
        Gy1 = pd.Gy - (WTN.jk.kagen - pd.ky) * pd.scl
        '構造物上面まで延長する
        Gx2 = 0
        Gy2 = Gy1
        Grp_Msk.DrawLine(penR, Gx1, Gy1, Gx2, Gy2)

        '人工的なブロック表示
        For i = 0 To WTN.jbd.count - 1
            ' Only blocks with a positive no are filled, and they are painted over the soil.
            If WTN.jbd.no(i) > 0 Then Dsp_Jyobu_Block.Disp_Blk_Fill(Grp_Msk, i, WTN.jbd, WTN.jzd, Brushes.Gray)
        Next
        '人口線の表示
        For i = 0 To WTN.jld.count - 1
            ' Each line runs between two jzd points picked by the indices sno and eno, and entries
            ' with a no of 0 or less are skipped. These are the same lines that Chk_Jyobu
            ' measures.
            If WTN.jld.no(i) > 0 Then
                Dsp_Jyobu_Line.Disp_Line(Grp_Msk, WTN.jzd.xx(WTN.jld.sno(i)), WTN.jzd.yy(WTN.jld.sno(i)),
                            WTN.jzd.xx(WTN.jld.eno(i)), WTN.jzd.yy(WTN.jld.eno(i)), Pens.White)
            End If
        Next

        ' tprStr holds each pile's tilt in degrees: 0 when kui.calsw is 1, otherwise kzh.beta, for
        ' either pile kind. It needs kzh.count entries because the drawing loops below index it by
        ' pile.
        If WTN.ky.yit_sw = 4 Then
            ReDim tprStr(WTN.kzh.count - 1)
            For i = 0 To WTN.kzh.count - 1
                If WTN.kui.calsw = 1 Then
                    tprStr(i) = 0
                Else
                    tprStr(i) = WTN.kzh.beta(i)
                End If
            Next i
        Else
            ReDim tprStr(WTN.kzh.count - 1)
            For i = 0 To WTN.kzh.count - 1
                If WTN.kui.calsw = 1 Then
                    tprStr(i) = 0
                Else
                    tprStr(i) = WTN.kzh.beta(i)
                End If
            Next i
        End If

        '杭の表示
        x_min = 0
        ' ytmp carries the running sum of kyori, so pile n's head centre lies at Tana_MLeft +
        ' kyori(0) + … + kyori(n). x_min serves as a scratch x for each corner.
        ytmp = 0
        ps = pc = 0
        Select Case WTN.ky.yit_sw
            Case 4
                ' For kind 4, each pile is a quad from its head at tn_tei down its length klen.
                ' The width kd is in millimetres and becomes a half-width in metres through
                ' /1000/2. Example: kd = 600 gives 0.3 m, so the untilted edges sit at ytmp ± 0.3.
                For n = 0 To WTN.kzh.count - 1
                    ytmp += WTN.kzh.kyori(n)
                    ' ps and pc are the sine and cosine of the tilt. A point at distance d along
                    ' the tilted axis lies d·ps to the right of the head and d·pc below it.
                    ps = Math.Sin(tprStr(n) * Math.PI / 180)
                    pc = Math.Cos(tprStr(n) * Math.PI / 180)
                    ' With calsw = 1 the tilt is 0, so the pile is an upright rectangle coloured
                    ' by zs1: 1 is DeepSkyBlue, 2 is DodgerBlue, 3 is DarkTurquoise, and any other
                    ' value is SteelBlue.
                    If WTN.kui.calsw = 1 Then
                        '角型の中空
                        For i = 0 To 3
                            If i = 0 Then
                                x_min = ytmp - WTN.kzh.kd(n) / 1000 / 2
                                Px = pd.Gx + (Tana_MLeft + x_min - pd.kx) * pd.scl
                                Py = pd.Gy - (WTN.jk.tn_tei - pd.ky) * pd.scl
                            ElseIf i = 1 Then
                                x_min = ytmp - WTN.kzh.kd(n) / 1000 / 2
                                dy = WTN.kzh.klen(n)
                                Px = pd.Gx + (Tana_MLeft + x_min - pd.kx) * pd.scl
                                Py = pd.Gy - (WTN.jk.tn_tei - dy - pd.ky) * pd.scl
                            ElseIf i = 2 Then
                                x_min = ytmp + WTN.kzh.kd(n) / 1000 / 2
                                dy = WTN.kzh.klen(n)
                                Px = pd.Gx + (Tana_MLeft + x_min - pd.kx) * pd.scl
                                Py = pd.Gy - (WTN.jk.tn_tei - dy - pd.ky) * pd.scl
                            Else
                                x_min = ytmp + WTN.kzh.kd(n) / 1000 / 2
                                Px = pd.Gx + (Tana_MLeft + x_min - pd.kx) * pd.scl
                                Py = pd.Gy - (WTN.jk.tn_tei - pd.ky) * pd.scl
                            End If
                            pt0(i) = New Point(Px, Py)
                        Next i
                        If WTN.kzh.zs1(n) = 1 Then
                            Grp_Msk.FillPolygon(Brushes.DeepSkyBlue, pt0, Drawing2D.FillMode.Winding)
                        ElseIf WTN.kzh.zs1(n) = 2 Then
                            Grp_Msk.FillPolygon(Brushes.DodgerBlue, pt0, Drawing2D.FillMode.Winding)
                        ElseIf WTN.kzh.zs1(n) = 3 Then
                            Grp_Msk.FillPolygon(Brushes.DarkTurquoise, pt0, Drawing2D.FillMode.Winding)
                        Else
                            Grp_Msk.FillPolygon(Brushes.SteelBlue, pt0, Drawing2D.FillMode.Winding)
                        End If
                    Else
                        '中実 or H鋼

                        For i = 0 To 3
                            If i = 0 Then
                                x_min = ytmp - WTN.kzh.kd(n) / 1000 / 2
                                Px = pd.Gx + (Tana_MLeft + x_min - pd.kx) * pd.scl
                                Py = pd.Gy - (WTN.jk.tn_tei - pd.ky) * pd.scl
                            ElseIf i = 1 Then
                                dy = WTN.kzh.kchpos(n)
                                x_min = ytmp - WTN.kzh.kd(n) / 1000 / 2
                                ' The ps·ps and ps·pc terms shift the edge point by the half-width
                                ' across the axis, so both long edges stay parallel to the tilted
                                ' axis. Example: a tilt of 0 gives ps = 0 and pc = 1, so the point
                                ' is simply (x_min, tn_tei - dy).
                                Px = pd.Gx + (Tana_MLeft + x_min + (dy * ps + WTN.kzh.kd(n) / 1000 / 2 * ps * ps) - pd.kx) * pd.scl
                                Py = pd.Gy - (WTN.jk.tn_tei - (dy * pc + WTN.kzh.kd(n) / 1000 / 2 * ps * pc) - pd.ky) * pd.scl
                            ElseIf i = 2 Then
                                dy = WTN.kzh.kchpos(n)
                                x_min = ytmp + WTN.kzh.kd(n) / 1000 / 2
                                Px = pd.Gx + (Tana_MLeft + x_min + (dy * ps - WTN.kzh.kd(n) / 1000 / 2 * ps * ps) - pd.kx) * pd.scl
                                Py = pd.Gy - (WTN.jk.tn_tei - (dy * pc - WTN.kzh.kd(n) / 1000 / 2 * ps * pc) - pd.ky) * pd.scl
                            Else
                                x_min = ytmp + WTN.kzh.kd(n) / 1000 / 2
                                Px = pd.Gx + (Tana_MLeft + x_min - pd.kx) * pd.scl
                                Py = pd.Gy - (WTN.jk.tn_tei - pd.ky) * pd.scl
                            End If
                            pt0(i) = New Point(Px, Py)
                        Next i
                        If WTN.kzh.zs1(n) = 1 Then
                            Grp_Msk.FillPolygon(Brushes.DeepSkyBlue, pt0, Drawing2D.FillMode.Winding)
                        ElseIf WTN.kzh.zs1(n) = 2 Then
                            Grp_Msk.FillPolygon(Brushes.DodgerBlue, pt0, Drawing2D.FillMode.Winding)

                        ElseIf WTN.kzh.zs1(n) = 3 Then
                            Grp_Msk.FillPolygon(Brushes.DarkTurquoise, pt0, Drawing2D.FillMode.Winding)
                        Else
                            Grp_Msk.FillPolygon(Brushes.SteelBlue, pt0, Drawing2D.FillMode.Winding)
                        End If

                        For i = 0 To 3
                            If i = 0 Then
                                dy = WTN.kzh.kchpos(n)
                                x_min = ytmp - WTN.kzh.kd(n) / 1000 / 2
                                Px = pd.Gx + (Tana_MLeft + x_min + (dy * ps + WTN.kzh.kd(n) / 1000 / 2 * ps * ps) - pd.kx) * pd.scl
                                Py = pd.Gy - (WTN.jk.tn_tei - (dy * pc + WTN.kzh.kd(n) / 1000 / 2 * ps * pc) - pd.ky) * pd.scl
                            ElseIf i = 1 Then
                                dy = WTN.kzh.klen(n)
                                x_min = ytmp - WTN.kzh.kd(n) / 1000 / 2
                                Px = pd.Gx + (Tana_MLeft + x_min + (dy * ps + WTN.kzh.kd(n) / 1000 / 2 * ps * ps) - pd.kx) * pd.scl
                                Py = pd.Gy - (WTN.jk.tn_tei - (dy * pc + WTN.kzh.kd(n) / 1000 / 2 * ps * pc) - pd.ky) * pd.scl
                            ElseIf i = 2 Then
                                dy = WTN.kzh.klen(n)
                                x_min = ytmp + WTN.kzh.kd(n) / 1000 / 2
                                Px = pd.Gx + (Tana_MLeft + x_min + (dy * ps - WTN.kzh.kd(n) / 1000 / 2 * ps * ps) - pd.kx) * pd.scl
                                Py = pd.Gy - (WTN.jk.tn_tei - (dy * pc - WTN.kzh.kd(n) / 1000 / 2 * ps * pc) - pd.ky) * pd.scl
                            Else
                                dy = WTN.kzh.kchpos(n)
                                x_min = ytmp + WTN.kzh.kd(n) / 1000 / 2
                                Px = pd.Gx + (Tana_MLeft + x_min + (dy * ps - WTN.kzh.kd(n) / 1000 / 2 * ps * ps) - pd.kx) * pd.scl
                                Py = pd.Gy - (WTN.jk.tn_tei - (dy * pc - WTN.kzh.kd(n) / 1000 / 2 * ps * pc) - pd.ky) * pd.scl
                            End If
                            pt0(i) = New Point(Px, Py)
                        Next i
                        If WTN.kzh.zs2(n) = 1 Then
                            Grp_Msk.FillPolygon(Brushes.DeepSkyBlue, pt0, Drawing2D.FillMode.Winding)
                        ElseIf WTN.kzh.zs2(n) = 2 Then
                            Grp_Msk.FillPolygon(Brushes.DodgerBlue, pt0, Drawing2D.FillMode.Winding)

                        ElseIf WTN.kzh.zs2(n) = 3 Then
                            Grp_Msk.FillPolygon(Brushes.DarkTurquoise, pt0, Drawing2D.FillMode.Winding)
                        Else
                            Grp_Msk.FillPolygon(Brushes.SteelBlue, pt0, Drawing2D.FillMode.Winding)
                        End If
                    End If
                    ' White outline of the whole pile from head to klen. It is drawn after the
                    ' fills in either case, so the section colours never cover it.
                    For i = 0 To 3
                        If i = 0 Then
                            dy = WTN.kzh.klen(n)
                            x_min = ytmp - WTN.kzh.kd(n) / 1000 / 2
                            Gx1 = pd.Gx + (Tana_MLeft + x_min - pd.kx) * pd.scl
                            Gy1 = pd.Gy - (WTN.jk.tn_tei - pd.ky) * pd.scl
                            Gx2 = pd.Gx + (Tana_MLeft + x_min + (dy * ps + WTN.kzh.kd(n) / 1000 / 2 * ps * ps) - pd.kx) * pd.scl
                            Gy2 = pd.Gy - (WTN.jk.tn_tei - (dy * pc + WTN.kzh.kd(n) / 1000 / 2 * ps * pc) - pd.ky) * pd.scl
                        ElseIf i = 1 Then
                            dy = WTN.kzh.klen(n)
                            x_min = ytmp - WTN.kzh.kd(n) / 1000 / 2
                            Gx1 = pd.Gx + (Tana_MLeft + x_min + (dy * ps + WTN.kzh.kd(n) / 1000 / 2 * ps * ps) - pd.kx) * pd.scl
                            Gy1 = pd.Gy - (WTN.jk.tn_tei - (dy * pc + WTN.kzh.kd(n) / 1000 / 2 * ps * pc) - pd.ky) * pd.scl
                            x_min = ytmp + WTN.kzh.kd(n) / 1000 / 2
                            Gx2 = pd.Gx + (Tana_MLeft + x_min + (dy * ps - WTN.kzh.kd(n) / 1000 / 2 * ps * ps) - pd.kx) * pd.scl
                            Gy2 = pd.Gy - (WTN.jk.tn_tei - (dy * pc - WTN.kzh.kd(n) / 1000 / 2 * ps * pc) - pd.ky) * pd.scl
                        ElseIf i = 2 Then
                            dy = WTN.kzh.klen(n)
                            x_min = ytmp + WTN.kzh.kd(n) / 1000 / 2
                            Gx1 = pd.Gx + (Tana_MLeft + x_min + (dy * ps - WTN.kzh.kd(n) / 1000 / 2 * ps * ps) - pd.kx) * pd.scl
                            Gy1 = pd.Gy - (WTN.jk.tn_tei - (dy * pc - WTN.kzh.kd(n) / 1000 / 2 * ps * pc) - pd.ky) * pd.scl
                            Gx2 = pd.Gx + (Tana_MLeft + x_min - pd.kx) * pd.scl
                            Gy2 = pd.Gy - (WTN.jk.tn_tei - pd.ky) * pd.scl
                        Else
                            x_min = ytmp + WTN.kzh.kd(n) / 1000 / 2
                            Gx1 = pd.Gx + (Tana_MLeft + x_min - pd.kx) * pd.scl
                            Gy1 = pd.Gy - (WTN.jk.tn_tei - pd.ky) * pd.scl
                            x_min = ytmp - WTN.kzh.kd(n) / 1000 / 2
                            Gx2 = pd.Gx + (Tana_MLeft + x_min - pd.kx) * pd.scl
                            Gy2 = Gy1
                        End If
                        Grp_Msk.DrawLine(Pens.White, Gx1, Gy1, Gx2, Gy2)
                    Next i
                    ' Dash-dot axis from the head centre down the tilted length klen.
                    x_min = ytmp
                    Gx1 = pd.Gx + (Tana_MLeft + x_min - pd.kx) * pd.scl
                    Gy1 = pd.Gy - (WTN.jk.tn_tei - pd.ky) * pd.scl
                    dy = WTN.kzh.klen(n)
                    Gx2 = pd.Gx + (Tana_MLeft + x_min + dy * ps - pd.kx) * pd.scl
                    Gy2 = pd.Gy - (WTN.jk.tn_tei - dy * pc - pd.ky) * pd.scl
                    Grp_Msk.DrawLine(penW, Gx1, Gy1, Gx2, Gy2)

                Next n
            ' Kind 8 uses the flange width hh in place of kd. It is filled only when zsH is 1 or
            ' 2; any other value leaves just the outline.
            Case 8
                For n = 0 To WTN.kzh.count - 1
                    ytmp += WTN.kzh.kyori(n)
                    ps = Math.Sin(tprStr(n) * Math.PI / 180)
                    pc = Math.Cos(tprStr(n) * Math.PI / 180)
                    For i = 0 To 3
                        If i = 0 Then
                            x_min = ytmp - WTN.kzh.hh(n) / 1000 / 2
                            Px = pd.Gx + (Tana_MLeft + x_min - pd.kx) * pd.scl
                            Py = pd.Gy - (WTN.jk.tn_tei - pd.ky) * pd.scl
                        ElseIf i = 1 Then
                            dy = WTN.kzh.klen(n)
                            x_min = ytmp - WTN.kzh.hh(n) / 1000 / 2
                            Px = pd.Gx + (Tana_MLeft + x_min + (dy * ps + WTN.kzh.hh(n) / 1000 / 2 * ps * ps) - pd.kx) * pd.scl
                            Py = pd.Gy - (WTN.jk.tn_tei - (dy * pc + WTN.kzh.hh(n) / 1000 / 2 * ps * pc) - pd.ky) * pd.scl
                        ElseIf i = 2 Then
                            dy = WTN.kzh.klen(n)
                            x_min = ytmp + WTN.kzh.hh(n) / 1000 / 2
                            Px = pd.Gx + (Tana_MLeft + x_min + (dy * ps - WTN.kzh.hh(n) / 1000 / 2 * ps * ps) - pd.kx) * pd.scl
                            Py = pd.Gy - (WTN.jk.tn_tei - (dy * pc - WTN.kzh.hh(n) / 1000 / 2 * ps * pc) - pd.ky) * pd.scl
                        Else
                            dy = WTN.kzh.klen(n)
                            x_min = ytmp + WTN.kzh.hh(n) / 1000 / 2
                            Px = pd.Gx + (Tana_MLeft + x_min - pd.kx) * pd.scl
                            Py = pd.Gy - (WTN.jk.tn_tei - pd.ky) * pd.scl
                        End If
                        pt0(i) = New Point(Px, Py)
                    Next i
                    If WTN.kzh.zsH(n) = 1 Then
                        Grp_Msk.FillPolygon(Brushes.DeepSkyBlue, pt0, Drawing2D.FillMode.Winding)
                    ElseIf WTN.kzh.zsH(n) = 2 Then
                        Grp_Msk.FillPolygon(Brushes.DodgerBlue, pt0, Drawing2D.FillMode.Winding)
                    End If
                    For i = 0 To 3
                        If i = 0 Then
                            dy = WTN.kzh.klen(n)
                            x_min = ytmp - WTN.kzh.hh(n) / 1000 / 2
                            Gx1 = pd.Gx + (Tana_MLeft + x_min - pd.kx) * pd.scl
                            Gy1 = pd.Gy - (WTN.jk.tn_tei - pd.ky) * pd.scl
                            Gx2 = pd.Gx + (Tana_MLeft + x_min + (dy * ps + WTN.kzh.hh(n) / 1000 / 2 * ps * ps) - pd.kx) * pd.scl
                            Gy2 = pd.Gy - (WTN.jk.tn_tei - (dy * pc + WTN.kzh.hh(n) / 1000 / 2 * ps * pc) - pd.ky) * pd.scl
                        ElseIf i = 1 Then
                            dy = WTN.kzh.klen(n)
                            x_min = ytmp - WTN.kzh.hh(n) / 1000 / 2
                            Gx1 = pd.Gx + (Tana_MLeft + x_min + (dy * ps + WTN.kzh.hh(n) / 1000 / 2 * ps * ps) - pd.kx) * pd.scl
                            Gy1 = pd.Gy - (WTN.jk.tn_tei - (dy * pc + WTN.kzh.hh(n) / 1000 / 2 * ps * pc) - pd.ky) * pd.scl
                            x_min = ytmp + WTN.kzh.hh(n) / 1000 / 2
                            Gx2 = pd.Gx + (Tana_MLeft + x_min + (dy * ps - WTN.kzh.hh(n) / 1000 / 2 * ps * ps) - pd.kx) * pd.scl
                            Gy2 = pd.Gy - (WTN.jk.tn_tei - (dy * pc - WTN.kzh.hh(n) / 1000 / 2 * ps * pc) - pd.ky) * pd.scl
                        ElseIf i = 2 Then
                            dy = WTN.kzh.klen(n)
                            x_min = ytmp + WTN.kzh.hh(n) / 1000 / 2
                            Gx1 = pd.Gx + (Tana_MLeft + x_min + (dy * ps - WTN.kzh.hh(n) / 1000 / 2 * ps * ps) - pd.kx) * pd.scl
                            Gy1 = pd.Gy - (WTN.jk.tn_tei - (dy * pc - WTN.kzh.hh(n) / 1000 / 2 * ps * pc) - pd.ky) * pd.scl
                            Gx2 = pd.Gx + (Tana_MLeft + x_min - pd.kx) * pd.scl
                            Gy2 = pd.Gy - (WTN.jk.tn_tei - pd.ky) * pd.scl
                        Else
                            x_min = ytmp + WTN.kzh.hh(n) / 1000 / 2
                            Gx1 = pd.Gx + (Tana_MLeft + x_min - pd.kx) * pd.scl
                            Gy1 = pd.Gy - (WTN.jk.tn_tei - pd.ky) * pd.scl
                            x_min = ytmp - WTN.kzh.hh(n) / 1000 / 2
                            Gx2 = pd.Gx + (Tana_MLeft + x_min - pd.kx) * pd.scl
                            Gy2 = Gy1
                        End If
                        Grp_Msk.DrawLine(Pens.White, Gx1, Gy1, Gx2, Gy2)
                    Next i
                    x_min = ytmp
                    Gx1 = pd.Gx + (Tana_MLeft + x_min - pd.kx) * pd.scl
                    Gy1 = pd.Gy - (WTN.jk.tn_tei - pd.ky) * pd.scl
                    dy = WTN.kzh.klen(n)
                    Gx2 = pd.Gx + (Tana_MLeft + x_min + dy * ps - pd.kx) * pd.scl
                    Gy2 = pd.Gy - (WTN.jk.tn_tei - dy * pc - pd.ky) * pd.scl
                    Grp_Msk.DrawLine(penW, Gx1, Gy1, Gx2, Gy2)
                Next n
            Case 9 '杭の表示
                ' Kind 9 draws each pile as a 30-pixel yellow tick below tn_tei, leaning sideways
                ' by tan(beta)·30 pixels. It reads kzh.beta directly rather than tprStr, and its
                ' x_min holds the running sum of kyori. Example: beta = 45 gives a 30-pixel
                ' sideways offset.
                For n = 0 To WTN.kzh.count - 1
                    x_min += WTN.kzh.kyori(n)
                    Gx1 = pd.Gx + (Tana_MLeft + x_min - pd.kx) * pd.scl
                    Gy1 = pd.Gy - (WTN.jk.tn_tei - pd.ky) * pd.scl
                    Gx2 = pd.Gx + (Tana_MLeft + x_min - pd.kx) * pd.scl
                    Gy2 = pd.Gy - (WTN.jk.tn_tei - pd.ky) * pd.scl + 30
                    dy = 30
                    dx = Math.Tan(WTN.kzh.beta(n) * Math.PI / 180) * dy
                    Gx2 = Gx2 + Int(dx)
                    Grp_Msk.DrawLine(Pens.Yellow, Gx1, Gy1, Gx2, Gy2)
                Next n
        End Select

        'D.L線
        If True Then
            ' The triangle between the horizontal D.L. line and a line sloping at kt_beta to the
            ' left border is filled black, which blanks whatever was drawn there. The third vertex
            ' drops by tan(kt_beta) times the face's pixel x. Example: a face at 200 px and
            ' tan(kt_beta) = 0.1 put the vertex 20 px below the level at x = 0.
            For i = 0 To 2
                If i = 0 Then
                    Gx1 = pd.Gx + (Tana_MLeft + WTN.jk.ydist - pd.kx) * pd.scl
                    Gy1 = pd.Gy - (WTN.jk.kt_lvl - pd.ky) * pd.scl
                    pt(i) = New Point(Gx1, Gy1)
                ElseIf i = 1 Then
                    Gx1 = 0
                    Gy1 = pd.Gy - (WTN.jk.kt_lvl - pd.ky) * pd.scl
                    pt(i) = New Point(Gx1, Gy1)
                Else
                    dx = pd.Gx + (Tana_MLeft + WTN.jk.ydist - pd.kx) * pd.scl
                    dy = Math.Tan(WTN.jk.kt_beta * Math.PI / 180) * dx
                    Gx1 = 0
                    Gy1 = pd.Gy - (WTN.jk.kt_lvl - pd.ky) * pd.scl
                    Gy1 = Gy1 + Int(dy)
                    pt(i) = New Point(Gx1, Gy1)
                End If
            Next i
            Grp_Msk.FillPolygon(Brushes.Black, pt, Drawing2D.FillMode.Winding)
            'グリーンラインの表示
            Gx1 = pd.Gx + (Tana_MLeft + WTN.jk.ydist - pd.kx) * pd.scl
            Gy1 = pd.Gy - (WTN.jk.kt_lvl - pd.ky) * pd.scl
            Gx2 = 0
            Gy2 = Gy1
            strr = "+0.00"
            If WTN.jk.kt_lvl < 0 Then strr = "0.00"
            itm0 = "D.L.    " & Format$(WTN.jk.kt_lvl, strr)
            ix = Gx2 + 9
            iy = Gy2 - 18
            Grp_Msk.DrawString(itm0, font, Brushes.SpringGreen, ix, iy)
            'D.L線の表示

            dx = Gx1 - Gx2
            ' dx is the pixel distance from the face to the left border, which gives the same drop
            ' as the triangle's third vertex.
            dy = Math.Tan(WTN.jk.kt_beta * Math.PI / 180) * dx
            Gy2 = Gy2 + Int(dy)
            Grp_Msk.DrawLine(Pens.SpringGreen, Gx1, Gy1, Gx2, Gy2)
        End If
        ' A second pass over the pile sections draws each layer's top line and label after the
        ' piles and the D.L. fill, so they show on top. The line sits at the clipped z_sta, while
        ' the label text shows the unclipped lv(j).
        If DOS_DSP_SW <> 0 Then
            tous = WTN.jk.tn_haba
            x_tous = Tana_MLeft + WTN.jk.ydist
            For n = 0 To sec_dc - 1
                If n = sec_dc - 1 Then
                    If n = 0 Then
                        'すべて同じ断面
                        y_tous = Tana_MLeft + tous
                    Else
                        '右端
                        x_tous = y_tous
                        y_tous = Tana_MLeft + tous
                    End If
                Else
                    If n = 0 Then
                        '左端
                        y_tous = Tana_MLeft
                        For i = 0 To n
                            y_tous += WTN.kzh.kyori(i)
                        Next i
                        y_tous += WTN.kzh.kyori(i) / 2
                    Else
                        x_tous = y_tous
                        y_tous = Tana_MLeft
                        '前の杭中心
                        For i = 0 To n
                            y_tous += WTN.kzh.kyori(i)
                        Next i
                        '今回の中心
                        y_tous += WTN.kzh.kyori(i) / 2
                    End If
                End If

                For j = 0 To WTN.tds(n).count - 1
                    z_sta = WTN.tds(n).lv(j)
                    If j = WTN.tds(n).count - 1 Then
                        z_end = WTN.jk.kagen
                    Else
                        z_end = WTN.tds(n).lv(j + 1)
                    End If
                    '堤頂より上は　表示しない
                    If z_sta > WTN.jk.tn_tei Then z_sta = WTN.jk.tn_tei
                    Gx1 = pd.Gx + (x_tous - pd.kx) * pd.scl
                    Gy1 = pd.Gy - (z_sta - pd.ky) * pd.scl
                    Gx2 = pd.Gx + (y_tous - pd.kx) * pd.scl
                    Gy2 = Gy1
                    Grp_Msk.DrawLine(penR, Gx1, Gy1, Gx2, Gy2)
                    strr = "+0.00"
                    If WTN.tds(n).lv(j) < 0 Then strr = "0.00"

                    itm0 = Format$(WTN.tds(n).lv(j), strr)

                    ienum = Char_lengthP(itm0, 18) + 9
                    Grp_Msk.DrawString(itm0, font, Brushes.White, Gx2 - ienum, Gy2 - 18)
                Next j
            Next n
        End If
        '設計水位線の  目盛状況の表示          ,'設計水位線の   +表示
        For i = 0 To WTN.sds.count - 1
            ' Labels each right-side layer with its unit weights and strength, centred in the box
            ' that runs from the face to the right border. γ' is shown as hgnm minus 10.
            Gx1 = pd.Gx + (Tana_MLeft + WTN.jk.ydist - pd.kx) * pd.scl
            Gy1 = pd.Gy - (WTN.sds.lv(i) - pd.ky) * pd.scl
            Gx2 = Pic_Msk.ClientRectangle.Width
            If i = WTN.sds.count - 1 Then
                Gy2 = pd.Gy - (WTN.jk.kagen - pd.ky) * pd.scl
            Else
                Gy2 = pd.Gy - (WTN.sds.lv(i + 1) - pd.ky) * pd.scl
            End If
            ' mdsFlag 1 layers show cohesion as ck·Z + c0 and need a box at least 90 pixels tall.
            ' Other layers show φ and need at least 72 pixels, and thinner layers get no label.
            ' The three rows, 18 pixels apart, start 49.5 pixels left of the box centre and 36 or
            ' 27 pixels above it.
            If WTN.sds.mdsFlag(i) = 1 Then

                If Gy2 - Gy1 >= 90 Then
                    ix = (Gx1 + Gx2) / 2 - 49.5
                    iy = (Gy1 + Gy2) / 2 - 36
                    itm1 = "γ =" & Format$(WTN.sds.sgnm(i), "#0.000")
                    Grp_Msk.DrawString(itm1, font, Brushes.White, ix, iy)
                    itm1 = "γ'=" & Format$(WTN.sds.hgnm(i) - 10, "#0.000")
                    Grp_Msk.DrawString(itm1, font, Brushes.White, ix, iy + 18)
                    itm1 = "ｃ =" & Format$(WTN.sds.ck(i), "##0.000") & "・Ｚ + " & Format$(WTN.sds.c0(i), "##0.000")
                    Grp_Msk.DrawString(itm1, font, Brushes.White, ix, iy + 36)
                End If
            Else

                If Gy2 - Gy1 >= 72 Then
                    ix = (Gx1 + Gx2) / 2 - 49.5
                    iy = (Gy1 + Gy2) / 2 - 27
                    itm1 = "γ =" & Format$(WTN.sds.sgnm(i), "#0.000")
                    Grp_Msk.DrawString(itm1, font, Brushes.White, ix, iy)
                    itm1 = "γ'=" & Format$(WTN.sds.hgnm(i) - 10, "#0.000")
                    Grp_Msk.DrawString(itm1, font, Brushes.White, ix, iy + 18)
                    itm1 = "φ =" & Format$(WTN.sds.mfai(i), "#0.0")
                    Grp_Msk.DrawString(itm1, font, Brushes.White, ix, iy + 36)
                End If
            End If
        Next i

        '地表面の  目盛状況の表示          ,'地表面の   +表示
        For i = 0 To WTN.jds.count - 1
            ' The same labelling rule for the left-side layers, centred between the face and x =
            ' 0.
            Gx1 = pd.Gx + (Tana_MLeft + WTN.jk.ydist - pd.kx) * pd.scl
            Gy1 = pd.Gy - (WTN.jds.lv(i) - pd.ky) * pd.scl
            Gx2 = 0
            If i = WTN.jds.count - 1 Then
                Gy2 = pd.Gy - (WTN.jk.kagen - pd.ky) * pd.scl
            Else
                Gy2 = pd.Gy - (WTN.jds.lv(i + 1) - pd.ky) * pd.scl
            End If
            If WTN.jds.mdsFlag(i) = 1 Then

                If Gy2 - Gy1 >= 90 Then
                    ix = (Gx1 + Gx2) / 2 - 49.5
                    iy = (Gy1 + Gy2) / 2 - 36
                    itm1 = "γ =" & Format$(WTN.jds.sgnm(i), "#0.000")
                    Grp_Msk.DrawString(itm1, font, Brushes.White, ix, iy)
                    itm1 = "γ'=" & Format$(WTN.jds.hgnm(i) - 10, "#0.000")
                    Grp_Msk.DrawString(itm1, font, Brushes.White, ix, iy + 18)
                    itm1 = "ｃ =" & Format$(WTN.jds.ck(i), "##0.000") & "・Ｚ + " & Format$(WTN.jds.c0(i), "##0.000")
                    Grp_Msk.DrawString(itm1, font, Brushes.White, ix, iy + 36)
                End If

            Else
                If Gy2 - Gy1 >= 72 Then
                    ix = (Gx1 + Gx2) / 2 - 49.5
                    iy = (Gy1 + Gy2) / 2 - 27
                    itm1 = "γ =" & Format$(WTN.jds.sgnm(i), "#0.000")
                    Grp_Msk.DrawString(itm1, font, Brushes.White, ix, iy)
                    itm1 = "γ'=" & Format$(WTN.jds.hgnm(i) - 10, "#0.000")
                    Grp_Msk.DrawString(itm1, font, Brushes.White, ix, iy + 18)
                    itm1 = "φ =" & Format$(WTN.jds.mfai(i), "#0.0")
                    Grp_Msk.DrawString(itm1, font, Brushes.White, ix, iy + 36)
                End If

            End If

        Next

        'LWL HWL RWLの表示
        Select Case JYO_JSN_SW
            ' JYO_JSN_SW 2 shows a front water level to the left and a back water level to the
            ' right. Every other value shows H.W.L. and L.W.L. to the left and R.W.L. to the
            ' right.
            Case 2
                ' fg = -1 mirrors Chk_Jyobu's search to the left of the face, and y_tc comes back
                ' as the face x plus the leftward reach.
                Chk_Jyobu(-1,
                          Tana_MLeft + WTN.jk.ydist, WTN.jk.rwl_fr,
                          500, WTN.jk.rwl_fr, y_tc)
                ' When y_tc differs from the face x, it is moved left by twice ydist before the
                ' line's start is placed.
                If Math.Abs(Tana_MLeft + WTN.jk.ydist - y_tc) > 0 Then
                    y_tc -= 2 * WTN.jk.ydist
                End If

                Gx1 = pd.Gx + (y_tc - pd.kx) * pd.scl
                Gy1 = pd.Gy - (WTN.jk.rwl_fr - pd.ky) * pd.scl
                Gx2 = 0
                Gy2 = Gy1
                Grp_Msk.DrawLine(penC, Gx1, Gy1, Gx2, Gy2)
                strr = "+0.00"
                If WTN.jk.rwl_fr < 0 Then strr = "0.00"
                itm0 = "前面水位" & Format$(WTN.jk.rwl_fr, strr)
                ix = Gx2 + 9
                iy = Gy2 - 18
                Grp_Msk.DrawString(itm0, font, Brushes.Cyan, ix, iy)
                ' The back level is searched rightward with fg = 1 and drawn to the right border,
                ' with its label right-aligned like the other right-side labels.
                Chk_Jyobu(1,
                          Tana_MLeft + WTN.jk.ydist, WTN.jk.rwl_bk,
                          500, WTN.jk.rwl_bk, y_tc)
                Gx1 = pd.Gx + (y_tc - pd.kx) * pd.scl
                Gy1 = pd.Gy - (WTN.jk.rwl_bk - pd.ky) * pd.scl
                Gx2 = Pic_Msk.ClientRectangle.Width
                Gy2 = Gy1
                Grp_Msk.DrawLine(penC, Gx1, Gy1, Gx2, Gy2)
                strr = "+0.00"
                If WTN.jk.rwl_bk < 0 Then strr = "0.00"
                itm0 = "背面水位" & Format$(WTN.jk.rwl_bk, strr)
                ienum = Char_lengthP(itm0, 18) + 9
                ix = Gx2 - ienum
                iy = Gy2 - 18
                Grp_Msk.DrawString(itm0, font, Brushes.Cyan, ix, iy)
            Case Else
                Chk_Jyobu(-1,
                          Tana_MLeft + WTN.jk.ydist, WTN.jk.hwl,
                          500, WTN.jk.hwl, y_tc)
                If Math.Abs(Tana_MLeft + WTN.jk.ydist - y_tc) > 0 Then
                    y_tc -= 2 * WTN.jk.ydist
                End If

                Gx1 = pd.Gx + (y_tc - pd.kx) * pd.scl
                Gy1 = pd.Gy - (WTN.jk.hwl - pd.ky) * pd.scl
                Gx2 = 0
                Gy2 = Gy1
                Grp_Msk.DrawLine(penC, Gx1, Gy1, Gx2, Gy2)
                strr = "+0.00"
                If WTN.jk.hwl < 0 Then strr = "0.00"
                itm0 = "H.W.L.  " & Format$(WTN.jk.hwl, strr)
                ix = Gx2 + 9
                iy = Gy2 - 18
                Grp_Msk.DrawString(itm0, font, Brushes.Cyan, ix, iy)
                Chk_Jyobu(-1,
                          Tana_MLeft + WTN.jk.ydist, WTN.jk.lwl,
                          500, WTN.jk.lwl, y_tc)
                If Math.Abs(Tana_MLeft + WTN.jk.ydist - y_tc) > 0 Then
                    y_tc -= 2 * WTN.jk.ydist
                End If

                Gx1 = pd.Gx + (y_tc - pd.kx) * pd.scl
                Gy1 = pd.Gy - (WTN.jk.lwl - pd.ky) * pd.scl
                Gx2 = 0
                Gy2 = Gy1
                Grp_Msk.DrawLine(penC, Gx1, Gy1, Gx2, Gy2)
                strr = "+0.00"
                If WTN.jk.lwl < 0 Then strr = "0.00"
                itm0 = "L.W.L.  " & Format$(WTN.jk.lwl, strr)
                ix = Gx2 + 9
                iy = Gy2 - 18
                Grp_Msk.DrawString(itm0, font, Brushes.Cyan, ix, iy)
                Chk_Jyobu(1,
                          Tana_MLeft + WTN.jk.ydist, WTN.jk.rwl,
                          500, WTN.jk.rwl, y_tc)
                Gx1 = pd.Gx + (y_tc - pd.kx) * pd.scl
                Gy1 = pd.Gy - (WTN.jk.rwl - pd.ky) * pd.scl
                Gx2 = Pic_Msk.ClientRectangle.Width
                Gy2 = Gy1
                Grp_Msk.DrawLine(penC, Gx1, Gy1, Gx2, Gy2)
                strr = "+0.00"
                If WTN.jk.rwl < 0 Then strr = "0.00"
                itm0 = "R.W.L. " & Format$(WTN.jk.rwl, strr)
                ienum = Char_lengthP(itm0, 18) + 9
                ix = Gx2 - ienum
                iy = Gy2 - 18
                Grp_Msk.DrawString(itm0, font, Brushes.Cyan, ix, iy)
        End Select

        ' White vertical line down the structure face from yt_tnb to kagen.
        Gx1 = pd.Gx + (Tana_MLeft + WTN.jk.ydist - pd.kx) * pd.scl
        Gy1 = pd.Gy - (WTN.jk.yt_tnb - pd.ky) * pd.scl
        Gx2 = pd.Gx + (Tana_MLeft + WTN.jk.ydist - pd.kx) * pd.scl
        Gy2 = pd.Gy - (WTN.jk.kagen - pd.ky) * pd.scl

        Grp_Msk.DrawLine(Pens.White, Gx1, Gy1, Gx2, Gy2)
        ' The tn_tnb and tn_tei marks are short ticks left of Tana_MLeft. Each starts 10 pixels
        ' from it and ends ienum pixels from it, where ienum is the label width plus 18. The label
        ' is drawn 9 pixels inside the tick's outer end.
        strr = "+0.00"
        If WTN.jk.tn_tnb < 0 Then strr = "0.00"
        itm0 = Format$(WTN.jk.tn_tnb, strr)
        ienum = 9 + Char_lengthP(itm0, 18) + 9
        Gx1 = pd.Gx + (Tana_MLeft - pd.kx) * pd.scl - 10
        Gy1 = pd.Gy - (WTN.jk.tn_tnb - pd.ky) * pd.scl
        Gx2 = pd.Gx + (Tana_MLeft - pd.kx) * pd.scl - ienum
        Gy2 = pd.Gy - (WTN.jk.tn_tnb - pd.ky) * pd.scl
        Grp_Msk.DrawLine(Pens.White, Gx1, Gy1, Gx2, Gy2)
        ix = Gx2 + 9
        iy = Gy2 - 18
        Grp_Msk.DrawString(itm0, font, Brushes.White, ix, iy)
        strr = "+0.00"
        If WTN.jk.tn_tei < 0 Then strr = "0.00"
        itm0 = Format$(WTN.jk.tn_tei, strr)
        ienum = 9 + Char_lengthP(itm0, 18) + 9
        Gx1 = pd.Gx + (Tana_MLeft - pd.kx) * pd.scl - 10
        Gy1 = pd.Gy - (WTN.jk.tn_tei - pd.ky) * pd.scl
        Gx2 = pd.Gx + (Tana_MLeft - pd.kx) * pd.scl - ienum
        Gy2 = pd.Gy - (WTN.jk.tn_tei - pd.ky) * pd.scl
        Grp_Msk.DrawLine(Pens.White, Gx1, Gy1, Gx2, Gy2)

        ix = Gx2 + 9
        iy = Gy2 - 18
        Grp_Msk.DrawString(itm0, font, Brushes.White, ix, iy)


    End Sub
    ''' <summary>
    ''' Writes the load-case title at the top left, then draws the surcharge diagrams. Index 0 of
    ''' josai_kju runs from josai_X(0) to 10 pixels short of the right border; index 1 runs from x =
    ''' 10 to Tana_MLeft's screen x. Each diagram is a gray outline of height load·ud above a
    ''' baseline 30 pixels over Tana_MTop. It is filled with vertical gray strokes every 10 pixels
    ''' and labelled 40 pixels above the baseline.
    ''' </summary>
    Private Sub Disp_Jyosai(ByRef Pic_Msk As PictureBox, ByRef Grp_Msk As Graphics)
        Dim ud As Double
        Dim yt_max As Double = -999
        Dim kt, ktw As Double

        Dim i, j As Integer
        Dim Gx11 As Integer, Gy11 As Integer, Gx12 As Integer, Gy12 As Integer
        Dim Gx21 As Integer, Gy21 As Integer
        Dim itm0 As String = ""
        Dim font = New Font("ＭＳ ゴシック", 11.0)
        Gx11 = 10
        Gy11 = 5
        ' The title follows JYO_JSN_SW (0, 1 or 2), and for 0 and 1 it also depends on whether
        ' skijun is 3. Any other value leaves the title empty.
        If JYO_JSN_SW = 0 Then
            If WTN.jk.skijun = 3 Then
                itm0 = "永続状態"
            Else
                itm0 = "常時"
            End If
        ElseIf JYO_JSN_SW = 1 Then
            If WTN.jk.skijun = 3 Then
                itm0 = "L1地震動"
            Else
                itm0 = "地震時"
            End If
        ElseIf JYO_JSN_SW = 2 Then
            itm0 = "津波時"
        End If
        Grp_Msk.DrawString(itm0, font, Brushes.Yellow, Gx11, Gy11)

        ' Nothing more is drawn when both sides of the current case are below 0.001.
        If WTN.eg.josai_kju(JYO_JSN_SW, 0) < 0.001 And WTN.eg.josai_kju(JYO_JSN_SW, 1) < 0.001 Then Exit Sub
        ' yt_max is the largest load over all three cases and both sides, so the diagrams keep one
        ' scale whichever case is shown.
        For j = 0 To 2
            For i = 0 To 1
                If yt_max < WTN.eg.josai_kju(j, i) Then yt_max = WTN.eg.josai_kju(j, i)
            Next
        Next
        ' ud maps that largest load to 20 pixels. Example: yt_max = 10 gives ud = 2, so a load of
        ' 5 stands 10 pixels tall.
        ud = 20 / yt_max
        If pd.kx > 999999 Then Exit Sub

        kt = WTN.eg.josai_kju(JYO_JSN_SW, 0) '左端の荷重強度
        ' A side is skipped only when its load is exactly 0, and GoTo non1 jumps straight to the
        ' other side.
        If kt = 0 Then GoTo non1
        '前側の長さの表示
        Gx11 = pd.Gx + (WTN.eg.josai_X(0) - pd.kx) * pd.scl
        Gy11 = pd.Gy - (Tana_MTop - pd.ky) * pd.scl - 30
        Gx12 = Gx11
        Gy12 = Gy11 - kt * ud
        Gx21 = Pic_Msk.ClientRectangle.Width - 10
        Gy21 = Gy12

        Grp_Msk.DrawLine(Pens.Gray, Gx11, Gy11, Gx12, Gy12)
        Grp_Msk.DrawLine(Pens.Gray, Gx12, Gy12, Gx21, Gy21)
        Dim ienum As Integer
        ienum = 10
        ' Draws strokes every 10 pixels, starting at Gx11 + 10. Example: Gx11 = 100 and Gx21 = 300
        ' give Int(200/10) - 1 = 19, so i runs from 0 to 19 and the strokes fall at 110 through
        ' 300.
        For i = 0 To Int((Gx21 - Gx11) / ienum) - 1
            Dim ix As Integer = Gx11 + ienum + i * ienum
            Dim iy As Integer = Gy11
            Dim ix2 As Integer = ix
            Dim iy2 As Integer = Gy21
            Grp_Msk.DrawLine(Pens.Gray, ix, iy, ix2, iy2)
        Next i
        Gx11 = pd.Gx + (WTN.eg.josai_X(0) - pd.kx) * pd.scl
        ' Places the label 40 pixels above the baseline.
        Gy11 = Gy11 - 40

        If JYO_JSN_SW > 0 Then itm0 = "W =" & Format$(kt, "##0.000 kN/m²") Else itm0 = "W =" & Format$(kt, "##0.000 kN/m²")
        Grp_Msk.DrawString(itm0, font, Brushes.Yellow, Gx11, Gy11)
non1:
        ktw = WTN.eg.josai_kju(JYO_JSN_SW, 1) '右端の荷重強度

        If ktw = 0 Then Exit Sub
        Gx11 = 10 : Gy11 = pd.Gy - (Tana_MTop - pd.ky) * pd.scl - 30
        Gx12 = Gx11 : Gy12 = Gy11 - ktw * ud
        Gx21 = pd.Gx + (Tana_MLeft - pd.kx) * pd.scl : Gy21 = Gy12

        Grp_Msk.DrawLine(Pens.Gray, Gx11, Gy11, Gx12, Gy12)
        Grp_Msk.DrawLine(Pens.Gray, Gx12, Gy12, Gx21, Gy21)

        ienum = 10
        For i = 0 To Int((Gx21 - Gx11) / ienum) - 1
            Dim ix As Integer = Gx11 + ienum + i * ienum
            Dim iy As Integer = Gy11
            Dim ix2 As Integer = ix
            Dim iy2 As Integer = Gy21
            Grp_Msk.DrawLine(Pens.Gray, ix, iy, ix2, iy2)
        Next i
        Gx11 = 10 : Gy11 = Gy11 - 40
        If JYO_JSN_SW > 0 Then itm0 = "W =" & Format$(ktw, "##0.000 kN/m²") Else itm0 = "W =" & Format$(ktw, "##0.000 kN/m²")
        Grp_Msk.DrawString(itm0, font, Brushes.Yellow, Gx11, Gy11)
    End Sub

    ''' <summary>
    ''' Finds how far the lines in jld reach at elevation syy1, measured from sxx1. Each x is taken
    ''' relative to sxx1 and multiplied by fg, so fg = 1 searches rightward and fg = -1 searches
    ''' leftward. The largest value found is added back to sxx1 and returned in xmax. Endpoints
    ''' within 0.001 of syy1 count, and when funCal_ktn returns 0 for the line against the probe
    ''' from (xmax, syy1) to (sxx2 - sxx1, syy2), its xc counts as well. Example: sxx1 = 10, fg = 1,
    ''' syy1 = 3 and a line from (12, 3) to (15, 3) give x1 = 2 and x2 = 5, so the endpoint checks
    ''' alone make the result at least 15.
    ''' </summary>
    Private Sub Chk_Jyobu(ByVal fg As Double, ByVal sxx1 As Double, ByVal syy1 As Double, ByVal sxx2 As Double, ByVal syy2 As Double, ByRef xmax As Double)

        Dim x1 As Double, y1 As Double, x2 As Double, y2 As Double
        Dim yc, xc As Double
        Dim dy As Integer

        Dim sxx As Double

        sxx = sxx1
        ' Starts at 0, so when no line reaches past sxx1 the result is sxx1 itself.
        xmax = sxx1 - sxx
        For dy = 0 To WTN.jld.count - 1
            x1 = (WTN.jzd.xx(WTN.jld.sno(dy)) - sxx) * fg
            y1 = WTN.jzd.yy(WTN.jld.sno(dy))
            x2 = (WTN.jzd.xx(WTN.jld.eno(dy)) - sxx) * fg
            y2 = WTN.jzd.yy(WTN.jld.eno(dy))
            If Math.Abs(y1 - syy1) < 0.001 Then
                If xmax < x1 Then xmax = x1
            End If
            If Math.Abs(y2 - syy1) < 0.001 Then
                If xmax < x2 Then xmax = x2
            End If

            ' The probe starts at the current xmax, so each accepted hit can only push the reach
            ' further out.
            If funCal_ktn(x1, y1, x2, y2, xmax, syy1, sxx2 - sxx, syy2, xc, yc) = 0 Then
                If xmax < xc Then xmax = xc
            End If

        Next dy

        xmax = xmax + sxx

    End Sub
    ''' <summary>
    ''' Fills Ds_Brush entries 0 to 49 with brushes at alpha 165, using the same RGB values in the
    ''' same order as Set_Color.
    ''' </summary>
    Public Sub Set_Brush()
        ReDim Ds_Brush(49)
        Dim iCount As Integer = 0
        Dim ienum As Integer = 165
        Ds_Brush(iCount) = New SolidBrush(Color.FromArgb(ienum, 255, 127, 39)) '"Orange"
        iCount = iCount + 1
        Ds_Brush(iCount) = New SolidBrush(Color.FromArgb(ienum, 181, 230, 29)) '"YellowGreen"
        iCount = iCount + 1
        Ds_Brush(iCount) = New SolidBrush(Color.FromArgb(ienum, 255, 201, 14)) '"Gold2"
        iCount = iCount + 1
        Ds_Brush(iCount) = New SolidBrush(Color.FromArgb(ienum, 153, 217, 234)) '"CadetBlue"
        iCount = iCount + 1
        Ds_Brush(iCount) = New SolidBrush(Color.FromArgb(ienum, 185, 122, 87)) '"Brown"
        iCount = iCount + 1
        Ds_Brush(iCount) = New SolidBrush(Color.FromArgb(ienum, 112, 146, 190)) '"SlateBlue"
        iCount = iCount + 1
        Ds_Brush(iCount) = New SolidBrush(Color.FromArgb(ienum, 168, 84, 0)) '"Chocolate"
        iCount = iCount + 1
        Ds_Brush(iCount) = New SolidBrush(Color.FromArgb(ienum, 0, 168, 249)) '"DodgerBlue"
        iCount = iCount + 1
        Ds_Brush(iCount) = New SolidBrush(Color.FromArgb(ienum, 226, 206, 109)) '"goldenrod"
        iCount = iCount + 1
        Ds_Brush(iCount) = New SolidBrush(Color.FromArgb(ienum, 0, 255, 128)) '"medium spring green"
        iCount = iCount + 1
        Ds_Brush(iCount) = New SolidBrush(Color.FromArgb(ienum, 255, 155, 89))
        iCount = iCount + 1
        Ds_Brush(iCount) = New SolidBrush(Color.FromArgb(ienum, 205, 238, 104))
        iCount = iCount + 1
        Ds_Brush(iCount) = New SolidBrush(Color.FromArgb(ienum, 255, 215, 74))
        iCount = iCount + 1
        Ds_Brush(iCount) = New SolidBrush(Color.FromArgb(ienum, 185, 230, 240))
        iCount = iCount + 1
        Ds_Brush(iCount) = New SolidBrush(Color.FromArgb(ienum, 202, 154, 128))
        iCount = iCount + 1
        Ds_Brush(iCount) = New SolidBrush(Color.FromArgb(ienum, 149, 173, 206))
        iCount = iCount + 1
        Ds_Brush(iCount) = New SolidBrush(Color.FromArgb(ienum, 223, 112, 0))
        iCount = iCount + 1
        Ds_Brush(iCount) = New SolidBrush(Color.FromArgb(ienum, 79, 198, 255))
        iCount = iCount + 1
        Ds_Brush(iCount) = New SolidBrush(Color.FromArgb(ienum, 232, 216, 140))
        iCount = iCount + 1
        Ds_Brush(iCount) = New SolidBrush(Color.FromArgb(ienum, 104, 255, 180))
        iCount = iCount + 1
        Ds_Brush(iCount) = New SolidBrush(Color.FromArgb(ienum, 227, 91, 0))
        iCount = iCount + 1
        Ds_Brush(iCount) = New SolidBrush(Color.FromArgb(ienum, 159, 205, 22))
        iCount = iCount + 1
        Ds_Brush(iCount) = New SolidBrush(Color.FromArgb(ienum, 227, 176, 0))
        iCount = iCount + 1
        Ds_Brush(iCount) = New SolidBrush(Color.FromArgb(ienum, 111, 201, 223))
        iCount = iCount + 1
        Ds_Brush(iCount) = New SolidBrush(Color.FromArgb(ienum, 154, 97, 63))
        iCount = iCount + 1
        Ds_Brush(iCount) = New SolidBrush(Color.FromArgb(ienum, 85, 124, 179))
        iCount = iCount + 1
        Ds_Brush(iCount) = New SolidBrush(Color.FromArgb(ienum, 128, 64, 0))
        iCount = iCount + 1
        Ds_Brush(iCount) = New SolidBrush(Color.FromArgb(ienum, 0, 128, 192))
        iCount = iCount + 1
        Ds_Brush(iCount) = New SolidBrush(Color.FromArgb(ienum, 219, 193, 74))
        iCount = iCount + 1
        Ds_Brush(iCount) = New SolidBrush(Color.FromArgb(ienum, 0, 234, 117))
        iCount = iCount + 1
        Ds_Brush(iCount) = New SolidBrush(Color.FromArgb(ienum, 255, 198, 159))
        iCount = iCount + 1
        Ds_Brush(iCount) = New SolidBrush(Color.FromArgb(ienum, 234, 248, 190))
        iCount = iCount + 1
        Ds_Brush(iCount) = New SolidBrush(Color.FromArgb(ienum, 255, 236, 168))
        iCount = iCount + 1
        Ds_Brush(iCount) = New SolidBrush(Color.FromArgb(ienum, 217, 241, 247))
        iCount = iCount + 1
        Ds_Brush(iCount) = New SolidBrush(Color.FromArgb(ienum, 224, 196, 180))
        iCount = iCount + 1
        Ds_Brush(iCount) = New SolidBrush(Color.FromArgb(ienum, 201, 214, 231))
        iCount = iCount + 1
        Ds_Brush(iCount) = New SolidBrush(Color.FromArgb(ienum, 242, 186, 90))
        iCount = iCount + 1
        Ds_Brush(iCount) = New SolidBrush(Color.FromArgb(ienum, 168, 226, 255))
        iCount = iCount + 1
        Ds_Brush(iCount) = New SolidBrush(Color.FromArgb(ienum, 239, 228, 176))
        iCount = iCount + 1
        Ds_Brush(iCount) = New SolidBrush(Color.FromArgb(ienum, 162, 255, 208))
        iCount = iCount + 1
        Ds_Brush(iCount) = New SolidBrush(Color.FromArgb(ienum, 189, 75, 0))
        iCount = iCount + 1
        Ds_Brush(iCount) = New SolidBrush(Color.FromArgb(ienum, 132, 169, 18))
        iCount = iCount + 1
        Ds_Brush(iCount) = New SolidBrush(Color.FromArgb(ienum, 179, 138, 0))
        iCount = iCount + 1
        Ds_Brush(iCount) = New SolidBrush(Color.FromArgb(ienum, 67, 184, 214))
        iCount = iCount + 1
        Ds_Brush(iCount) = New SolidBrush(Color.FromArgb(ienum, 112, 70, 46))
        iCount = iCount + 1
        Ds_Brush(iCount) = New SolidBrush(Color.FromArgb(ienum, 64, 98, 145))
        iCount = iCount + 1
        Ds_Brush(iCount) = New SolidBrush(Color.FromArgb(ienum, 98, 49, 0))
        iCount = iCount + 1
        Ds_Brush(iCount) = New SolidBrush(Color.FromArgb(ienum, 0, 91, 136))
        iCount = iCount + 1
        Ds_Brush(iCount) = New SolidBrush(Color.FromArgb(ienum, 199, 171, 39))
        iCount = iCount + 1
        Ds_Brush(iCount) = New SolidBrush(Color.FromArgb(ienum, 0, 176, 88))
        iCount = iCount + 1
    End Sub

    ''' <summary>
    ''' Fills Ds_Color entries 0 to 49 at alpha 165, so the fills are semi-transparent. Index order
    ''' matches the order in which soils get their numbers, so the first distinct soils take the
    ''' first colours. This must run before Disp_Kent_Zu.
    ''' </summary>
    Public Sub Set_Color()
        ReDim Ds_Color(49)
        Dim iCount As Integer = 0
        Dim ienum As Integer = 165
        Ds_Color(iCount) = Color.FromArgb(ienum, 255, 127, 39)
        iCount = iCount + 1
        Ds_Color(iCount) = Color.FromArgb(ienum, 181, 230, 29)
        iCount = iCount + 1
        Ds_Color(iCount) = Color.FromArgb(ienum, 255, 201, 14)
        iCount = iCount + 1
        Ds_Color(iCount) = Color.FromArgb(ienum, 153, 217, 234)
        iCount = iCount + 1
        Ds_Color(iCount) = Color.FromArgb(ienum, 185, 122, 87)
        iCount = iCount + 1
        Ds_Color(iCount) = Color.FromArgb(ienum, 112, 146, 190)
        iCount = iCount + 1
        Ds_Color(iCount) = Color.FromArgb(ienum, 168, 84, 0)
        iCount = iCount + 1
        Ds_Color(iCount) = Color.FromArgb(ienum, 0, 168, 249)
        iCount = iCount + 1
        Ds_Color(iCount) = Color.FromArgb(ienum, 226, 206, 109)
        iCount = iCount + 1
        Ds_Color(iCount) = Color.FromArgb(ienum, 0, 255, 128)
        iCount = iCount + 1
        Ds_Color(iCount) = Color.FromArgb(ienum, 255, 155, 89)
        iCount = iCount + 1
        Ds_Color(iCount) = Color.FromArgb(ienum, 205, 238, 104)
        iCount = iCount + 1
        Ds_Color(iCount) = Color.FromArgb(ienum, 255, 215, 74)
        iCount = iCount + 1
        Ds_Color(iCount) = Color.FromArgb(ienum, 185, 230, 240)
        iCount = iCount + 1
        Ds_Color(iCount) = Color.FromArgb(ienum, 202, 154, 128)
        iCount = iCount + 1
        Ds_Color(iCount) = Color.FromArgb(ienum, 149, 173, 206)
        iCount = iCount + 1
        Ds_Color(iCount) = Color.FromArgb(ienum, 223, 112, 0)
        iCount = iCount + 1
        Ds_Color(iCount) = Color.FromArgb(ienum, 79, 198, 255)
        iCount = iCount + 1
        Ds_Color(iCount) = Color.FromArgb(ienum, 232, 216, 140)
        iCount = iCount + 1
        Ds_Color(iCount) = Color.FromArgb(ienum, 104, 255, 180)
        iCount = iCount + 1
        Ds_Color(iCount) = Color.FromArgb(ienum, 227, 91, 0)
        iCount = iCount + 1
        Ds_Color(iCount) = Color.FromArgb(ienum, 159, 205, 22)
        iCount = iCount + 1
        Ds_Color(iCount) = Color.FromArgb(ienum, 227, 176, 0)
        iCount = iCount + 1
        Ds_Color(iCount) = Color.FromArgb(ienum, 111, 201, 223)
        iCount = iCount + 1
        Ds_Color(iCount) = Color.FromArgb(ienum, 154, 97, 63)
        iCount = iCount + 1
        Ds_Color(iCount) = Color.FromArgb(ienum, 85, 124, 179)
        iCount = iCount + 1
        Ds_Color(iCount) = Color.FromArgb(ienum, 128, 64, 0)
        iCount = iCount + 1
        Ds_Color(iCount) = Color.FromArgb(ienum, 0, 128, 192)
        iCount = iCount + 1
        Ds_Color(iCount) = Color.FromArgb(ienum, 219, 193, 74)
        iCount = iCount + 1
        Ds_Color(iCount) = Color.FromArgb(ienum, 0, 234, 117)
        iCount = iCount + 1
        Ds_Color(iCount) = Color.FromArgb(ienum, 255, 198, 159)
        iCount = iCount + 1
        Ds_Color(iCount) = Color.FromArgb(ienum, 234, 248, 190)
        iCount = iCount + 1
        Ds_Color(iCount) = Color.FromArgb(ienum, 255, 236, 168)
        iCount = iCount + 1
        Ds_Color(iCount) = Color.FromArgb(ienum, 217, 241, 247)
        iCount = iCount + 1
        Ds_Color(iCount) = Color.FromArgb(ienum, 224, 196, 180)
        iCount = iCount + 1
        Ds_Color(iCount) = Color.FromArgb(ienum, 201, 214, 231)
        iCount = iCount + 1
        Ds_Color(iCount) = Color.FromArgb(ienum, 242, 186, 90)
        iCount = iCount + 1
        Ds_Color(iCount) = Color.FromArgb(ienum, 168, 226, 255)
        iCount = iCount + 1
        Ds_Color(iCount) = Color.FromArgb(ienum, 239, 228, 176)
        iCount = iCount + 1
        Ds_Color(iCount) = Color.FromArgb(ienum, 162, 255, 208)
        iCount = iCount + 1
        Ds_Color(iCount) = Color.FromArgb(ienum, 189, 75, 0)
        iCount = iCount + 1
        Ds_Color(iCount) = Color.FromArgb(ienum, 132, 169, 18)
        iCount = iCount + 1
        Ds_Color(iCount) = Color.FromArgb(ienum, 179, 138, 0)
        iCount = iCount + 1
        Ds_Color(iCount) = Color.FromArgb(ienum, 67, 184, 214)
        iCount = iCount + 1
        Ds_Color(iCount) = Color.FromArgb(ienum, 112, 70, 46)
        iCount = iCount + 1
        Ds_Color(iCount) = Color.FromArgb(ienum, 64, 98, 145)
        iCount = iCount + 1
        Ds_Color(iCount) = Color.FromArgb(ienum, 98, 49, 0)
        iCount = iCount + 1
        Ds_Color(iCount) = Color.FromArgb(ienum, 0, 91, 136)
        iCount = iCount + 1
        Ds_Color(iCount) = Color.FromArgb(ienum, 199, 171, 39)
        iCount = iCount + 1
        Ds_Color(iCount) = Color.FromArgb(ienum, 0, 176, 88)
        iCount = iCount + 1
    End Sub

    ''' <summary>
    ''' Gives each distinct soil in ds1 and then ds2 a number, counting from 0 in order of first
    ''' appearance. Soils count as equal only when mdsFlag, sgnm, hgnm, mfai, c0 and ck all match
    ''' exactly. Returns how many numbers were used. Example: ds1 soils A, B, A and ds2 soils B, C
    ''' give ds1 numbers 0, 1, 0 and ds2 numbers 1, 2, with a return value of 3.
    ''' </summary>
    Private Function Set_Dos_BrushNumber(ByVal ds1 As Doshitsu_Data, ByVal ds2 As Doshitsu_Data) As Integer
        Dim k As Integer
        Dim bn As Integer

        bn = 0
        ' All numbers are first cleared to -1, which marks an unnumbered layer in the passes
        ' below.
        For i = 0 To ds1.count - 1
            ds1.BrushNum(i) = -1
        Next
        For i = 0 To ds2.count - 1
            ds2.BrushNum(i) = -1
        Next
        k = 0
        While k < ds1.count
            If ds1.BrushNum(k) = -1 Then
                ds1.BrushNum(k) = bn
                For i = 0 To ds1.count
                    If ds1.mdsFlag(k) = ds1.mdsFlag(i) And
                        ds1.sgnm(k) = ds1.sgnm(i) And
                        ds1.hgnm(k) = ds1.hgnm(i) And
                        ds1.mfai(k) = ds1.mfai(i) And
                        ds1.c0(k) = ds1.c0(i) And
                        ds1.ck(k) = ds1.ck(i) Then
                        ds1.BrushNum(i) = ds1.BrushNum(k)
                    End If
                Next i
                ' A new ds1 soil also numbers every matching ds2 layer, so ds2 reuses ds1's
                ' numbers.
                For i = 0 To ds2.count - 1
                    If ds1.mdsFlag(k) = ds2.mdsFlag(i) And
                        ds1.sgnm(k) = ds2.sgnm(i) And
                        ds1.hgnm(k) = ds2.hgnm(i) And
                        ds1.mfai(k) = ds2.mfai(i) And
                        ds1.c0(k) = ds2.c0(i) And
                        ds1.ck(k) = ds2.ck(i) Then
                        ds2.BrushNum(i) = ds1.BrushNum(k)
                    End If
                Next i
                k = k + 1
                bn = bn + 1
            Else
                k = k + 1
            End If
        End While

        ' ds2 layers still at -1 have no match in ds1 and take the following numbers.
        k = 0
        While k < ds2.count
            If ds2.BrushNum(k) = -1 Then
                ds2.BrushNum(k) = bn
                For i = 0 To ds2.count
                    If ds2.mdsFlag(k) = ds2.mdsFlag(i) And
                        ds2.sgnm(k) = ds2.sgnm(i) And
                        ds2.hgnm(k) = ds2.hgnm(i) And
                        ds2.mfai(k) = ds2.mfai(i) And
                        ds2.c0(k) = ds2.c0(i) And
                        ds2.ck(k) = ds2.ck(i) Then
                        ds2.BrushNum(i) = ds2.BrushNum(k)
                    End If

                Next i
                k = k + 1
                bn = bn + 1
            Else
                k = k + 1
            End If
        End While

        Return bn

    End Function
    ''' <summary>
    ''' Numbers the layers of each pile section in tds. A layer matching a soil in ds1 takes that
    ''' soil's number, with the last match winning; failing that, it takes the number of a matching
    ''' ds2 soil; failing both, it takes a new number counting up from B_No. The number is then
    ''' copied to matching unnumbered layers in the other sections. Example: with B_No = 3, a
    ''' section 0 holding a soil numbered 0 in ds1 and a new soil D gives 0 and 3, any D in section
    ''' 1 also gets 3, and the next new soil takes 4.
    ''' </summary>
    Private Sub Set_Dos_BrushNumber(ByVal ds1 As Doshitsu_Data, ByVal ds2 As Doshitsu_Data, ByVal count As Integer, ByVal tds() As Doshitsu_Data, ByVal B_No As Integer)
        Dim i, j As Integer
        Dim k, flg As Integer

        ' k is the next new number. It increases only when a layer found no match in ds1 or ds2,
        ' that is, when flg is 0.
        k = B_No

        For j = 0 To count - 1
            For i = 0 To tds(j).count - 1
                tds(j).BrushNum(i) = -1
            Next
        Next
        For j = 0 To count - 1
            i = 0
            While i < tds(j).count
                If tds(j).BrushNum(i) = -1 Then
                    '最初の土質
                    flg = 0
                    For k2 = 0 To ds1.count - 1
                        If tds(j).mdsFlag(i) = ds1.mdsFlag(k2) And
                            tds(j).sgnm(i) = ds1.sgnm(k2) And
                            tds(j).hgnm(i) = ds1.hgnm(k2) And
                            tds(j).mfai(i) = ds1.mfai(k2) And
                            tds(j).c0(i) = ds1.c0(k2) And
                            tds(j).ck(i) = ds1.ck(k2) Then

                            tds(j).BrushNum(i) = ds1.BrushNum(k2)
                            flg = 1
                        End If
                    Next k2
                    If tds(j).BrushNum(i) = -1 Then
                        For k2 = 0 To ds2.count - 1
                            If tds(j).mdsFlag(i) = ds2.mdsFlag(k2) And
                                tds(j).sgnm(i) = ds2.sgnm(k2) And
                                tds(j).hgnm(i) = ds2.hgnm(k2) And
                                tds(j).mfai(i) = ds2.mfai(k2) And
                                tds(j).c0(i) = ds2.c0(k2) And
                                tds(j).ck(i) = ds2.ck(k2) Then
                                tds(j).BrushNum(i) = ds2.BrushNum(k2)
                                flg = 1
                            End If
                        Next k2
                    End If
                    If tds(j).BrushNum(i) = -1 Then tds(j).BrushNum(i) = k
                    ' Copying goes only to other sections. A repeat inside the same section is
                    ' therefore looked up again and, matching neither ds1 nor ds2, takes a fresh
                    ' number.
                    For jj = 0 To count - 1
                        If j <> jj Then
                            For ii = 0 To tds(jj).count - 1
                                If tds(jj).BrushNum(ii) = -1 Then
                                    If tds(j).mdsFlag(i) = tds(jj).mdsFlag(ii) And
                                        tds(j).sgnm(i) = tds(jj).sgnm(ii) And
                                        tds(j).hgnm(i) = tds(jj).hgnm(ii) And
                                        tds(j).mfai(i) = tds(jj).mfai(ii) And
                                        tds(j).c0(i) = tds(jj).c0(ii) And
                                        tds(j).ck(i) = tds(jj).ck(ii) Then
                                        '以降の断面に同じ土質があれば
                                        tds(jj).BrushNum(ii) = tds(j).BrushNum(i)
                                    End If
                                End If
                            Next
                        End If
                    Next
                    i = i + 1
                    If flg = 0 Then k = k + 1
                Else
                    i = i + 1
                End If
            End While
        Next

    End Sub


End Module
