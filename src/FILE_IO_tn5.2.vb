' Loads one saved data file into the caller's condition and layout structures by reading a
' StreamReader strictly line by line. Most lines are fixed-width records, where field n (counting
' from 0) is the 11 characters starting at column 1 + n*11, parsed with Val. Many blocks start
' with a count line, and that count decides how many of the following lines belong to the block.
' Some counts also size or drive later blocks, and point, block and checkpoint numbers are turned
' into array indices while reading. Nothing can be skipped or reordered without shifting every
' later read. NEW_VER_FLG reports to the caller whether the file was refused for its version.
Option Strict Off
Option Explicit On

Imports System.IO
Imports SOLLAZA.include


Partial Module FILE_IO_tn5


    ''' <summary>
    ''' Fills every ByRef structure in place, in the exact order the lines appear in the file. The
    ''' arrays Tzi and tds must already be allocated: Tzi needs indices 0 to 3 with their SW arrays
    ''' sized to count, and tds needs at least 30 elements. After the call, the caller must check
    ''' NEW_VER_FLG, because on a refused file the reader is closed and nothing past the version
    ''' line is read. On success the reader is left open, positioned after the data read by
    ''' Open_NDs_Data.
    ''' </summary>
    Public Sub OpenFile_TN5_(ByVal Sr As StreamReader, ByRef jk As Kihon_Joken, ByRef cl As Cal_Joken, ByRef eg As Etc_Gairyoku, _
                                                 ByRef ad As Add_Data, ByRef SFE As SFE_LST_Data, ByRef zy As Yaita_Kui_Joken, ByRef ny As NiniYaita_Joken, ByRef zfs As Fusyoku_Joken, _
                                                 ByRef zdb As Denkbou_Joken, ByRef zky As Kokan_Joken, ByRef tai As Taizai_Joken, ByRef Tzi() As Taizai_Data, ByRef tfs As Fusyoku_Joken, _
                                                 ByRef Hrs As Hroks_Data, ByRef rfs As Fusyoku_Joken, ByRef kui As Kui_Joken, ByRef ky As Yaita_Kui_Joken, ByRef KFS As Fusyoku_Joken, _
                                                 ByRef kkh As Koukan_Kui_Haichi, ByRef hkh As H_Kui_Haichi, ByRef nkh As Nini_Kui_Haichi, ByRef kzh As Kozai_Haichi, ByRef tob As Kui_Tob_Data, _
                                                 ByRef sji As Shiji_Joken, ByRef sds As Doshitsu_Data, ByRef jds As Doshitsu_Data, ByRef tds() As Doshitsu_Data, _
                                                 ByRef jzd As Jyobu_Zahyo_Data, ByRef jld As Jyobu_Line_Data, ByRef jbd As Jyobu_Block_Data, ByRef jkd As Jyobu_Kentouten_Data, _
                                                 ByRef gjd As Genkai_Data, ByRef nds() As NinniDatsu)

        Dim i, j, k As Integer
        Dim str_in As String
        Dim idx As Integer
        Dim p, q As Integer
        Dim fmt As Integer
        Dim WKMAXpl As Integer
        Dim WKMAXyd As Integer
        Dim WKMAXx As Integer
        ' s_pos and e_pos hold point numbers read from the file, and s_pos and d_cd are also
        ' reused as loop counters in the block and checkpoint lookups below.
        Dim s_pos, e_pos As Integer
        Dim d_cd As Integer
        Dim s_cnt As Integer
        Dim n, t As Integer

        ' Cleared first so that a successful load always leaves 0, and only the version refusal
        ' below sets 1.
        NEW_VER_FLG = 0

        '-----------------------------------------------------------------------------------------
        '         Ｖersion  Number
        '-----------------------------------------------------------------------------------------
        str_in = Sr.ReadLine         'Version  Number

        ' The first line is parsed as a number, and the later fmt comparisons choose between
        ' reading a line and applying defaults. A file without a numeric first line gives 0, which
        ' passes the version check and takes every older-format branch.
        fmt = Val(str_in)
        ' Refuses a file whose version number is greater than the running system's. The message
        ' says the file was made with a newer version and asks the user to update before opening
        ' it.
        If Get_Sysver.SYS_VER_NUM < fmt Then

            AS_MSG_BOX.AS_MSG("開こうとしているファイルは" & vbCr & _
                   "現在使用しているシステムのバージョンよりも新しいバージョンで作成されたものです。" & vbCr & _
                   "本システムを最新版にしてから開いて下さい", MsgBoxStyle.Critical, "ファイルエラー", Nothing)
            ' The reader is closed only on this refusal path. On success the caller still owns the
            ' open reader.
            Sr.Close()

            NEW_VER_FLG = 1

            Exit Sub

        End If

        '-----------------------------------------------------------------------------------------

        str_in = Sr.ReadLine()         'ｺｰﾄﾞ,幅,長さ
        ' The whole line is used, not an 11-character field: double quotes are removed and
        ' surrounding spaces trimmed.
        jk.gname = Trim(str_in.Replace("""", ""))
        str_in = Sr.ReadLine()         'ｺｰﾄﾞ,横向・縦向き
        jk.skijun = Val(Mid$(str_in, 1, 11))
        str_in = Sr.ReadLine()         'コード
        jk.ktcase = Val(Mid$(str_in, 1, 11))

        ' Three consecutive lines, one value each, fill c_case(0) to c_case(2).
        For i = 0 To 2
            str_in = Sr.ReadLine               '適用基準..
            jk.c_case(i) = Val(Mid$(str_in, 1, 11))
        Next
        str_in = Sr.ReadLine       '地震時割増
        jk.sw_tnm = Val(Mid$(str_in, 1, 11))
        str_in = Sr.ReadLine
        jk.ti_tnb = Val(Mid$(str_in, 1, 11))
        str_in = Sr.ReadLine
        jk.yt_tnb = Val(Mid$(str_in, 1, 11))
        str_in = Sr.ReadLine
        jk.tz_tnb = Val(Mid$(str_in, 1, 11))
        str_in = Sr.ReadLine
        jk.tn_tnb = Val(Mid$(str_in, 1, 11))
        str_in = Sr.ReadLine
        jk.tn_tei = Val(Mid$(str_in, 1, 11))
        str_in = Sr.ReadLine
        jk.tn_haba = Val(Mid$(str_in, 1, 11))
        str_in = Sr.ReadLine
        jk.kt_lvl = Val(Mid$(str_in, 1, 11))
        str_in = Sr.ReadLine
        jk.kt_beta = Val(Mid$(str_in, 1, 11))
        str_in = Sr.ReadLine
        jk.hktz_len = Val(Mid$(str_in, 1, 11))
        str_in = Sr.ReadLine
        jk.kagen = Val(Mid$(str_in, 1, 11))
        str_in = Sr.ReadLine
        jk.w_gnm = Val(Mid$(str_in, 1, 11))
        str_in = Sr.ReadLine
        ' Five fields share one line: hwl at column 1, lwl at 12, rwl_fr at 23, rwl_bk at 34 and
        ' rwl at 45. idx advances by 11 after each field.
        idx = 1
        jk.hwl = Val(Mid$(str_in, idx, 11)) : idx += 11
        jk.lwl = Val(Mid$(str_in, idx, 11)) : idx += 11
        jk.rwl_fr = Val(Mid$(str_in, idx, 11)) : idx += 11
        jk.rwl_bk = Val(Mid$(str_in, idx, 11)) : idx += 11
        jk.rwl = Val(Mid$(str_in, idx, 11)) : idx += 11
        str_in = Sr.ReadLine
        jk.rwl_sw = Val(Mid$(str_in, 1, 11))

        str_in = Sr.ReadLine
        ' One line carries two fields: nen_zero in columns 1 to 11 and sw_Tz_hs in columns 12 to
        ' 22.
        cl.ds.nen_zero = Val(Mid$(str_in, 1, 11))
        jk.sw_Tz_hs = Val(Mid$(str_in, 12, 11))

        ' Three pairs of lines follow, each pair filling elements 0 and 1 of s_hokai, j_hokai and
        ' s_alp in turn, which makes six lines in total.
        For i = 0 To 1
            str_in = Sr.ReadLine
            cl.ds.s_hokai(i) = Val(Mid$(str_in, 1, 11))
        Next
        For i = 0 To 1
            str_in = Sr.ReadLine
            cl.ds.j_hokai(i) = Val(Mid$(str_in, 1, 11))
        Next
        For i = 0 To 1
            str_in = Sr.ReadLine    'ｶﾊﾞｰぷれーと
            cl.ds.s_alp(i) = Val(Mid$(str_in, 1, 11))
        Next

        str_in = Sr.ReadLine    '定着長
        For i = 0 To 4
            ' Five fields on one line; for example, josai_X(3) comes from columns 34 to 44.
            eg.josai_X(i) = Val(Mid$(str_in, 1 + i * 11, 11))
        Next
        str_in = Sr.ReadLine    '定着長
        eg.sw_kui_josai = Val(Mid$(str_in, 1, 11))

        ' Three lines of six fields. For example, josai_kju(1, 5) is read from the second line at
        ' column 1 + 5*11 = 56.
        For i = 0 To 2
            str_in = Sr.ReadLine    '定着長
            For j = 0 To 5
                eg.josai_kju(i, j) = Val(Mid$(str_in, 1 + j * 11, 11))
            Next
        Next

        str_in = Sr.ReadLine    'kuiContact
        cl.ds.m_n_dsw = Val(Mid$(str_in, 1, 11))

        str_in = Sr.ReadLine    'KnkiYsnTen
        jk.sig28 = Val(Mid$(str_in, 1, 11))

        '//////////////////////////////////////////////////////////2020.03.25
        str_in = Sr.ReadLine    'mMrm_Flag     2020.03.30
        jk.mMrm_Flag = Val(Mid$(str_in, 1, 11))

        str_in = Sr.ReadLine    'm_KuiDFlag
        jk.m_KuiDFlag = Val(Mid$(str_in, 1, 11))

        '////////////////////////////////////// ←2020.05.02
        'm_FShear_Flag  2020.05.02　追加（耐力上昇係数が１．２以上）
        str_in = Sr.ReadLine            'm_FShear_Flag  2020.05.02　追加
        jk.sw_FShmn = Val(Mid$(str_in, 1, 11))

        '////////////////////////////////////////////////////////20200328
        str_in = Sr.ReadLine    'snd_sw
        cl.js.snd_sw = Val(Mid$(str_in, 1, 11))

        str_in = Sr.ReadLine    'snd_alph 0,1,2.
        For i = 0 To 2
            cl.js.snd_alp(i) = Val(Mid$(str_in, 1 + i * 11, 11))
        Next

        str_in = Sr.ReadLine    'snd & Ds2_Kh
        cl.js.snd = Val(Mid$(str_in, 1, 11))
        ' g_Ds2_Kh is not a parameter, so this second field is stored outside the passed
        ' structures.
        g_Ds2_Kh = Val(Mid$(str_in, 12, 11))

        str_in = Sr.ReadLine    'mkk_snd 有効横補剛間隔
        cl.js.mkk_snd = Val(Mid$(str_in, 1, 11))

        str_in = Sr.ReadLine    'mkk_snd_sw
        cl.js.mkk_snd_sw = Val(Mid$(str_in, 1, 11))

        str_in = Sr.ReadLine    'mkk_snd_mr
        cl.js.mkk_snd_mr = Val(Mid$(str_in, 1, 11))

        str_in = Sr.ReadLine    'rwl_sw
        cl.js.rwl_sw = Val(Mid$(str_in, 1, 11))

        str_in = Sr.ReadLine    'lwl_sw
        cl.js.lwl_sw = Val(Mid$(str_in, 1, 11))

        str_in = Sr.ReadLine    'm_doat_sw
        cl.ds.m_doat_sw = Val(Mid$(str_in, 1, 11))

        str_in = Sr.ReadLine    '補剛材使用種別
        cl.js.hokan_sw = Val(Mid$(str_in, 1, 11))

        str_in = Sr.ReadLine    'snd_mr
        cl.js.snd_mr = Val(Mid$(str_in, 1, 11))

        str_in = Sr.ReadLine    '板幅厚比制限値使用種類(防耐)
        cl.js.pdw_sw = Val(Mid$(str_in, 1, 11))

        str_in = Sr.ReadLine    'nd_fusw  4,1と5,1の歩掛が逆
        cl.ds.nd_fusw = Val(Mid$(str_in, 1, 11))

        ' The second field of the same line as nd_fusw; no extra line is read.
        cl.ds.sw_cal_alp = Val(Mid$(str_in, 12, 11))     'H30.09.20 塗装面積計算用柱B反力上下分算出切替
        'h30.02.02
        str_in = Sr.ReadLine    '全塑性SW
        cl.js.mCompFlag_DL10 = Val(Mid$(str_in, 1, 11))       '全塑性計算用偏心SW  '2019.10.09

        str_in = Sr.ReadLine    '全塑性SW
        cl.js.mCompFlag_10Dp = Val(Mid$(str_in, 1, 11))       '全塑性計算用偏心SW  '2019.10.09

        '-----------------------------------------------------------------------------------------


        '-----------------------------------------------------------------------------------------
        '        '土台するみ用寸法　読み込み
        '-----------------------------------------------------------------------------------------
        For j = 0 To 2
            ' Three groups (j = 0 to 2), each with its own count line. Each entry then takes two
            ' lines: a trimmed name line and a six-field value line. For example, gcnt(0) = 2
            ' consumes 1 + 2*2 = 5 lines for group 0.
            str_in = Sr.ReadLine         '寸法数
            eg.gcnt(j) = Val(Mid$(str_in, 1, 11))

            ' A count of zero or less reads no entry lines, and the next group's count line
            ' follows at once.
            If eg.gcnt(j) > 0 Then
                For i = 0 To eg.gcnt(j) - 1

                    str_in = Sr.ReadLine
                    eg.gname(j, i) = Trim(str_in)

                    str_in = Sr.ReadLine
                    idx = 1
                    eg.gv(j, i) = Val(Mid$(str_in, idx, 11)) : idx += 11
                    eg.Gx(j, i) = Val(Mid$(str_in, idx, 11)) : idx += 11
                    eg.gh(j, i) = Val(Mid$(str_in, idx, 11)) : idx += 11
                    eg.Gy(j, i) = Val(Mid$(str_in, idx, 11)) : idx += 11
                    eg.mx(j, i) = Val(Mid$(str_in, idx, 11)) : idx += 11
                    eg.my(j, i) = Val(Mid$(str_in, idx, 11)) : idx += 11

                Next i
            End If
        Next j

        '-----------------------------------------------------------------------------------------
        str_in = Sr.ReadLine
        ad.Zlsw = Val(Mid$(str_in, 1, 11))

        str_in = Sr.ReadLine        '---間柱
        ad.msw = Val(Mid$(str_in, 1, 11))

        str_in = Sr.ReadLine
        cl.yt.calsw = Val(Mid$(str_in, 1, 11))

        str_in = Sr.ReadLine
        SFE.fsw = Val(Mid$(str_in, 1, 11))
        str_in = Sr.ReadLine
        cl.yt.carea = Val(Mid$(str_in, 1, 11))
        str_in = Sr.ReadLine
        cl.yt.houkai_up = Val(Mid$(str_in, 1, 11))

        '2019.07.25 Start
        str_in = Sr.ReadLine    '2016/07/12
        cl.ds.not_tana = Val(Mid$(str_in, 1, 11))         '2016/07/12
        '2019.07.25 End

        str_in = Sr.ReadLine    '2016/08/22
        jk.ydist = Val(Mid$(str_in, 1, 11))         '2016/08/22

        '2019.07.18 Start
        str_in = Sr.ReadLine   '2016/12/26
        cl.yt.mrm_nei = Val(Mid$(str_in, 1, 11))    '2016/12/26
        ' The second field of the mrm_nei line.
        cl.yt.twm_mb_pic = Val(Mid$(str_in, 12, 11))    '2017/3/14
        '2019.07.18 End

        str_in = Sr.ReadLine   '長要平家 2019/09/19
        cl.yt.lh = Val(Mid$(str_in, 1, 11))         '長要平家 2019/09/19

        '2019.10.09 Start
        str_in = Sr.ReadLine    '合成梁純ラテラル時ﾈｼﾞﾘ 2019/09/02
        cl.yt.lnsw = Val(Mid$(str_in, 1, 11))         '合成梁純ラテラル時ﾈｼﾞﾘ 2019/09/02
        '2019.10.09
        '2019.08.01   Start
        str_in = Sr.ReadLine    'ラテラルX、ラテラルY共通化
        cl.yt.dlen = Val(Mid$(str_in, 1, 11))
        '2019.08.01   End

        str_in = Sr.ReadLine            'SW,TU_SWtu
        cl.yt.mtsw = Val(Mid$(str_in, 1, 11))
        '------------------------------------------------------------------------- H29.10.19
        str_in = Sr.ReadLine            '可想座屈応力度使用"SW"
        cl.yt.KasouCalFlag = Val(Mid$(str_in, 1, 11))
        '----------------------------2020.09.24----------2020.10.08----------2020.10.14
        str_in = Sr.ReadLine            '可想座屈応力度"Kasou"
        For i = 0 To 2
            ' Three fields on one line fill KasouLevel(0) to KasouLevel(2).
            cl.yt.KasouLevel(i) = Val(Mid$(str_in, 1 + i * 11, 11))
        Next i
        '////////////////////////////////////////////////////////////
        'm_FreeNeireKeisu(0), m_FreeNeireKeisu(1)
        str_in = Sr.ReadLine    'ﾌﾘｰね入れ係数追加 m_FreeNeireKeisu(0), m_FreeNeireKeisu(1)    fromhonbu2020.01.20
        For i = 0 To 1
            SFE.FreeNeireKeisu(i) = Val(Mid$(str_in, 1 + i * 11, 11))
        Next i
        str_in = Sr.ReadLine    'たわみね入れ係数追加 m_TawamiNeireKeisu(0), m_TawamiNeireKeisu(1)    fromhonbu2020.01.20
        For i = 0 To 1
            SFE.TawamiNeireKeisu(i) = Val(Mid$(str_in, 1 + i * 11, 11))
        Next i
        '////////////////////////////////////////////////////////////
        str_in = Sr.ReadLine            '役割と応力度割合flg
        zy.yit_sw = Val(Mid$(str_in, 1, 11))
        str_in = Sr.ReadLine            '役割と応力度割合flg
        ' The ugt_sw line also carries sw_Kyit_Dmn in its second field; the yit_sw line above
        ' holds only one field.
        zy.ugt_sw = Val(Mid$(str_in, 1, 11))

        zy.sw_Kyit_Dmn = Val(Mid$(str_in, 12, 11))            '20150621 復興事業・新設事業の 1/4～ 1/2 切替


        str_in = Sr.ReadLine            '役割と応力度割合flg
        For i = 0 To 4
            ' Five fields on one line fill sgma_sw(0) to sgma_sw(4).
            zy.sgma_sw(i) = Val(Mid$(str_in, 1 + i * 11, 11))
        Next i

        For i = 0 To 4
            ' A zero, which is what Val gives for a blank or missing field, is stored as 1, so
            ' later code never sees 0 here. The matching ky.sgma_sw read further down has no such
            ' replacement.
            If zy.sgma_sw(i) = 0 Then zy.sgma_sw(i) = 1
        Next i

        str_in = Sr.ReadLine            '応力度割合
        For i = 0 To 2
            zy.sgma(i) = Val(Mid$(str_in, 1 + i * 11, 11))
        Next i


        '--------------------------------------------------------------------------------------------------------------【ver **** 】
        '　　◆19/03/22　復興設計よりの要望　
        '--------------------------------------------------------------------------------------------------------------←【ver **** 】
        str_in = Sr.ReadLine
        ' One line carries yng in the first field and yngx in the second.
        zy.yng = Val(Mid$(str_in, 1, 11))         '外側鋼管のヤング係数   2019/03/26

        zy.yngx = Val(Mid$(str_in, 12, 11))         '外側鋼管のヤング係数   2019/03/26

        '2019.08.01   End

        str_in = Sr.ReadLine
        ny.kycc = Val(Mid$(str_in, 1, 11))
        ' Count-prefixed list: kycc lines of one value each follow. A count of 0 or less makes the
        ' loop run zero times, so no lines are consumed.
        For i = 0 To ny.kycc - 1
            str_in = Sr.ReadLine
            ny.kyno(i) = Val(Mid$(str_in, 1, 11))
        Next i

        str_in = Sr.ReadLine
        ny.aycc = Val(Mid$(str_in, 1, 11))
        ' The same layout as the kyno list: one count line, then aycc single-value lines.
        For i = 0 To ny.aycc - 1
            str_in = Sr.ReadLine
            ny.ayno(i) = Val(Mid$(str_in, 1, 11))
        Next i

        str_in = Sr.ReadLine            '柱継手仕様("fs")
        ' Five fields on one line fill fs(0) to fs(4).
        For i = 0 To 4
            zfs.fs(i) = Val(Mid$(str_in, 1 + i * 11, 11))
        Next i

        str_in = Sr.ReadLine
        zfs.fs_year = Val(Mid$(str_in, 1, 11))

        str_in = Sr.ReadLine
        zfs.teigen = Val(Mid$(str_in, 1, 11))

        str_in = Sr.ReadLine
        zfs.danmen_sw = Val(Mid$(str_in, 1, 11))

        str_in = Sr.ReadLine
        zfs.yketa = Val(Mid$(str_in, 1, 11))


        '-----------------------------------------------------------------------------------
        'Modify 08/06/20
        '-----------------------------------------------------------------------------------
        If fmt > 10000 Then
            str_in = Sr.ReadLine
            zdb.ebsw = Val(Mid$(str_in, 1, 11))

            str_in = Sr.ReadLine
            zdb.ebp = Val(Mid$(str_in, 1, 11))

            str_in = Sr.ReadLine
            zdb.eb_year = Val(Mid$(str_in, 1, 11))

            ' A stored 0 is replaced by 1, matching the default given to older files.
            If zdb.ebsw = 0 Then zdb.ebsw = 1
        Else
            zdb.ebsw = 1
            zdb.ebp = 0
            zdb.eb_year = 0
        End If
        '-----------------------------------------------------------------------------------


        str_in = Sr.ReadLine
        zky.count = Val(Mid$(str_in, 1, 11))
        If zky.count > 0 Then
            ' Each entry is one line of seven fields: tg, gk, at, ty, m_I, m_Z and m_A at columns
            ' 1, 12, 23, 34, 45, 56 and 67.
            For i = 0 To zky.count - 1
                str_in = Sr.ReadLine
                idx = 1
                zky.tg(i) = Val(Mid$(str_in, idx, 11)) : idx += 11
                zky.gk(i) = Val(Mid$(str_in, idx, 11)) : idx += 11
                zky.at(i) = Val(Mid$(str_in, idx, 11)) : idx += 11
                zky.ty(i) = Val(Mid$(str_in, idx, 11)) : idx += 11

                zky.m_I(i) = Val(Mid$(str_in, idx, 11)) : idx += 11
                zky.m_Z(i) = Val(Mid$(str_in, idx, 11)) : idx += 11
                zky.m_A(i) = Val(Mid$(str_in, idx, 11)) : idx += 11
            Next i
        End If

        '-----------------------------------------------------------------------------------
        '   タイプ
        '-----------------------------------------------------------------------------------
        str_in = Sr.ReadLine
        tai.tai_sw = Val(Mid$(str_in, 1, 11))

        str_in = Sr.ReadLine
        tai.tirdd_sw = Val(Mid$(str_in, 1, 11))

        ' The second field of the tirdd_sw line.
        tai.sw_TysTyk = Val(Mid$(str_in, 12, 11))            '20180426 鋼構造設計規準　一部改正
        ' The field is still read, but files with a version number of 12002 or lower have it
        ' overwritten with 1.
        If fmt <= 12002 Then tai.sw_TysTyk = 1                 '20180426 鋼構造設計規準　一部改正


        str_in = Sr.ReadLine
        tai.tdist = Val(Mid$(str_in, 1, 11))

        str_in = Sr.ReadLine
        tai.tkaku = Val(Mid$(str_in, 1, 11))

        ' Four selection blocks, one per Tzi element. The first line holds p. A negative p marks
        ' every slot, from 0 to count, with 1 and reads nothing more. Otherwise all slots are
        ' cleared, and p lines of 1-based slot numbers follow.
        For i = 0 To 3
            str_in = Sr.ReadLine
            p = Val(Mid$(str_in, 1, 11))

            If p < 0 Then
                For j = 0 To Tzi(i).count
                    Tzi(i).SW(j) = 1
                Next j
            Else
                For j = 0 To Tzi(i).count
                    Tzi(i).SW(j) = 0
                Next j

                For j = 1 To p
                    str_in = Sr.ReadLine
                    q = Val(Mid$(str_in, 1, 11))

                    ' A number q sets SW(q) only when 1 <= q <= count, and slot 0 can only be set
                    ' by the negative-p case. For example, with count = 5 and listed numbers 3 and
                    ' 7, only SW(3) becomes 1. The 7 is ignored but its line is still consumed.
                    For k = 1 To Tzi(i).count
                        If k = q Then
                            Tzi(i).SW(k) = 1
                            Exit For
                        End If
                    Next k
                Next j
            End If
        Next i

        '-----------------------------------------------------------------------------------
        '２－２．ロックオース
        '-----------------------------------------------------------------------------------
        str_in = Sr.ReadLine            'NutWsr
        ' The file stores fs(2) before fs(0), and this block reads no other fs elements.
        tfs.fs(2) = Val(Mid$(str_in, 1, 11))

        str_in = Sr.ReadLine            '端部Dse_Wsr
        tfs.fs(0) = Val(Mid$(str_in, 1, 11))

        str_in = Sr.ReadLine
        tfs.fs_year = Val(Mid$(str_in, 1, 11))

        str_in = Sr.ReadLine
        ' The same selection layout as the Tzi blocks, applied to Hrs: a negative count marks all
        ' slots 0 to count, otherwise p numbered lines follow, and numbers outside 1 to count are
        ' skipped.
        p = Val(Mid$(str_in, 1, 11))

        If p < 0 Then
            For j = 0 To Hrs.count
                Hrs.SW(j) = 1
            Next j
        Else
            For j = 0 To Hrs.count
                Hrs.SW(j) = 0
            Next j

            For j = 1 To p
                str_in = Sr.ReadLine
                q = Val(Mid$(str_in, 1, 11))

                For k = 1 To Hrs.count
                    If k = q Then
                        Hrs.SW(k) = 1
                        Exit For
                    End If
                Next k
            Next j
        End If


        '-----------------------------------------------------------------------------------
        '２－３．面材仕様
        '-----------------------------------------------------------------------------------

        str_in = Sr.ReadLine            'Nut_Wsr
        ' As in the tfs block, fs(2) is read first, then fs(0), then fs_year.
        rfs.fs(2) = Val(Mid$(str_in, 1, 11))

        str_in = Sr.ReadLine            '端部Dse_Wsr
        rfs.fs(0) = Val(Mid$(str_in, 1, 11))

        str_in = Sr.ReadLine
        rfs.fs_year = Val(Mid$(str_in, 1, 11))

        '-----------------------------------------------------------------------------------
        '２－４．面材付加
        '-----------------------------------------------------------------------------------

        str_in = Sr.ReadLine
        kui.calsw = Val(Mid$(str_in, 1, 11))

        ' Files with a version number above 11003 carry four more fields on the calsw line, at
        ' columns 12, 23, 34 and 45. Older files get 2 for each, and both paths read just this one
        ' line.
        If fmt > 11003 Then
            kui.sw_frm_bz = Val(Mid$(str_in, 12, 11))
            kui.sw_bet_bz = Val(Mid$(str_in, 23, 11))
            kui.sw_ork_bz = Val(Mid$(str_in, 34, 11))
            kui.sw_sij_bz = Val(Mid$(str_in, 45, 11))
        Else
            kui.sw_frm_bz = 2
            kui.sw_bet_bz = 2
            kui.sw_ork_bz = 2
            kui.sw_sij_bz = 2

        End If

        str_in = Sr.ReadLine
        kui.shiji_sw = Val(Mid$(str_in, 1, 11))
        ' The second field of the shiji_sw line.
        kui.sw_ks_cal = Val(Mid$(str_in, 12, 11))       'ks強制計算

        str_in = Sr.ReadLine
        kui.kdist = Val(Mid$(str_in, 1, 11))

        str_in = Sr.ReadLine        '外側モーメントと軸力どっちを優先したか
        kui.tos_sw = Val(Mid$(str_in, 1, 11))

        str_in = Sr.ReadLine        '99.12.16 外側Ｎの有効数字3桁による切上げ
        kui.mKuiTeigenFlag = Val(Mid$(str_in, 1, 11))

        str_in = Sr.ReadLine        '99.12.16 外側Ｎの有効数字3桁による切上げ
        kui.mKuiTeigenRitsu = Val(Mid$(str_in, 1, 11))   'mKuiTeigenRitsu

        str_in = Sr.ReadLine
        kui.m_DoshiFlag = Val(Mid$(str_in, 1, 11))


        '-----------------------------------------------------------------------------------
        '２－４－２．横架材付加
        '-----------------------------------------------------------------------------------

        str_in = Sr.ReadLine
        ky.yit_sw = Val(Mid$(str_in, 1, 11))
        str_in = Sr.ReadLine
        ky.ugt_sw = Val(Mid$(str_in, 1, 11))

        str_in = Sr.ReadLine

        For i = 0 To 4
            ' Five fields on one line. Unlike zy.sgma_sw, zeros are kept as read.
            ky.sgma_sw(i) = Val(Mid$(str_in, 1 + i * 11, 11))
        Next i

        str_in = Sr.ReadLine
        For i = 0 To 2
            ky.sgma(i) = Val(Mid$(str_in, 1 + i * 11, 11))
        Next i

        str_in = Sr.ReadLine
        ky.yng = Val(Mid$(str_in, 1, 11))
        ' The second field of the yng line.
        ky.yngx = Val(Mid$(str_in, 12, 11))         '2019.03.30

        str_in = Sr.ReadLine

        ' KFS takes the same five-field fs line and following four single-value lines as the zfs
        ' block above.
        For i = 0 To 4
            KFS.fs(i) = Val(Mid$(str_in, 1 + i * 11, 11))
        Next i

        str_in = Sr.ReadLine
        KFS.fs_year = Val(Mid$(str_in, 1, 11))

        str_in = Sr.ReadLine
        KFS.teigen = Val(Mid$(str_in, 1, 11))

        str_in = Sr.ReadLine
        KFS.danmen_sw = Val(Mid$(str_in, 1, 11))

        str_in = Sr.ReadLine
        KFS.yketa = Val(Mid$(str_in, 1, 11))


        '-----------------------------------------------------------------------------------
        '２－４－３．面材　交差貫

        str_in = Sr.ReadLine        '交差貫き'99.12.23
        ' Each entry takes 12 lines: one line that is read and discarded, then 11 single-value
        ' lines from kyori to zs2. A count of 3 therefore consumes 36 lines after the count line.
        kkh.count = Val(Mid$(str_in, 1, 11))

        For i = 0 To kkh.count - 1
            str_in = Sr.ReadLine
            str_in = Sr.ReadLine    '  kyori
            kkh.kyori(i) = Val(Mid$(str_in, 1, 11))

            str_in = Sr.ReadLine    '  klen
            kkh.klen(i) = Val(Mid$(str_in, 1, 11))

            str_in = Sr.ReadLine    '  kd
            kkh.kd(i) = Val(Mid$(str_in, 1, 11))

            str_in = Sr.ReadLine    '  kt1
            kkh.kt1(i) = Val(Mid$(str_in, 1, 11))

            str_in = Sr.ReadLine    '  kt2
            kkh.kt2(i) = Val(Mid$(str_in, 1, 11))

            str_in = Sr.ReadLine    '  kchpos
            kkh.kchpos(i) = Val(Mid$(str_in, 1, 11))

            str_in = Sr.ReadLine    '  beta
            kkh.beta(i) = Val(Mid$(str_in, 1, 11))

            str_in = Sr.ReadLine    '  fsk
            kkh.fsk(i) = Val(Mid$(str_in, 1, 11))

            str_in = Sr.ReadLine    '  khon
            kkh.khon(i) = Val(Mid$(str_in, 1, 11))

            str_in = Sr.ReadLine        'zs1
            kkh.zs1(i) = Val(Mid$(str_in, 1, 11))

            str_in = Sr.ReadLine        'zs2
            kkh.zs2(i) = Val(Mid$(str_in, 1, 11))

        Next i

        '-----------------------------------------------------------------------------------------
        '２－４－３．面材 補剛材
        '-----------------------------------------------------------------------------------------
        str_in = Sr.ReadLine            'Ｈ型鋼の貫き
        hkh.count = Val(Mid$(str_in, 1, 11))

        ' Each entry takes 11 lines: one discarded line, then 10 values from kyori to zs1.
        For i = 0 To hkh.count - 1
            str_in = Sr.ReadLine
            str_in = Sr.ReadLine    '  kyori
            hkh.kyori(i) = Val(Mid$(str_in, 1, 11))

            str_in = Sr.ReadLine    '  klen
            hkh.klen(i) = Val(Mid$(str_in, 1, 11))

            str_in = Sr.ReadLine    '  hh
            hkh.hh(i) = Val(Mid$(str_in, 1, 11))

            str_in = Sr.ReadLine    '  hb
            hkh.hb(i) = Val(Mid$(str_in, 1, 11))

            str_in = Sr.ReadLine    '  h1
            hkh.h1(i) = Val(Mid$(str_in, 1, 11))

            str_in = Sr.ReadLine    '  h2
            hkh.h2(i) = Val(Mid$(str_in, 1, 11))

            str_in = Sr.ReadLine    '  beta
            hkh.beta(i) = Val(Mid$(str_in, 1, 11))

            str_in = Sr.ReadLine    '  fsk
            hkh.fsk(i) = Val(Mid$(str_in, 1, 11))

            str_in = Sr.ReadLine    '  khon
            hkh.khon(i) = Val(Mid$(str_in, 1, 11))

            str_in = Sr.ReadLine        'zs1
            hkh.zs1(i) = Val(Mid$(str_in, 1, 11))

        Next i

        '-----------------------------------------------------------------------------------------
        '２－４－４．面材 二丁貫
        '-----------------------------------------------------------------------------------------
        str_in = Sr.ReadLine            '貫数
        nkh.count = Val(Mid$(str_in, 1, 11))

        ' Each entry takes 5 lines: one discarded line, then kyori, klen, ii and beta.
        For i = 0 To nkh.count - 1
            str_in = Sr.ReadLine            '貫位置
            str_in = Sr.ReadLine            'KyoriN
            nkh.kyori(i) = Val(Mid$(str_in, 1, 11))

            str_in = Sr.ReadLine            '貫長さ
            nkh.klen(i) = Val(Mid$(str_in, 1, 11))

            str_in = Sr.ReadLine
            nkh.ii(i) = Val(Mid$(str_in, 1, 11))

            str_in = Sr.ReadLine
            nkh.beta(i) = Val(Mid$(str_in, 1, 11))

        Next i
        '-----------------------------------------------------------------------------------------
        '２－４－５．交差貫、二丁貫除外基礎データのコピー
        '-----------------------------------------------------------------------------------------
        Select Case ky.yit_sw
            ' ky.yit_sw, read earlier in this method, chooses which of the three lists just read
            ' is copied into kzh. For any other value kzh is left as it was before this point.
            Case 4 : kzh.Copy_K(kkh)
            Case 8 : kzh.Copy_H(hkh)
            Case 9 : kzh.Copy_N(nkh)
            Case Else
        End Select

        '-----------------------------------------------------------------------------------------
        '２－５．種目設定                (s62.1.14)
        '-----------------------------------------------------------------------------------------
        j = kzh.count
        str_in = Sr.ReadLine
        tob.h_sw = Val(Mid$(str_in, 1, 11))
        ' Each kzh entry takes 12 lines here: one discarded line, then 11 single-value lines from
        ' L to rib_B.
        If j > 0 Then
            For i = 0 To j - 1
                str_in = Sr.ReadLine

                str_in = Sr.ReadLine
                tob.L(i) = Val(Mid$(str_in, 1, 11))

                str_in = Sr.ReadLine
                tob.h(i) = Val(Mid$(str_in, 1, 11))

                str_in = Sr.ReadLine
                tob.ht(i) = Val(Mid$(str_in, 1, 11))

                str_in = Sr.ReadLine
                tob.pw(i) = Val(Mid$(str_in, 1, 11))

                str_in = Sr.ReadLine
                tob.pwd(i) = Val(Mid$(str_in, 1, 11))

                str_in = Sr.ReadLine    'TKN_hi
                tob.TKN_hi(i) = Val(Mid$(str_in, 1, 11))

                str_in = Sr.ReadLine    'yk_tks"ひねり戻し量
                tob.Yk_TKS(i) = Val(Mid$(str_in, 1, 11))

                str_in = Sr.ReadLine    'sdn_As"貫のせん断面積
                tob.Sdn_As(i) = Val(Mid$(str_in, 1, 11))

                str_in = Sr.ReadLine    'rib_nリブ枚数
                tob.rib_n(i) = Val(Mid$(str_in, 1, 11))

                str_in = Sr.ReadLine    'rib_HリブH
                tob.rib_H(i) = Val(Mid$(str_in, 1, 11))

                str_in = Sr.ReadLine    'rib_BリブB
                tob.rib_B(i) = Val(Mid$(str_in, 1, 11))

            Next i
        End If

        '-----------------------------------------------------------------------------------------
        '２－８．指示条件設定
        '-----------------------------------------------------------------------------------------

        str_in = Sr.ReadLine        '009.05.25 Mod
        sji.dasetu_sw = Val(Mid$(str_in, 1, 11))

        str_in = Sr.ReadLine        '貫break　07.03.02  枚数
        sji.nk_d_sw = Val(Mid$(str_in, 1, 11))
        ' The second field of the nk_d_sw line.
        sji.nkswH29 = Val(Mid$(str_in, 12, 11))

        str_in = Sr.ReadLine        'button save_tn5buto      07.02.15  枚数
        sji.bh_d_sw = Val(Mid$(str_in, 1, 11))

        str_in = Sr.ReadLine        'button save_tn5buto        ２０１１．０３．２３
        For i = 0 To 1
            ' Two fields on one line fill mButtDFlag(0) and mButtDFlag(1).
            sji.mButtDFlag(i) = Val(Mid$(str_in, 1 + i * 11, 11))
        Next i

        str_in = Sr.ReadLine        'max_masatsufi      07.02.07       save_tn5  すべり不足量の表示
        sji.m_max_masatsufi = Val(Mid$(str_in, 1, 11))
        ''2019.10.10     H30.02.05
        sji.m_smsl = Val(Mid$(str_in, 12, 11))
        ' m_smsl and sw_jr_pos are the second and third fields (columns 12 and 23) of the
        ' m_max_masatsufi line.
        sji.sw_jr_pos = Val(Mid$(str_in, 23, 11))

        If j > 0 Then
            ' Each of the j entries takes four lines. The first holds m_A and m_ita, the second
            ' m_N(i, 0 to 4), the third m_N(i, 5 to 9), and the fourth m_qu(i, 0 to 3) plus m_Alf.
            For i = 0 To j - 1
                str_in = Sr.ReadLine           '貫の種類
                sji.m_A(i) = Val(Mid$(str_in, 1, 11))
                sji.m_ita(i) = Val(Mid$(str_in, 12, 11))

                str_in = Sr.ReadLine

                For n = 0 To 4
                    sji.m_N(i, n) = Val(Mid$(str_in, 1 + n * 11, 11))
                Next n

                str_in = Sr.ReadLine           '上下用　境界距離調整用土台継手様式 '03.06.15 Mod
                For n = 5 To 9
                    ' Indices 5 to 9 are shifted back to fields 0 to 4 of this line. For example,
                    ' m_N(i, 7) comes from column 1 + (7 - 5)*11 = 23.
                    sji.m_N(i, n) = Val(Mid$(str_in, 1 + (n - 5) * 11, 11))
                Next n

                '----------------------------2019.10.09
                str_in = Sr.ReadLine            'OutSideK & OutSideQ
                For n = 0 To 3
                    sji.m_qu(i, n) = Val(Mid$(str_in, 1 + n * 11, 11))
                Next n
                ' After the For loop ends, n is 4, so m_Alf takes the fifth field at column 1 +
                ' 4*11 = 45.
                sji.m_Alf(i) = Val(Mid$(str_in, 1 + n * 11, 11))
                '-----------------------------2019.10.10

            Next i
        End If


        '-----------------------------------------------------------------------------------------
        str_in = Sr.ReadLine
        ad.Nqu = Val(Mid$(str_in, 1, 11))
        ' kui.mTau is the second field of the ad.Nqu line.
        kui.mTau = Val(Mid$(str_in, 12, 11))

        str_in = Sr.ReadLine
        For i = 0 To 1
            cl.ds.KhAlpha(i) = Val(Mid$(str_in, 1 + i * 11, 11))
        Next i
        ' Fields 2 and 3 of the same line (columns 23 and 34) go to Kh_Alph(0) and Kh_Alph(1).
        For i = 2 To 3
            cl.ds.Kh_Alph(i - 2) = (Val(Mid$(str_in, 1 + i * 11, 11))) '2019/05/30
        Next i

        '-------------------------------------------------------------------------------------
        str_in = Sr.ReadLine
        ' sw_Tosht comes on its own line before the count line of this block.
        sds.sw_Tosht = Val(Mid$(str_in, 1, 11))

        str_in = Sr.ReadLine            '母屋土台位置データ
        sds.count = Val(Mid$(str_in, 1, 11))
        If sds.count > 0 Then
            ' Each entry takes 14 lines: one discarded line, then 13 single-value lines from lv to
            ' SLsw, in this fixed order.
            For i = 0 To sds.count - 1
                str_in = Sr.ReadLine            'DummyM_isu_Cnt
                str_in = Sr.ReadLine            'm_isu_lv(i), m_isu_sgn(i), m_isu_len(i)
                sds.lv(i) = Val(Mid$(str_in, 1, 11))

                str_in = Sr.ReadLine        'm_gnum_s(i),m_gnum_h(i)
                sds.sgnm(i) = Val(Mid$(str_in, 1, 11))

                str_in = Sr.ReadLine          'm_gnum_h(i)
                sds.hgnm(i) = Val(Mid$(str_in, 1, 11))

                str_in = Sr.ReadLine          'm_ds_Flg(i)
                sds.mdsFlag(i) = Val(Mid$(str_in, 1, 11))

                str_in = Sr.ReadLine      'm_faix_D(i)
                sds.mfai(i) = Val(Mid$(str_in, 1, 11))

                str_in = Sr.ReadLine          'm_c0_D(i)
                sds.c0(i) = Val(Mid$(str_in, 1, 11))

                str_in = Sr.ReadLine          'm_ck_D(i)
                sds.ck(i) = Val(Mid$(str_in, 1, 11))

                str_in = Sr.ReadLine
                sds.fsw(i) = Val(Mid$(str_in, 1, 11))                                            '98.09.13　土台継手様式の対応

                str_in = Sr.ReadLine
                sds.ksw(i) = Val(Mid$(str_in, 1, 11))

                str_in = Sr.ReadLine
                sds.Nt(i) = Val(Mid$(str_in, 1, 11))

                str_in = Sr.ReadLine
                sds.Kh(i) = Val(Mid$(str_in, 1, 11))

                str_in = Sr.ReadLine
                sds.E0(i) = Val(Mid$(str_in, 1, 11))

                str_in = Sr.ReadLine
                sds.SLsw(i) = Val(Mid$(str_in, 1, 11))

            Next i

        End If

        str_in = Sr.ReadLine            '端部土台位置データ
        jds.count = Val(Mid$(str_in, 1, 11))
        If jds.count > 0 Then
            ' The same 14-line entry layout as sds, including the leading discarded line.
            For i = 0 To jds.count - 1
                str_in = Sr.ReadLine
                str_in = Sr.ReadLine
                jds.lv(i) = Val(Mid$(str_in, 1, 11))

                str_in = Sr.ReadLine
                jds.sgnm(i) = Val(Mid$(str_in, 1, 11))

                str_in = Sr.ReadLine
                jds.hgnm(i) = Val(Mid$(str_in, 1, 11))

                str_in = Sr.ReadLine
                jds.mdsFlag(i) = Val(Mid$(str_in, 1, 11))

                str_in = Sr.ReadLine
                jds.mfai(i) = Val(Mid$(str_in, 1, 11))

                str_in = Sr.ReadLine
                jds.c0(i) = Val(Mid$(str_in, 1, 11))

                str_in = Sr.ReadLine
                jds.ck(i) = Val(Mid$(str_in, 1, 11))

                str_in = Sr.ReadLine
                jds.fsw(i) = Val(Mid$(str_in, 1, 11))                                            '98.09.13　土台継手様式の対応

                str_in = Sr.ReadLine
                jds.ksw(i) = Val(Mid$(str_in, 1, 11))

                str_in = Sr.ReadLine
                jds.Nt(i) = Val(Mid$(str_in, 1, 11))

                str_in = Sr.ReadLine
                jds.Kh(i) = Val(Mid$(str_in, 1, 11))

                str_in = Sr.ReadLine
                jds.E0(i) = Val(Mid$(str_in, 1, 11))

                str_in = Sr.ReadLine        'sl-check on '99.10.08
                jds.SLsw(i) = Val(Mid$(str_in, 1, 11))

            Next i

        End If

        ' Exactly 30 table blocks are always read, each with its own count line, so tds must hold
        ' indices 0 to 29.
        s_cnt = 30
        For t = 0 To s_cnt - 1           '2010.09.06
            str_in = Sr.ReadLine            'テーブル位置データ
            tds(t).count = Val(Mid$(str_in, 1, 11))
            If tds(t).count > 0 Then
                ' The same 14-line entry layout as sds and jds.
                For i = 0 To tds(t).count - 1
                    str_in = Sr.ReadLine
                    str_in = Sr.ReadLine
                    tds(t).lv(i) = Val(Mid$(str_in, 1, 11))

                    str_in = Sr.ReadLine
                    tds(t).sgnm(i) = Val(Mid$(str_in, 1, 11))

                    str_in = Sr.ReadLine
                    tds(t).hgnm(i) = Val(Mid$(str_in, 1, 11))

                    str_in = Sr.ReadLine
                    tds(t).mdsFlag(i) = Val(Mid$(str_in, 1, 11))

                    str_in = Sr.ReadLine
                    tds(t).mfai(i) = Val(Mid$(str_in, 1, 11))

                    str_in = Sr.ReadLine
                    tds(t).c0(i) = Val(Mid$(str_in, 1, 11))

                    str_in = Sr.ReadLine
                    tds(t).ck(i) = Val(Mid$(str_in, 1, 11))

                    str_in = Sr.ReadLine
                    tds(t).fsw(i) = Val(Mid$(str_in, 1, 11))                                            '98.09.13　土台継手様式の対応

                    str_in = Sr.ReadLine
                    tds(t).ksw(i) = Val(Mid$(str_in, 1, 11))

                    str_in = Sr.ReadLine
                    tds(t).Nt(i) = Val(Mid$(str_in, 1, 11))

                    str_in = Sr.ReadLine
                    tds(t).Kh(i) = Val(Mid$(str_in, 1, 11))

                    str_in = Sr.ReadLine
                    tds(t).E0(i) = Val(Mid$(str_in, 1, 11))

                    str_in = Sr.ReadLine        'sl-check on '99.10.08
                    tds(t).SLsw(i) = Val(Mid$(str_in, 1, 11))

                Next i

            End If
        Next t

        '-------------------------------------------------------------------------------------jyobu_zahyo.dat
        '２－１２．placeを変える                 (s62.1.15)
        '               座標値
        str_in = Sr.ReadLine
        jzd.count = Val(Mid$(str_in, 1, 11))
        ' ReDim without Preserve discards any earlier contents. The 50 extra slots leave room
        ' beyond the stored count.
        ReDim jzd.no(jzd.count + 50)
        ReDim jzd.xx(jzd.count + 50)
        ReDim jzd.yy(jzd.count + 50)

        If jzd.count > 0 Then
            ' Each point is one line with three fields: number, x and y. The number is what later
            ' lines, blocks and checkpoints refer to.
            For i = 0 To jzd.count - 1
                str_in = Sr.ReadLine
                idx = 1
                jzd.no(i) = Val(Mid$(str_in, idx, 11)) : idx += 11
                jzd.xx(i) = Val(Mid$(str_in, idx, 11)) : idx += 11
                jzd.yy(i) = Val(Mid$(str_in, idx, 11))

            Next i
        End If

        '=========================================================================================
        '=========================================================================================
        '            線分
        str_in = Sr.ReadLine
        jld.count = Val(Mid$(str_in, 1, 11))
        ' Sized like the point arrays, with 50 spare slots, and reset by ReDim.
        ReDim jld.no(jld.count + 50)
        ReDim jld.sno(jld.count + 50)
        ReDim jld.eno(jld.count + 50)

        If jld.count > 0 Then
            For i = 0 To jld.count - 1
                str_in = Sr.ReadLine
                idx = 1
                jld.no(i) = Val(Mid$(str_in, idx, 11)) : idx += 11
                ' The start and end are stored in the file as point numbers, not indices.
                s_pos = Val(Mid$(str_in, idx, 11)) : idx += 11
                e_pos = Val(Mid$(str_in, idx, 11)) : idx += 11

                ' A linear search turns the point number into its index in the jzd arrays, taking
                ' the first match. If no point matches, sno(i) keeps the default value ReDim gave
                ' it, and eno below works the same way.
                For j = 0 To jzd.count - 1
                    If jzd.no(j) = s_pos Then
                        jld.sno(i) = j
                        Exit For
                    End If
                Next j

                For j = 0 To jzd.count - 1
                    If jzd.no(j) = e_pos Then
                        jld.eno(i) = j
                        Exit For
                    End If
                Next j
            Next i

        End If

        '=========================================================================================
        '=========================================================================================
        '            図形            (s62.1.18)
        str_in = Sr.ReadLine
        jbd.count = Val(Mid$(str_in, 1, 11))
        ' The block count line also carries sw_Blk_dv in its second field.
        jk.sw_Blk_dv = Val(Mid$(str_in, 12, 11))    　'20180507
        ReDim jbd.no(jbd.count + 50)
        ReDim jbd.xx(jbd.count + 50)
        ReDim jbd.yy(jbd.count + 50)
        ReDim jbd.xycount(jbd.count + 50)
        ' This first allocation allows 50 points per block. When blocks exist, it is replaced at
        ' the later ReDim once the real maximum is known.
        ReDim jbd.xyno(jbd.count + 50, 50)
        ReDim jbd.gnm(jbd.count + 50, 3)
        ReDim jbd.bname(jbd.count + 50)

        If jbd.count > 0 Then
            WKMAXpl = -9999
            ' First pass: all the per-block point-count lines come together, before any block
            ' body. The pass only finds the largest count so that xyno can be sized.
            For i = 0 To jbd.count - 1

                str_in = Sr.ReadLine
                jbd.xycount(i) = Val(Mid$(str_in, 1, 11))

                If WKMAXpl < jbd.xycount(i) Then
                    WKMAXpl = jbd.xycount(i)
                End If
            Next i

            ' Width is the largest point count plus 50. WKMAXpl starts at -9999, so the first
            ' count always replaces it; if every count is 0 the width is 50.
            ReDim jbd.xyno(jbd.count + 50, WKMAXpl + 50)
            '
            For i = 0 To jbd.count - 1

                ' Second pass: each block body holds one line each for no, xx and yy, then a line
                ' of three fields for gnm(i, 0 to 2), then a name line, then xycount(i)
                ' point-number lines.
                str_in = Sr.ReadLine
                jbd.no(i) = Val(Mid$(str_in, 1, 11))
                str_in = Sr.ReadLine
                jbd.xx(i) = Val(Mid$(str_in, 1, 11))
                str_in = Sr.ReadLine
                jbd.yy(i) = Val(Mid$(str_in, 1, 11))
                str_in = Sr.ReadLine
                idx = 1
                jbd.gnm(i, 0) = Val(Mid$(str_in, idx, 11)) : idx += 11
                jbd.gnm(i, 1) = Val(Mid$(str_in, idx, 11)) : idx += 11
                jbd.gnm(i, 2) = Val(Mid$(str_in, idx, 11)) : idx += 11
                str_in = Sr.ReadLine
                ' The name line is stored whole, without the Trim applied to the names in the eg
                ' block.
                jbd.bname(i) = str_in

                If jbd.xycount(i) > 0 Then
                    For j = 0 To jbd.xycount(i) - 1
                        str_in = Sr.ReadLine
                        k = Val(Mid$(str_in, 1, 11))
                        ' Each listed point number is mapped to its jzd index by the first match.
                        ' jzd must already be loaded, and an unmatched number leaves that slot at
                        ' its ReDim default.
                        For s_pos = 0 To jzd.count - 1
                            If jzd.no(s_pos) = k Then
                                jbd.xyno(i, j) = s_pos
                                Exit For
                            End If
                        Next s_pos
                    Next j
                End If
            Next i

        End If

        '=========================================================================================
        '=========================================================================================
        '            建到点          (s62.1.18)
        str_in = Sr.ReadLine
        jkd.count = Val(Mid$(str_in, 1, 11))
        ReDim jkd.no(jkd.count + 50)
        ReDim jkd.kno(jkd.count + 50)
        ReDim jkd.bcount(jkd.count + 50)
        ReDim jkd.bno(jkd.count + 50, 50)
        ReDim jkd.dcount(jkd.count + 50)
        ReDim jkd.dno(jkd.count + 50, 50)
        ReDim jkd.mu(jkd.count + 50)

        If jkd.count > 0 Then

            ' The same two-pass layout as the blocks. Each checkpoint first has two count lines
            ' (bcount, then dcount), read for all checkpoints before any body. The maxima then
            ' size bno and dno, and both maxima start at -9999.
            WKMAXyd = -9999
            WKMAXx = -9999
            For i = 0 To jkd.count - 1
                str_in = Sr.ReadLine
                jkd.bcount(i) = Val(Mid$(str_in, 1, 11))
                str_in = Sr.ReadLine
                jkd.dcount(i) = Val(Mid$(str_in, 1, 11))

                If WKMAXyd < jkd.bcount(i) Then
                    WKMAXyd = jkd.bcount(i)
                End If

                If WKMAXx < jkd.dcount(i) Then
                    WKMAXx = jkd.dcount(i)
                End If
            Next i

            ReDim jkd.bno(jkd.count + 50, WKMAXyd + 50)
            ReDim jkd.dno(jkd.count + 50, WKMAXx + 50)

            For i = 0 To jkd.count - 1

                ' The first body line holds the checkpoint number, a point number and mu in three
                ' fields. The point number is mapped to a jzd index in kno.
                str_in = Sr.ReadLine
                idx = 1
                jkd.no(i) = Val(Mid$(str_in, idx, 11)) : idx += 11
                s_pos = Val(Mid$(str_in, idx, 11)) : idx += 11

                jkd.mu(i) = Val(Mid$(str_in, idx, 11))


                For j = 0 To jzd.count - 1
                    If jzd.no(j) = s_pos Then
                        jkd.kno(i) = j
                        Exit For
                    End If
                Next j

                If jkd.bcount(i) > 0 Then
                    ' bcount(i) lines of block numbers follow. They are mapped to jbd indices, so
                    ' the jbd block must be read before this one.
                    For j = 0 To jkd.bcount(i) - 1
                        str_in = Sr.ReadLine
                        e_pos = Val(Mid$(str_in, 1, 11))
                        For d_cd = 0 To jbd.count - 1
                            If jbd.no(d_cd) = e_pos Then
                                jkd.bno(i, j) = d_cd
                                Exit For
                            End If
                        Next d_cd
                    Next j
                End If

                If jkd.dcount(i) > 0 Then
                    ' Then dcount(i) lines of point numbers follow, mapped to jzd indices in the
                    ' same first-match way.
                    For j = 0 To jkd.dcount(i) - 1
                        str_in = Sr.ReadLine
                        s_pos = Val(Mid$(str_in, 1, 11))
                        For k = 0 To jzd.count - 1
                            If jzd.no(k) = s_pos Then
                                jkd.dno(i, j) = k
                                Exit For
                            End If
                        Next k
                    Next j
                End If
            Next i
        End If

        '=================================================================================
        'H7.4.4   実験用オプション設定
        '=================================================================================

        str_in = Sr.ReadLine            '実験用ｵﾌﾟｼｮﾝ
        ' Ten value lines follow, each read into elements 0 to 3 or 0 to 1 of its own array, then
        ' three lines of three fields for e_kju.
        For i = 0 To 3
            gjd.kntsw(i) = Val(Mid$(str_in, 1 + i * 11, 11))
        Next

        str_in = Sr.ReadLine
        For i = 0 To 3
            gjd.gnmb(i) = Val(Mid$(str_in, 1 + i * 11, 11))
        Next

        str_in = Sr.ReadLine
        gjd.gnmm = Val(Mid$(str_in, 1, 11))

        str_in = Sr.ReadLine
        For i = 0 To 1
            gjd.gnmi(i) = Val(Mid$(str_in, 1 + i * 11, 11))
        Next

        str_in = Sr.ReadLine
        For i = 0 To 1
            gjd.d_gnmf(i) = Val(Mid$(str_in, 1 + i * 11, 11))
        Next

        str_in = Sr.ReadLine
        For i = 0 To 1
            gjd.t_gnmf(i) = Val(Mid$(str_in, 1 + i * 11, 11))
        Next

        str_in = Sr.ReadLine
        For i = 0 To 1
            gjd.w_gnmf(i) = Val(Mid$(str_in, 1 + i * 11, 11))
        Next

        str_in = Sr.ReadLine
        For i = 0 To 1
            gjd.j_gnmf(i) = Val(Mid$(str_in, 1 + i * 11, 11))
        Next

        str_in = Sr.ReadLine
        For i = 0 To 1
            gjd.e_gnmfh(i) = Val(Mid$(str_in, 1 + i * 11, 11))
        Next

        str_in = Sr.ReadLine
        For i = 0 To 1
            gjd.e_gnmfl(i) = Val(Mid$(str_in, 1 + i * 11, 11))
        Next

        str_in = Sr.ReadLine
        For i = 0 To 1
            gjd.e_gnmfa(i) = Val(Mid$(str_in, 1 + i * 11, 11))
        Next

        For i = 0 To 2
            str_in = Sr.ReadLine
            For j = 0 To 2
                gjd.e_kju(i, j) = Val(Mid$(str_in, 1 + j * 11, 11))
            Next j
        Next i

        ' The remaining lines are read from the same reader position by Open_BKS_Data. Its target
        ' WTN.BKS is not a parameter of this method.
        Call Open_BKS_Data(Sr, WTN.BKS)

        ' The last read, passing the nds array on with the reader at the position left by
        ' Open_BKS_Data.
        Call Open_NDs_Data(Sr, nds)

    End Sub
End Module
