''' <summary>
''' Draws a node as a one-pixel dot labelled with its display number.
''' </summary>
Module Dsp_Jyobu_Xy
    '描画（節点）
    Public Sub Disp_Xy(ByVal Grp_Jyobu As Graphics, ByVal no As Integer, ByVal xy As Jyobu_Zahyo_Data, ByVal MyPen As Pen, ByVal BrushColor As Brush)
        Dim i As Integer
        Dim no2 As Object

        Dim gx, gy As Single
        Dim mystr As String
        Dim MyFont As New Font("ＭＳ ゴシック", 11)

        gx = pd.Gx + (xy.xx(no) - pd.kx) * pd.scl
        gy = pd.Gy - (xy.yy(no) - pd.ky) * pd.scl
        Grp_Jyobu.DrawEllipse(MyPen, gx, gy, 1, 1)

        ' The label is the node's 1-based rank among live nodes, not its index. With node 1
        ' deleted, node 2 is labelled 2, and a deleted node gets no label.
        no2 = 1
        For i = 0 To xy.count - 1
            If xy.no(i) > 0 Then
                If i = no Then
                    mystr = Str(no2)
                    Grp_Jyobu.DrawString(mystr, MyFont, BrushColor, gx - Char_lengthP(mystr, 18), gy - 9)
                    Exit For
                End If
                no2 = no2 + 1
            End If
        Next
        MyFont.Dispose()
    End Sub
End Module
