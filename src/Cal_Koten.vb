''' <summary>
''' Finds a crossing point of segment AB with segment CD from four funCal_vec2 results. It returns
''' the point through xk and yk, and returns a code saying whether the point lies within each
''' segment.
''' </summary>
Module Cal_Koten
    Public Function funCal_ktn(ByVal xa As Double, ByVal ya As Double, ByVal xb As Double, ByVal yb As Double, ByVal xc As Double, ByVal yc As Double, ByVal xd As Double, ByVal yd As Double, ByRef xk As Double, ByRef yk As Double) As Integer
        Dim d1 As Double = funCal_vec2(xa, ya, xb, yb, xc, yc, xd, yd)
        Dim d2 As Double = funCal_vec2(xc, yc, xd, yd, xa, ya, xb, yb)
        Dim n1 As Double = funCal_vec2(xa, ya, xc, yc, xc, yc, xd, yd)
        Dim n2 As Double = funCal_vec2(xc, yc, xa, ya, xa, ya, xb, yb)

        ' When d1 is nearly zero no crossing is computed: the result is -1 and xk, yk keep their
        ' incoming values.
        If Math.Abs(d1) < 1.0E-10 Then
            funCal_ktn = -1
        Else
            Dim t1 As Double = n1 / d1
            Dim t2 As Double = n2 / d2

            ' The point is interpolated along whichever segment has the smaller parameter
            ' magnitude.
            If Math.Abs(t1) <= Math.Abs(t2) Then
                xk = xa * (1 - t1) + t1 * xb
                yk = ya * (1 - t1) + t1 * yb
            Else
                xk = xc * (1 - t2) + t2 * xd
                yk = yc * (1 - t2) + t2 * yd
            End If

            ' Bit 1 is set when the point lies outside AB and bit 2 when it lies outside CD; for
            ' example t1=0.5 and t2=1.4 give 2.
            funCal_ktn = 0
            If t1 < 0 Or t1 > 1 Then funCal_ktn = funCal_ktn + 1
            If t2 < 0 Or t2 > 1 Then funCal_ktn = funCal_ktn + 2
        End If
    End Function
End Module
