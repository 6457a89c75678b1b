''' <summary>
''' Adds a block-boundary entry to a Jyobu_Block_Data and draws it. Set_Blk_Data reuses the first
''' slot whose number is negative; otherwise it appends after the last entry and grows the arrays in
''' steps of 50 as needed. It then gives the entry the smallest positive number not already taken
''' and hands the entry's index back through bno.
''' </summary>
Module Set_Jyobu_Blk

    '*********************************************************
    '	Set_Blk_Data
    '
    '	機能　：条部境界の設定
    '	返り値：無し
    '	引数　：Grp_Jyobu As Graphics 描画用Graphicsオブジェクト
    '		    bno As Integer 条部境界データのindex
    '		    bcount As Integer xyno()の配列数
    '           bpoint()   As Integer  xyno()の値
    '           mx As Double マウスのx座標
    '           my As Double マウスのy座標
    '		    jzd As Jyobu_Zahyo_Data 条部座標値
    '		    jbd As Jyobu_Block_Data 条部境界データ
    '           jkd As Jyobu_Kentouten_Data 条部検討点データ
    '
    '	備考　：
    '*********************************************************
    Public Sub Set_Blk_Data(ByVal Grp_Jyobu As Graphics,
                            ByRef bno As Integer,
                            ByVal bcount As Integer, ByVal bpoint() As Integer, ByVal mx As Double, ByVal my As Double,
                            ByRef jzd As Jyobu_Zahyo_Data,
                            ByRef jbd As Jyobu_Block_Data,
                            ByVal jkd As Jyobu_Kentouten_Data)

        Dim i, ii, flag1, f, k As Integer
        Dim xyn(,) As Integer
        Dim agnm(,) As Double
        Dim flg_del As Integer

        'Ｗｉｎのコピー開始********************************************************************************
        '#解析指示#20040114 ファイルへ書出すから配列数に異常が出る
        flg_del = 0
        ' If no negative number is found, the loop ends with i equal to count, so k becomes the
        ' append position (0 for an empty set).
        For i = 0 To jbd.count - 1
            If jbd.no(i) < 0 Then
                flg_del = 1
                Exit For
            End If
        Next i
        k = i

        '実体の記憶
        ReDim xyn(UBound(jbd.xyno, 1), UBound(jbd.xyno, 2))
        ReDim agnm(UBound(jbd.gnm, 1), 3)

        For i = 0 To jbd.count - 1
            For ii = 0 To jbd.xycount(i) - 1
                xyn(i, ii) = jbd.xyno(i, ii)
            Next ii
            agnm(i, 0) = jbd.gnm(i, 0)
            agnm(i, 1) = jbd.gnm(i, 1)
            agnm(i, 2) = jbd.gnm(i, 2)
        Next i

        'ボタンによる追加の場合には配列の数を増やします
        '#解析指示#20040114 ファイルへ書出すから配列数に異常が出る
        If flg_del = 0 Then
            If jbd.count + 1 > UBound(jbd.no, 1) Then
                '実体を記憶しないタイプ
                ReDim Preserve jbd.no(UBound(jbd.no, 1) + 50)
                ReDim Preserve jbd.xx(UBound(jbd.xx, 1) + 50)
                ReDim Preserve jbd.yy(UBound(jbd.yy, 1) + 50)
                ReDim Preserve jbd.xycount(UBound(jbd.xycount, 1) + 50)
                ReDim Preserve jbd.bname(UBound(jbd.bname, 1) + 50)
                ReDim jbd.xyno(UBound(jbd.xyno, 1) + 50, UBound(jbd.xyno, 2))
                ReDim jbd.gnm(UBound(jbd.xycount, 1) + 50, 3)
            End If
        End If

        'ブロック構成点数の確認
        If bcount > UBound(jbd.xyno, 2) Then
            ' Widens the point columns so index bcount fits. This also clears the array, which the
            ' restore loop then refills.
            ReDim jbd.xyno(UBound(jbd.xyno, 1), bcount + 50)
        End If

        '記憶してた実体をもどす
        For i = 0 To jbd.count - 1
            For ii = 0 To jbd.xycount(i) - 1
                jbd.xyno(i, ii) = xyn(i, ii)
            Next ii
            jbd.gnm(i, 0) = agnm(i, 0)
            jbd.gnm(i, 1) = agnm(i, 1)
            jbd.gnm(i, 2) = agnm(i, 2)
        Next i

        '
        i = 1
        Do
            flag1 = 0
            For f = 0 To jbd.count - 1
                ' Because of Abs, deleted entries keep their numbers: with numbers 1, -2 and 3,
                ' the loop steps 1→2→3→4 and the new entry gets 4.
                If i = Math.Abs(jbd.no(f)) Then
                    i = i + 1
                    flag1 = 1
                    Exit For
                End If
            Next f
            If flag1 = 0 Then Exit Do
        Loop
        jbd.no(k) = i
        jbd.xx(k) = mx
        jbd.yy(k) = my
        jbd.xycount(k) = bcount
        ' Copies bcount+1 values, so bpoint must have an element at index bcount.
        For ii = 0 To bcount
            jbd.xyno(k, ii) = bpoint(ii)
        Next ii
        jbd.gnm(k, 0) = 0
        jbd.gnm(k, 1) = 0
        jbd.gnm(k, 2) = 0
        'Ｗｉｎのコピー終了********************************************************************************
        If flg_del = 0 Then
            jbd.count = jbd.count + 1
        End If
        Call Disp_Blk(Grp_Jyobu, k, jbd, jkd, jzd, 0)
        bno = k

    End Sub

End Module
