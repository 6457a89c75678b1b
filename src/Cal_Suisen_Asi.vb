''' <summary>
''' Finds the foot of the perpendicular from C onto the line through A and B, writes it to xk and
''' yk, and returns -1 when A and B coincide. Otherwise it returns 0 if the foot lies on segment AB
''' and 1 if it lies outside.
''' </summary>
Module Cal_Suisen_Asi

    Public Function funCal_asi(ByVal xa As Double, ByVal ya As Double, ByVal xb As Double, ByVal yb As Double, ByVal xc As Double, _
                  ByVal yc As Double, ByRef xk As Double, ByRef yk As Double) As Integer

        '---------------------------------------------------------
        'ｳｨﾝﾄﾞｳｽﾞ付_ｺﾝﾋﾟｭｰﾀｸﾞﾗ_ﾍﾟｰｼﾞ２０７参照
        'R=(P0-P1).(P2-P1)/(P2-P1).(P2-P1)
        'V1.=(P2-P1)　
        'V2.=(P0-P1)
        'R=V2.V1/V1.V1　内積


        '---------------------------------------
        Dim r, d As Double
        Dim v1 As Double

        v1 = Cal_Tool.funCal_vec1(xa, ya, xb, yb, xa, ya, xc, yc)
        d = (xa - xb) * (xa - xb) + (ya - yb) * (ya - yb)

        ' When A and B coincide, xk and yk are left untouched.
        If ((Math.Abs(d)) < 0.0000000001) Then
            '    v1.v1=0ならば

            funCal_asi = -1
        Else

            r = v1 / d

            ' r = 0 gives A and r = 1 gives B, so r = 0.5 places the foot at the midpoint.
            xk = xa * (1 - r) + r * xb
            yk = ya * (1 - r) + r * yb

            If ((r <= 1 And r >= 0)) Then
                funCal_asi = 0
            Else
                funCal_asi = 1
            End If

        End If

    End Function
End Module
