' Puts each block's polygon into one vertex order. For blocks with a positive no, it reads the
' points from jzd, drops repeated points, and adds up the angle Cal_Sit gives at every vertex.
' When the total is not (n-2)π, it reverses that block's index list in jbd in place.
' Chk_and_Sort_XYNO applies this to the shared WTN data.
Option Explicit On

Module Chk_Sort_XYNO
    Public Sub Chk_and_Sort_XYNO()
        Chk_and_Sort_XYNO_(WTN.jzd, WTN.jbd)
    End Sub
    Public Sub Chk_and_Sort_XYNO_(ByRef jzd As Jyobu_Zahyo_Data, ByRef jbd As Jyobu_Block_Data)
        Dim i As Integer, k As Integer, j As Integer, ii As Integer, xy As Integer, dd_int As Integer
        Dim dz_int() As Integer
        Dim dz() As Double, dy() As Double
        Dim sit0 As Double
        Dim PI As Double
        Dim w_sit2 As Double
        PI = System.Math.Acos(-1)
        For k = 0 To jbd.count - 1
            If jbd.no(k) > 0 Then
                ReDim dz_int(jbd.xycount(k) - 1)
                ReDim dz_int(0 To jbd.xycount(k) - 1)
                ReDim dz(0 To jbd.xycount(k) - 1)
                ReDim dy(0 To jbd.xycount(k) - 1)
                For i = 0 To jbd.xycount(k) - 1
                    ' dz_int keeps the original indices uncompacted, so a reversal writes back
                    ' every entry, repeats included.
                    dz_int(i) = jbd.xyno(k, i)
                    dz(i) = jzd.xx(jbd.xyno(k, i))
                    dy(i) = jzd.yy(jbd.xyno(k, i))
                Next i
                sit0 = 0
                xy = 0
                ' The last listed point stays out of both the comparison and the angle sum; for
                ' A,B,B,C,A one B is dropped and the triangle A,B,C is summed.
                dd_int = jbd.xycount(k) - 1
                i = 0
                Do While i < dd_int - xy
                    j = i + 1
                    Do While j < dd_int - xy
                        If i <> j Then
                            If (Math.Abs(dz(i) - dz(j)) < 0.0001) And (Math.Abs(dy(i) - dy(j)) < 0.0001) Then '20190325
                                For ii = j To dd_int - 1
                                    dz(ii) = dz(ii + 1)
                                    dy(ii) = dy(ii + 1)
                                Next ii
                                xy = xy + 1
                                ' Stepping j back re-tests the point just shifted into slot j, and
                                ' each removal shrinks both loop bounds by one.
                                j = j - 1
                            End If
                        End If
                        j = j + 1
                    Loop
                    i = i + 1
                Loop
                dd_int = dd_int - xy
                For i = 0 To dd_int - 1
                    j = i - 1
                    If j < 0 Then j = dd_int - 1
                    ii = i + 1
                    If ii > dd_int - 1 Then ii = 0
                    w_sit2 = Cal_Sit(dz(i), dy(i), dz(j), dy(j), dz(ii), dy(ii)) '2017/10/08a
                    sit0 = sit0 + w_sit2
                Next i
                ' With y upward, the clockwise square (0,0),(0,1),(1,1),(1,0) gives π/2 per
                ' corner, 2π in all, and is kept; the counterclockwise order gives 3π/2 each, 6π
                ' in all, and is reversed.
                If Math.Abs(PI * (dd_int - 2) - sit0) < 0.0001 Then
                    sit0 = 0
                Else
                    j = jbd.xycount(k) - 1
                    For i = 0 To jbd.xycount(k) - 1
                        jbd.xyno(k, i) = dz_int(j)
                        j = j - 1
                    Next i
                    sit0 = 1
                End If
            End If
        Next k
    End Sub
    '
    ' 3点の角度計算 x1,y1,x2,y2,x3,y3 指定:1-2-3の角度
    '
    Function Cal_Sit(ByVal x1 As Double, ByVal y1 As Double, ByVal x2 As Double, ByVal y2 As Double, ByVal x3 As Double, ByVal y3 As Double) As Double
        Dim i As Integer
        Dim sss As Double
        Dim anc(1) As Double
        Dim cosTh As Double
        Dim sinTh As Double
        Dim th(1) As Double
        Dim xs(1) As Double, ys(1) As Double, qq(1) As Integer, ttt As Double, PI As Double
        Dim Ax As Double, Ay As Double
        PI = System.Math.Acos(-1)
        xs(0) = x2 - x1
        ys(0) = y2 - y1
        xs(1) = x3 - x1
        ys(1) = y3 - y1
        Ax = 10   '任意のベクトル(Ax,Ay)を設定する
        Ay = 0
        ' A zero-length vector has no direction, so 0 is returned.
        If ((xs(0) = 0 And ys(0) = 0) Or (xs(1) = 0 And ys(1) = 0)) Then
            Cal_Sit = 0
            Exit Function
        Else
            For i = 0 To 1
                anc(i) = 10                                       '20170801
                sss = Math.Sqrt(xs(i) ^ 2 + ys(i) ^ 2)       '20170802
                ' Dotting with (10,0) and dividing by 10 times the length leaves x/length, so th
                ' is the direction from the positive x axis in 0..π.
                cosTh = (xs(i) * Ax + ys(i) * Ay) / (anc(i) * sss) 'ベクトルanの方向余弦
                th(i) = System.Math.Acos(cosTh)
                ' Vectors with negative y become 2π minus th, giving a full direction in [0, 2π);
                ' (0,-1) goes from π/2 to 3π/2.
                If (xs(i) >= 0 And ys(i) >= 0) Then
                    qq(i) = 0
                Else
                    If (xs(i) < 0 And ys(i) >= 0) Then
                        qq(i) = 1
                    Else
                        If (xs(i) < 0 And ys(i) < 0) Then
                            qq(i) = 2
                            th(i) = 2 * PI - th(i)
                        Else
                            qq(i) = 3
                            th(i) = 2 * PI - th(i)
                        End If
                    End If
                End If
            Next i
            ' Wrapped into [0, 2π), the result is the counterclockwise turn from the vector toward
            ' point 2 to the one toward point 3.
            ttt = th(1) - th(0)
            If (ttt < 0) Then
                ttt = ttt + 2 * PI
            End If
            Cal_Sit = ttt
            Exit Function
        End If
    End Function
End Module
