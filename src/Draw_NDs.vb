' Draws a cross-section of a wall and the soil levels around it, plus load polygons read from a
' grid, in a PictureBox. Draw_Moshiki sets the pixel frame first. Mk_MIN_MAX_X and Mk_MIN_MAX_Y
' then set the value ranges. MK_Scl_Y must run before MK_Scl_X, because MK_Scl_X reads y_scl.
' Draw_Kozo and Draw_Kju then map values to pixels through the shared class fields, with row =
' Int((y_max - elevation) * y_scl), so higher elevations sit nearer the top.
Option Compare Text
Imports System.Math
Imports System.Drawing.Drawing2D
Public Class Draw_NDs
    ''' <summary>
    ''' Value range shown on each axis, and the pixels per unit derived from it by MK_Scl_X and
    ''' MK_Scl_Y.
    ''' </summary>
    Dim x_min As Double '表示最小数値(原点）
    Dim x_max As Double
    Dim y_min As Double
    Dim y_max As Double
    Dim x_scl As Double   'スケール
    Dim y_scl As Double
    ''' <summary>
    ''' Pixel frame inside the PictureBox, set by Draw_Moshiki.
    ''' </summary>
    Dim zx_min As Integer  '表示領域
    Dim zx_max As Integer
    Dim zy_min As Integer
    Dim zy_max As Integer
    Dim obFnt = New Font("ＭＳ ゴシック", 11)
    ''' <summary>
    ''' Multiplied by the font size to estimate a character's pixel height, which is used to centre
    ''' and offset labels.
    ''' </summary>
    Dim f_scl As Double = 1.33D
    Dim Dot_MPen As Drawing.Pen = New Drawing.Pen(Color.Magenta, 1)  'ペン作成（マジェンタ）
    ''' <summary>
    ''' Partly transparent fills: alpha 178 for load polygons, 76 for the soil, and an opaque fill
    ''' for the wall.
    ''' </summary>
    Dim PDosBrsh As Drawing.SolidBrush = New Drawing.SolidBrush(Color.FromArgb(178, Color.Orange.R, Color.Orange.G, Color.Orange.B))
    Dim Dos_Brsh As Drawing.SolidBrush = New Drawing.SolidBrush(Color.FromArgb(76, Color.Goldenrod.R, Color.Goldenrod.G, Color.Goldenrod.B))
    Dim Jbk_Brsh As Drawing.SolidBrush = New Drawing.SolidBrush(Color.FromArgb(255, Color.DimGray.R, Color.DimGray.G, Color.DimGray.B))
    Public Sub Draw_Moshiki(Pic_gm As PictureBox)
        ' Leaves a 10 px margin on the left, right and bottom and 20 px at the top.
        zx_min = Pic_gm.ClientRectangle.Left + 10
        zx_max = Pic_gm.ClientRectangle.Width - 10
        zy_min = Pic_gm.ClientRectangle.Top + 20
        zy_max = Pic_gm.ClientRectangle.Height - 10
        Dot_MPen.DashStyle = Drawing2D.DashStyle.Dash    '点線（マジェンタ）
    End Sub
    ''' <summary>
    ''' Scans grid rows until the first one with any of the first four cells empty, and takes the
    ''' extremes of cells 2 and 3 across the rows it read. Because max and min start at 0, the range
    ''' always includes zero. If any row was read, max is raised to at least 100; for example,
    ''' values 20 and 50 give a range of 0 to 100.
    ''' </summary>
    Public Sub Mk_MIN_MAX_X(Grid As AEC_GRID)
        Dim max As Double
        Dim min As Double
        Dim N As Integer = 0

        For i = 0 To Grid.Rows.Count - 1
            If (Grid.Rows(i).Cells(0).Value <> "") And (Grid.Rows(i).Cells(1).Value <> "") And (Grid.Rows(i).Cells(2).Value <> "") And (Grid.Rows(i).Cells(3).Value <> "") Then
                If max < Val(Grid.Rows(i).Cells(2).Value) Then
                    max = Val(Grid.Rows(i).Cells(2).Value)
                End If
                If max < Val(Grid.Rows(i).Cells(3).Value) Then
                    max = Val(Grid.Rows(i).Cells(3).Value)
                End If
                If min > Val(Grid.Rows(i).Cells(2).Value) Then
                    min = Val(Grid.Rows(i).Cells(2).Value)
                End If
                If min > Val(Grid.Rows(i).Cells(3).Value) Then
                    min = Val(Grid.Rows(i).Cells(3).Value)
                End If
                N = N + 1
            Else
                Exit For
            End If
        Next
        If N = 0 Then
            max = 0 : min = 0
        End If

        x_max = max
        x_min = min

        If N > 0 Then If max < 100 Then x_max = 100    '最小スケールは１００ｍｍ幅とする
    End Sub
    Public Sub Mk_MIN_MAX_Y()
        Dim ALW As Double
        Dim BLW As Double

        ' Pads the range between ground top and lower limit. A span under 10 gets 1 unit each way
        ' (2 and -3 become 3 and -4). A wider span gets 10% each way (3 and -12 become 4.5 and
        ' -13.5).
        y_max = WTN.jk.ti_tnb '地表面天端
        y_min = WTN.jk.kagen '土圧計算範囲下限
        If y_max = 0 And y_min = 0 Then
            ALW = 0
            BLW = 0
        ElseIf (y_max - y_min) < 10.0# Then
            ALW = y_max + 1
            BLW = y_min - 1
        Else
            ALW = y_max + (y_max - y_min) * 0.1
            BLW = y_min - (y_max - y_min) * 0.1
        End If
        y_min = BLW
        y_max = ALW
    End Sub
    Public Sub MK_Scl_X()
        Dim dx As Double
        Dim zx As Integer
        Dim Y_M As Double

        ' Half the frame width less 20 px, because the wall sits in the middle and loads extend to
        ' one side. A 400 px wide box gives 380 / 2 - 20 = 170; with a range of 100 that makes
        ' x_scl 1.7.
        zx = (zx_max - zx_min) / 2 - 20 '枠幅/2の半分幅
        dx = (x_max - x_min)
        If dx = 0 Then x_scl = 0 : Exit Sub     'ここはダミーに近い
        x_scl = zx / dx

        ' Recentres the vertical range on its midpoint with a height of zx / y_scl, using the
        ' y_scl from MK_Scl_Y.
        Y_M = (y_min + y_max) / 2
        y_min = Y_M - zx / y_scl / 2
        y_max = Y_M + zx / y_scl / 2
    End Sub
    Public Sub MK_Scl_Y()
        Dim dy As Double
        Dim zy As Integer
        Dim X_M As Double

        ' A 300 px high box gives zy = 290 - 20 = 270; a span of 18 gives y_scl 15. The recentring
        ' below keeps the same span and midpoint.
        zy = zy_max - zy_min
        dy = (y_max - y_min)
        If dy = 0 Then y_scl = 0 : Exit Sub      'ここはダミーに近い
        y_scl = zy / dy
        X_M = (y_min + y_max) / 2
        y_min = X_M - zy / y_scl / 2
        y_max = X_M + zy / y_scl / 2
    End Sub
    Public Sub Draw_Kozo(ByVal Pic_bm As Graphics)

        Dim px, mx, y, my, ypt, ty As Single
        Dim BZahyo(5) As Point
        Dim WZahyo(3) As Point
        Dim MSG As String
        Dim Index As Integer

        ' Exits before any drawing if the vertical scale was never set or the span was zero.
        If y_scl = 0 Then Exit Sub


        ypt = WTN.jk.kagen
        y = ypt
        ' my and ty are both the lower-limit row, so the white line drawn next runs level across
        ' the whole frame at the lower limit.
        my = Int((y_max - ypt) * y_scl)
        ty = Int((y_max - y) * y_scl)
        px = zx_min
        mx = zx_max
        '土質境界線描き  垂直線
        Pic_bm.DrawLine(Pens.White, px, my, mx, ty)

        'タイロッド取り付け位置線
        ypt = WTN.jk.ti_tnb
        y = ypt
        ' my becomes the ground-top row and mx the frame's horizontal centre; the wall spans mx -
        ' 30 to mx + 30.
        my = Int((y_max - ypt) * y_scl)
        mx = (zx_max + zx_min) / 2

        '土留地表面よりタイロッド取り付け位置まで土の埋戻し描き（地表面以下の天端とタイロッド取り付け位置の高さの間）
        Index = 0
        ' Six-point soil outline. It starts at the lower limit on the left, rises to the design
        ' seabed, and runs to the wall's left face. It then climbs to the ground top, crosses to
        ' the right edge, and drops back to the lower limit.
        ypt = WTN.jk.kagen
        BZahyo(Index).X = zx_min
        BZahyo(Index).Y = Int((y_max - ypt) * y_scl)
        Index = Index + 1

        ypt = WTN.jk.kt_lvl
        BZahyo(Index).X = zx_min
        BZahyo(Index).Y = Int((y_max - ypt) * y_scl)
        Index = Index + 1

        BZahyo(Index).X = mx - 30
        BZahyo(Index).Y = Int((y_max - ypt) * y_scl)
        Index = Index + 1

        BZahyo(Index).X = mx - 30
        BZahyo(Index).Y = my
        Index = Index + 1

        BZahyo(Index).X = zx_max
        BZahyo(Index).Y = my
        Index = Index + 1

        BZahyo(Index).X = zx_max
        BZahyo(Index).Y = BZahyo(0).Y

        Pic_bm.FillPolygon(Dos_Brsh, BZahyo)

        '壁体タイロッド高あり 引き抜き側位置　白抜き線

        Index = 0
        ' Wall rectangle from ground top down to the shelf bottom, 60 px wide, filled grey and
        ' outlined white.
        WZahyo(Index).X = mx - 30
        WZahyo(Index).Y = Int((y_max - WTN.jk.ti_tnb) * y_scl)
        Index = Index + 1

        WZahyo(Index).X = mx + 30
        WZahyo(Index).Y = Int((y_max - WTN.jk.ti_tnb) * y_scl)
        Index = Index + 1

        WZahyo(Index).X = mx + 30
        WZahyo(Index).Y = Int((y_max - WTN.jk.tn_tei) * y_scl)
        Index = Index + 1

        WZahyo(Index).X = mx - 30
        WZahyo(Index).Y = Int((y_max - WTN.jk.tn_tei) * y_scl)

        ' ty still holds the lower-limit row from the start, so the white line drawn after the
        ' outline runs down the wall's left face from ground top to the lower limit.
        Pic_bm.FillPolygon(Jbk_Brsh, WZahyo)           '根入れ
        Pic_bm.DrawPolygon(Pens.White, WZahyo)


        '引き抜き側線
        Pic_bm.DrawLine(Pens.White, mx - 30, my, mx - 30, ty)

        '文字の書き込み
        MSG = "壁体"
        ypt = (WTN.jk.ti_tnb + WTN.jk.tn_tei) / 2
        ty = Int((y_max - ypt) * y_scl)        '壁体文字高
        ' Centres the label on the wall: x is moved back by half the estimated text width (length
        ' × size × f_scl), and y by half a character height.
        Pic_bm.DrawString(MSG, obFnt, Brushes.White, CSng(mx - CSng(MSG.Length * obFnt.size * f_scl * 0.5)), CSng(ty - obFnt.size * f_scl * 0.5))


        '地表面天端高描き
        MSG = "地表面天端高"
        ypt = WTN.jk.ti_tnb
        ty = Int((y_max - ypt) * y_scl)
        Pic_bm.DrawLine(Dot_MPen, zx_min, ty, zx_max, ty)
        ' The name goes at the left edge and the value, formatted to three decimals, 10 px in from
        ' the right edge, both one character height above the dashed line.
        Pic_bm.DrawString(MSG, obFnt, Brushes.Lime, CSng(zx_min), CSng(ty - obFnt.size * f_scl))
        MSG = Format(ypt, "#0.000")
        Pic_bm.DrawString(MSG, obFnt, Brushes.Lime, CSng(zx_max - CSng(MSG.Length * obFnt.size * f_scl * 0.5) - 10), CSng(ty - obFnt.size * f_scl))

        '棚底面高描き
        MSG = "棚底面高"
        ypt = WTN.jk.tn_tei
        ty = Int((y_max - ypt) * y_scl)
        Pic_bm.DrawLine(Dot_MPen, zx_min, ty, zx_max, ty)
        ' This name and the seabed name are drawn starting at the line itself, not above it as the
        ' other level names are.
        Pic_bm.DrawString(MSG, obFnt, Brushes.Lime, CSng(zx_min), CSng(ty))
        MSG = Format(ypt, "#0.000")
        Pic_bm.DrawString(MSG, obFnt, Brushes.Lime, CSng(zx_max - CSng(MSG.Length * obFnt.size * f_scl * 0.5) - 10), CSng(ty - obFnt.size * f_scl))

        '設計海底面高描き
        MSG = "設計海底面高"
        ypt = WTN.jk.kt_lvl
        ty = Int((y_max - ypt) * y_scl)
        Pic_bm.DrawLine(Dot_MPen, zx_min, ty, zx_max, ty)
        Pic_bm.DrawString(MSG, obFnt, Brushes.Lime, CSng(zx_min), CSng(ty))
        MSG = Format(ypt, "#0.000")
        Pic_bm.DrawString(MSG, obFnt, Brushes.Lime, CSng(zx_max - CSng(MSG.Length * obFnt.size * f_scl * 0.5) - 10), CSng(ty - obFnt.size * f_scl))


        '土圧計算範囲下限高描き
        MSG = "土圧計算範囲下限高"
        ypt = WTN.jk.kagen
        ty = Int((y_max - ypt) * y_scl)
        Pic_bm.DrawLine(Dot_MPen, zx_min, ty, zx_max, ty)
        Pic_bm.DrawString(MSG, obFnt, Brushes.Lime, CSng(zx_min), CSng(ty - obFnt.size * f_scl))
        MSG = Format(ypt, "#0.000")
        Pic_bm.DrawString(MSG, obFnt, Brushes.Lime, CSng(zx_max - CSng(MSG.Length * obFnt.size * f_scl * 0.5) - 10), CSng(ty - obFnt.size * f_scl))

    End Sub
    ''' <summary>
    ''' Draws one trapezoid for each complete grid row. Cells 0 and 1 are the top and bottom
    ''' elevations, and cells 2 and 3 the values there. Incomplete rows are skipped rather than
    ''' ending the loop.
    ''' </summary>
    Public Sub Draw_Kju(ByVal Pic_bm As Graphics, ByVal Grid As AEC_GRID, Index As Integer, sw As Integer)
        Dim Zahyo(3) As Point
        Dim X1, X2, Y1, Y2 As Double
        Dim px, py, qx, qy As Single
        Dim q_pt As Single
        Dim kt_lvl As Single
        Dim I As Integer
        Dim Idx As Integer

        If x_scl = 0 Then Exit Sub

        px = (zx_max + zx_min) / 2
        ' Index 0 draws values to the right and 1 to the left. Any other Index leaves the
        ' multiplier at 0, so every vertex lands on the baseline.
        Select Case Index
            Case 0
                kt_lvl = 1
            Case 1
                kt_lvl = -1
            Case Else
        End Select


        ' sw 0 anchors the polygons on the wall's left face; any other value anchors them on the
        ' right face.
        Select Case sw
            Case 0 '地表面から
                q_pt = px - 30
            Case Else     '法線に垂直なタイロッドの場合
                q_pt = px + 30
        End Select


        For i = 0 To Grid.Rows.Count - 1
            If (Grid.Rows(i).Cells(0).Value <> "") And (Grid.Rows(i).Cells(1).Value <> "") And (Grid.Rows(i).Cells(2).Value <> "") And (Grid.Rows(i).Cells(3).Value <> "") Then
                Y1 = Val(Grid.Rows(i).Cells(0).Value)
                Y2 = Val(Grid.Rows(i).Cells(1).Value)
                X1 = Val(Grid.Rows(i).Cells(2).Value)
                X2 = Val(Grid.Rows(i).Cells(3).Value)

                ' Offset from the baseline is Int((value - x_min) * x_scl) times the direction.
                ' For example, 50 with x_min 0 and x_scl 1.7 gives 85 px, drawn to the left when
                ' Index is 1.
                px = CSng(Int((X1 - x_min) * x_scl) * kt_lvl + q_pt)
                py = CSng(Int((y_max - Y1) * y_scl))

                qx = CSng(Int((X2 - x_min) * x_scl) * kt_lvl + q_pt)
                qy = CSng(Int((y_max - Y2) * y_scl))


                ' Vertices run baseline at top, value at top, value at bottom, baseline at bottom,
                ' so values that vary linearly with depth show as a trapezoid.
                Idx = 0
                Zahyo(Idx).X = q_pt
                Zahyo(Idx).Y = py
                Idx = Idx + 1

                Zahyo(Idx).X = px
                Zahyo(Idx).Y = py
                Idx = Idx + 1

                Zahyo(Idx).X = qx
                Zahyo(Idx).Y = qy
                Idx = Idx + 1

                Zahyo(Idx).X = q_pt
                Zahyo(Idx).Y = qy

                Pic_bm.FillPolygon(PDosBrsh, Zahyo)    'ポリゴン

            End If
        Next

    End Sub
End Class
