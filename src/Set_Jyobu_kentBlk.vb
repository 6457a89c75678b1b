Module Set_Jyobu_kentBlk

    '*********************************************************
    '	Set_Kent_Blk_Data
    '
    '	機能　：検討点描画ブロックの設定
    '	返り値：無し
    '	引数　：no As Integer：検討点データのindex
    '           count   As Integer bno,swの要素数
    '           sw()   As Integer：         ブロック描画フラグ
    '           bno()   As Integer：        条部境界データのindex
    '           jkd As Jyobu_Kentouten_Data：条部検討点データ
    '
    '	備考　：
    '*********************************************************
    Public Sub Set_Kent_Blk_Data(ByVal no As Integer, ByVal count As Integer, ByVal sw() As Integer, ByVal bno() As Integer, ByRef jkd As Jyobu_Kentouten_Data)
        ' Rebuilds point no's block list from the bno(i) entries whose sw(i) > 0, keeping input
        ' order.
        Dim i, j As Integer

        j = 0
        For i = 0 To count - 1
            If sw(i) > 0 Then j = j + 1
        Next i
        ' Grows the columns to the selected count plus 50 spare.
        If j > UBound(jkd.bno, 2) Then
            ReDim Preserve jkd.bno(UBound(jkd.bno, 1), j + 50)
        End If
        jkd.bcount(no) = 0
        For i = 0 To count - 1
            If sw(i) > 0 Then
                jkd.bno(no, jkd.bcount(no)) = bno(i)
                jkd.bcount(no) = jkd.bcount(no) + 1
            End If
        Next i

    End Sub

End Module
