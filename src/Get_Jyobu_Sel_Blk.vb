''' <summary>
''' Returns the index of the active block (no &gt; 0) whose point lies nearest (mx, my) within
''' distance gos, or -1 if none does. The box test uses the best distance found so far, so the
''' window shrinks as closer points turn up; equal distances go to the later index.
''' </summary>
Module Get_Jyobu_Sel_Blk

    Public Function Sel_Blk(blk As Jyobu_Block_Data, mx As Double, my As Double, gos As Double) As Integer
        Dim i As Integer
        Dim wnn As Integer
        Dim wnt As Double
        Dim ll, mn As Double
        Dim wx, wy As Double
        wnn = -1

        wnt = gos
        ll = gos * gos
        For i = 0 To blk.count - 1

            If (blk.no(i) <= 0) Then Continue For

            wx = Math.Abs(mx - blk.xx(i))
            wy = Math.Abs(my - blk.yy(i))

            If (wx > wnt) Then GoTo nxt
            If (wy > wnt) Then GoTo nxt

            mn = (wx * wx + wy * wy)

            If (mn > ll) Then GoTo nxt

            wnn = i
            wnt = Math.Sqrt(mn)
            ll = mn
nxt:
        Next

        Sel_Blk = wnn

    End Function
End Module
