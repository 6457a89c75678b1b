''' <summary>
''' Numeric helpers: marume rounds a value to kt decimal places with help from Log10, funCal_vec1
''' and funCal_vec2 return the dot product and the z-component of the cross product of segments AB
''' and CD, and funAtn2 returns the angle of the point (X, y) in radians, in the range (-π, π].
''' marume reads the shared gMrm_Flag on every call to choose its rounding rule. funAtn2 shows a
''' message and returns -100 when both inputs are within 0.001 of zero.
''' </summary>
Module Cal_Tool

    ''' <summary>
    ''' Rounding mode for marume: 0 sends fractions within 0.0001 of a half to the even neighbour,
    ''' and any other value rounds halves up in magnitude.
    ''' </summary>
    Public gMrm_Flag As Integer 'DLL_IF.OCXより複写→陸
    Public Function marume(ByVal value As Double, _
                           ByVal kt As Double) As Double         ' ｸﾑ小数点以下ktに丸め

        Dim dvalue As Double
        Dim xx As Double
        Dim Flag As Integer

        If value = 0 Then
            marume = 0
            Exit Function
        End If
        Flag = 0
        If value < 0 Then
            Flag = 1
            value = -value
        End If
        ' Scaling moves the wanted digit into the units place: 1.234 with kt=2 becomes 123.4,
        ' which rounds to 123 and then back to 1.23.
        xx = 10 ^ kt
        value = value * xx

        '丸め処理
        If gMrm_Flag = 0 Then                           ' 四捨五入
            dvalue = value - Fix(value)
            ' A fraction this close to 0.5 counts as a tie and goes to the even integer, so 2.5
            ' gives 2 and 3.5 gives 4.
            If (dvalue > 0.4999) And (dvalue < 0.5001) Then
                If Fix(value) Mod 2 = 0 Then
                    value = Fix(value)
                Else
                    value = Fix(value) + 1
                End If
            Else
                ' The tiny term is about 1e-14 of the value (123.4 adds 1e-12). It lifts results
                ' that binary storage left just under the next integer before Fix truncates.
                value = value + 0.5 + (1 / 10 ^ (14 - Int(Log10(value))))
                value = Fix(value)
            End If

        Else
            value = value + 0.5 + (1 / 10 ^ (14 - Int(Log10(value))))
            value = Fix(value)
        End If
        value = value / xx                              ' 小数点以下にもどす
        If Flag = 1 Then value = -value
        marume = value

    End Function
    '
    ' 関数名　：Log10
    ' 機能　　：常用対数
    Public Function Log10(ByVal X As Double)

        Log10 = Math.Log(X) / Math.Log(10)
        Return Log10
    End Function 'Log10

    Public Function funCal_vec1(ByVal xa As Double, ByVal ya As Double,
                                ByVal xb As Double, ByVal yb As Double,
                                ByVal xc As Double, ByVal yc As Double,
                                ByVal xd As Double, ByVal yd As Double) As Double
        Return (xb - xa) * (xd - xc) + (yb - ya) * (yd - yc)
    End Function

    Public Function funCal_vec2(ByVal xa As Double, ByVal ya As Double,
                                ByVal xb As Double, ByVal yb As Double,
                                ByVal xc As Double, ByVal yc As Double,
                                ByVal xd As Double, ByVal yd As Double) As Double
        Return (xb - xa) * (yd - yc) - (yb - ya) * (xd - xc)
    End Function

    Public Function funAtn2(ByVal X As Double, y As Double) As Double
        Dim k As Double

        If (Math.Abs(X) <= 0.001) And (Math.Abs(y) <= 0.001) Then
            MsgBox("in Function funAtn2 データが不正か座標が近すぎます")
            funAtn2 = -100
            Return funAtn2
        End If

        If Math.Abs(X) >= Math.Abs(y) Then
            k = Math.Atan(y / X)
            If X < 0 Then
                If k <= 0 Then
                    k = 3.14159265358979 + k
                Else
                    k = k - 3.14159265358979
                End If
            End If
        Else
            k = Math.Atan(X / y)
            k = 3.14159265358979 / 2 - k
            If y < 0 Then
                If k <= 0 Then
                    k = 3.14159265358979 + k
                Else
                    k = k - 3.14159265358979
                End If
            End If
        End If
        funAtn2 = k
        Return funAtn2

    End Function
End Module
