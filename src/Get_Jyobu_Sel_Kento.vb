''' <summary>
''' Returns the index in knt of the active entry nearest (mx, my) within gos, or -1 if none is. Each
''' entry's point is looked up in xy through kno, but the result indexes knt, not xy. The box test
''' shrinks to the best distance so far, and ties go to the later entry.
''' </summary>
Module Get_Jyobu_Sel_Kento

    '指定座標に一番近い基準点を選択

    Public Function Sel_Kent(knt As Jyobu_Kentouten_Data, xy As Jyobu_Zahyo_Data, mx As Double, my As Double, gos As Double) As Integer
        Dim i As Integer
        Dim wnn As Integer
        Dim wnt As Double
        Dim ll, mn As Double
        Dim wx, wy As Double
        wnn = -1
        wnt = gos
        ll = gos * gos

        For i = 0 To knt.count - 1

            If knt.no(i) <= 0 Then Continue For

            wx = Math.Abs(mx - xy.xx(knt.kno(i)))
            wy = Math.Abs(my - xy.yy(knt.kno(i)))

            If (wx > wnt) Then GoTo nxt
            If (wy > wnt) Then GoTo nxt

            mn = wx * wx + wy * wy

            If (mn > ll) Then GoTo nxt

            wnn = i
            wnt = Math.Sqrt(mn)
            ll = mn

nxt:
        Next

        Sel_Kent = wnn

    End Function

End Module
