''' <summary>
''' Returns the index of the active point (no &gt; 0) nearest (mx, my) within gos in the parallel
''' arrays, or -1 if none is. The box test uses the best distance so far, and equal distances go to
''' the later index.
''' </summary>
Module Get_Jyobu_Sel_Zahyo
    Public Function Sel_Zahyo(no() As Integer, xx() As Double, yy() As Double, count As Integer, mx As Double, my As Double, gos As Double) As Integer
        Dim i As Integer
        Dim wnn As Integer
        Dim wnt As Double
        Dim ll, mn As Double
        Dim wx, wy As Double
        wnn = -1

        wnt = gos
        ll = gos * gos

        For i = 0 To count - 1

            If (no(i) <= 0) Then Continue For

            wx = Math.Abs(mx - xx(i))
            wy = Math.Abs(my - yy(i))

            If (wx > wnt) Then GoTo nxt
            If (wy > wnt) Then GoTo nxt

            mn = wx * wx + wy * wy

            If (mn > ll) Then GoTo nxt

            wnn = i
            wnt = Math.Sqrt(mn)
            ll = mn
nxt:
        Next

        Sel_Zahyo = wnn
    End Function

End Module
