' Zooms the shared view pd by 1.2 when SclSw is 0 and by 0.8 otherwise, around a given point,
' refusing any step that would take the scale outside 2.5..10000.
Option Explicit On
Module Draw_Dan
    '################################################################################
    Public Sub Set_Dan_scl(ByVal SclSw As Integer, ByVal kx As Double, ByVal ky As Double)
        Dim f As Double
        If SclSw = 0 Then
            f = 1.2
        Else
            f = 0.8
        End If
        If (pd.scl * f > 10000) Then Exit Sub  '表示スケールが大きすぎの時は、その変更をしない　a=25cmまで
        If (pd.scl * f < 2.5) Then Exit Sub '縮小が2.5以下の時は、その変更をしない。
        pd.scl = pd.scl * f
        If SclSw = 0 Then
            ' Offsets use the new scale, with y moving opposite to x; from scl 100, zooming in
            ' with kx-Gx = 60 moves kx by 60/120/5 = 0.1.
            pd.kx = pd.kx + (kx - pd.Gx) / pd.scl / 5
            pd.ky = pd.ky - (ky - pd.Gy) / pd.scl / 5
        Else
            pd.kx = pd.kx - (kx - pd.Gx) / pd.scl / 5
            pd.ky = pd.ky + (ky - pd.Gy) / pd.scl / 5
        End If
        Exit Sub
    End Sub
End Module
