' Draws one block of a plan view and the numbered points belonging to it, and removes a block and
' its references. Each world coordinate maps to the screen through pd as Gx + (x - kx) * scl
' across and Gy - (y - ky) * scl down, so world y grows upward. Disp_Blk fills the block, labels
' it, then marks the coordinate and check points.
Imports System.Math
Imports System.Runtime.InteropServices

Module Dsp_Jyobu_Block

    <StructLayout(LayoutKind.Sequential)>
    Structure POINTAPI
        Dim x As Double
        Dim y As Double
    End Structure

    ''' <summary>
    ''' cl selects the colours: 0 for normal grey with cyan text, 1 for translucent olive with
    ''' yellow text, anything else for black.
    ''' </summary>
    Public Sub Disp_Blk(ByVal Grp_Jyobu As Graphics, ByVal no As Integer, ByVal blk As Jyobu_Block_Data, ByVal knt As Jyobu_Kentouten_Data, ByVal xy As Jyobu_Zahyo_Data, ByVal cl As Integer)

        Dim i As Integer
        Dim xpt As Single
        Dim ypt As Single
        Dim Pbrush As Drawing.Brush
        Dim Pbrush_txt As Drawing.Brush

        If cl = 0 Then                      '通常の色
            Pbrush = New Drawing.SolidBrush(Color.FromArgb(255, Color.Gray))
            Pbrush_txt = New Drawing.SolidBrush(Color.FromArgb(255, Color.Cyan))
        ElseIf cl = 1 Then                  '補助表示 黄色
            Pbrush = New Drawing.SolidBrush(Color.FromArgb(100, Color.Olive))
            Pbrush_txt = New Drawing.SolidBrush(Color.FromArgb(255, Color.Yellow))
        Else                                '未使用では色を表示しない
            Pbrush = New Drawing.SolidBrush(Color.FromArgb(255, Color.Black))
            Pbrush_txt = New Drawing.SolidBrush(Color.FromArgb(255, Color.Black))
        End If

        Call Disp_Blk_Fill(Grp_Jyobu, no, blk, xy, Pbrush)

        xpt = CSng((pd.Gx + (blk.xx(no) - pd.kx) * pd.scl))
        ypt = CSng((pd.Gy - (blk.yy(no) - pd.ky) * pd.scl))
        Call Disp_Blk_No(Grp_Jyobu, no, xpt, ypt, blk, Pbrush_txt)

        ' Only entries whose number is above 0 are drawn: coordinate points in white and check
        ' points in red. The brushes created above are disposed after use.
        For i = 0 To xy.count - 1
            If xy.no(i) > 0 Then
                Call Disp_Xy(Grp_Jyobu, i, xy, Pens.White, Brushes.White)
            End If
        Next i

        For i = 0 To knt.count - 1
            If knt.no(i) > 0 Then
                Call Disp_Knt(Grp_Jyobu, i, knt, xy, Pens.Red, Brushes.Red)
            End If
        Next i

        Pbrush.Dispose()
        Pbrush_txt.Dispose()

    End Sub

    Public Sub Disp_Blk_Fill(ByVal Grphc As Graphics, ByVal no As Integer, ByVal blk As Jyobu_Block_Data, ByVal xy As Jyobu_Zahyo_Data, ByVal BrushColor As Drawing.Brush)

        Dim i As Integer

        ' The polygon's vertices are the coordinate points listed in xyno for this block, in
        ' order, converted to whole-pixel Points.
        Dim win(blk.xycount(no) - 1) As Point
        For i = 0 To CInt(blk.xycount(no) - 1)
            win(i).X = pd.Gx + (xy.xx(blk.xyno(no, i)) - pd.kx) * pd.scl
            win(i).Y = pd.Gy - (xy.yy(blk.xyno(no, i)) - pd.ky) * pd.scl
        Next
        Grphc.FillPolygon(BrushColor, win)

    End Sub

    Public Sub Disp_Blk_BNo(ByVal Grp_Jyobu As Graphics, ByVal no As Integer, ByVal blk As Jyobu_Block_Data, ByVal BrushColor As Drawing.Brush)


        Dim xpt As Single
        Dim ypt As Single

        xpt = CSng((pd.Gx + (blk.xx(no) - pd.kx) * pd.scl))
        ypt = CSng((pd.Gy - (blk.yy(no) - pd.ky) * pd.scl))
        Call Disp_Blk_No(Grp_Jyobu, no, xpt, ypt, blk, BrushColor)


    End Sub

    Public Sub Disp_Blk_No(ByVal Grp_Jyobu As Graphics, ByVal no As Integer, ByVal px As Single, ByVal py As Single, ByVal blk As Jyobu_Block_Data, ByVal BrushColor As Drawing.Brush)

        Dim msg As String
        ' A font is created and disposed on every call. The label is centred horizontally using
        ' half of Char_lengthP(msg, 18) and raised by 9 px.
        Dim jFont As Font = New Font("ＭＳ ゴシック", 13)

        msg = NumToAlpha(blk.no(no)) 'その場をSTRDUPで置き換える
        Grp_Jyobu.DrawString(msg, jFont, BrushColor, CSng((px - Char_lengthP(msg, 18) * 0.5)), CSng(py - 9))
        jFont.Dispose()
    End Sub

    ''' <summary>
    ''' Removes every occurrence of bno from each active check point's block list, in two passes.
    ''' Matches are first marked with -999, then removed from the end backwards so shifting does not
    ''' skip entries. For example, the list 3, 5, 3 with bno 3 becomes 5, with bcount 1.
    ''' </summary>
    Public Sub Del_Kent_Block_Data(ByVal bno As Integer, ByVal knt As Jyobu_Kentouten_Data)

        Dim n As Integer
        Dim no As Integer

        For n = 0 To knt.count - 1
            If knt.no(n) > 0 Then
                For no = 0 To knt.bcount(n) - 1
                    If bno = knt.bno(n, no) Then
                        knt.bno(n, no) = -999
                    End If
                Next no
                For no = knt.bcount(n) - 1 To 0 Step -1
                    If knt.bno(n, no) = -999 Then
                        For i = no To knt.bcount(n) - 2
                            knt.bno(n, i) = knt.bno(n, i + 1)
                        Next i
                        knt.bcount(n) = knt.bcount(n) - 1
                    End If
                Next no
            End If
        Next n
    End Sub

    Public Sub Del_Block_Data(ByVal bno As Integer)

        ' Marks the block as deleted with -999, then removes its references from the check-point
        ' data.
        WTN.jbd.no(bno) = -999
        Call Del_Kent_Block_Data(bno, WTN.jkd)

    End Sub

End Module
