' Serialises one design case, held in many input structures, into a line-oriented text file, and
' moves the project's working files into and out of a zip archive. SaveFile_TN5_ writes through a
' StreamWriter that the caller opens and closes. Each line holds one or more fixed-format fields,
' usually followed by five spaces, a $ and a label, and every variable-length section is preceded
' by its count. The sequence of WriteLine calls is itself the layout, so adding, removing or
' reordering a line shifts every later field for whatever parses the file. File_to_Zip packs three
' fixed file names from a working folder into an archive, and Zip_to_File extracts every entry
' back into such a folder.
Option Strict Off
Option Explicit On

Imports System.IO
Imports System.IO.Compression

Partial Module FILE_IO_tn5

    ''' <summary>
    ''' Writes the whole case through Sr in one pass and neither flushes nor closes the writer, so
    ''' the caller owns it and decides when the text reaches disk. Every structure is passed ByRef,
    ''' but none is assigned here, so all are only read. Counts stored in the structures decide how
    ''' many lines each repeated section takes. tds must hold at least 30 elements, because the
    ''' pile-row soil section always walks indexes 0 to 29.
    ''' </summary>
    Public Sub SaveFile_TN5_(ByVal Sr As System.IO.StreamWriter, ByRef jk As Kihon_Joken, ByRef cl As Cal_Joken,
              ByRef eg As Etc_Gairyoku, ByRef ad As Add_Data, ByRef SFE As SFE_LST_Data, ByRef zy As Yaita_Kui_Joken,
              ByRef ny As NiniYaita_Joken, ByRef zfs As Fusyoku_Joken, ByRef zdb As Denkbou_Joken, ByRef zky As Kokan_Joken,
              ByRef tai As Taizai_Joken, ByRef Tzi() As Taizai_Data, ByRef tfs As Fusyoku_Joken, ByRef Hrs As Hroks_Data,
              ByRef rfs As Fusyoku_Joken, ByRef kui As Kui_Joken, ByRef ky As Yaita_Kui_Joken, ByRef KFS As Fusyoku_Joken,
              ByRef kzh As Kozai_Haichi, ByRef tob As Kui_Tob_Data, ByRef sji As Shiji_Joken, ByRef sds As Doshitsu_Data,
              ByRef jds As Doshitsu_Data, ByRef tds() As Doshitsu_Data, ByRef jzd As Jyobu_Zahyo_Data, ByRef jld As Jyobu_Line_Data,
              ByRef jbd As Jyobu_Block_Data, ByRef jkd As Jyobu_Kentouten_Data, ByRef gjd As Genkai_Data, ByRef nds() As NinniDatsu)

        ' Line buffer: it is either assigned fresh or reset to an empty string before each loop
        ' that appends to it.
        Dim stw As String
        Dim i As Integer
        Dim j As Integer
        ' Reused as a running count: first the selected-entry count of each Tzi slot and of Hrs,
        ' then the number of active coordinates, lines, blocks and check points.
        Dim kaz As Integer
        ' Index of the pile-kind block that gets full data, chosen from ky.yit_sw further down; as
        ' a local Integer it starts at 0.
        Dim sai As Integer
        Dim dim1(2) As String      '永続状態等名
        ' Never changed after being set to zero, so the second column of both Young's-modulus
        ' lines is always written as zero.
        Dim fTan As Double
        ' First holds kzh.count for the per-row sections that follow the pile layout, then is
        ' overwritten with 30 for the soil-layer loop over tds.
        Dim kyou As Integer

        ' The three entries are indexed by the same 0-to-2 case number used in the loops over
        ' c_case, josai_kju and gcnt, so each of those lines carries the matching case name in its
        ' label.
        dim1(0) = "永続状態"
        dim1(1) = "L1地震動"
        dim1(2) = "津波作用時"

        Try
            ' Taken before any writing, so the tob and sji sections further down emit one group
            ' per row of the pile layout.
            kyou = kzh.count
            fTan = 0.0

            '---------------------------------------------------------------------
            'バージョン
            '---------------------------------------------------------------------
            stw = Get_Sysver.SYS_VER_NUM
            ' The version number is the first line, ahead of every setting, so anything reading
            ' the file meets it before any data.
            Call Sr.WriteLine(stw)

            '---------------------------------------------------------------------
            '工事名
            '---------------------------------------------------------------------
            stw = jk.gname
            ' Written raw, without number formatting or a $ label, so the name fills its line
            ' exactly as entered.
            Call Sr.WriteLine(stw)

            '設計基準
            stw = StrTool.ValToStr(jk.skijun, "0", 11) & "     $設計基準"
            ' Each setting follows one pattern: StrTool.ValToStr renders the value with the given
            ' format pattern and the argument 11, then five spaces, a $ and a label follow, so the
            ' values stay at the start of the line.
            Call Sr.WriteLine(stw)

            '結合計算設計方法  1:許容応力度法  2:限界状態設計法
            stw = StrTool.ValToStr(jk.ktcase, "0", 11) & "     $結合計算設計方法  1:許容応力度法  2:限界状態設計法"
            Call Sr.WriteLine(stw)

            '検討の有無
            For i = 0 To 2
                ' One line per case, three lines in all; the case name from dim1 is appended to
                ' the label so the three lines can be told apart in the text.
                stw = StrTool.ValToStr(jk.c_case(i), "0", 11) & "     $検討の有無  " & dim1(i)
                Call Sr.WriteLine(stw)
            Next i

            '津波時の照査（漁港）　0：永続　1：L1地震動
            stw = StrTool.ValToStr(jk.sw_tnm, "0", 11) & "     $津波時の照査（漁港）　0：永続　1：L1地震動"
            Call Sr.WriteLine(stw)

            '地表面天端高
            stw = StrTool.ValToStr(jk.ti_tnb, "0.000", 11) & "     $地表面天端高"
            Call Sr.WriteLine(stw)

            '矢板の天端高
            stw = StrTool.ValToStr(jk.yt_tnb, "0.000", 11) & "     $矢板の天端高"
            Call Sr.WriteLine(stw)

            'タイ材取付高
            stw = StrTool.ValToStr(jk.tz_tnb, "0.000", 11) & "     $タイ材取付高"
            Call Sr.WriteLine(stw)

            '棚天端高
            stw = StrTool.ValToStr(jk.tn_tnb, "0.000", 11) & "     $棚天端高"
            Call Sr.WriteLine(stw)

            '棚底版高
            stw = StrTool.ValToStr(jk.tn_tei, "0.000", 11) & "     $棚底版高"
            Call Sr.WriteLine(stw)

            '棚底版幅
            stw = StrTool.ValToStr(jk.tn_haba, "0.000", 11) & "     $棚底版幅"
            Call Sr.WriteLine(stw)

            '設計海底面高
            stw = StrTool.ValToStr(jk.kt_lvl, "0.000", 11) & "     $設計海底面高"
            Call Sr.WriteLine(stw)

            '設計海底面傾斜角
            stw = StrTool.ValToStr(jk.kt_beta, "0.000", 11) & "     $設計海底面傾斜角"
            Call Sr.WriteLine(stw)

            '控え工天端からタイ材までの長さ
            stw = StrTool.ValToStr(jk.hktz_len, "0.000", 11) & "     $控え工天端からタイ材までの長さ"
            Call Sr.WriteLine(stw)

            '土圧計算範囲下限高さ
            stw = StrTool.ValToStr(jk.kagen, "0.000", 11) & "     $土圧計算範囲下限高さ"
            Call Sr.WriteLine(stw)

            '水の単位体積重量
            stw = StrTool.ValToStr(jk.w_gnm, "0.000", 11) & "     $水の単位体積重量"
            Call Sr.WriteLine(stw)

            'H.W.L.水位,L.W.L.水位,残留水位(前面),残留水位(背面),残留水位
            stw = StrTool.ValToStr(jk.hwl, "0.000", 11) &
                  StrTool.ValToStr(jk.lwl, "0.000", 11) &
                  StrTool.ValToStr(jk.rwl_fr, "0.000", 11) &
                  StrTool.ValToStr(jk.rwl_bk, "0.000", 11) &
                  StrTool.ValToStr(jk.rwl, "0.000", 11) & "     $H.W.L.水位,L.W.L.水位,残留水位前面,残留水位背面"
            ' Five values share this one line, from hwl to rwl in that order, with a single label
            ' after the last.
            Call Sr.WriteLine(stw)

            '残留水位計算SW
            stw = StrTool.ValToStr(jk.rwl_sw, "0", 11) & "     $残留水位計算SW"
            Call Sr.WriteLine(stw)

            '粘着力基準高およびタイ材・腹起こし材の有無
            stw = StrTool.ValToStr(cl.ds.nen_zero, "0.000", 11) &
                  StrTool.ValToStr(jk.sw_Tz_hs, "0", 11) & "     $粘着力基準高およびタイ材・腹起こし材の有無"
            ' A value from cl.ds and a switch from jk share one line, so both must stay in this
            ' order.
            Call Sr.WriteLine(stw)

            '粘性土主働側崩壊角既定値
            For i = 0 To 1
                ' The two elements of s_hokai go on separate lines with the same label, unlike the
                ' josai_X loop further down, which packs all of its elements onto one line.
                stw = StrTool.ValToStr(cl.ds.s_hokai(i), "0.000", 11) & "     $粘性土主働側崩壊角既定値"
                Call Sr.WriteLine(stw)
            Next i

            '粘性土受働側崩壊角既定値
            For i = 0 To 1
                stw = StrTool.ValToStr(cl.ds.j_hokai(i), "0.000", 11) & "     $粘性土受働側崩壊角既定値"
                Call Sr.WriteLine(stw)
            Next i

            '粘性土主働側自然崩壊角既定値
            For i = 0 To 1
                stw = StrTool.ValToStr(cl.ds.s_alp(i), "0.000", 11) & "     $粘性土主働側自然崩壊角既定値"
                Call Sr.WriteLine(stw)
            Next i

            '上載荷重開始Ｘ座標, 杭の設計で受働側に上載荷重を作用させるSW
            stw = ""
            For i = 0 To 4
                ' All five josai_X values are appended to one string, so they land on a single
                ' line, and the label is added only after the loop.
                stw = stw & StrTool.ValToStr(eg.josai_X(i), "0.000", 11)
            Next i
            stw = stw & "     $上載荷重開始Ｘ座標"
            Call Sr.WriteLine(stw)
            stw = StrTool.ValToStr(eg.sw_kui_josai, "0", 11) & "     $杭の設計で受働側に上載荷重を作用させるSW"
            Call Sr.WriteLine(stw)

            '上載荷重
            For i = 0 To 2
                ' One line per case, each with six columns, josai_kju(i, 0) to josai_kju(i, 5),
                ' and the case name in its label.
                stw = StrTool.ValToStr(eg.josai_kju(i, 0), "0.000", 11) &
                      StrTool.ValToStr(eg.josai_kju(i, 1), "0.000", 11) &
                      StrTool.ValToStr(eg.josai_kju(i, 2), "0.000", 11) &
                      StrTool.ValToStr(eg.josai_kju(i, 3), "0.000", 11) &
                      StrTool.ValToStr(eg.josai_kju(i, 4), "0.000", 11) &
                      StrTool.ValToStr(eg.josai_kju(i, 5), "0.000", 11) & "     $上載荷重  " & dim1(i)
                Call Sr.WriteLine(stw)
            Next i

            '粘性土常時主働土圧計算式
            stw = StrTool.ValToStr(cl.ds.m_n_dsw, "0", 11) & "     $粘性土常時主働土圧計算式"
            Call Sr.WriteLine(stw)

            stw = StrTool.ValToStr(jk.sig28, "0.000", 11) & "     $コンクリート基準強度"
            Call Sr.WriteLine(stw)

            stw = StrTool.ValToStr(jk.mMrm_Flag, "0", 11) & "     $丸め方法  0:五捨五入  1:四捨五入"
            Call Sr.WriteLine(stw)

            stw = StrTool.ValToStr(jk.m_KuiDFlag, "0", 11) & "     $杭計算用土質定数  0:設定しない  1:個別に設定する"
            Call Sr.WriteLine(stw)

            stw = StrTool.ValToStr(jk.sw_FShmn, "0", 11) & "     $崩壊面より上の周面摩擦　0：作用する　1：作用しない"
            Call Sr.WriteLine(stw)

            '設計震度計算SW 0：直接入力 1：係数から計算
            stw = StrTool.ValToStr(cl.js.snd_sw, "0", 11) & "     $設計震度計算SW 0:直接入力 1:係数から計算"
            Call Sr.WriteLine(stw)

            '地域別震度・地盤種別震度・重要度係数
            stw = ""
            For i = 0 To 2
                stw = stw & StrTool.ValToStr(cl.js.snd_alp(i), "0.000", 11)
            Next i
            stw = stw & "     $地域別震度・地盤種別震度・重要度係数"
            Call Sr.WriteLine(stw)

            '設計震度
            stw = StrTool.ValToStr(cl.js.snd, "0.000", 11) &
                  StrTool.ValToStr(g_Ds2_Kh, "0.000", 11) & "     $設計震度"
            ' g_Ds2_Kh is not a parameter; it is read from the enclosing scope, so it must hold
            ' the intended value before this method runs, and it becomes the second column next to
            ' cl.js.snd.
            Call Sr.WriteLine(stw)

            '見かけの震度
            stw = StrTool.ValToStr(cl.js.mkk_snd, "0.000", 11) & "     $見かけの震度"
            Call Sr.WriteLine(stw)

            '見かけの震度計算SW 0：直接入力 1：標準 2：二建　3：荒井・横井の提案式
            stw = StrTool.ValToStr(cl.js.mkk_snd_sw, "0", 11) & "     $見かけの震度計算SW 0:直接入力 1:標準 2:二建 3:荒井・横井の提案式"
            Call Sr.WriteLine(stw)

            '見かけの震度丸め方法 0：四捨五入 1：二捨三入・七捨八入
            stw = StrTool.ValToStr(cl.js.mkk_snd_mr, "0", 11) & "     $見かけの震度丸め方法 0:四捨五入 1:二捨三入・七捨八入"
            Call Sr.WriteLine(stw)

            'R.W.L.位置震度の取り扱いSW
            stw = StrTool.ValToStr(cl.js.rwl_sw, "0", 11) &
                  "     $R.W.L.位置震度の取り扱いSW"
            Call Sr.WriteLine(stw)

            'L.W.L.位置震度の取り扱いSW
            stw = StrTool.ValToStr(cl.js.lwl_sw, "0", 11) &
                  "     $L.W.L.位置震度の取り扱いSW"
            Call Sr.WriteLine(stw)

            '地震時粘性土の土圧計算SW
            stw = StrTool.ValToStr(cl.ds.m_doat_sw, "0", 11) & "     $地震時粘性土の土圧計算SW"
            Call Sr.WriteLine(stw)

            '粘性土の土圧の考え方
            stw = StrTool.ValToStr(cl.js.hokan_sw, "0", 11) & "     $粘性土の土圧の考え方"
            Call Sr.WriteLine(stw)

            '設計震度丸め方法 0:四捨五入 1:二捨三入・七捨八入
            stw = StrTool.ValToStr(cl.js.snd_mr, "0", 11) & "     $設計震度丸め方法  0:四捨五入 1:二捨三入・七捨八入"
            Call Sr.WriteLine(stw)

            '動水圧作用SW  1:作用する  2:作用しない
            stw = StrTool.ValToStr(cl.js.pdw_sw, "0", 11) & "     $動水圧作用SW  1:作用する  2:作用しない"
            Call Sr.WriteLine(stw)

            '√内負の値の時の土圧計算方法
            stw = StrTool.ValToStr(cl.ds.nd_fusw, "0", 11) &
                StrTool.ValToStr(cl.ds.sw_cal_alp, "0", 11) & "     $√内負の値の時の土圧計算方法"
            ' Two switches from cl.ds share this line: nd_fusw first, then sw_cal_alp.
            Call Sr.WriteLine(stw)

            '海底面～海底面-10mでの土圧比較フラグ
            stw = StrTool.ValToStr(cl.js.mCompFlag_DL10, "0", 11) & "     $海底面～海底面-10mでの土圧比較フラグ"
            Call Sr.WriteLine(stw)

            '海底面-10ｍ以深の土圧比較フラグ
            stw = StrTool.ValToStr(cl.js.mCompFlag_10Dp, "0", 11) & "     $海底面-10ｍ以深の土圧比較フラグ"
            Call Sr.WriteLine(stw)

            '外力作用数と作用力
            For i = 0 To 2
                ' For each case, the force count is written first, then a name line and a
                ' six-column line for every force. For example, gcnt = {2, 0, 1} gives 1 + 2×2
                ' lines for the first case, a single count line for the second and 1 + 2 lines for
                ' the third: nine lines in total.
                stw = StrTool.ValToStr(eg.gcnt(i), "0", 11) & "     $外力作用数　" & dim1(i)
                Call Sr.WriteLine(stw)
                ' With a count of zero, only the count line is written for that case.
                If eg.gcnt(i) > 0 Then
                    For j = 0 To eg.gcnt(i) - 1
                        ' The force name is written raw on its own line, with no label.
                        stw = eg.gname(i, j)
                        Call Sr.WriteLine(stw)
                        ' The six numeric columns carry no $ label, so this line is pure data.
                        stw = StrTool.ValToStr(eg.gv(i, j), "0.000", 11) &
                              StrTool.ValToStr(eg.Gx(i, j), "0.000", 11) &
                              StrTool.ValToStr(eg.gh(i, j), "0.000", 11) &
                              StrTool.ValToStr(eg.Gy(i, j), "0.000", 11) &
                              StrTool.ValToStr(eg.mx(i, j), "0.000", 11) &
                              StrTool.ValToStr(eg.my(i, j), "0.000", 11)
                        Call Sr.WriteLine(stw)
                    Next j
                End If
            Next i

            '座屈長計算SW
            stw = StrTool.ValToStr(ad.Zlsw, "0", 11) & "     $座屈長計算SW"
            Call Sr.WriteLine(stw)

            '断面計算用曲げモーメント計算SW
            stw = StrTool.ValToStr(ad.msw, "0", 11) & "     $断面計算用曲げモーメント計算SW"
            Call Sr.WriteLine(stw)

            '矢板の計算SW 1:フリーアースサポート法 2:たわみ曲線法 3:ロウの方法
            stw = StrTool.ValToStr(cl.yt.calsw, "0", 11) & "     $矢板の計算SW 1:ﾌﾘｰｱｰｽｻﾎﾟｰﾄ法 2:たわみ曲線法 3:ロウの方法"
            Call Sr.WriteLine(stw)

            'ﾌﾘｰｱｰｽｻﾎﾟｰﾄ法根入れ安全率SW 1:F=1.5 2:F=1.2
            stw = StrTool.ValToStr(SFE.fsw, "0", 11) & "     $ﾌﾘｰｱｰｽｻﾎﾟｰﾄ法根入れ安全率SW 1:F=1.5 2:F=1.2"
            Call Sr.WriteLine(stw)

            'モーメントの計算範囲,1:地表面天端(棚底面)～仮想海底面,2:地表面天端(棚底面)～設計海底面
            stw = StrTool.ValToStr(cl.yt.carea, "0", 11) & "     $モーメントの計算範囲　1:地表面天端(棚底面)～仮想海底面　2:地表面天端(棚底面)～設計海底面"
            Call Sr.WriteLine(stw)

            '崩壊角の立ち上げ位置 1:設計海底面 2:仮想海底面
            stw = StrTool.ValToStr(cl.yt.houkai_up, "0", 11) & "     $崩壊角の立ち上げ位置 1:設計海底面 2:仮想海底面"
            Call Sr.WriteLine(stw)

            '崩壊角が棚と交わらなかった場合の処理
            stw = StrTool.ValToStr(cl.ds.not_tana, "0", 11) & "     $崩壊角が棚と交わらなかった場合の処理"
            Call Sr.WriteLine(stw)

            '棚前面と矢板の距離(m)
            stw = StrTool.ValToStr(jk.ydist, "0.000", 11) & "     $棚前面と矢板の距離(m)"
            Call Sr.WriteLine(stw)

            '前面矢板根入れ長丸め単位＆たわみ曲線法－曲げモーメント分割ピッチ
            stw = StrTool.ValToStr(cl.yt.mrm_nei, "0.00", 11) &
                  StrTool.ValToStr(cl.yt.twm_mb_pic, "0", 11) & "     $前面矢板根入れ長丸め単位＆たわみ曲線法－曲げモーメント分割ピッチ"
            ' Two values on one line: mrm_nei with two decimals, then twm_mb_pic as a whole
            ' number.
            Call Sr.WriteLine(stw)

            'ロウの方法のための横方向地盤反力係数
            stw = StrTool.ValToStr(cl.yt.lh, "0.000", 11) & "     $ロウの方法のための横方向地盤反力係数(MN/m3)"
            Call Sr.WriteLine(stw)

            '根入れ深度入力SW  0:OFF  1:ON  2:無効
            stw = StrTool.ValToStr(cl.yt.lnsw, "0", 11) & "     $根入れ深度入力SW  0:OFF  1:ON  2:無効"
            Call Sr.WriteLine(stw)

            '根入れ深度
            stw = StrTool.ValToStr(cl.yt.dlen, "0.000", 11) & "     $根入れ深度(m)"
            Call Sr.WriteLine(stw)

            '最大曲げモーメント位置断面,タイ材反力修正断面選択用SW　残留水位により腐食させた後の断面係数で計算をする場合1にする
            stw = StrTool.ValToStr(cl.yt.mtsw, "0", 11) & "     $Mmax,タイ材反力修正断面選択用SW  0:腐食前  1:腐食後"
            Call Sr.WriteLine(stw)

            '仮想海底面計算フラグ
            stw = StrTool.ValToStr(cl.yt.KasouCalFlag, "0", 11) & "     $仮想海底面計算フラグ  0:主働側･受働側強度のつりあい位置  1:任意指定"
            Call Sr.WriteLine(stw)

            '仮想海底面位置
            stw = StrTool.ValToStr(cl.yt.KasouLevel(0), "0.000", 11) &
                  StrTool.ValToStr(cl.yt.KasouLevel(1), "0.000", 11) &
                  StrTool.ValToStr(cl.yt.KasouLevel(2), "0.000", 11) & "     $仮想海底面位置(m)  (0):常時  (1):地震時  (2):津波時"
            ' Three columns, indexed 0 to 2 in the same case order as dim1.
            Call Sr.WriteLine(stw)

            'ﾌﾘｰｱｰｽｻﾎﾟｰﾄ法根入れ長安全率
            stw = StrTool.ValToStr(SFE.FreeNeireKeisu(0), "0.000", 11) &
                  StrTool.ValToStr(SFE.FreeNeireKeisu(1), "0.000", 11) & "     $ﾌﾘｰｱｰｽｻﾎﾟｰﾄ法根入れ長安全率"
            Call Sr.WriteLine(stw)

            'たわみ曲線法根入れ長安全率
            stw = StrTool.ValToStr(SFE.TawamiNeireKeisu(0), "0.000", 11) &
                  StrTool.ValToStr(SFE.TawamiNeireKeisu(1), "0.000", 11) & "     $たわみ曲線法根入れ長安全率"
            Call Sr.WriteLine(stw)

            '矢板の形式
            stw = StrTool.ValToStr(zy.yit_sw, "0", 11) & "     $矢板の形式 1:U型矢板 2:Z型矢板 3:矢板任意指定 4:鋼管矢板指定"
            Call Sr.WriteLine(stw)

            'U型矢板SW
            'UGT_SW:{ 1:改良型[添え字A,Lがつく] 2:一般型 3:広幅型 }
            stw = StrTool.ValToStr(zy.ugt_sw, "0", 11) & StrTool.ValToStr(zy.sw_Kyit_Dmn, "0", 11) & "     $U型矢板SW 1:改良型[添え字A,Lがつく] 2:一般型 3:広幅型"
            ' Two switches share this line, ugt_sw first and then sw_Kyit_Dmn.
            Call Sr.WriteLine(stw)

            '許容応力度SW
            stw = ""
            For i = 0 To 4
                stw = stw & StrTool.ValToStr(zy.sgma_sw(i), "0", 11)
            Next i
            stw = stw & "     $許容応力度SW"
            Call Sr.WriteLine(stw)

            '鋼材の許容応力度
            stw = ""
            For i = 0 To 2
                ' The three sgma values are appended to one line before the label.
                stw = stw & StrTool.ValToStr(zy.sgma(i), "#0.000", 11)
            Next i
            stw = stw & "     $鋼材の許容応力度"
            Call Sr.WriteLine(stw)

            '矢板＆鋼管杭　ヤング係数
            stw = StrTool.ValToStr(zy.yng, "0.000", 11) & StrTool.ValToStr(fTan, "0.000", 11) & "     $矢板　ヤング係数"
            ' Two columns: zy.yng, then the zero held in fTan.
            Call Sr.WriteLine(stw)

            '既存矢板データ数(部材解析時にのみ使用)
            stw = StrTool.ValToStr(ny.kycc, "0", 11) & "     $既存矢板データ数"
            ' ny.kycc is written first, then one value-only line per kyno entry; with a count of
            ' zero the loop body never runs and only the count line appears.
            Call Sr.WriteLine(stw)

            'データ数(到達点まで)
            For i = 0 To ny.kycc - 1
                stw = StrTool.ValToStr(ny.kyno(i), "0", 11)
                Call Sr.WriteLine(stw)
            Next i

            '追加矢板数(部材解析時にのみ使用)
            stw = StrTool.ValToStr(ny.aycc, "0", 11) & "     $追加矢板データ数"
            Call Sr.WriteLine(stw)

            'データ数(到達点まで)
            For i = 0 To ny.aycc - 1
                ' Same count-then-entries layout as the kycc section, here for ayno.
                stw = StrTool.ValToStr(ny.ayno(i), "0", 11)
                Call Sr.WriteLine(stw)
            Next i

            '腐食速度,腐食しろ
            stw = ""
            For i = 0 To 4
                ' All five fs entries of zfs go on one line with no $ label.
                stw = stw & StrTool.ValToStr(zfs.fs(i), "#0.000", 11)
            Next i
            Call Sr.WriteLine(stw)

            '耐用年数
            stw = StrTool.ValToStr(zfs.fs_year, "#0", 11) & "     $耐用年数"
            Call Sr.WriteLine(stw)

            '矢板の低減率
            stw = StrTool.ValToStr(zfs.teigen, "#0", 11) & "     $矢板の低減率"
            Call Sr.WriteLine(stw)

            '腐食後の断面性能計算SW
            stw = StrTool.ValToStr(zfs.danmen_sw, "#0", 11) & "     $腐食後の断面性能計算SW"
            Call Sr.WriteLine(stw)

            '腐食後の断面性能有効桁数
            stw = StrTool.ValToStr(zfs.yketa, "#0", 11) & "     $腐食後の断面性能有効桁数"
            Call Sr.WriteLine(stw)

            '電気防食の有無 0：しない 1：する
            stw = StrTool.ValToStr(zdb.ebsw, "0", 11) & "     $電気防食の有無　0：しない　1：する"
            Call Sr.WriteLine(stw)

            '電気防食率
            stw = StrTool.ValToStr(zdb.ebp, "0.00", 11) & "     $電気防食率"
            Call Sr.WriteLine(stw)

            '電気防食有効年数
            stw = StrTool.ValToStr(zdb.eb_year, "#0", 11) & "     $電気防食有効年数（年）"
            Call Sr.WriteLine(stw)

            '鋼管仕様データ数
            stw = StrTool.ValToStr(zky.count, "#0", 11) & "     $鋼管矢板データ数"
            ' zky.count is written even when it is zero; the rows follow only when it is positive.
            Call Sr.WriteLine(stw)

            '鋼管仕様データ
            If zky.count > 0 Then
                For i = 0 To zky.count - 1
                    ' Seven columns per row: tg as an integer, m_I and m_Z in a whole-number
                    ' pattern, and the rest with one decimal.
                    stw = StrTool.ValToStr(zky.tg(i), "0", 11) &
                          StrTool.ValToStr(zky.gk(i), "#0.0", 11) &
                          StrTool.ValToStr(zky.at(i), "#0.0", 11) &
                          StrTool.ValToStr(zky.ty(i), "#0.0", 11) &
                          StrTool.ValToStr(zky.m_I(i), "#0", 11) &
                          StrTool.ValToStr(zky.m_Z(i), "#0", 11) &
                          StrTool.ValToStr(zky.m_A(i), "#0.0", 11)
                    Call Sr.WriteLine(stw)
                Next i
            End If

            'タイ材種類
            stw = StrTool.ValToStr(tai.tai_sw, "0", 11) & "     $タイ材種類"
            Call Sr.WriteLine(stw)

            'タイロッド種類及びタイロッド以外の照査用特性値
            stw = StrTool.ValToStr(tai.tirdd_sw, "0", 11) &
                  StrTool.ValToStr(tai.sw_TysTyk, "0", 11) & "     $タイロッド種類及びタイロッド以外の照査用特性値"
            Call Sr.WriteLine(stw)

            'タイ材取り付け間隔
            stw = StrTool.ValToStr(tai.tdist, "0.000", 11) & "     $タイ材取り付け間隔"
            Call Sr.WriteLine(stw)

            'タイ材の傾斜角(度)
            stw = StrTool.ValToStr(tai.tkaku, "0.000", 11) & "     $タイ材の傾斜角(度)"
            Call Sr.WriteLine(stw)

            'タイ材仕様データ数
            For i = 0 To 3
                ' Each of the four Tzi slots is written in one of two forms. If SW(0) is 1, a
                ' single -1 stands for the whole slot and no positions follow. Otherwise the
                ' selected positions among 1 to count are written as a count line followed by one
                ' line per position; SW(0) itself is never listed.
                If Tzi(i).SW(0) = 1 Then
                    kaz = -1
                    stw = StrTool.ValToStr(kaz, "#0", 11)
                    Call Sr.WriteLine(stw)
                Else
                    kaz = 0
                    ' The first pass only counts, so the count line can come before the positions.
                    ' Example: count = 5 and SW(1..5) = 1, 0, 1, 1, 0 give kaz = 3.
                    For j = 1 To Tzi(i).count
                        If Tzi(i).SW(j) = 1 Then
                            kaz = kaz + 1
                        End If
                    Next j
                    stw = StrTool.ValToStr(kaz, "#0", 11)
                    Call Sr.WriteLine(stw)
                    ' The second pass walks the same range and writes each position whose SW is 1;
                    ' with the example above, the lines are 1, 3 and 4.
                    For j = 1 To Tzi(i).count
                        If Tzi(i).SW(j) = 1 Then
                            ' The 1-based position j itself is written, not any value stored in
                            ' the slot.
                            stw = StrTool.ValToStr(j, "#0", 11)
                            Call Sr.WriteLine(stw)
                        End If
                    Next j
                End If
            Next i

            '腐食速度(タイ材)
            stw = StrTool.ValToStr(tfs.fs(2), "#0.000", 11) & "     $腐食速度(タイ材)"
            ' fs(2) is written before fs(0), the reverse of index order, and the reading side
            ' depends on that order.
            Call Sr.WriteLine(stw)

            '腐食しろ(タイ材)
            stw = StrTool.ValToStr(tfs.fs(0), "#0.000", 11) & "     $腐食しろ(タイ材)"
            Call Sr.WriteLine(stw)

            '耐用年数(タイ材)
            stw = StrTool.ValToStr(tfs.fs_year, "#0", 11) & "     $耐用年数(タイ材)"
            Call Sr.WriteLine(stw)

            'Hrsのデータ数
            If Hrs.SW(0) = 1 Then
                kaz = -1
                stw = StrTool.ValToStr(kaz, "#0", 11)
                Call Sr.WriteLine(stw)
            Else
                kaz = 0
                For j = 1 To Hrs.count
                    If Hrs.SW(j) = 1 Then
                        kaz = kaz + 1
                    End If
                Next j
                stw = StrTool.ValToStr(kaz, "#0", 11)
                Call Sr.WriteLine(stw)
                For j = 1 To Hrs.count
                    If Hrs.SW(j) = 1 Then
                        stw = StrTool.ValToStr(j, "#0", 11)
                        Call Sr.WriteLine(stw)
                    End If
                Next j
            End If

            '腐食速度(腹起こし)
            stw = StrTool.ValToStr(rfs.fs(2), "#0.000", 11) & "     $腐食速度(腹起こし)"
            Call Sr.WriteLine(stw)

            '腐食しろ(腹起こし)
            stw = StrTool.ValToStr(rfs.fs(0), "#0.000", 11) & "     $腐食しろ(腹起こし)"
            Call Sr.WriteLine(stw)

            '耐用年数(腹起こし)
            stw = StrTool.ValToStr(rfs.fs_year, "#0", 11) & "     $耐用年数(腹起こし)"
            Call Sr.WriteLine(stw)

            '計算SW 1：設計基準の方法(仮想固定法) 2：変位法(無限長杭) 3：変位法(有限長杭) 　杭鋼材の断面諸元,1:腐食前,2:腐食後
            stw = StrTool.ValToStr(kui.calsw, "0", 11) &
                  StrTool.ValToStr(kui.sw_frm_bz, "0", 11) &
                  StrTool.ValToStr(kui.sw_bet_bz, "0", 11) &
                  StrTool.ValToStr(kui.sw_ork_bz, "0", 11) &
                  StrTool.ValToStr(kui.sw_sij_bz, "0", 11) & "     $計算SW 1:設計基準の方法(仮想固定法) 2:変位法(無限長杭) 3:変位法(有限長杭) 　杭鋼材の断面諸元　1:腐食前　2:腐食後"
            ' Five switches on one line: calsw first, then the four sw_*_bz switches in this
            ' order.
            Call Sr.WriteLine(stw)

            '杭先端の支持条件 1:ヒンジ 2:自由　　仮想固定点１／βの取り扱い　1:実寸長　2:鉛直方向
            stw = StrTool.ValToStr(kui.shiji_sw, "0", 11) &
                  StrTool.ValToStr(kui.sw_ks_cal, "0", 11) & "     $杭先端の支持条件 1:ヒンジ 2:自由　仮想固定点１／βの取り扱い　1:実寸長　2:鉛直方向"
            Call Sr.WriteLine(stw)

            '杭の縦方向の間隔
            stw = StrTool.ValToStr(kui.kdist, "0.000", 11) & "     $杭の縦方向の間隔(m)"
            Call Sr.WriteLine(stw)

            '突出長計算用崩壊角立ち上げ位置
            stw = StrTool.ValToStr(kui.tos_sw, "0", 11) & "     $突出長計算用崩壊角立ち上げ位置SW"
            Call Sr.WriteLine(stw)

            '現場溶接の許容応力度の低減を行うフラグ
            stw = StrTool.ValToStr(kui.mKuiTeigenFlag, "0", 11) & "     $現場溶接の許容応力度の低減を行うフラグ"
            Call Sr.WriteLine(stw)

            '低減率(%)
            stw = StrTool.ValToStr(kui.mKuiTeigenRitsu, "0.000", 11) & "     $低減率(%)"
            Call Sr.WriteLine(stw)

            '計算の基準とする道路橋示方書フラグ(現在は､Kvの算定のみ使用)
            stw = StrTool.ValToStr(kui.m_DoshiFlag, "0", 11) & "     $計算の基準とする道路橋示方書フラグ(現在は､Kvの算定のみ使用)"
            Call Sr.WriteLine(stw)

            '矢板の形式 1:U型矢板 2:Z型矢板 3:矢板任意指定 4:鋼管矢板指定
            stw = StrTool.ValToStr(ky.yit_sw, "0", 11) & "     $矢板の形式 1:U型矢板 2:Z型矢板 3:矢板任意指定 4:鋼管矢板指定"
            Call Sr.WriteLine(stw)

            'U型矢板SW 1:改良型[添え字A,Lがつく] 2:一般型 3:広幅型
            stw = StrTool.ValToStr(ky.ugt_sw, "0.000", 11) & "     $U型矢板SW 1:改良型[添え字A,Lがつく] 2:一般型 3:広幅型"
            Call Sr.WriteLine(stw)

            '許容応力度SW
            stw = ""
            For i = 0 To 4
                stw = stw & StrTool.ValToStr(ky.sgma_sw(i), "0", 11)
            Next i
            stw = stw & "     $許容応力度SW"
            Call Sr.WriteLine(stw)

            '鋼材の許容応力度
            stw = ""
            For i = 0 To 2
                stw = stw & StrTool.ValToStr(ky.sgma(i), "#0.000", 11)
            Next i
            stw = stw & "     $鋼材の許容応力度"
            Call Sr.WriteLine(stw)

            '杭　ヤング係数
            stw = StrTool.ValToStr(ky.yng, "0.000", 11) & StrTool.ValToStr(fTan, "0.000", 11) & "     $鋼管杭　ヤング係数"
            Call Sr.WriteLine(stw)

            '腐食速度,腐食しろ
            stw = ""
            For i = 0 To 4
                ' Five KFS.fs values on one unlabelled line, mirroring the zfs line written for
                ' the sheet pile.
                stw = stw & StrTool.ValToStr(KFS.fs(i), "#0.000", 11)
            Next i
            Call Sr.WriteLine(stw)

            '耐用年数
            stw = StrTool.ValToStr(KFS.fs_year, "#0", 11) & "     $耐用年数"
            Call Sr.WriteLine(stw)

            '鋼材の低減率
            stw = StrTool.ValToStr(KFS.teigen, "#0", 11) & "     $鋼材の低減率"
            Call Sr.WriteLine(stw)

            '腐食後の断面性能計算SW
            stw = StrTool.ValToStr(KFS.danmen_sw, "#0", 11) & "     $腐食後の断面性能計算SW"
            Call Sr.WriteLine(stw)

            '腐食後の断面性能有効桁数
            stw = StrTool.ValToStr(KFS.yketa, "#0", 11) & "     $腐食後の断面性能有効桁数"
            Call Sr.WriteLine(stw)

            ' Maps ky.yit_sw to the block that gets full data: 4 gives 0, 8 gives 1 and 9 gives 2.
            ' Any other value leaves sai at its initial 0, so the first block is then written with
            ' full data.
            Select Case (ky.yit_sw)
                Case 4
                    sai = 0
                Case 8
                    sai = 1
                Case 9
                    sai = 2
            End Select

            '材質1,材質2
            For i = 0 To 2
                ' All three pile-kind blocks are always written, in the order 0, 1, 2. Only the
                ' block whose index equals sai carries kzh.count and the per-row data; the other
                ' two write a count of 0 and nothing else. With ky.yit_sw = 8, for example, the
                ' file gets a zero count for the first block, the second block's count with its
                ' rows, then a zero count for the third.
                If i = sai Then
                    ' The same kzh arrays feed whichever block is active, so kzh.count is the row
                    ' count for that block.
                    stw = StrTool.ValToStr(kzh.count, "0", 11)
                    If i = 0 Then
                        stw = stw & "     $鋼管杭数"
                        Call Sr.WriteLine(stw)
                        ' Each row takes a header line and eleven value lines: kyori, klen, kd,
                        ' kt1, kt2, kchpos, beta, fsk, khon, zs1 and zs2.
                        For j = 0 To kzh.count - 1
                            ' Because + binds tighter than &, j + 1 is added first, so row 0 gets
                            ' the header "$杭1列目"; the line starts with $ and holds no value.
                            stw = "$杭" & j + 1 & "列目"
                            Call Sr.WriteLine(stw)

                            stw = StrTool.ValToStr(kzh.kyori(j), "#0.000", 11) & "     $棚前面からの距離(m)"
                            Call Sr.WriteLine(stw)
                            stw = StrTool.ValToStr(kzh.klen(j), "#0.000", 11) & "     $杭長(m)"
                            Call Sr.WriteLine(stw)
                            stw = StrTool.ValToStr(kzh.kd(j), "#0.000", 11) & "     $杭径(mm)"
                            Call Sr.WriteLine(stw)
                            stw = StrTool.ValToStr(kzh.kt1(j), "#0.000", 11) & "     $杭厚さ1"
                            Call Sr.WriteLine(stw)
                            stw = StrTool.ValToStr(kzh.kt2(j), "#0.000", 11) & "     $杭厚さ2"
                            Call Sr.WriteLine(stw)
                            stw = StrTool.ValToStr(kzh.kchpos(j), "#0.000", 11) & "     $杭厚さ変化位置(m)"
                            Call Sr.WriteLine(stw)
                            stw = StrTool.ValToStr(kzh.beta(j), "#0.000", 11) & "     $傾斜角"
                            Call Sr.WriteLine(stw)
                            stw = StrTool.ValToStr(kzh.fsk(j), "#0.000", 11) & "     $腐食速度"
                            Call Sr.WriteLine(stw)
                            stw = StrTool.ValToStr(kzh.khon(j), "#0.000", 11) & "     $杭本数"
                            Call Sr.WriteLine(stw)
                            stw = StrTool.ValToStr(kzh.zs1(j), "0", 11) & "     $材質1  1:SKK400 2:SKK490"
                            Call Sr.WriteLine(stw)
                            stw = StrTool.ValToStr(kzh.zs2(j), "0", 11) & "     $材質2  1:SKK400 2:SKK490"
                            Call Sr.WriteLine(stw)

                        Next j
                    ElseIf i = 1 Then
                        stw = stw & "     $Ｈ形鋼数"
                        Call Sr.WriteLine(stw)
                        ' Each row takes a header and ten value lines; in place of kd, kt1, kt2
                        ' and kchpos it writes hh, hb, h1 and h2, and a single material code, zsH.
                        For j = 0 To kzh.count - 1
                            stw = "$杭" & j + 1 & "列目"
                            Call Sr.WriteLine(stw)

                            stw = StrTool.ValToStr(kzh.kyori(j), "#0.000", 11) & "     $棚前面からの距離(m)"
                            Call Sr.WriteLine(stw)
                            stw = StrTool.ValToStr(kzh.klen(j), "#0.000", 11) & "     $杭長(m)"
                            Call Sr.WriteLine(stw)
                            stw = StrTool.ValToStr(kzh.hh(j), "#0.000", 11) & "     $高さ(mm)"
                            Call Sr.WriteLine(stw)
                            stw = StrTool.ValToStr(kzh.hb(j), "#0.000", 11) & "     $幅(mm)"
                            Call Sr.WriteLine(stw)
                            stw = StrTool.ValToStr(kzh.h1(j), "#0.000", 11) & "     $ウエブ長さ(mm)"
                            Call Sr.WriteLine(stw)
                            stw = StrTool.ValToStr(kzh.h2(j), "#0.000", 11) & "     $フランジ長さ(mm)"
                            Call Sr.WriteLine(stw)
                            stw = StrTool.ValToStr(kzh.beta(j), "#0.000", 11) & "     $傾斜角"
                            Call Sr.WriteLine(stw)
                            stw = StrTool.ValToStr(kzh.fsk(j), "#0.000", 11) & "     $腐食速度"
                            Call Sr.WriteLine(stw)
                            stw = StrTool.ValToStr(kzh.khon(j), "#0.000", 11) & "     $杭本数"
                            Call Sr.WriteLine(stw)
                            stw = StrTool.ValToStr(kzh.zsH(j), "0", 11) & "     $材質1  1:SHK400 2:SHK490"
                            Call Sr.WriteLine(stw)

                        Next j
                    Else
                        stw = stw & "     $任意杭数"
                        Call Sr.WriteLine(stw)
                        ' Each row takes a header and four value lines, with ii in a whole-number
                        ' pattern.
                        For j = 0 To kzh.count - 1
                            stw = "$杭" & j + 1 & "列目"
                            Call Sr.WriteLine(stw)

                            stw = StrTool.ValToStr(kzh.kyori(j), "#0.000", 11) & "     $棚前面からの距離(m)"
                            Call Sr.WriteLine(stw)
                            stw = StrTool.ValToStr(kzh.klen(j), "#0.000", 11) & "     $杭長(m)"
                            Call Sr.WriteLine(stw)
                            stw = StrTool.ValToStr(kzh.ii(j), "#0", 11) & "     $断面二次モーメント(cm4)"
                            Call Sr.WriteLine(stw)
                            stw = StrTool.ValToStr(kzh.beta(j), "#0.000", 11) & "     $傾斜角"
                            Call Sr.WriteLine(stw)

                        Next j
                    End If
                Else
                    ' Inactive blocks still emit a count line of 0, so every file holds all three
                    ' blocks in the same order, and no rows follow the zero.
                    stw = StrTool.ValToStr(0, "0", 11)
                    If i = 0 Then
                        stw = stw & "     $鋼管杭数"
                    ElseIf i = 1 Then
                        stw = stw & "     $Ｈ形鋼数"
                    Else
                        stw = stw & "     $任意杭数"
                    End If
                    Call Sr.WriteLine(stw)
                End If
            Next i

            '水平支圧応力チェックSW 1:する  2:しない
            stw = StrTool.ValToStr(tob.h_sw, "0", 11) & "     $水平支圧応力チェックSW 1:する  2:しない"
            Call Sr.WriteLine(stw)

            'データ数
            If kyou > 0 Then
                For j = 0 To kyou - 1
                    ' Each group opens with the same $ header as the pile rows, followed by eleven
                    ' value lines.
                    stw = "$杭" & j + 1 & "列目"
                    Call Sr.WriteLine(stw)

                    stw = StrTool.ValToStr(tob.L(j), "#0.000", 11) & "     $埋め込み長(m)"
                    Call Sr.WriteLine(stw)
                    stw = StrTool.ValToStr(tob.h(j), "#0.000", 11) & "     $埋め込み有効厚(m)"
                    Call Sr.WriteLine(stw)
                    stw = StrTool.ValToStr(tob.ht(j), "#0.000", 11) & "     $引き抜き有効厚(m)"
                    Call Sr.WriteLine(stw)
                    ' pw, pwd and TKN_hi keep six decimals, more than the other values in this
                    ' group.
                    stw = StrTool.ValToStr(tob.pw(j), "#0.000000", 11) & "     $二方向の鉄筋に対する平均値(埋め込み)"
                    Call Sr.WriteLine(stw)
                    stw = StrTool.ValToStr(tob.pwd(j), "#0.000000", 11) & "     $二方向の鉄筋に対する平均値(引き抜き)"
                    Call Sr.WriteLine(stw)
                    stw = StrTool.ValToStr(tob.TKN_hi(j), "#0.000000", 11) & "     $鉄筋比"
                    Call Sr.WriteLine(stw)
                    stw = StrTool.ValToStr(tob.Yk_TKS(j), "#0.000", 11) & "     $有効高さ(m)"
                    Call Sr.WriteLine(stw)
                    stw = StrTool.ValToStr(tob.Sdn_As(j), "#0.000", 11) & "     $せん断抵抗面積"
                    Call Sr.WriteLine(stw)
                    stw = StrTool.ValToStr(tob.rib_n(j), "#0", 11) & "     $リブ枚数"
                    Call Sr.WriteLine(stw)
                    stw = StrTool.ValToStr(tob.rib_H(j), "#0.000", 11) & "     $リブ高さ"
                    Call Sr.WriteLine(stw)
                    stw = StrTool.ValToStr(tob.rib_B(j), "#0.000", 11) & "     $リブ幅"
                    Call Sr.WriteLine(stw)

                Next j
            End If

            '打設工法
            stw = StrTool.ValToStr(sji.dasetu_sw, "0", 11) & "     $打設工法"
            Call Sr.WriteLine(stw)

            '(中掘り杭[道路橋])方式
            stw = StrTool.ValToStr(sji.nk_d_sw, "0", 11) &
                  StrTool.ValToStr(sji.nkswH29, "0", 11) & "     $(中掘り杭[道路橋])方式SW"
            Call Sr.WriteLine(stw)

            '(バイブロハンマ工法) 方式
            stw = StrTool.ValToStr(sji.bh_d_sw, "0", 11) & "     $(バイブロハンマ工法) 方式SW"
            Call Sr.WriteLine(stw)

            '杭重量フラグ
            stw = StrTool.ValToStr(sji.mButtDFlag(0), "0", 11) &
                  StrTool.ValToStr(sji.mButtDFlag(1), "0", 11) & "     $杭重量フラグ(0):押込み杭  (1):引抜き杭"
            Call Sr.WriteLine(stw)

            '杭周面に働く最大周面摩擦力度の推定
            stw = StrTool.ValToStr(sji.m_max_masatsufi, "0", 11) &
                  StrTool.ValToStr(sji.m_smsl, "0", 11) &
                  StrTool.ValToStr(sji.sw_jr_pos, "0", 11) & "     $杭周面に働く最大周面摩擦力度の推定"
            Call Sr.WriteLine(stw)

            '施工条件
            If kyou > 0 Then
                ' Four lines per pile row, with no header: m_A with m_ita, then m_N columns 0 to
                ' 4, then columns 5 to 9, then the four m_qu columns followed by m_Alf.
                For i = 0 To kyou - 1
                    stw = StrTool.ValToStr(sji.m_A(i), "#0.000", 11) &
                          StrTool.ValToStr(sji.m_ita(i), "#0.000", 11)
                    Call Sr.WriteLine(stw)

                    ' The buffer is reset before each append loop; otherwise the previous line's
                    ' text would be carried into this one.
                    stw = ""
                    For j = 0 To 4
                        stw = stw & StrTool.ValToStr(sji.m_N(i, j), "#0.000", 11)
                    Next j
                    Call Sr.WriteLine(stw)

                    stw = ""
                    For j = 5 To 9
                        stw = stw & StrTool.ValToStr(sji.m_N(i, j), "#0.000", 11)
                    Next j
                    Call Sr.WriteLine(stw)

                    stw = ""
                    For j = 0 To 3
                        stw = stw & StrTool.ValToStr(sji.m_qu(i, j), "#0.000", 11)
                    Next j
                    stw = stw & StrTool.ValToStr(sji.m_Alf(i), "#0.000", 11)
                    Call Sr.WriteLine(stw)

                Next i
            End If

            '関連計算
            '一軸圧縮強度計算係数
            stw = StrTool.ValToStr(ad.Nqu, "#0.000", 11) & StrTool.ValToStr(kui.mTau, "#0.0", 11) & "     $一軸圧縮強度計算係数"
            Call Sr.WriteLine(stw)

            '地盤反力係数の推定に用いる係数α
            stw = StrTool.ValToStr(cl.ds.KhAlpha(0), "#0.000", 11) &
                  StrTool.ValToStr(cl.ds.KhAlpha(1), "#0.000", 11) &
                  StrTool.ValToStr(cl.ds.Kh_Alph(0), "#0.000", 11) &
                  StrTool.ValToStr(cl.ds.Kh_Alph(1), "#0.000", 11) &
                  "     $地盤反力係数の推定に用いる係数α"
            ' Four values on one line: KhAlpha(0), KhAlpha(1), then Kh_Alph(0), Kh_Alph(1).
            Call Sr.WriteLine(stw)

            '突出長の設定
            stw = StrTool.ValToStr(sds.sw_Tosht, "0", 11) & "     $突出長の設定"
            Call Sr.WriteLine(stw)

            '主働側土層数
            stw = StrTool.ValToStr(sds.count, "#0", 11) & "     $主働側土層数"
            ' The layer count for this side is written even when zero; the layers follow only when
            ' it is positive.
            Call Sr.WriteLine(stw)

            '土層数(到達点まで)
            If sds.count > 0 Then
                ' Each layer takes fourteen lines: a header, for example "$第1層" for i = 0, then
                ' thirteen values from lv to SLsw. The jds section and every tds row use this
                ' exact layout, so a change here must be made in all three.
                For i = 0 To sds.count - 1
                    stw = "$第" & i + 1 & "層"
                    Call Sr.WriteLine(stw)

                    stw = StrTool.ValToStr(sds.lv(i), "#0.000", 11) & "     $土層上限の標高(m)"
                    Call Sr.WriteLine(stw)
                    stw = StrTool.ValToStr(sds.sgnm(i), "#0.000", 11) & "     $単位体積重量(kN/m3)[湿潤]"
                    Call Sr.WriteLine(stw)
                    stw = StrTool.ValToStr(sds.hgnm(i), "#0.000", 11) & "     $単位体積重量(kN/m3)[飽和]"
                    Call Sr.WriteLine(stw)
                    stw = StrTool.ValToStr(sds.mdsFlag(i), "0", 11) & "     $土性フラグ  0:砂質土  1:粘性土"
                    Call Sr.WriteLine(stw)
                    stw = StrTool.ValToStr(sds.mfai(i), "#0.000", 11) & "     $内部摩擦角"
                    Call Sr.WriteLine(stw)
                    stw = StrTool.ValToStr(sds.c0(i), "#0.000", 11) & "     $粘着基準位置での粘着力(kN/m²)"
                    Call Sr.WriteLine(stw)
                    stw = StrTool.ValToStr(sds.ck(i), "#0.000", 11) & "     $粘着勾配"
                    Call Sr.WriteLine(stw)
                    stw = StrTool.ValToStr(sds.fsw(i), "0", 11) & "     $負の周面摩擦SW"
                    Call Sr.WriteLine(stw)
                    stw = StrTool.ValToStr(sds.ksw(i), "0", 11) & "     $Khの計算方法"
                    Call Sr.WriteLine(stw)
                    stw = StrTool.ValToStr(sds.Nt(i), "#0.000", 11) & "     $Ｎ値(回)"
                    Call Sr.WriteLine(stw)
                    stw = StrTool.ValToStr(sds.Kh(i), "#0.0", 11) & "     $Kh"
                    Call Sr.WriteLine(stw)
                    stw = StrTool.ValToStr(sds.E0(i), "#0.0", 11) & "     $変形係数"
                    Call Sr.WriteLine(stw)

                    stw = StrTool.ValToStr(sds.SLsw(i), "0", 11) & "     $スリップレイヤ工法の有無"
                    Call Sr.WriteLine(stw)

                Next i
            End If

            '受働側土層数
            stw = StrTool.ValToStr(jds.count, "#0", 11) & "     $受働側土層数"
            Call Sr.WriteLine(stw)

            '土層数(到達点まで)
            If jds.count > 0 Then
                ' Same fourteen-line layer layout as the sds section, taken from jds.
                For i = 0 To jds.count - 1
                    stw = "$第" & i + 1 & "層"
                    Call Sr.WriteLine(stw)

                    stw = StrTool.ValToStr(jds.lv(i), "#0.000", 11) & "     $土層上限の標高(m)"
                    Call Sr.WriteLine(stw)
                    stw = StrTool.ValToStr(jds.sgnm(i), "#0.000", 11) & "     $単位体積重量(kN/m3)[湿潤]"
                    Call Sr.WriteLine(stw)
                    stw = StrTool.ValToStr(jds.hgnm(i), "#0.000", 11) & "     $単位体積重量(kN/m3)[飽和]"
                    Call Sr.WriteLine(stw)
                    stw = StrTool.ValToStr(jds.mdsFlag(i), "0", 11) & "     $土性フラグ  0:砂質土  1:粘性土"
                    Call Sr.WriteLine(stw)
                    stw = StrTool.ValToStr(jds.mfai(i), "#0.000", 11) & "     $内部摩擦角"
                    Call Sr.WriteLine(stw)
                    stw = StrTool.ValToStr(jds.c0(i), "#0.000", 11) & "     $粘着基準位置での粘着力(kN/m²)"
                    Call Sr.WriteLine(stw)
                    stw = StrTool.ValToStr(jds.ck(i), "#0.000", 11) & "     $粘着勾配"
                    Call Sr.WriteLine(stw)
                    stw = StrTool.ValToStr(jds.fsw(i), "0", 11) & "     $負の周面摩擦SW"
                    Call Sr.WriteLine(stw)
                    stw = StrTool.ValToStr(jds.ksw(i), "0", 11) & "     $Khの計算方法"
                    Call Sr.WriteLine(stw)
                    stw = StrTool.ValToStr(jds.Nt(i), "#0.000", 11) & "     $Ｎ値(回)"
                    Call Sr.WriteLine(stw)
                    stw = StrTool.ValToStr(jds.Kh(i), "#0.0", 11) & "     $Kh"
                    Call Sr.WriteLine(stw)
                    stw = StrTool.ValToStr(jds.E0(i), "#0.0", 11) & "     $変形係数"
                    Call Sr.WriteLine(stw)

                    stw = StrTool.ValToStr(jds.SLsw(i), "0", 11) & "     $スリップレイヤ工法の有無"
                    Call Sr.WriteLine(stw)

                Next i
            End If

            '杭列数
            kyou = 30
            ' Always writes 30 rows regardless of kzh.count, so tds needs indexes 0 to 29; rows
            ' beyond the pile rows in use are still written, each with its own count and layers.
            For j = 0 To kyou - 1
                ' The label numbers rows from 1, so j = 0 gives a label ending in 杭1列目土層数.
                stw = StrTool.ValToStr(tds(j).count, "#0", 11) & "     $杭" & CStr(j + 1) & "列目土層数"
                Call Sr.WriteLine(stw)

                '土層数(到達点まで)
                If tds(j).count > 0 Then
                    For i = 0 To tds(j).count - 1
                        stw = "$第" & i + 1 & "層"
                        Call Sr.WriteLine(stw)

                        stw = StrTool.ValToStr(tds(j).lv(i), "#0.000", 11) & "     $土層上限の標高(m)"
                        Call Sr.WriteLine(stw)
                        stw = StrTool.ValToStr(tds(j).sgnm(i), "#0.000", 11) & "     $単位体積重量(kN/m3)[湿潤]"
                        Call Sr.WriteLine(stw)
                        stw = StrTool.ValToStr(tds(j).hgnm(i), "#0.000", 11) & "     $単位体積重量(kN/m3)[飽和]"
                        Call Sr.WriteLine(stw)
                        stw = StrTool.ValToStr(tds(j).mdsFlag(i), "0", 11) & "     $土性フラグ  0:砂質土  1:粘性土"
                        Call Sr.WriteLine(stw)
                        stw = StrTool.ValToStr(tds(j).mfai(i), "#0.000", 11) & "     $内部摩擦角"
                        Call Sr.WriteLine(stw)
                        stw = StrTool.ValToStr(tds(j).c0(i), "#0.000", 11) & "     $粘着基準位置での粘着力(kN/m²)"
                        Call Sr.WriteLine(stw)
                        stw = StrTool.ValToStr(tds(j).ck(i), "#0.000", 11) & "     $粘着勾配"
                        Call Sr.WriteLine(stw)
                        stw = StrTool.ValToStr(tds(j).fsw(i), "0", 11) & "     $負の周面摩擦SW"
                        Call Sr.WriteLine(stw)
                        stw = StrTool.ValToStr(tds(j).ksw(i), "0", 11) & "     $Khの計算方法"
                        Call Sr.WriteLine(stw)
                        stw = StrTool.ValToStr(tds(j).Nt(i), "#0.000", 11) & "     $Ｎ値(回)"
                        Call Sr.WriteLine(stw)
                        stw = StrTool.ValToStr(tds(j).Kh(i), "#0.0", 11) & "     $Kh"
                        Call Sr.WriteLine(stw)
                        stw = StrTool.ValToStr(tds(j).E0(i), "#0.0", 11) & "     $変形係数"
                        Call Sr.WriteLine(stw)

                        stw = StrTool.ValToStr(tds(j).SLsw(i), "0", 11) & "     $スリップレイヤ工法の有無"
                        Call Sr.WriteLine(stw)

                    Next i
                End If
            Next j

            '座標数
            kaz = 0
            ' Only entries with no > 0 are counted before writing, so the count line matches the
            ' coordinate lines that follow. Example: jzd.count = 4 with no = 1, 0, 5, 2 gives 3,
            ' followed by lines for indexes 0, 2 and 3 carrying the numbers 1, 5 and 2.
            For i = 0 To jzd.count - 1
                If jzd.no(i) > 0 Then kaz = kaz + 1
            Next i
            stw = StrTool.ValToStr(kaz, "#0", 11) & "     $座標数"
            Call Sr.WriteLine(stw)

            If jzd.count > 0 Then
                For i = 0 To jzd.count - 1
                    If jzd.no(i) > 0 Then
                        ' Each coordinate line holds its number, x and y; entries with no of 0 or
                        ' below are skipped here, just as in the count.
                        stw = StrTool.ValToStr(jzd.no(i), "#0", 11) &
                              StrTool.ValToStr(jzd.xx(i), "#0.000", 11) &
                              StrTool.ValToStr(jzd.yy(i), "#0.000", 11)
                        Call Sr.WriteLine(stw)
                    End If
                Next i
            End If

            '線分数
            kaz = 0
            ' Same counting pass as for coordinates, over jld, so the count matches the line
            ' records written after it.
            For i = 0 To jld.count - 1
                If jld.no(i) > 0 Then kaz = kaz + 1
            Next i
            stw = StrTool.ValToStr(kaz, "#0", 11) & "     $線分数"
            Call Sr.WriteLine(stw)

            If jld.count > 0 Then
                For i = 0 To jld.count - 1
                    If jld.no(i) > 0 Then
                        ' sno and eno hold array positions in jzd, and the line writes jzd.no at
                        ' those positions, so the file refers to points by their numbers. If
                        ' sno(i) = 2 and jzd.no(2) = 5, the column holds 5.
                        stw = StrTool.ValToStr(jld.no(i), "#0", 11) &
                              StrTool.ValToStr(jzd.no(jld.sno(i)), "#0", 11) &
                              StrTool.ValToStr(jzd.no(jld.eno(i)), "#0", 11)
                        Call Sr.WriteLine(stw)
                    End If
                Next i
            End If

            'ブロック数
            kaz = 0
            For i = 0 To jbd.count - 1
                If jbd.no(i) > 0 Then kaz = kaz + 1
            Next i
            ' The active block count shares its line with jk.sw_Blk_dv.
            stw = StrTool.ValToStr(kaz, "#0", 11) &
                  StrTool.ValToStr(jk.sw_Blk_dv, "#0", 11) & "     $ブロック数＆ブロック分割手法"
            Call Sr.WriteLine(stw)

            If jbd.count > 0 Then
                ' The xycount of every active block is written first, one per line, before any
                ' block detail, so each block's vertex count is known ahead of its data.
                For i = 0 To jbd.count - 1
                    If jbd.no(i) > 0 Then
                        stw = StrTool.ValToStr(jbd.xycount(i), "#0", 11)
                        Call Sr.WriteLine(stw)
                    End If
                Next i
                ' The second pass writes each active block in full: its number, x, y, three gnm
                ' values, its name and then its vertex list.
                For i = 0 To jbd.count - 1
                    If jbd.no(i) > 0 Then
                        stw = StrTool.ValToStr(jbd.no(i), "#0", 11)
                        Call Sr.WriteLine(stw)
                        stw = StrTool.ValToStr(jbd.xx(i), "#0.000", 11)
                        Call Sr.WriteLine(stw)
                        stw = StrTool.ValToStr(jbd.yy(i), "#0.000", 11)
                        Call Sr.WriteLine(stw)
                        stw = StrTool.ValToStr(jbd.gnm(i, 0), "#0.000", 11) &
                              StrTool.ValToStr(jbd.gnm(i, 1), "#0.000", 11) &
                              StrTool.ValToStr(jbd.gnm(i, 2), "#0.000", 11)
                        Call Sr.WriteLine(stw)
                        ' bname is written raw on its own line, with no label.
                        stw = jbd.bname(i)
                        Call Sr.WriteLine(stw)
                        If jbd.xycount(i) > 0 Then
                            For j = 0 To jbd.xycount(i) - 1
                                ' xyno holds positions in jzd; as with line ends, each is written
                                ' as the matching coordinate number.
                                stw = StrTool.ValToStr(jzd.no(jbd.xyno(i, j)), "#0", 11)
                                Call Sr.WriteLine(stw)
                            Next j
                        End If
                    End If
                Next i
            End If

            '検討点
            kaz = 0
            ' Same counting pass over jkd, so only check points with no > 0 are counted and
            ' written.
            For i = 0 To jkd.count - 1
                If jkd.no(i) > 0 Then kaz = kaz + 1
            Next i
            stw = StrTool.ValToStr(kaz, "#0", 11) & "     $検討点データ数"
            Call Sr.WriteLine(stw)

            If jkd.count > 0 Then
                ' Counts come first: bcount and dcount of each active check point, two lines per
                ' point, before any point detail.
                For i = 0 To jkd.count - 1
                    If jkd.no(i) > 0 Then
                        stw = StrTool.ValToStr(jkd.bcount(i), "#0", 11) & "     $検討点付属ブロック数"
                        Call Sr.WriteLine(stw)
                        stw = StrTool.ValToStr(jkd.dcount(i), "#0", 11) & "     $検討点付属土圧作用ポイント数"
                        Call Sr.WriteLine(stw)
                    End If
                Next i
                For i = 0 To jkd.count - 1
                    If jkd.no(i) > 0 Then
                        ' Detail line: the point's own number, the coordinate number at position
                        ' kno, and mu.
                        stw = StrTool.ValToStr(jkd.no(i), "#0", 11) &
                              StrTool.ValToStr(jzd.no(jkd.kno(i)), "#0", 11) &
                              StrTool.ValToStr(jkd.mu(i), "#0.000", 11)
                        Call Sr.WriteLine(stw)

                        If jkd.bcount(i) > 0 Then
                            For j = 0 To jkd.bcount(i) - 1
                                ' bno entries are positions in jbd and are written as block
                                ' numbers.
                                stw = StrTool.ValToStr(jbd.no(jkd.bno(i, j)), "#0", 11)
                                Call Sr.WriteLine(stw)
                            Next j
                        End If
                        If jkd.dcount(i) > 0 Then
                            For j = 0 To jkd.dcount(i) - 1
                                ' dno entries are positions in jzd and are written as coordinate
                                ' numbers.
                                stw = StrTool.ValToStr(jzd.no(jkd.dno(i, j)), "#0", 11)
                                Call Sr.WriteLine(stw)
                            Next j
                        End If

                    End If
                Next i
            End If

            ''限界状態設計法
            '杭頭部の結合計算
            stw = ""
            ' Four kntsw switches on one line.
            For i = 0 To 3
                stw = stw & StrTool.ValToStr(gjd.kntsw(i), "0", 11)
            Next i
            stw = stw & "     $杭頭部の結合計算"
            Call Sr.WriteLine(stw)

            '部材係数
            stw = ""
            For i = 0 To 3
                ' The factors here and in the following lines use two decimals.
                stw = stw & StrTool.ValToStr(gjd.gnmb(i), "0.00", 11)
            Next i
            stw = stw & "     $部材係数"
            Call Sr.WriteLine(stw)

            '材料係数
            stw = StrTool.ValToStr(gjd.gnmm, "0.00", 11) & "     $材料係数"
            Call Sr.WriteLine(stw)

            '構造物係数
            stw = ""
            For i = 0 To 1
                stw = stw & StrTool.ValToStr(gjd.gnmi(i), "0.00", 11)
            Next i
            stw = stw & "     $構造物係数"
            Call Sr.WriteLine(stw)

            '荷重係数 (土圧・水圧・矢板反力)
            stw = ""
            ' Each load-factor line has two columns, indexes 0 and 1 of its array.
            For i = 0 To 1
                stw = stw & StrTool.ValToStr(gjd.d_gnmf(i), "0.00", 11)
            Next i
            stw = stw & "     $荷重係数(土圧・水圧・矢板反力)"
            Call Sr.WriteLine(stw)

            '荷重係数 (棚重量)
            stw = ""
            For i = 0 To 1
                stw = stw & StrTool.ValToStr(gjd.t_gnmf(i), "0.00", 11)
            Next i
            stw = stw & "     $荷重係数(棚重量)"
            Call Sr.WriteLine(stw)

            '荷重係数 (上載荷重)
            stw = ""
            For i = 0 To 1
                stw = stw & StrTool.ValToStr(gjd.w_gnmf(i), "0.00", 11)
            Next i
            stw = stw & "     $荷重係数(上載荷重)"
            Call Sr.WriteLine(stw)

            '荷重係数 (地震時慣性力・動水圧)
            stw = ""
            For i = 0 To 1
                stw = stw & StrTool.ValToStr(gjd.j_gnmf(i), "0.00", 11)
            Next i
            stw = stw & "     $荷重係数(地震時慣性力・動水圧)"
            Call Sr.WriteLine(stw)

            '荷重係数 (その他荷重－偶発)
            stw = ""
            For i = 0 To 1
                stw = stw & StrTool.ValToStr(gjd.e_gnmfh(i), "0.00", 11)
            Next i
            stw = stw & "     $荷重係数(その他荷重－偶発)"
            Call Sr.WriteLine(stw)

            '荷重係数 (その他荷重－永続)
            stw = ""
            For i = 0 To 1
                stw = stw & StrTool.ValToStr(gjd.e_gnmfl(i), "0.00", 11)
            Next i
            stw = stw & "     $荷重係数(その他荷重－永続)"
            Call Sr.WriteLine(stw)

            '荷重係数 (その他荷重－変動)
            stw = ""
            For i = 0 To 1
                stw = stw & StrTool.ValToStr(gjd.e_gnmfa(i), "0.00", 11)
            Next i
            stw = stw & "     $荷重係数(その他荷重－変動)"
            Call Sr.WriteLine(stw)

            'その他荷重の種別
            For j = 0 To 2
                ' Three lines, one per j, each with e_kju(j, 0) to e_kju(j, 2) as whole numbers;
                ' stw is cleared for each line because the inner loop appends.
                stw = ""
                For i = 0 To 2
                    stw = stw & StrTool.ValToStr(gjd.e_kju(j, i), "0", 11)
                Next i
                stw = stw & "     $その他荷重の種別"
                Call Sr.WriteLine(stw)
            Next j

            '曲げモーメント分割数
            Save_BKS_Data(Sr, WTN.BKS)
            Save_NDs_Data(Sr, nds)

        Catch ex As Exception
            ' Any failure, including one raised in StrTool or in the two helpers, is passed to the
            ' caller; lines already written stay in Sr and are not removed.
            Throw ex
        End Try
    End Sub

    ''' <summary>
    ''' Packs the three working files that File_SaveData wrote into WorkPath (WTN_Data.txt,
    ''' ApYkData.KYT, ApHsData.hos) into the project file ZipName, replacing it. SysPath, the
    ''' program folder, is not needed for this.
    ''' </summary>
    Public Sub File_to_Zip(ByVal SysPath As String, ByVal WorkPath As String, ByVal ZipName As String)
        ' FileMode.Create replaces any existing ZipName. The archive is disposed before the
        ' stream, which completes the zip's directory before the file closes, so all entries must
        ' be added inside these Using blocks.
        Using fs As New FileStream(ZipName, FileMode.Create)
            Using zip As New ZipArchive(fs, ZipArchiveMode.Create)
                ' WorkPath is joined by plain concatenation, so it must end with a separator. Each
                ' entry is stored under its bare name at the archive root. If a source file is
                ' missing, CreateEntryFromFile throws, and the exception leaves this method after
                ' ZipName has already been created.
                zip.CreateEntryFromFile(WorkPath & "WTN_Data.txt", "WTN_Data.txt")
                zip.CreateEntryFromFile(WorkPath & "ApYkData.KYT", "ApYkData.KYT")
                zip.CreateEntryFromFile(WorkPath & "ApHsData.hos", "ApHsData.hos")
            End Using
        End Using
    End Sub

    ''' <summary>
    ''' Unpacks the project file ZipName into WorkPath, which must end with a separator. A missing
    ''' file gives the readers' message and unpacks nothing.
    ''' </summary>
    Public Sub Zip_to_File(ByVal SysPath As String, ByVal WorkPath As String, ByVal ZipName As String)
        ' The check runs before the archive is opened, so a missing archive ends the method with
        ' the message instead of an exception from ZipFile.OpenRead.
        If System.IO.File.Exists(ZipName) = False Then
            AS_MSG_BOX.AS_MSG(ZipName + "を開けません。移動または削除されている可能性があります", MsgBoxStyle.Critical, "読み込みエラー", Nothing)
            Exit Sub
        End If
        ' OpenRead gives a read-only archive, which Using releases even if an extraction fails.
        Using zip As ZipArchive = ZipFile.OpenRead(ZipName)
            For Each ent As ZipArchiveEntry In zip.Entries
                ' ent.Name drops any folder part of the entry's path, so every entry lands
                ' directly in WorkPath. True overwrites existing files, and entries sharing a name
                ' overwrite each other, with the later one kept.
                ent.ExtractToFile(WorkPath & ent.Name, True)
            Next
        End Using
    End Sub
End Module
