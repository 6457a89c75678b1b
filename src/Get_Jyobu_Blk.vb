''' <summary>
''' Traces a chain of connected lines, starting from the line nearest the clicked point. It writes
''' point numbers into the shared blk array and returns how many entries it filled, or -1 when no
''' line is close enough or funAtn2 returns -100. The start line's end points are ordered by their
''' angles seen from the click. After that, each step follows the connected line at the current end
''' point that turns least from the line just walked.
''' </summary>
Module Get_Jyobu_Blk
    Public Function funGet_Blk(Gx As Double, Gy As Double, ByRef jzd As Jyobu_Zahyo_Data, ByRef jld As Jyobu_Line_Data) As Integer
        Dim i, n, s, e, bf, bb, bt As Integer
        Dim b_blkno As Integer

        n = Sel_Line(jld, jzd, Gx, Gy, 50 / pd.scl)

        If n < 0 Then
            funGet_Blk = -1
            Exit Function
        End If

        s = jld.sno(n)
        e = jld.eno(n)

        Dim b_ang1, b_ang2, b_ang, b_len As Double
        b_ang1 = funAtn2(jzd.xx(s) - Gx, jzd.yy(s) - Gy)
        b_ang2 = funAtn2(jzd.xx(e) - Gx, jzd.yy(e) - Gy)

        If (b_ang1 = -100 Or b_ang2 = -100) Then
            funGet_Blk = -1
            Exit Function
        End If

        ' Compares the angles of the two end points seen from the click, wrapped into 0..2π; for
        ' example 0.5 and 2.0 give 4.78, which is over π, so s and e are swapped.
        b_ang = b_ang1 - b_ang2
        If (b_ang < 0) Then
            b_ang = b_ang + 6.28318530717958
        End If

        '左回り
        If (b_ang > 3.14159265358979) Then
            bt = s
            s = e
            e = bt
        End If

        '終点情報作成
        blk(0) = s
        blk(1) = e
        bf = 2

        Do
            b_len = 999.9
            b_blkno = -1

            For i = 0 To jld.count - 1

                '行線の設定されている行だけチェック

                If jld.no(i) < 0 Then Continue For

                '自分の線は除く
                If i = n Then Continue For

                '未連結の線は除く
                If ((jld.sno(i) <> e) And (jld.eno(i) <> e)) Then Continue For

                If jld.sno(i) = e Then
                    bt = jld.eno(i)
                Else
                    bt = jld.sno(i)
                End If

                ' Measures the angle at e from the back direction (toward s) to the candidate's
                ' far point, wrapped into 0..2π; the smallest angle wins, and because of >= a tie
                ' goes to the later line.
                b_ang1 = funAtn2(jzd.xx(s) - jzd.xx(e), jzd.yy(s) - jzd.yy(e))
                b_ang2 = funAtn2(jzd.xx(bt) - jzd.xx(e), jzd.yy(bt) - jzd.yy(e))

                If (b_ang1 = -100 Or b_ang2 = -100) Then
                    funGet_Blk = -1
                    Exit Function
                End If

                b_ang = b_ang2 - b_ang1
                If (b_ang < 0) Then
                    b_ang = b_ang + 6.28318530717958
                End If

                '角度がより小さいもの
                If b_len >= b_ang Then
                    b_len = b_ang
                    b_blkno = bt
                    bb = i
                End If

            Next

            ' The walk stops when no other line meets e, after 1000 entries, or on reaching the
            ' first point again; a closed triangle s, e, c gives blk = s, e, c, s and a result of
            ' 4.
            If (b_blkno < 0) Then Exit Do
            If ((bf + 1) > UBound(blk)) Then
                ReDim Preserve blk(UBound(blk) + 50)
            End If

            blk(bf) = b_blkno
            bf = bf + 1 ' count is end

            If (bf >= 1000) Then Exit Do
            If b_blkno = blk(0) Then Exit Do

            s = e
            e = b_blkno
            n = bb

        Loop

        funGet_Blk = bf
    End Function

End Module
