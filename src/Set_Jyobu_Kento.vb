''' <summary>
''' Appends a check-point entry to a Jyobu_Kentouten_Data and draws it in red. Set_Kent_Data writes
''' the entry at index count and returns that index through ano. When the arrays are full it grows
''' them by 50, saving and restoring the two-dimensional bno and dno lists around the resize. It
''' numbers the entry with the smallest positive number not yet used.
''' </summary>
Module Set_Jyobu_Kento

    '*********************************************************
    '	Set_Kent_Data
    '
    '	機能　：検討位置の設定
    '	返り値：無し
    '	引数　：Grp_Jyobu As Graphics 描画用Graphicsオブジェクト
    '           ano   As Integer 追加されるインデックス番号
    '           ktno As Integer 検討点の図形
    '           jzd As Jyobu_Zahyo_Data 条部座標のデータ
    '           jkd As Jyobu_Kentouten_Data 検討点のデータ
    '
    '	備考　：
    '*********************************************************
    Public Sub Set_Kent_Data(ByVal Grp_Jyobu As Graphics,
                             ByRef ano As Integer, ByVal ktno As Integer,
                             ByRef jzd As Jyobu_Zahyo_Data,
                             ByRef jkd As Jyobu_Kentouten_Data)

        Dim i, ii, flag1, f As Integer
        Dim flg_del As Integer
        Dim arry0(,) As Integer
        Dim arry1(,) As Integer

        'Ｗｉｎのコピー開始********************************************************************************
        '#解析指示#20040114 ファイルへ書出すから配列数に異常が出る
        flg_del = 0

        ' flg_del is never set to 1 here, so the new entry always goes at the end. Example: with
        ' UBound 10 and count 10, 11 > 10, so the arrays grow to 60; with count 9, the entry goes
        ' straight into index 9.
        ano = jkd.count


        '実体の記憶
        If flg_del = 0 Then
            ' bno and dno are copied aside because the ReDim calls below without Preserve clear
            ' them.
            ReDim arry0(UBound(jkd.bno, 1), UBound(jkd.bno, 2))
            ReDim arry1(UBound(jkd.dno, 1), UBound(jkd.dno, 2))

            For i = 0 To jkd.count - 1
                For ii = 0 To jkd.bcount(i) - 1
                    arry0(i, ii) = jkd.bno(i, ii)
                Next ii

                For ii = 0 To jkd.dcount(i) - 1
                    arry1(i, ii) = jkd.dno(i, ii)
                Next ii
            Next i
            'ボタンによる追加の場合には配列の数を増やします

            If jkd.count + 1 > UBound(jkd.no, 1) Then
                '実体を記憶しないタイプ
                ReDim Preserve jkd.no(UBound(jkd.no, 1) + 50)
                ReDim Preserve jkd.kno(UBound(jkd.kno, 1) + 50)
                ReDim Preserve jkd.bcount(UBound(jkd.bcount, 1) + 50)
                ReDim Preserve jkd.dcount(UBound(jkd.dcount, 1) + 50)
                ReDim Preserve jkd.mu(UBound(jkd.mu, 1) + 50)
                ' Enlarging the first dimension needs a plain ReDim, since Preserve can only
                ' change the last one; the copy saved above refills it.
                ReDim jkd.bno(UBound(jkd.bno, 1) + 50, UBound(jkd.bno, 2))
                ReDim jkd.dno(UBound(jkd.dno, 1) + 50, UBound(jkd.dno, 2))
            End If

            '記憶してた実体をもどす
            For i = 0 To jkd.count - 1
                For ii = 0 To jkd.bcount(i) - 1
                    jkd.bno(i, ii) = arry0(i, ii)
                Next ii

                For ii = 0 To jkd.dcount(i) - 1
                    jkd.dno(i, ii) = arry1(i, ii)
                Next ii
            Next i

        End If

        i = 1
        Do
            flag1 = 0
            For f = 0 To jkd.count - 1
                ' There is no Abs here, unlike the block numbering: with numbers 1, 2 and 4 in
                ' use, the new entry gets 3.
                If i = jkd.no(f) Then
                    i = i + 1
                    flag1 = 1
                    Exit For
                End If
            Next f
            If flag1 = 0 Then Exit Do
        Loop

        jkd.no(ano) = i
        jkd.kno(ano) = ktno
        ' The new entry starts with empty bno and dno lists and an mu of 0.
        jkd.bcount(ano) = 0
        jkd.dcount(ano) = 0
        jkd.mu(ano) = 0
        'Ｗｉｎのコピー終了********************************************************************************
        If flg_del = 0 Then
            jkd.count = jkd.count + 1
        End If
        Call Disp_Knt(Grp_Jyobu, ano, jkd, jzd, Pens.Red, Brushes.Red)

    End Sub

End Module
