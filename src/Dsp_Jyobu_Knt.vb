''' <summary>
''' Draws support points with the same model-to-pixel mapping as the main view. Each support gets a
''' labelled 8 px circle, and each listed earth-pressure node gets a labelled 6 px square.
''' </summary>
Module Dsp_Jyobu_Knt

    '描画（鉛直支点）
    Public Sub Disp_Knt(ByVal Grp_Jyobu As Graphics, ByVal no As Integer, ByVal knt As Jyobu_Kentouten_Data, ByVal xy As Jyobu_Zahyo_Data, ByVal MyPen As Pen, ByVal BrushColor As Brush)
        Dim gx, gy As Single

        ' knt.kno maps a support to a node index in xy, and that node's coordinates position the
        ' mark.
        gx = pd.Gx + (xy.xx(knt.kno(no)) - pd.kx) * pd.scl
        gy = pd.Gy - (xy.yy(knt.kno(no)) - pd.ky) * pd.scl
        Call Disp_Knt_No(Grp_Jyobu, no, gx, gy, knt, BrushColor)
        ' The 8x8 circle's top-left corner is at (gx-4, gy-4), so its centre sits on
        ' the node.
        Grp_Jyobu.DrawEllipse(MyPen, gx - 4, gy - 4, 8, 8)
    End Sub

    '描画（鉛直支点の番号）
    Public Sub Disp_Knt_No(ByVal Grp_Jyobu As Graphics, ByVal no As Integer, ByVal px As Single, ByVal py As Single, ByVal knt As Jyobu_Kentouten_Data, ByVal BrushColor As Brush)
        Dim mystr As String
        Dim MyFont As New System.Drawing.Font("ＭＳ ゴシック", 11)
        ' The label shows knt.no, the support's own number. Str puts a leading space before
        ' non-negative numbers.
        mystr = Str(knt.no(no))
        ' The text starts at the node's x and 9 px above it.
        Grp_Jyobu.DrawString(mystr, MyFont, BrushColor, px, py - 9)
        MyFont.Dispose()
    End Sub

    '描画(土圧計算開始終了点  ）
    Public Sub Disp_Knt_Doatu(ByVal Grp_Jyobu As Graphics, ByVal no As Integer, ByVal dno As Integer, ByVal xy As Jyobu_Zahyo_Data, ByVal MyPen As Pen, ByVal BrushColor As Brush)
        Dim gx, gy As Single
        Dim mystr As String
        Dim MyFont As New System.Drawing.Font("ＭＳ ゴシック", 11)

        gx = pd.Gx + (xy.xx(dno) - pd.kx) * pd.scl
        gy = pd.Gy - (xy.yy(dno) - pd.ky) * pd.scl
        ' Four lines trace a square 6 px on a side centred on the node, running clockwise on
        ' screen from (gx - 3, gy - 3).
        Grp_Jyobu.DrawLine(MyPen, gx - 3, gy - 3, gx + 3, gy - 3)
        Grp_Jyobu.DrawLine(MyPen, gx + 3, gy - 3, gx + 3, gy + 3)
        Grp_Jyobu.DrawLine(MyPen, gx + 3, gy + 3, gx - 3, gy + 3)
        Grp_Jyobu.DrawLine(MyPen, gx - 3, gy + 3, gx - 3, gy - 3)

        ' The label is the sequence number passed in by the caller, not dno.
        mystr = Str(no)
        Grp_Jyobu.DrawString(mystr, MyFont, BrushColor, gx, gy - 9)
        MyFont.Dispose()
    End Sub

End Module
