''' <summary>
''' Returns the index of the active line (no &gt; 0) nearest (mx, my) within gos, or -1 if none is.
''' Distance is measured to the point funCal_asi computes for each line. The acceptance window
''' narrows to the best distance found so far.
''' </summary>
Module Get_Jyobu_Sel_Line

    '指定点から最も近い線分を取得 20180612

    Public Function Sel_Line(ln As Jyobu_Line_Data, xy As Jyobu_Zahyo_Data, mx As Double, my As Double, gos As Double) As Integer
        Dim i As Integer
        Dim wnn As Integer
        Dim wnt As Double
        Dim ll, mn As Double
        Dim wx1, wy1, wx2, wy2 As Double
        Dim yy, xx As Double
        wnn = -1

        wnt = gos
        ll = gos * gos

        For i = 0 To ln.count - 1

            If ln.no(i) <= 0 Then Continue For

            wx1 = xy.xx(ln.sno(i)) - mx
            wy1 = xy.yy(ln.sno(i)) - my
            wx2 = xy.xx(ln.eno(i)) - mx
            wy2 = xy.yy(ln.eno(i)) - my

            ' Skips a line when both of its ends lie beyond the current best distance on the same
            ' side in x or y; this is a cheap box test before funCal_asi.
            If (wx1 > wnt And wx2 > wnt) Then GoTo nxt
            If (wx1 < -wnt And wx2 < -wnt) Then GoTo nxt

            If (wy1 > wnt And wy2 > wnt) Then GoTo nxt
            If (wy1 < -wnt And wy2 < -wnt) Then GoTo nxt

            ' The origin is passed as the reference point, so xx and yy come back relative to the
            ' click and their squared length is compared directly; a nonzero return skips the
            ' line.
            If Cal_Suisen_Asi.funCal_asi(wx1, wy1, wx2, wy2, 0, 0, xx, yy) <> 0 Then
                GoTo nxt
            End If

            mn = xx * xx + yy * yy
            If (mn > ll) Then GoTo nxt

            wnn = i
            wnt = Math.Sqrt(mn)
            ll = mn
nxt:
        Next

        Sel_Line = wnn

    End Function

End Module
