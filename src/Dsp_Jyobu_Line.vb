''' <summary>
''' Draws single segments given in model coordinates. It also deletes a line together with every
''' live block that uses it as an edge, and passes each such block to Del_Kent_Block_Data.
''' </summary>
Module Dsp_Jyobu_Line
    '描画(矢板）
    Public Sub Disp_Line(ByVal Grphc As Graphics, ByVal sx As Double, ByVal sy As Double, ByVal ex As Double, ByVal ey As Double, ByVal MyPen As Pen)
        Dim px1, py1, px2, py2 As Single

        px1 = pd.Gx + (sx - pd.kx) * pd.scl
        py1 = pd.Gy - (sy - pd.ky) * pd.scl
        px2 = pd.Gx + (ex - pd.kx) * pd.scl
        py2 = pd.Gy - (ey - pd.ky) * pd.scl
        '矢板
        Grphc.DrawLine(MyPen, px1, py1, px2, py2)
    End Sub

    '線分を一括削除
    Public Sub Del_Line_Data(ByVal lnno As Integer, ByRef jld As Jyobu_Line_Data, ByRef jbd As Jyobu_Block_Data, ByRef jkd As Jyobu_Kentouten_Data)
        Dim i, j As Integer
        ' -999 marks the line deleted, and the drawing loops skip entries with no <= 0.
        jld.no(lnno) = -999

        'ブロック確認
        For i = 0 To jbd.count - 1
            If jbd.no(i) > 0 Then
                For j = 0 To jbd.xycount(i) - 2
                    If jld.sno(lnno) = jbd.xyno(i, j) And jld.eno(lnno) = jbd.xyno(i, j + 1) Or _
                       jld.eno(lnno) = jbd.xyno(i, j) And jld.sno(lnno) = jbd.xyno(i, j + 1) Then
                        jbd.no(i) = -999
                        Exit For
                    End If
                Next

                ' Only a block marked in this pass reaches the cleanup, since already-deleted
                ' blocks were skipped above.
                If jbd.no(i) < 0 Then
                    Call Del_Kent_Block_Data(i, jkd)
                End If
            End If
        Next
    End Sub

End Module
