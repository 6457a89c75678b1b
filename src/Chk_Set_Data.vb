''' <summary>
''' Validates the input held in WTN: load case selection, design standard combinations, pile row
''' distances, soil layers on the active and passive sides, bearing capacity and pile head data, the
''' superstructure model and the arbitrary earth pressure bands. Chk_Data runs these checks in a
''' fixed sequence, and the first failure fills ErMsgMoji and ErMsgTitl and returns 1. The row count
''' d_num2, chosen from yit_sw, drives every later per-row loop over tds, sji and tob. Set_PosKnt_Mj
''' is called only from the arbitrary earth pressure checks, where it appends study, side and case
''' labels to the message. Some count checks must run before later reads of the first or last layer.
''' </summary>
Module Chk_Set_Data

    ''' <summary>
    ''' Runs the input checks in a fixed order and stops at the first failure. It sets ErMsgMoji and
    ''' ErMsgTitl, returns 1 and leaves later checks unrun, so moving a check changes which message
    ''' the user sees. Returns 0 only when all checks pass.
    ''' </summary>
    Public Function Chk_Data() As Object

        ' d_num2 is set only when yit_sw is 4, 8 or 9. For any other value it stays 0, and every
        ' per-pile-row loop below (distances, user-defined soil, bearing and pile head inputs)
        ' runs zero times.
        Dim d_num2 As Integer

        '----------------------------------------------------------------------- 
        '   検討ケース選択チェック
        '----------------------------------------------------------------------- 
        If WTN.jk.c_case(0) = 0 And WTN.jk.c_case(1) = 0 And WTN.jk.c_case(2) = 0 Then
            ' c_case has three entries, which are the same three load cases that Set_PosKnt_Mj
            ' labels by r. At least one entry must be nonzero, and any nonzero value counts as
            ' selected.
            ErrIndex = 0
            ErMsgMoji = "検討ケースが選択されていません"
            ErMsgTitl = "入力エラー"
            Return 1

            '----------------------------------------------------------------------- 
            '   地震時設計震度諸元の入力チェック
            '----------------------------------------------------------------------- 
        ElseIf WTN.jk.skijun = 3 And WTN.cl.js.snd_sw = 1 Then
            ' Only the pair skijun 3 and snd_sw 1 is rejected here. Any other snd_sw value passes,
            ' whatever the standard.
            ErrIndex = 0
            ErMsgMoji = "設計震度－計算方法が正しく選択されていません"
            ErMsgTitl = "入力エラー"
            Return 1

            '----------------------------------------------------------------------- 
            '   ロウの方法チェック
            '----------------------------------------------------------------------- 
        ElseIf WTN.cl.yt.calsw = 3 AndAlso WTN.jk.skijun = 2 Then
            ' calsw 3 is refused only under skijun 2. Other standards accept it at this point.
            ErrIndex = 0
            ErMsgMoji = "ロウの方法は漁港基準では計算できません"
            ErMsgTitl = "入力エラー"
            Return 1

            '   タイ材負担幅入力チェック
        ElseIf WTN.jk.sw_Tz_hs = 0 AndAlso WTN.tai.tdist <= 0 Then
            ' The tdist requirement applies only when sw_Tz_hs is 0. A zero or negative width then
            ' fails, and other sw_Tz_hs values skip this test entirely.
            ErrIndex = 0
            ErMsgMoji = "タイ材の負担幅が設定されていません"
            ErMsgTitl = "入力エラー"
            Return 1

            '----------------------------------------------------------------------- 
            '   追加鋼矢板の低減率の入力チェック
            '----------------------------------------------------------------------- 
        Else
            ' Every remaining check lives in this Else. The first four tests are an If/ElseIf
            ' chain, so at most one of them can fire, and none of the checks below runs while any
            ' of them fails.
            Dim i, k, j, ii As Integer
            Dim c_mx, d_mx As Double
            Dim hk_dat, hk_dan As Double


            ' k is only a flag here: it becomes 1 when any additional sheet pile has a nonzero
            ' dsw, and only then is teigen required to be positive.
            k = 0
            '  追加鋼矢板チェック
            For ii = 0 To WTN.Nya.count - 1
                ' The loop does not exit early, so it visits every entry. With Nya.count 0, k
                ' stays 0 and teigen is not examined.
                If WTN.Nya.dsw(ii) <> 0 Then k = 1
            Next ii
            If k <> 0 Then
                If WTN.zfs.teigen <= 0 Then
                    ErrIndex = 0
                    ErMsgMoji = "追加鋼矢板の低減率が設定されていません"
                    ErMsgTitl = "入力エラー"
                    Return 1
                End If
            End If

            '----------------------------------------------------------------------- 
            '   結合計算設計方法で許容応力度法選択の場合はエラー
            '----------------------------------------------------------------------- 
            '   結合計算設計方法チェック
            If WTN.jk.skijun = 3 AndAlso WTN.jk.ktcase = 1 Then
                ' Because this returns whenever skijun is 3 and ktcase is 1, the pile head check
                ' for ktcase 1 further down is reached only under other standards.
                ErrIndex = 0
                ErMsgMoji = "結合計算設計方法－許容応力度法は港湾基準(H30)では計算できません"
                ErMsgTitl = "入力エラー"
                Return 1


                '----------------------------------------------------------------------- 
                '   検討位置の入力チェック
                '----------------------------------------------------------------------- 
            Else
                '   土圧作用点最大標高チェック

                c_mx = -99999.0#
                ' Sentinels so that the first node found on the line replaces both extremes.
                d_mx = +99999.0#

                ' Nodes count as being on the tn_tei line when their yy lies within 0.0001 of it.
                ' This tolerance absorbs rounding in the stored doubles. For example, yy 2.00005
                ' against tn_tei 2.0 is taken as on the line.
                For i = 0 To WTN.jzd.count - 1
                    '---チェックラインの節点とする
                    If (Math.Abs(WTN.jzd.yy(i) - WTN.jk.tn_tei) < 0.0001) Then
                        If d_mx > WTN.jzd.xx(i) Then d_mx = WTN.jzd.xx(i)
                        If c_mx < WTN.jzd.xx(i) Then c_mx = WTN.jzd.xx(i)
                    End If
                Next i
                ' With no superstructure node on the tn_tei line (or an empty jzd, which is only
                ' rejected later), c_mx stays -99999 and d_mx +99999, so hk_dan becomes 199998 and
                ' the pile distance check below cannot fail. Example: nodes at x = 0.0 and x =
                ' 12.5 on that line give hk_dan = 12.5.
                hk_dan = Math.Abs(c_mx - d_mx)

                '----------------------------------------------------------------------- 
                '   杭長、杭設置距離の入力チェック
                '----------------------------------------------------------------------- 
                hk_dat = 0.0#

                ' Only yit_sw 4, 8 and 9 assign d_num2. Any other value leaves it 0, so none of
                ' the per-row checks below runs.
                Select Case WTN.ky.yit_sw
                    Case 4
                        ' kzh.count becomes the number of pile rows. The same count is used later
                        ' to index tds, sji.m_N, sji.m_Alf and tob, so those arrays need at least
                        ' this many entries.
                        d_num2 = WTN.kzh.count
                        ' kchpos must lie in the range 0 to klen of the same row, inclusive,
                        ' unless kui.calsw is 1.
                        If WTN.kui.calsw <> 1 Then
                            For i = 0 To d_num2 - 1
                                ' VB's Or evaluates both sides. Each row must satisfy 0 <= kchpos
                                ' <= klen, so with klen 20, a kchpos of 0 or 20 passes and 20.1
                                ' fails.
                                If WTN.kzh.kchpos(i) < 0 Or WTN.kzh.kchpos(i) > WTN.kzh.klen(i) Then
                                    ErrIndex = 0
                                    ErMsgMoji = "杭厚さ変化位置が正しく設定されていません"
                                    ErMsgTitl = "入力エラー"
                                    Return 1
                                End If
                            Next i
                        End If

                    ' yit_sw 8 sets the row count but skips the kchpos range test, which is
                    ' applied only for yit_sw 4.
                    Case 8
                        d_num2 = WTN.kzh.count
                    Case 9
                        d_num2 = WTN.kzh.count
                End Select

                ' hk_dat accumulates across rows and is never reset inside the loop, so every
                ' row's distance adds to one running total.
                For i = 0 To d_num2 - 1
                    Select Case WTN.ky.yit_sw
                        Case 4
                            ' kyori is summed as given. A negative kyori lowers the running total
                            ' and can let later rows pass.
                            hk_dat = hk_dat + WTN.kzh.kyori(i)
                        Case 8
                            hk_dat = hk_dat + WTN.kzh.kyori(i)
                        ' For yit_sw 9 nothing is added, so hk_dat stays 0 and cannot exceed
                        ' hk_dan, which is never negative.
                        Case 9
                    End Select
                    ' The running total is tested after each addition, so the first row whose
                    ' cumulative distance passes hk_dan fails. Example: hk_dan 12.5 with kyori 5,
                    ' 4, 4 gives totals 5, 9, 13 and fails at the third row.
                    If hk_dat > hk_dan Then
                        ErrIndex = 0
                        ErMsgMoji = "杭設置距離が正しく設定されていません"
                        ErMsgTitl = "入力エラー"
                        Return 1
                    End If
                Next i


                '----------------------------------------------------------------------- 
                '   杭厚さの変化位置の入力チェック
                '----------------------------------------------------------------------- 
                If (WTN.ky.yit_sw = 4) AndAlso (WTN.kui.calsw <> 1) Then
                    ' This repeats the Case 4 block's test with the same message. Any change to
                    ' the allowed kchpos range has to be made in both places to keep them
                    ' consistent.
                    For i = 0 To d_num2 - 1
                        If WTN.kzh.kchpos(i) < 0 Or WTN.kzh.kchpos(i) > WTN.kzh.klen(i) Then
                            ErrIndex = 0
                            ErMsgMoji = "杭厚さ変化位置が正しく設定されていません"
                            ErMsgTitl = "入力エラー"
                            Return 1
                        End If
                    Next i
                End If

                '----------------------------------------------------------------------- 
                '   杭の縦方向間隔の入力チェック(円形鋼管の場合にはチェック項目に入れる)
                '----------------------------------------------------------------------- 
                '   縦方向間隔チェック
                If WTN.kui.kdist <= 0 Then
                    ' kdist is required for every yit_sw, including values that leave d_num2 at 0.
                    ErrIndex = 0
                    ErMsgMoji = "杭の縦方向の間隔が入力されていません"
                    ErMsgTitl = "入力エラー"
                    Return 1
                End If

                '----------------------------------------------------------------------- 
                '   土層条件入力チェック
                '----------------------------------------------------------------------- 
                '   土層条件チェック

                If 0 <> WTN.jk.m_KuiDFlag Then
                    'ユーザー定義杭の時

                    For i = 0 To d_num2 - 1
                        ' Must stay before the lv(0) read below, which needs at least one layer in
                        ' tds(i).
                        If WTN.tds(i).count = 0 Then
                            ' When m_KuiDFlag is nonzero, each pile row carries its own soil
                            ' profile in tds(i). The row number in the message is 1-based, so
                            ' tds(0) is reported as row 1.
                            ErrIndex = 0
                            ErMsgMoji = "土質諸元が設定されていません" & vbCr & _
                                        "杭" & (i + 1) & "列目"
                            ErMsgTitl = "入力エラー"
                            Return 1
                        End If


                        ' j and k are reset for each row, so a bearing layer found in one row
                        ' cannot satisfy the count for the next.
                        j = 0
                        k = 0
                        '  支持地盤レベルチェック
                        If WTN.tds(i).lv(0) < WTN.jk.tn_tei AndAlso (WTN.sds.sw_Tosht = 0) Then
                            ' The top layer of each row's profile must start at or above tn_tei
                            ' unless sds.sw_Tosht is nonzero. With tn_tei 2.0, an lv(0) of 1.5
                            ' fails and 2.0 passes.
                            ErrIndex = 0
                            ErMsgMoji = "層上限標高はが棚底面高と同じ値になるように設定して下さい" & vbCr & _
                                        "杭" & (i + 1) & "列目"
                            ErMsgTitl = "入力エラー"
                            Return 1
                        End If
                        ' Layers are scanned in stored order. Each layer is rejected if its
                        ' constants are missing, and a layer with missing constants fails before
                        ' the bearing count is judged.
                        For ii = 0 To WTN.tds(i).count - 1
                            '       土質定数未入力チェック 
                            If WTN.tds(i).Nt(ii) = 0 And WTN.tds(i).c0(ii) = 0 And WTN.tds(i).ck(ii) = 0 Then
                                ' A layer is treated as unset only when Nt, c0 and ck are all
                                ' zero. A single nonzero value among them is enough to pass.
                                ErrIndex = 0
                                ErMsgMoji = "土質諸元が設定されていません" & vbCr & _
                                            "杭" & (i + 1) & "列目"
                                ErMsgTitl = "入力エラー"
                                Return 1
                            End If
                            '       地盤の横方向地盤反力係数入力チェック 
                            If WTN.tds(i).ksw(ii) = 1 And WTN.tds(i).Kh(ii) = 0 Then
                                ' ksw selects how the lateral reaction is given. ksw 1 requires Kh
                                ' and ksw 5 requires E0, and other ksw values impose neither
                                ' requirement.
                                ErrIndex = 0
                                ErMsgMoji = "土質諸元が設定されていません" & vbCr & _
                                            "杭" & (i + 1) & "列目"
                                ErMsgTitl = "入力エラー"
                                Return 1
                            End If
                            '       地盤の水平方向地盤反力度の上限入力チェック
                            If WTN.tds(i).ksw(ii) = 5 And WTN.tds(i).E0(ii) = 0 Then
                                ErrIndex = 0
                                ErMsgMoji = "土質諸元が設定されていません" & vbCr & _
                                            "杭" & (i + 1) & "列目"
                                ErMsgTitl = "入力エラー"
                                Return 1
                            End If

                            ' fsw = 3 marks a bearing layer. k counts them and j keeps the index
                            ' of the first. Exactly one is required and it must be the last layer.
                            ' Example: four layers with fsw = 3 only at index 3 give k = 1 and j =
                            ' 3, which passes.
                            If WTN.tds(i).fsw(ii) = 3 Then
                                If (k = 0) Then j = ii
                                k = k + 1
                            End If
                        Next ii
                        '  支持地盤未入力チェック

                        If k = 0 Then
                            ' No layer with fsw 3 in this row. An empty profile cannot reach here
                            ' because count 0 was rejected earlier.
                            ErrIndex = 0
                            ErMsgMoji = "支持地盤が設定されていません" & vbCr & _
                                        "杭" & (i + 1) & "列目"
                            ErMsgTitl = "入力エラー"
                            Return 1
                        End If

                        '  支持地盤複数入力チェック

                        If k > 1 Then
                            ErrIndex = 0
                            ErMsgMoji = "支持地盤が複数設定されています" & vbCr & _
                                        "杭" & (i + 1) & "列目"
                            ErMsgTitl = "入力エラー"
                            Return 1
                        End If

                        '  支持地盤位置チェック

                        If j <> WTN.tds(i).count - 1 Then
                            ' Since k is 1 here, j is the only bearing layer. With three layers
                            ' and the bearing layer at index 1, j is 1 while count - 1 is 2, so
                            ' this row fails.
                            ErrIndex = 0
                            ErMsgMoji = "土層最下層に支持地盤が設定されていません" & vbCr & _
                                        "杭" & (i + 1) & "列目"
                            ErMsgTitl = "入力エラー"
                            Return 1
                        End If
                        '  土圧範囲下端高との関連電チェック
                        If WTN.tds(i).lv(WTN.tds(i).count - 1) <= WTN.jk.kagen Then
                            ' The bottom layer of each row must lie strictly above kagen. With
                            ' kagen -10.0, a bottom level of -10.0 fails and -9.5 passes.
                            ErrIndex = 0
                            ErMsgMoji = "最下層標高と土圧計算範囲下限高が正しく設定されていません" & vbCr & _
                                        "杭" & (i + 1) & "列目"
                            ErMsgTitl = "入力エラー"
                            Return 1
                        End If
                    Next i

                Else '  ユーザー定義杭でないとき

                    ' Without user-defined piles, the single active-side profile sds must hold
                    ' exactly one bearing layer, and it must be the last one. The message carries
                    ' no row suffix.
                    j = 0
                    k = 0
                    For ii = 0 To WTN.sds.count - 1
                        If WTN.sds.fsw(ii) = 3 Then
                            If (k = 0) Then j = ii
                            k = k + 1
                        End If
                    Next ii
                    '  支持地盤未入力チェック

                    If k = 0 Then
                        ' An empty sds also ends here, because k stays 0. On this path the
                        ' empty-profile message further down is therefore never the one shown.
                        ErrIndex = 0
                        ErMsgMoji = "支持地盤が設定されていません"
                        ErMsgTitl = "入力エラー"
                        Return 1
                    End If
                    '  支持地盤複数入力チェック

                    If k > 1 Then
                        ErrIndex = 0
                        ErMsgMoji = "支持地盤が複数設定されています"
                        ErMsgTitl = "入力エラー"
                        Return 1
                    End If
                    '  支持地盤位置チェック

                    If (j <> WTN.sds.count - 1) Then
                        ErrIndex = 0
                        ErMsgMoji = "土層最下層に支持地盤が設定されていません"
                        ErMsgTitl = "入力エラー"
                        Return 1
                    End If
                End If

                '  土圧計算範囲下端高チェック
                If WTN.sds.count = 0 Then
                    ' On the user-defined pile path, sds has not been checked yet, so an empty
                    ' active side is reported here.
                    ErrIndex = 0
                    ErMsgMoji = "土層条件が設定されておりません" & vbCr & "主働側"
                    ErMsgTitl = "入力エラー"
                    Return 1
                End If

                ' Only the passive-side count is tested here. Its bearing layer and row profiles
                ' are not checked.
                If WTN.jds.count = 0 Then
                    ErrIndex = 0
                    ErMsgMoji = "土層条件が設定されておりません" & vbCr & "受働側"
                    ErMsgTitl = "入力エラー"
                    Return 1
                End If

                ' Both count checks above must stay before these lookups, otherwise lv(count - 1)
                ' would read index -1. The bottom layer must lie strictly above kagen; an equal
                ' value fails.
                If WTN.sds.lv(WTN.sds.count - 1) <= WTN.jk.kagen Then
                    ErrIndex = 0
                    ErMsgMoji = "最下層標高と土圧計算範囲下限高が正しく設定されていません" & vbCr & "主働側"
                    ErMsgTitl = "入力エラー"
                    Return 1
                End If

                If WTN.jds.lv(WTN.jds.count - 1) <= WTN.jk.kagen Then
                    ErrIndex = 0
                    ErMsgMoji = "最下層標高と土圧計算範囲下限高が正しく設定されていません" & vbCr & "受働側"
                    ErMsgTitl = "入力エラー"
                    Return 1
                End If
                '  単位体積重量チェック
                j = -1
                ' The loop does not stop at the first bad layer, so j ends as the last failing
                ' index. For example, bad layers at indices 0 and 2 leave j = 2, reported as layer
                ' 3.
                For ii = 0 To WTN.sds.count - 1
                    If WTN.sds.sgnm(ii) <= 0 Then
                        j = ii
                    End If
                Next ii

                ' j + 1 turns the 0-based index into the layer number in the message. The &
                ' operator converts the number to text.
                If j <> -1 Then
                    ErrIndex = 0
                    ErMsgMoji = "単位体積重量が正しく設定されていない箇所があります" & vbCr & "主働側 第" & j + 1 & "層"
                    ErMsgTitl = "入力エラー"
                    Return 1
                End If
                j = -1
                For ii = 0 To WTN.sds.count - 1
                    ' The second density field, hgnm, must also be positive on every active-side
                    ' layer. It is scanned in the same way, so the last failing layer is reported.
                    If WTN.sds.hgnm(ii) <= 0 Then
                        j = ii
                    End If
                Next ii

                If j <> -1 Then
                    ErrIndex = 0
                    ErMsgMoji = "単位体積重量が正しく設定されていない箇所があります" & vbCr & "主働側 第" & j + 1 & "層"
                    ErMsgTitl = "入力エラー"
                    Return 1
                End If
                '  単位体積重量チェック
                j = -1
                For ii = 0 To WTN.sds.count - 1
                    ' sgnm may equal hgnm; only a strictly larger sgnm fails.
                    If WTN.sds.sgnm(ii) > WTN.sds.hgnm(ii) Then
                        ' sgnm exceeding hgnm is checked only after both were found positive. With
                        ' sgnm 18.0 and hgnm 17.5 this layer fails, while 18.0 and 18.0 passes.
                        j = ii
                    End If
                Next ii

                If j <> -1 Then
                    ErrIndex = 0
                    ErMsgMoji = "湿潤単位体積重量に飽和単位体積重量よりも大きな値が設定されています" & vbCr & "主働側 第" & j + 1 & "層"
                    ErMsgTitl = "入力エラー"
                    Return 1
                End If
                j = -1
                ' The passive-side layers in jds receive the same three tests as sds: sgnm
                ' positive, hgnm positive, and sgnm not above hgnm.
                For ii = 0 To WTN.jds.count - 1
                    If WTN.jds.sgnm(ii) <= 0 Then
                        j = ii
                    End If
                Next ii

                If j <> -1 Then
                    ErrIndex = 0
                    ErMsgMoji = "単位体積重量が正しく設定されていない箇所があります" & vbCr & "受働側 第" & j + 1 & "層"
                    ErMsgTitl = "入力エラー"
                    Return 1
                End If
                j = -1
                For ii = 0 To WTN.jds.count - 1
                    If WTN.jds.hgnm(ii) <= 0 Then
                        j = ii
                    End If
                Next ii

                If j <> -1 Then
                    ErrIndex = 0
                    ErMsgMoji = "単位体積重量が正しく設定されていない箇所があります" & vbCr & "受働側 第" & j + 1 & "層"
                    ErMsgTitl = "入力エラー"
                    Return 1
                End If
                '  単位体積重量チェック
                j = -1
                For ii = 0 To WTN.jds.count - 1
                    If WTN.jds.sgnm(ii) > WTN.jds.hgnm(ii) Then
                        j = ii
                    End If
                Next ii

                If j <> -1 Then
                    ErrIndex = 0
                    ErMsgMoji = "湿潤単位体積重量に飽和単位体積重量よりも大きな値が設定されています" & vbCr & "受働側 第" & j + 1 & "層"
                    ErMsgTitl = "入力エラー"
                    Return 1

                End If


                '---施工時の発生応力および変位チェック(矢板時無効)
                If WTN.kui.calsw = 1 Then
                    ' When kui.calsw is 1, the driving method is checked only under skijun 3.
                    ' Other standards accept any dasetu_sw here.
                    If WTN.jk.skijun = 3 Then

                        ' With sw_BbrH_cl 0, dasetu_sw 2, 3 and 4 are refused. With a nonzero flag
                        ' only 2 and 3 are refused, so 4 becomes acceptable.
                        If sw_BbrH_cl = 0 Then

                            If WTN.sji.dasetu_sw = 2 Or WTN.sji.dasetu_sw = 3 Or WTN.sji.dasetu_sw = 4 Then
                                ErrIndex = 0
                                ErMsgMoji = "適切な打設工法が設定されていません"
                                ErMsgTitl = "入力エラー"
                                Return 1
                            End If


                        Else
                            If WTN.sji.dasetu_sw = 2 Or WTN.sji.dasetu_sw = 3 Then
                                ErrIndex = 0
                                ErMsgMoji = "適切な打設工法が設定されていません"
                                ErMsgTitl = "入力エラー"
                                Return 1
                            End If
                        End If

                    End If
                Else
                    If WTN.jk.skijun = 3 Then

                        ' Under skijun 3: flags 0 and 1 accept only dasetu_sw 1, flag 2 rejects 2
                        ' to 4, and flag 3 accepts 5, or 4 and 5 when sw_BbrH_cl is nonzero. Flag
                        ' 4 and unlisted values are not checked.
                        Select Case WTN.kui.m_DoshiFlag
                            Case 0, 1
                                If WTN.sji.dasetu_sw = 1 Then
                                    '   適合した
                                Else
                                    '   エラー
                                    ErrIndex = 0
                                    ErMsgMoji = "適切な打設工法が設定されていません"
                                    ErMsgTitl = "入力エラー"
                                    Return 1
                                End If
                            Case 2
                                If WTN.sji.dasetu_sw = 2 Or WTN.sji.dasetu_sw = 3 Or WTN.sji.dasetu_sw = 4 Then
                                    ErrIndex = 0
                                    ErMsgMoji = "適切な打設工法が設定されていません"
                                    ErMsgTitl = "入力エラー"
                                    Return 1

                                End If
                            Case 3
                                ' The same sw_BbrH_cl switch widens the accepted set. Only 5
                                ' passes when it is 0, and 4 or 5 pass when it is nonzero.
                                If sw_BbrH_cl = 0 Then
                                    If WTN.sji.dasetu_sw = 5 Then
                                        '   適合した
                                    Else
                                        '   エラー
                                        ErrIndex = 0
                                        ErMsgMoji = "適切な打設工法が設定されていません"
                                        ErMsgTitl = "入力エラー"
                                        Return 1
                                    End If
                                Else
                                    If WTN.sji.dasetu_sw = 4 Or WTN.sji.dasetu_sw = 5 Then
                                        '   適合した
                                    Else
                                        '   エラー
                                        ErrIndex = 0
                                        ErMsgMoji = "適切な打設工法が設定されていません"
                                        ErMsgTitl = "入力エラー"
                                        Return 1
                                    End If
                                End If
                            Case 4

                                '表層改良系は中空層はないため
                        End Select

                    Else

                        ' Outside skijun 3: flags 0 and 1 reject only dasetu_sw 5, and flag 3
                        ' follows the same rule as above. Flags 2 and 4 are not checked.
                        Select Case WTN.kui.m_DoshiFlag
                            Case 0, 1
                                If WTN.sji.dasetu_sw = 5 Then
                                    ErrIndex = 0
                                    ErMsgMoji = "適切な打設工法が設定されていません"
                                    ErMsgTitl = "入力エラー"
                                    Return 1

                                End If
                            Case 3
                                ' This is identical to the Case 3 rule under skijun 3, so flag 3
                                ' is checked the same way under every standard.
                                If sw_BbrH_cl = 0 Then
                                    If WTN.sji.dasetu_sw = 5 Then
                                        '   適合した
                                    Else
                                        '   エラー
                                        ErrIndex = 0
                                        ErMsgMoji = "適切な打設工法が設定されていません"
                                        ErMsgTitl = "入力エラー"
                                        Return 1
                                    End If
                                Else
                                    If WTN.sji.dasetu_sw = 4 Or WTN.sji.dasetu_sw = 5 Then
                                        '   適合した
                                    Else
                                        '   エラー
                                        ErrIndex = 0
                                        ErMsgMoji = "適切な打設工法が設定されていません"
                                        ErMsgTitl = "入力エラー"
                                        Return 1
                                    End If
                                End If
                        End Select

                    End If
                End If

                '---地盤係数の自動計算時支持力に関する諸元チェック
                For i = 0 To d_num2 - 1

                    ' The required per-row bearing data depend on dasetu_sw. m_N columns 0 and 1
                    ' serve methods 1 and 4, columns 2 to 4 serve method 2 by nk_d_sw, column 5
                    ' serves method 3 and column 6 serves method 5. dasetu_sw values outside 1 to
                    ' 5 skip this part.
                    If WTN.sji.dasetu_sw = 1 Or WTN.sji.dasetu_sw = 4 Then 'オーガー併用ケイソン杭
                        ' Fails only when both columns are zero. m_Alf is required separately.
                        If WTN.sji.m_N(i, 0) = 0 And WTN.sji.m_N(i, 1) = 0 Then
                            '   エラー
                            ErrIndex = 0
                            ErMsgMoji = "支持力に関する諸元が設定されていません" & vbCr & _
                                        "杭" & (i + 1) & "列目"
                            ErMsgTitl = "入力エラー"
                            Return 1
                        End If
                        ' m_Alf(i) is always required for methods 1 and 4, even when the m_N pair
                        ' passes.
                        If WTN.sji.m_Alf(i) = 0 Then
                            '   エラー
                            ErrIndex = 0
                            ErMsgMoji = "支持力に関する諸元が設定されていません" & vbCr & _
                                        "杭" & (i + 1) & "列目"
                            ErMsgTitl = "入力エラー"
                            Return 1
                        End If
                        '   適合した
                    ElseIf WTN.sji.dasetu_sw = 2 Then '中掘り杭

                        ' nk_d_sw 4 and 6 need no per-row value. Values outside 1 to 6 are also
                        ' not checked.
                        If WTN.sji.nk_d_sw = 1 Then
                            '   Ａ地点
                            If WTN.sji.m_A(i) = 0 And WTN.sji.m_N(i, 2) = 0 Then
                                'エラー
                                ErrIndex = 0
                                ' For nk_d_sw 1, a nonzero value in either m_A(i) or m_N(i, 2) is
                                ' enough.
                                ErMsgMoji = "支持力に関する諸元が設定されていません" & vbCr & _
                                            "杭" & (i + 1) & "列目"
                                ErMsgTitl = "入力エラー"
                                Return 1
                            End If


                        ElseIf WTN.sji.nk_d_sw = 2 Then
                            'Ａ地点
                            If WTN.sji.m_N(i, 3) = 0 Then
                                'エラー
                                ErrIndex = 0
                                ' nk_d_sw 2 relies only on m_N column 3, and nk_d_sw 3 on column
                                ' 4.
                                ErMsgMoji = "支持力に関する諸元が設定されていません" & vbCr & _
                                            "杭" & (i + 1) & "列目"
                                ErMsgTitl = "入力エラー"
                                Return 1
                            End If
                        ElseIf WTN.sji.nk_d_sw = 3 Then
                            'Ａ地点
                            If WTN.sji.m_N(i, 4) = 0 Then
                                'エラー
                                ErrIndex = 0
                                ErMsgMoji = "支持力に関する諸元が設定されていません" & vbCr & _
                                            "杭" & (i + 1) & "列目"
                                ErMsgTitl = "入力エラー"
                                Return 1
                            End If
                        ElseIf WTN.sji.nk_d_sw = 4 Then
                            'OK
                        ElseIf WTN.sji.nk_d_sw = 5 Then
                            'Ａ地点
                            If WTN.sji.m_qu(i, 0) = 0 Then
                                'エラー
                                ErrIndex = 0
                                ' nk_d_sw 5 takes its value from m_qu(i, 0) instead of m_N.
                                ErMsgMoji = "支持力に関する諸元が設定されていません" & vbCr & _
                                            "杭" & (i + 1) & "列目"
                                ErMsgTitl = "入力エラー"
                                Return 1
                            End If
                        ElseIf WTN.sji.nk_d_sw = 6 Then
                            '三点設定とする
                            'OK
                        End If
                        'OK
                    ElseIf WTN.sji.dasetu_sw = 3 Then ' バイブロハンマー杭
                        ' Fails only when both m_Alf and m_N(i, 5) are zero.
                        If WTN.sji.m_Alf(i) = 0 And WTN.sji.m_N(i, 5) = 0 Then
                            '   エラー
                            ErrIndex = 0
                            ' For method 3, a nonzero m_Alf(i) alone satisfies the check, unlike
                            ' methods 1 and 4 where m_Alf is always required.
                            ErMsgMoji = "支持力に関する諸元が設定されていません" & vbCr & _
                                        "杭" & (i + 1) & "列目"
                            ErMsgTitl = "入力エラー"
                            Return 1
                        End If
                        '   適合した
                    ElseIf WTN.sji.dasetu_sw = 5 Then
                        '   表層改良杭工法
                        If WTN.sji.m_N(i, 6) = 0 Then
                            '   エラー
                            ErrIndex = 0
                            ErMsgMoji = "支持力に関する諸元が設定されていません" & vbCr & _
                                        "杭" & (i + 1) & "列目"
                            ErMsgTitl = "入力エラー"
                            Return 1
                        End If
                        '   適合した
                    End If

                    '---結合承諾自動計算時杭頭部に関する諸元チェック
                    If WTN.jk.ktcase = 1 Then
                        ' With ktcase 1, each row needs h, ht and L all nonzero, and a zero in any
                        ' one of them fails. This branch runs only when skijun is not 3.
                        If WTN.tob.h(i) = 0 Or WTN.tob.ht(i) = 0 Or WTN.tob.L(i) = 0 Then
                            ErrIndex = 0
                            ErMsgMoji = "杭頭部に関する諸元が設定されていません" & vbCr & _
                                        "杭" & (i + 1) & "列目"
                            ErMsgTitl = "入力エラー"
                            Return 1
                            '   結合計算時杭頭部に関する諸元の時
                        End If
                    Else

                        ' Otherwise, each nonzero kntsw entry adds its own requirement. kntsw(0)
                        ' needs h, ht, pw and pwd. kntsw(1), (2) and (3) each need L, so L is
                        ' required if any of those three is set.
                        If WTN.gjd.kntsw(0) <> 0 Then
                            If WTN.tob.h(i) = 0 Or WTN.tob.ht(i) = 0 Or WTN.tob.pw(i) = 0 Or WTN.tob.pwd(i) = 0 Then
                                ErrIndex = 0
                                ErMsgMoji = "杭頭部に関する諸元が設定されていません" & vbCr & _
                                        "杭" & (i + 1) & "列目"
                                ErMsgTitl = "入力エラー"
                                Return 1
                            End If
                        End If
                        If WTN.gjd.kntsw(1) <> 0 Then
                            If (WTN.tob.L(i) = 0) Then
                                '   エラー
                                ErrIndex = 0
                                ErMsgMoji = "杭頭部に関する諸元が設定されていません" & vbCr & _
                                        "杭" & (i + 1) & "列目"
                                ErMsgTitl = "入力エラー"
                                Return 1
                            End If
                        End If
                        If WTN.gjd.kntsw(2) <> 0 Then
                            If (WTN.tob.L(i) = 0) Then
                                '   エラー
                                ErrIndex = 0
                                ErMsgMoji = "杭頭部に関する諸元が設定されていません" & vbCr & _
                                        "杭" & (i + 1) & "列目"
                                ErMsgTitl = "入力エラー"
                                Return 1
                            End If
                        End If
                        If WTN.gjd.kntsw(3) <> 0 Then
                            If (WTN.tob.L(i) = 0) Then
                                '   エラー
                                ErrIndex = 0
                                ErMsgMoji = "杭頭部に関する諸元が設定されていません" & vbCr & _
                                        "杭" & (i + 1) & "列目"
                                ErMsgTitl = "入力エラー"
                                Return 1
                            End If
                        End If
                    End If


                Next i

                '----------------------------------------------------------------------- 
                '   上部工モデル入力チェック
                '----------------------------------------------------------------------- 

                If WTN.jzd.count <= 0 Then
                    ' jzd is rejected here only if empty. Its earlier use for hk_dan ran
                    ' regardless, so an empty jzd produced the sentinel span at that point.
                    ErrIndex = 0
                    ErMsgMoji = "上部工構成点が設定されていません"
                    ErMsgTitl = "入力エラー"
                    Return 1
                End If

                ' The line, block and check point tables are each required to hold at least one
                ' entry, and they are tested in the order jld, jbd, jkd.
                If WTN.jld.count <= 0 Then
                    ErrIndex = 0
                    ErMsgMoji = "上部工構成線分が設定されていません"
                    ErMsgTitl = "入力エラー"
                    Return 1
                End If

                If WTN.jbd.count <= 0 Then
                    ErrIndex = 0
                    ErMsgMoji = "上部工ブロックが設定されていません"
                    ErMsgTitl = "入力エラー"
                    Return 1
                End If

                ' A nonempty jkd is guaranteed from here on, so the surrounding count test always
                ' holds.
                If WTN.jkd.count <= 0 Then
                    ErrIndex = 0
                    ErMsgMoji = "上部工検討点が設定されていません"
                    ErMsgTitl = "入力エラー"
                    Return 1
                End If


                '----------------------------------------------------------------------- 
                '   上部工検討点の土圧作用点入力チェック
                '----------------------------------------------------------------------- 
                '---上部工検討点の土圧作用点チェック
                If WTN.jkd.count > 0 Then
                    ' c_mx is reset for every check point. Points with a negative no are skipped,
                    ' and the rest need 1 to 10 earth pressure points.
                    For i = 0 To WTN.jkd.count - 1
                        c_mx = -99999.0#

                        ' Check points with a negative no are skipped entirely, so their dcount
                        ' and dno are never read.
                        If WTN.jkd.no(i) >= 0 Then
                            If WTN.jkd.dcount(i) <= 0 Then
                                ErrIndex = 0
                                ErMsgMoji = "上部工検討点に付随する土圧作用点が設定されていません"
                                ErMsgTitl = "入力エラー"
                                Return 1
                            End If


                            ' dcount must lie between 1 and 10 inclusive. A value of 10 passes and
                            ' 11 fails.
                            If WTN.jkd.dcount(i) > 10 Then
                                ErrIndex = 0
                                ErMsgMoji = "上部工検討点に付随する土圧作用点が11点以上設定されています"
                                ErMsgTitl = "入力エラー"
                                Return 1
                            End If

                            ' dno(i, j) indexes jzd nodes. The first point sets c_mx, and any
                            ' later point higher than it returns 1. So after the loop c_mx holds
                            ' the first point's elevation. Example: 3.0, 2.5, 2.0 leaves c_mx =
                            ' 3.0.
                            For j = 0 To WTN.jkd.dcount(i) - 1
                                ' The comparison is strict, so points at equal elevation do not
                                ' raise c_mx. For example, 3.0, 3.0, 2.0 passes, while 3.0, 3.2
                                ' fails at the second point.
                                If (c_mx < WTN.jzd.yy(WTN.jkd.dno(i, j))) Then
                                    '   変化した
                                    c_mx = WTN.jzd.yy(WTN.jkd.dno(i, j))
                                    If (j > 0) Then
                                        '   エラー
                                        ErrIndex = 0
                                        ErMsgMoji = "土圧作用点が標高降順で設定されていません"
                                        ErMsgTitl = "入力エラー"
                                        Return 1
                                        '   土圧作用点が標高降順でない時
                                    End If
                                    '   土圧作用点が標高降順の時
                                    '   変化しない
                                End If
                            Next j
                            ' The first point's elevation may not exceed ti_tnb or the top
                            ' active-side layer level. sds.lv(0) is safe here because an empty sds
                            ' has already been rejected.
                            If (c_mx > WTN.jk.ti_tnb) Then
                                '   エラー
                                ErrIndex = 0
                                ' With ti_tnb 5.0, a first point at 5.0 passes and 5.1 fails.
                                ErMsgMoji = "土圧作用点最上限標高が地表面天端高より大きな値となっています"
                                ErMsgTitl = "入力エラー"
                                Return 1
                                '   土圧作用点が地表面天端高よりも大きい時
                            End If
                            ' sds.lv(0) is the top active-side layer level. The first earth
                            ' pressure point may equal it, but it may not exceed it.
                            If (c_mx > WTN.sds.lv(0)) Then
                                '   エラー
                                ErrIndex = 0
                                ErMsgMoji = "土圧作用点最上限標高が主働側最上限の標高より大きな値となっています"
                                ErMsgTitl = "入力エラー"
                                Return 1
                                '   矢板頭部標高よりも大きい時
                            End If
                        End If

                    Next i

                End If
                ' With lnsw 1, dlen must be strictly below tn_tei.
                If WTN.cl.yt.lnsw = 1 AndAlso WTN.cl.yt.dlen >= WTN.jk.tn_tei Then
                    ErrIndex = 0
                    ErMsgMoji = "根入れ深度が正しく入力されていません"
                    ErMsgTitl = "入力エラー"
                    Return 1
                End If

                ' ii, j and k select the sheet pile/pile study, active/passive side and load case,
                ' in the same order as the p, q and r arguments of Set_PosKnt_Mj. A case's
                ' arbitrary earth pressure is checked only when that case is selected in c_case
                ' and its NDsw is nonzero. j and k are reused here, so their earlier values are
                ' discarded.
                For ii = 0 To 1
                    For j = 0 To 1
                        For k = 0 To 2
                            ' AndAlso means NDs(ii) is read only for selected cases, so an
                            ' unselected case's settings are ignored even when NDsw is set.
                            If WTN.jk.c_case(k) <> 0 AndAlso WTN.NDs(ii).NLt(j).Dkt(k).NDsw <> 0 Then
                                If WTN.NDs(ii).NLt(j).Dkt(k).count = 0 Then
                                    ErrIndex = 0
                                    ErMsgMoji = "任意土圧が設定されていません"
                                    ' Set_PosKnt_Mj receives ErMsgMoji ByRef and appends the
                                    ' location lines to it. For example, ii 1, j 0 and k 2 add
                                    ' 杭の検討, 主働 and 津波引波時.
                                    Set_PosKnt_Mj(ErMsgMoji, ii, j, k)
                                    ErMsgTitl = "入力エラー"
                                    Return 1
                                Else
                                    ' Bands are checked in stored order, and the first bad band
                                    ' ends the whole function.
                                    For i = 0 To WTN.NDs(ii).NLt(j).Dkt(k).count - 1
                                        ' Adjacent bands must touch: each band's lvd must match
                                        ' the next band's lvu within 0.001. Example: band 0 from
                                        ' 5.0 down to 2.0 and band 1 from 2.0 down to -1.0 pass;
                                        ' 2.0 against 1.9995 also passes.
                                        If i < (WTN.NDs(ii).NLt(j).Dkt(k).count - 1) Then
                                            ' The surrounding guard keeps i + 1 inside the band
                                            ' list, so the last band has no neighbour to compare
                                            ' with.
                                            If (Math.Abs(WTN.NDs(ii).NLt(j).Dkt(k).lvd(i) - WTN.NDs(ii).NLt(j).Dkt(k).lvu(i + 1)) > 0.001) Then
                                                ErMsgMoji = "作用位置が適切に設定されていない箇所があります"
                                                Set_PosKnt_Mj(ErMsgMoji, ii, j, k)
                                                ErMsgTitl = "入力エラー"
                                                Return 1
                                            End If
                                        End If
                                        ' Together with the equality test that follows, each band
                                        ' needs lvu strictly greater than lvd.
                                        If WTN.NDs(ii).NLt(j).Dkt(k).lvd(i) > WTN.NDs(ii).NLt(j).Dkt(k).lvu(i) Then
                                            ' Reversed bounds are reported separately from equal
                                            ' bounds, which the next test catches.
                                            ErMsgMoji = "作用位置　下限位置が上限位置よりも大きい値となる箇所があります"
                                            Set_PosKnt_Mj(ErMsgMoji, ii, j, k)
                                            ErMsgTitl = "入力エラー"
                                            Return 1
                                        End If
                                        ' Equality here is exact, with no tolerance, unlike the
                                        ' 0.001 allowed between neighbouring bands. A band from
                                        ' 2.0 to 2.0 fails, while 2.0 to 1.9999 passes this test.
                                        If WTN.NDs(ii).NLt(j).Dkt(k).lvd(i) = WTN.NDs(ii).NLt(j).Dkt(k).lvu(i) Then
                                            ErMsgMoji = "作用位置　下限位置が上限位置と同値となる箇所があります"
                                            Set_PosKnt_Mj(ErMsgMoji, ii, j, k)
                                            ErMsgTitl = "入力エラー"
                                            Return 1
                                        End If
                                    Next i
                                End If
                            End If
                        Next k
                    Next j
                Next ii

            End If
        End If


        ' Reached only when no check returned 1.
        Return 0

    End Function

    ''' <summary>
    ''' Appends one line per argument to Mj, which is passed ByRef, naming the study, side and case.
    ''' An argument outside the listed values adds nothing. The labels for r 0 and 1 depend on
    ''' whether skijun is 3.
    ''' </summary>
    Private Sub Set_PosKnt_Mj(ByRef Mj As String, p As Integer, q As Integer, r As Integer)
        ' p picks the study label, with 0 for sheet piles and 1 for piles, matching the ii loop in
        ' Chk_Data.
        Select Case p
            Case 0
                ' Each label starts with vbCr, the same separator the other messages use before
                ' their row or side suffix.
                Mj += vbCr + "矢板の検討"
            Case 1
                Mj += vbCr + "杭の検討"
        End Select


        ' q picks the active or passive side, matching the j loop.
        Select Case q
            Case 0
                Mj += vbCr + "主働"
            Case 1
                Mj += vbCr + "受働"
        End Select


        ' r matches the k index of c_case. Only the first two labels change with the design
        ' standard, and case 2 uses the same label under every standard.
        Select Case r
            Case 0
                ' skijun 3 is the same value that gates the standard-specific checks in Chk_Data.
                If WTN.jk.skijun = 3 Then
                    Mj += vbCr + "永続状態"
                Else
                    Mj += vbCr + "常時"
                End If
            Case 1
                If WTN.jk.skijun = 3 Then
                    Mj += vbCr + "L1地震動"
                Else
                    Mj += vbCr + "地震時"
                End If
            Case 2
                Mj += vbCr + "津波引波時"
        End Select
    End Sub

End Module
