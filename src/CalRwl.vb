''' <summary>
''' Interpolates upward from lwl toward hwl, taking two thirds of the span when asw is 1 and
''' otherwise the full span, then passes the result through Cal_Tool.marume with 2.
''' </summary>
Module CalRwl
    Public Function Cal_Rwl(ByVal hwl As Double, ByVal lwl As Double, ByVal asw As Integer) As Double

        Dim rwls, t As Double
        Dim hs, ls As Double
        hs = hwl
        ls = lwl

        If (asw = 1) Then
            t = 2 / 3
        Else
            t = 1
        End If

        rwls = Cal_Tool.marume(ls + t * (hs - ls), 2)
        Cal_Rwl = rwls
    End Function

End Module
