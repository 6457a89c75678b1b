Option Compare Text

''' <summary>
''' Declares no fields of its own. Every parsed value goes into caller-supplied ByRef structures or
''' shared globals (include.Ver_Sw, Get_Sysver.CHK_SYS_VER, Add_Data_Chk_Sw, gMrm_Flag, g_Ds2_Kh,
''' include.g_ActiveKIndex). A load replaces the values it assigns and leaves every member it does
''' not assign as it was.
''' </summary>
Module FILE_I_tn4g
    'Version 1.20
    'Version 3.0
    'Version 3.4
    'Version 3.9
    'Version 3.92
    'Version 4.00b
    'Version 4.01  2008.05.07
    'Version 4.02  2008.08.04
    'Version 4.03  2008.08.13
    'Version 4.04  2009.07.28
    'Version 4.05  2009.09.02 corner
    'Version 4.06  2010.01.16
    'Version 4.07  2010.08.17
    'Version 4.08  2011.03.25
    'Version 4.09  2011.12.08
    'Version4.10   2012.09.01 ground_bankin
    '----------------------------------
    'Version4.50   2019.02.25 TN4G
    '                         cr_TawamiKeisu
    'Version4.51   2019.05.07 Subroutine Read_Data1_TN4Gにてs_hokai(LSを含めたS値)のデフォルト値を設定するコード修正
    '            2019.05.09 hm/bm  0.3 -> 0.2
    Public Function OpenFile_TN4G(ByVal fname As String) As Object

        'Header_Read

        If System.IO.File.Exists(fname) = False Then
            ' A missing path is reported to the user and answered with -1 before any reader is
            ' opened, so no structure or global is touched in that case.
            Call AS_MSG_BOX.AS_MSG(fname & "を開けません。" & "移動または削除されている可能性があります", _
                    MsgBoxStyle.Critical, "読み込みエラー", Nothing)
            ' -1 lets a caller tell a missing file apart from a file that exists but fails to
            ' parse, which returns 1.
            OpenFile_TN4G = -1
            Exit Function
        End If

        Try
            ' Using disposes the reader on both the normal and the exception path. The text is
            ' decoded as Shift-JIS, so names and labels stored in that encoding come through
            ' intact.
            Using sr As System.IO.StreamReader = New System.IO.StreamReader(fname, System.Text.Encoding.GetEncoding("Shift-JIS"))

                ' The include.WTN members are passed straight through. OpenFile_TN4G_ rethrows
                ' whatever goes wrong, and the Catch below turns it into return code 1.
                OpenFile_TN4G_(sr, include.WTN.jk, include.WTN.kui, include.WTN.zdb, include.WTN.cl)

            End Using 'TextFile read
        Catch ex As System.Exception
            ' Any exception while parsing gives 1. Examples are a line with fewer comma fields
            ' than its record needs (IndexOutOfRangeException), or the stream ending early so that
            ' ReadLine returns Nothing and the Split call on it throws. Members assigned before
            ' the failing line keep their new values.
            OpenFile_TN4G = 1
            Exit Function
        End Try
        ' 0 is reached only after both readers and the post-read adjustments have finished without
        ' an exception.
        OpenFile_TN4G = 0
    End Function
    ''' <summary>
    ''' Parses the whole body from a reader positioned at the start of the file; the caller owns and
    ''' disposes the reader. Unlike OpenFile_TN4K, it fixes include.Ver_Sw at 10 instead of using
    ''' the header's switch. Every Ver_Sw test in the readers therefore takes its newest-layout
    ''' branch, for example the nine-field anchor rows and the separate per-list tob lines.
    ''' </summary>
    Public Sub OpenFile_TN4G_(ByVal Sr As System.IO.StreamReader, ByRef jk As include.Kihon_Joken, ByRef kui As include.Kui_Joken, ByRef zdb As include.Denkbou_Joken, ByRef cl As include.Cal_Joken)

        Dim i As Integer
        Dim file_ver As Integer
        Dim st1 As String, s() As String

        Try
            '-------------------------------------     

            st1 = Sr.ReadLine()
            ' String.Split on a single comma does not honour quotes, so fields are purely
            ' positional. A comma inside a quoted value would shift every later field of that
            ' record.
            s = st1.Split(CType(",", Char))
            'sysver, ver_sw
            Get_Sysver.CHK_SYS_VER = Val(s(0))
            ' Val reads only the leading numeric text and returns 0 for a blank or non-numeric
            ' field, so a damaged header gives 0 rather than an exception. CInt then rounds, e.g.
            ' "9.6" becomes 10. The system version stored just above is compared later with 11001
            ' and 11004 to pick record shapes.
            file_ver = CInt(Val(s(1)))

            st1 = Sr.ReadLine()
            ' Every double quote is removed, not only the outer pair, and Trim then drops
            ' surrounding spaces. A stored "Plan 1 " with quotes and a trailing space becomes Plan
            ' 1.
            jk.gname = st1.Replace("""", "")
            jk.gname = Trim(jk.gname)

            'tn4g   sin_tn4g_rd
            '-------------------------------------     
            include.Ver_Sw = 10
            ' None of these switches appears in the file, and neither reader assigns them. They
            ' are fixed here on every load, before the body is parsed.
            jk.sw_Tz_hs = 0
            kui.sw_frm_bz = 2       'mkr_rot   本数が2ならば、データは各々に入っているものとする
            kui.sw_bet_bz = 2       '    "
            kui.sw_ork_bz = 2       '    "
            kui.sw_sij_bz = 2       '    "
            kui.sw_ks_cal = 1       'mm

            ' Read_Data1_TN4G must run first because it consumes the main body and ends by handing
            ' a pile list to kzh. Read_Data2_TN4G takes kzh.count as its pile count for the
            ' per-pile lines it reads next, from the same reader position.
            Read_Data1_TN4G(Sr, include.WTN.jk, include.WTN.cl, include.WTN.eg,
                include.WTN.SFE, include.WTN.zy, include.WTN.ny,
                include.WTN.zfs, include.WTN.zky, include.WTN.tai, include.WTN.kui, include.WTN.ky, include.WTN.KFS, include.WTN.sji,
                include.WTN.kkd, include.WTN.hkd, include.WTN.nkd, include.WTN.kzh,
                include.WTN.sds, include.WTN.jds,
                include.WTN.jzd, include.WTN.jld, include.WTN.jbd, include.WTN.jkd,
                include.WTN.ad, include.WTN.tfs, include.WTN.rfs, include.WTN.tob)
            '-------------------------------------                 
            Read_Data2_TN4G(Sr, include.WTN.jk, include.WTN.cl, include.WTN.SFE, include.WTN.ky, include.WTN.Hrs, include.WTN.kzh, include.WTN.tob,
                include.WTN.gjd, include.WTN.Tzi, include.WTN.kui, include.WTN.sji, include.WTN.sds, include.WTN.tds)
            '電気防食条件の初期化
            zdb.eb_year = 0     '電気防食年次
            ' Electric-protection settings have no place in the file. They are reset on each load
            ' so values from an earlier project never carry over.
            zdb.ebsw = 1        '電気防食有効判定
            zdb.ebp = 0.0       'now_twm()      電気防食有効判定用変数

            ' This runs after both readers, so it wins over any carea or tos_sw the file stored: a
            ' project with calsw 3 and carea 1 ends up with carea 2 and tos_sw 1. For every other
            ' calsw both keep their read values.
            If cl.yt.calsw = 3 Then
                cl.yt.carea = 2     'BOXカルバートの場合
                kui.tos_sw = 1      '鋼材照査をする
            End If
            ' Reset on every load so the active index starts at 0 for a freshly opened project.
            include.g_ActiveKIndex = 0.0
        Catch ex As System.Exception
            ' The same exception object goes back to OpenFile_TN4G, which maps it to return code
            ' 1.
            Throw ex
        End Try


    End Sub
    ''' <summary>
    ''' Opens an older .tn4k or .tn3 file, with the return codes of OpenFile_TN4G. The header is
    ''' the same (system version, ver_sw, then the name), but Ver_Sw is the file's own ver_sw
    ''' instead of 10, so the readers take the branches of the layout the file was written in.
    ''' </summary>
    Public Function OpenFile_TN4K(ByVal fname As String) As Object
        ' Here the header, the defaults and both readers run inline inside the Using block rather
        ' than through OpenFile_TN4G_, so any exception is caught directly and becomes 1.
        Dim st1 As String, s() As String

        If System.IO.File.Exists(fname) = False Then
            ' Same missing-file handling as OpenFile_TN4G: a message, -1, and nothing changed.
            Call AS_MSG_BOX.AS_MSG(fname & "を開けません。" & "移動または削除されている可能性があります", _
                    MsgBoxStyle.Critical, "読み込みエラー", Nothing)
            OpenFile_TN4K = -1
            Exit Function
        End If

        Try
            Using sr As System.IO.StreamReader = New System.IO.StreamReader(fname, System.Text.Encoding.GetEncoding("Shift-JIS"))
                'sysver, ver_sw
                st1 = sr.ReadLine()
                s = st1.Split(CType(",", Char))
                Get_Sysver.CHK_SYS_VER = Val(s(0))
                ' The header's own switch selects the layouts. A value of 7, for example, makes
                ' anchor rows eight fields long and uses the five-field per-row tob lines meant
                ' for switches up to 9. A blank field gives 0, which selects the oldest layouts.
                include.Ver_Sw = CInt(Val(s(1)))

                st1 = sr.ReadLine()
                ' Same name cleanup as the TN4G path: every double quote is removed, then
                ' surrounding spaces are trimmed.
                include.WTN.jk.gname = Trim(st1.Replace("""", ""))

                ' Fixed defaults identical to those in OpenFile_TN4G_, set before reading because
                ' the file has no fields for them.
                include.WTN.jk.sw_Tz_hs = 0
                include.WTN.kui.sw_frm_bz = 2
                include.WTN.kui.sw_bet_bz = 2
                include.WTN.kui.sw_ork_bz = 2
                include.WTN.kui.sw_sij_bz = 2
                include.WTN.kui.sw_ks_cal = 1

                Read_Data1_TN4G(sr, include.WTN.jk, include.WTN.cl, include.WTN.eg,
                    include.WTN.SFE, include.WTN.zy, include.WTN.ny,
                    include.WTN.zfs, include.WTN.zky, include.WTN.tai, include.WTN.kui, include.WTN.ky, include.WTN.KFS, include.WTN.sji,
                    include.WTN.kkd, include.WTN.hkd, include.WTN.nkd, include.WTN.kzh,
                    include.WTN.sds, include.WTN.jds,
                    include.WTN.jzd, include.WTN.jld, include.WTN.jbd, include.WTN.jkd,
                    include.WTN.ad, include.WTN.tfs, include.WTN.rfs, include.WTN.tob)
                ' Must follow Read_Data1_TN4G: both share one reader position, and this reader
                ' sizes its per-pile loops from the kzh list chosen at the end of the first.
                Read_Data2_TN4G(sr, include.WTN.jk, include.WTN.cl, include.WTN.SFE, include.WTN.ky, include.WTN.Hrs, include.WTN.kzh, include.WTN.tob,
                    include.WTN.gjd, include.WTN.Tzi, include.WTN.kui, include.WTN.sji, include.WTN.sds, include.WTN.tds)
                '電気防食条件の初期化
                include.WTN.zdb.eb_year = 0
                ' Electric-protection settings are reset exactly as in OpenFile_TN4G_.
                include.WTN.zdb.ebsw = 1
                include.WTN.zdb.ebp = 0.0

                ' Same box-culvert override after reading as in OpenFile_TN4G_: calsw 3 forces
                ' carea 2 and tos_sw 1 over the file's values.
                If include.WTN.cl.yt.calsw = 3 Then
                    include.WTN.cl.yt.carea = 2
                    include.WTN.kui.tos_sw = 1
                End If
                include.g_ActiveKIndex = 0
            End Using
        Catch ex As System.Exception
            ' Values parsed before the failure stay in include.WTN; only this return code signals
            ' that the load stopped part way.
            OpenFile_TN4K = 1
            Exit Function
        End Try
        ' 0 only after the whole body and the overrides above have run without an exception.
        OpenFile_TN4K = 0
    End Function
    '-------------------------------------
    'tn4g   sin_tn4g_rd
    '2014.1.13
    '-------------------------------------     


    Public Sub Read_Data1_TN4G(ByVal Sr As System.IO.StreamReader,
        ByRef jk As include.Kihon_Joken, ByRef cl As include.Cal_Joken, ByRef eg As include.Etc_Gairyoku, ByRef SFE As include.SFE_LST_Data,
        ByRef zy As include.Yaita_Kui_Joken, ByRef ny As include.NiniYaita_Joken,
        ByRef zfs As include.Fusyoku_Joken, ByRef zky As include.Kokan_Joken, ByRef tai As include.Taizai_Joken,
        ByRef kui As include.Kui_Joken, ByRef ky As include.Yaita_Kui_Joken, ByRef kfs As include.Fusyoku_Joken, ByRef sji As include.Shiji_Joken,
        ByRef kkh As include.Koukan_Kui_Haichi, ByRef hkh As include.H_Kui_Haichi, ByRef nkh As include.Nini_Kui_Haichi, ByRef kzh As include.Kozai_Haichi,
        ByRef sds As include.Doshitsu_Data, ByRef jds As include.Doshitsu_Data,
        ByRef jzd As include.Jyobu_Zahyo_Data, ByRef jld As include.Jyobu_Line_Data, ByRef jbd As include.Jyobu_Block_Data, ByRef jkd As include.Jyobu_Kentouten_Data,
        ByRef ad As include.Add_Data, ByRef tfs As include.Fusyoku_Joken, ByRef rfs As include.Fusyoku_Joken, ByRef tob As include.Kui_Tob_Data)

        ' Reads the main body as a fixed sequence of records of one or more comma lines each, and
        ' every variable-length list is preceded by a line holding its count. Tests on the shared
        ' Ver_Sw and on Get_Sysver.CHK_SYS_VER decide how many lines and fields each record has,
        ' so a switch that does not match the file misaligns every later record. Call it on a
        ' reader already past the two header lines, and before Read_Data2_TN4G.
        Dim i As Integer, j As Integer, k As Integer, l As Integer, m As Integer, n As Integer
        ' bo is only compared with Sr.EndOfStream, so each optional tail block is read only while
        ' more lines are present.
        Dim bo As Boolean = True
        ' KyCount is a local, so it starts at 0 on each call. It stays 0 when ky.yit_sw matches
        ' none of the Select cases, and then no support records are read.
        Dim KyCount As Integer
        Dim maxVal As Integer
        ' kaban holds a point or block number exactly as written in the file. A linear search over
        ' the matching number array turns it into an array index.
        Dim kaban As Integer
        '------------------------------------
        Dim st1 As String, s() As String

        '========================================================================
        '-------------------------------------
        If Ver_Sw >= 9 Then      't
            ' From switch 9 on, the three c_case flags are stored individually on the first body
            ' line.
            st1 = Sr.ReadLine()
            s = st1.Split(CType(",", Char))
            jk.skijun = CInt(Val(s(0)))
            jk.c_case(0) = CInt(Val(s(1)))       '
            jk.c_case(1) = CInt(Val(s(2)))       '
            jk.c_case(2) = CInt(Val(s(3)))       '
            jk.sw_tnm = CInt(Val(s(4)))          '
            ' Whatever the file holds, sw_tnm ends up 0 on this path too, so both layouts leave
            ' the same row index for Read_Data2_TN4G to use.
            jk.sw_tnm = 0 'k4tn
        Else
            st1 = Sr.ReadLine()
            s = st1.Split(CType(",", Char))
            jk.skijun = CInt(Val(s(0)))
            ' Older files carry a single case code instead of three flags; the If below expands
            ' it.
            jk.ccase = CInt(Val(s(1)))       'c case 0=rnzn,1=hkzn,2=hrsn,3=hktz

            ' Code 1 maps to flags (1,0,0), and every other code, e.g. 0 or 3, maps to (1,1,0).
            ' Flag 2 is never set from an old file.
            If jk.ccase = 1 Then        'hrkz
                jk.c_case(0) = 1
                jk.c_case(1) = 0
                jk.c_case(2) = 0
            Else                        'hrkz, rnzn0hkzn
                jk.c_case(0) = 1
                jk.c_case(1) = 1
                jk.c_case(2) = 0
            End If      'c case 0=rnzn 1=hkzn 2=hrsn 3=hktz
            ' With sw_tnm at 0, Read_Data2_TN4G fills e_kju row 2 from row 0 for files below
            ' switch 9.
            jk.sw_tnm = 0               'k4tn
        End If
        st1 = Sr.ReadLine()
        ' A line with fewer than six fields raises IndexOutOfRangeException at the first missing
        ' index and aborts the load; extra fields are ignored. Blank or non-numeric fields read as
        ' 0 through Val.
        s = st1.Split(CType(",", Char))
        '-------------------------------------
        jk.ti_tnb = Val(s(0))
        jk.yt_tnb = Val(s(1))
        jk.tz_tnb = Val(s(2))
        jk.tn_tnb = Val(s(3))
        jk.tn_tei = Val(s(4))
        jk.tn_haba = Val(s(5))
        '-------------------------------------
        st1 = Sr.ReadLine()
        s = st1.Split(CType(",", Char))
        jk.kt_lvl = Val(s(0))
        jk.kt_beta = Val(s(1))
        jk.hktz_len = Val(s(2))
        jk.kagen = Val(s(3))
        '-------------------------------------
        If Ver_Sw >= 9 Then      't
            ' rwl_fr and rwl_bk exist in the record only from switch 9 on. The older branch reads
            ' five fields and leaves these two as they were before the call.
            st1 = Sr.ReadLine()
            s = st1.Split(CType(",", Char))
            jk.w_gnm = Val(s(0))
            jk.hwl = Val(s(1))
            jk.lwl = Val(s(2))
            jk.rwl = Val(s(3))
            jk.rwl_sw = CInt(Val(s(4)))
            jk.rwl_fr = Val(s(5))
            jk.rwl_bk = Val(s(6))
        Else
            st1 = Sr.ReadLine()
            s = st1.Split(CType(",", Char))
            jk.w_gnm = Val(s(0))
            jk.hwl = Val(s(1))
            jk.lwl = Val(s(2))
            jk.rwl = Val(s(3))
            jk.rwl_sw = CInt(Val(s(4)))
        End If
        '-------------------------------------
        st1 = Sr.ReadLine()
        s = st1.Split(CType(",", Char))
        cl.ds.nen_zero = Val(s(0))
        cl.ds.s_hokai(0) = Val(s(1))
        cl.ds.s_hokai(1) = Val(s(2))
        cl.ds.j_hokai(0) = Val(s(3))
        cl.ds.j_hokai(1) = Val(s(4))
        '-------------------------------------
        ' ver4.11
        If Get_Sysver.CHK_SYS_VER > 11001 Then
            ' Files written by a system version above 11001 have a sixth field, sw_kui_josai. At
            ' 11001 or below the line has five fields and the switch is fixed at 1 in the Else
            ' branch. Either way exactly one line is consumed, so the following records stay
            ' aligned.
            st1 = Sr.ReadLine()
            s = st1.Split(CType(",", Char))
            eg.josai_X(0) = Val(s(0))
            eg.josai_X(1) = Val(s(1))
            eg.josai_X(2) = Val(s(2))
            eg.josai_X(3) = Val(s(3))
            eg.josai_X(4) = Val(s(4))
            eg.sw_kui_josai = CInt(Val(s(5)))
        Else
            st1 = Sr.ReadLine()
            s = st1.Split(CType(",", Char))
            eg.josai_X(0) = Val(s(0))
            eg.josai_X(1) = Val(s(1))
            eg.josai_X(2) = Val(s(2))
            eg.josai_X(3) = Val(s(3))
            eg.josai_X(4) = Val(s(4))
            eg.sw_kui_josai = 1

        End If

        '-------------------------------------
        'ver4.50 k4g
        'maxnum lst_dt
        st1 = Sr.ReadLine()
        ' Each row of josai_kju is one line of five values, and rows 0 and 1 are present in every
        ' layout.
        s = st1.Split(CType(",", Char))
        eg.josai_kju(0, 0) = Val(s(0))
        eg.josai_kju(0, 1) = Val(s(1))
        eg.josai_kju(0, 2) = Val(s(2))
        eg.josai_kju(0, 3) = Val(s(3))
        eg.josai_kju(0, 4) = Val(s(4))

        st1 = Sr.ReadLine()
        s = st1.Split(CType(",", Char))
        eg.josai_kju(1, 0) = Val(s(0))
        eg.josai_kju(1, 1) = Val(s(1))
        eg.josai_kju(1, 2) = Val(s(2))
        eg.josai_kju(1, 3) = Val(s(3))
        eg.josai_kju(1, 4) = Val(s(4))

        ' ver4.12
        If Ver_Sw >= 9 Then      't
            ' Row 2 is stored in the file only from switch 9 on.
            st1 = Sr.ReadLine()
            s = st1.Split(CType(",", Char))
            eg.josai_kju(2, 0) = Val(s(0))
            eg.josai_kju(2, 1) = Val(s(1))
            eg.josai_kju(2, 2) = Val(s(2))
            eg.josai_kju(2, 3) = Val(s(3))
            eg.josai_kju(2, 4) = Val(s(4))
        Else
            ' For older files only element (2,0) is copied from row 0. Elements (2,1) to (2,4) are
            ' not assigned here and keep their previous values.
            eg.josai_kju(2, 0) = eg.josai_kju(0, 0)
        End If

        '-------------------------------------

        st1 = Sr.ReadLine()
        s = st1.Split(CType(",", Char))
        cl.js.snd_sw = CInt(Val(s(0)))
        cl.js.snd_alp(0) = Val(s(1))
        cl.js.snd_alp(1) = Val(s(2))
        cl.js.snd_alp(2) = Val(s(3))
        cl.js.snd = Val(s(4))


        '-------------------------------------
        st1 = Sr.ReadLine()
        s = st1.Split(CType(",", Char))
        cl.js.mkk_snd_sw = CInt(Val(s(0)))
        cl.js.mkk_snd = Val(s(1))
        cl.js.mkk_snd_mr = CInt(Val(s(2)))
        '-------------------------------------

        st1 = Sr.ReadLine()
        s = st1.Split(CType(",", Char))
        ' Four switches share one line; the third goes to cl.ds rather than cl.js.
        cl.js.rwl_sw = CInt(Val(s(0)))      'rwl_sw 
        cl.js.lwl_sw = CInt(Val(s(1)))      'lwl_sw
        cl.ds.m_doat_sw = CInt(Val(s(2)))   'coat_sw
        cl.js.hokan_sw = CInt(Val(s(3)))
        '-------------------------------------

        'ver4.00b     
        'ver4.03
        If Ver_Sw >= 9 Then ' ver4.09~
            'gsw    3
            'gnm    gname  gv     gx     gh     gy     mx     my
            st1 = Sr.ReadLine()
            ' From switch 9 on, one line holds three group counts, followed by gcnt(0) + gcnt(1) +
            ' gcnt(2) load lines in group order. With counts 2, 0, 1, three lines follow: the
            ' first two become group 0 items 0 and 1, and the third becomes group 2 item 0.
            s = st1.Split(CType(",", Char))
            eg.gcnt(0) = CInt(Val(s(0)))
            eg.gcnt(1) = CInt(Val(s(1)))
            eg.gcnt(2) = CInt(Val(s(2)))
            For k = 0 To 2
                ' A zero or negative count reads no lines for that group.
                If eg.gcnt(k) > 0 Then
                    For i = 0 To eg.gcnt(k) - 1

                        st1 = Sr.ReadLine()
                        'gname, gv, gx, gh, gy, mx, my
                        s = st1.Split(CType(",", Char))

                        ' Only one quote character is stripped at each end, and only from the name
                        ' field, so a stored "Load A" in quotes becomes Load A.
                        If Mid(s(0), 1, 1) = """" Then
                            '先頭が"であれば先頭の1バイト削除
                            s(0) = Mid(s(0), 2, Len(s(0)) - 1)
                        End If

                        If Mid(s(0), Len(s(0)), 1) = """" Then
                            '末尾が"であれば末尾の1バイト削除
                            s(0) = Mid(s(0), 1, Len(s(0)) - 1)
                        End If

                        eg.gname(k, i) = s(0)           'gname()   文字列
                        ' Unlike Val used elsewhere, CDbl throws InvalidCastException on a blank
                        ' or non-numeric field and uses the current culture's decimal separator.
                        ' Such a field ends the load with return code 1.
                        eg.gv(k, i) = CDbl(s(1))        'gv()      数値
                        eg.Gx(k, i) = CDbl(s(2))        'gx()      数値
                        eg.gh(k, i) = CDbl(s(3))        'gh()      数値
                        eg.Gy(k, i) = CDbl(s(4))        'gy()      数値

                        ' UBound 6 means exactly seven fields. A five-, six- or eight-field line
                        ' leaves mx and my at their previous values.
                        If UBound(s) = 6 Then
                            eg.mx(k, i) = CDbl(s(5))    'mx()      数値
                            eg.my(k, i) = CDbl(s(6))    'my()      数値
                        End If
                    Next
                End If
            Next
        Else        'ver4.08
            ' Before switch 9 there are only two groups. gcnt(2) is set to 0 so later code sees an
            ' empty third group, and the lines of group 0 come before those of group 1.
            st1 = Sr.ReadLine()
            s = st1.Split(CType(",", Char))
            eg.gcnt(0) = CInt(Val(s(0)))
            eg.gcnt(1) = CInt(Val(s(1)))
            eg.gcnt(2) = 0
            If eg.gcnt(0) > 0 Then
                For i = 0 To eg.gcnt(0) - 1

                    st1 = Sr.ReadLine()
                    '
                    s = st1.Split(CType(",", Char))

                    If Mid(s(0), 1, 1) = """" Then
                        '先頭が"であれば先頭の1バイト削除
                        s(0) = Mid(s(0), 2, Len(s(0)) - 1)
                    End If

                    If Mid(s(0), Len(s(0)), 1) = """" Then
                        '末尾が"であれば末尾の1バイト削除
                        s(0) = Mid(s(0), 1, Len(s(0)) - 1)
                    End If

                    eg.gname(0, i) = s(0)           'gname()   文字列
                    eg.gv(0, i) = CDbl(s(1))        'gv()      数値
                    eg.Gx(0, i) = CDbl(s(2))        'gx()      数値
                    eg.gh(0, i) = CDbl(s(3))        'gh()      数値
                    eg.Gy(0, i) = CDbl(s(4))        'gy()      数値

                    If UBound(s) = 6 Then
                        eg.mx(0, i) = CDbl(s(5))    'mx()      数値
                        eg.my(0, i) = CDbl(s(6))    'my()      数値
                    End If
                Next
            End If

            If eg.gcnt(1) > 0 Then
                For i = 0 To eg.gcnt(1) - 1
                    '---
                    st1 = Sr.ReadLine()
                    s = st1.Split(CType(",", Char))

                    If Mid(s(0), 1, 1) = """" Then
                        '先頭が"であれば先頭の1バイト削除
                        s(0) = Mid(s(0), 2, Len(s(0)) - 1)
                    End If

                    If Mid(s(0), Len(s(0)), 1) = """" Then
                        '末尾が"であれば末尾の1バイト削除
                        s(0) = Mid(s(0), 1, Len(s(0)) - 1)
                    End If

                    ' Group 1 names in this branch are also trimmed of surrounding spaces after
                    ' quote removal; the other name assignments keep the spaces.
                    eg.gname(1, i) = Trim(s(0))         'gname()   文字列ADD0
                    eg.gv(1, i) = CDbl(s(1))        'gv()      数値
                    eg.Gx(1, i) = CDbl(s(2))        'gx()      数値
                    eg.gh(1, i) = CDbl(s(3))        'gh()      数値
                    eg.Gy(1, i) = CDbl(s(4))        'gy()      数値
                    If UBound(s) = 6 Then
                        eg.mx(1, i) = CDbl(s(5))    'mx()      数値
                        eg.my(1, i) = CDbl(s(6))    'my()      数値
                    End If
                Next
            End If
        End If
        '-------------------------------------
        st1 = Sr.ReadLine()
        s = st1.Split(CType(",", Char))

        ' calsw read here is the value both openers test for 3 after reading; SFE.fsw and the
        ' other switches share this line.
        cl.yt.calsw = CInt(Val(s(0)))   'ct.cal_sw
        SFE.fsw = CInt(Val(s(1)))       '
        cl.yt.carea = CInt(Val(s(2)))   'ct.cal_area
        cl.yt.houkai_up = CInt(Val(s(3)))   'k_bd_use
        cl.ds.not_tana = CInt(Val(s(4))) '
        jk.ydist = Val(s(5))            'ad.ydist

        '-------------------------------------

        st1 = Sr.ReadLine()
        s = st1.Split(CType(",", Char))
        zy.yit_sw = CInt(Val(s(0)))     ' tai_sz_zn
        zy.ugt_sw = CInt(Val(s(1)))     ' tai_k_sw
        ' The pair ugt_sw 4 with yit_sw 1 is rewritten to yit_sw 10 and ugt_sw 3; every other pair
        ' is kept as read.
        If zy.ugt_sw = 4 And zy.yit_sw = 1 Then     'wn ct4
            zy.yit_sw = 10
            zy.ugt_sw = 3
        End If
        st1 = Sr.ReadLine()
        s = st1.Split(CType(",", Char))
        zy.sgma_sw(0) = CInt(Val(s(0)))     'sgma_sw()  0=長期、1==短期
        zy.sgma_sw(1) = CInt(Val(s(1)))     'sgma_sw()  0=長期、1==短期
        zy.sgma_sw(2) = CInt(Val(s(2)))     'sgma_sw()  0=長期、1==短期
        zy.sgma_sw(3) = CInt(Val(s(3)))     'sgma_sw()  0=長期、1==短期
        zy.sgma_sw(4) = CInt(Val(s(4)))     'sgma_sw()  0=長期、1==短期

        ' A zero in any of the five switches is replaced by 1, then element 2 is copied from
        ' element 0. Reading 0,2,3,0,1 gives 1,2,3,1,1 after the loop and 1,2,1,1,1 after the
        ' copy.
        For i = 0 To 4
            If zy.sgma_sw(i) = 0 Then
                zy.sgma_sw(i) = 1
            End If
        Next

        zy.sgma_sw(2) = zy.sgma_sw(0)  'wn ct5 他と同じとする
        '-------------------------------------
        st1 = Sr.ReadLine()
        s = st1.Split(CType(",", Char))
        zy.sgma(0) = Val(s(0))     'sgma(3)    許容応力度
        zy.sgma(1) = Val(s(1))     'sgma(3)    許容応力度
        zy.sgma(2) = Val(s(2))     'sgma(3)    許容応力度
        '-------------------------------------

        st1 = Sr.ReadLine()
        s = st1.Split(CType(",", Char))
        zy.yng = Val(s(0))     'yang        ヤング係数
        zy.yngx = Val(s(1))    'yangx       ヤング係数

        '-------------------------------------
        ' nini zt10
        st1 = Sr.ReadLine()
        s = st1.Split(CType(",", Char))
        ' The two counts decide how many single-value lines follow: kycc lines for kyno, then aycc
        ' lines for ayno. A count of 0 or less reads none, because For 0 To -1 runs no iterations.
        ny.kycc = CInt(Val(s(0)))         '鋼管の本数
        ny.aycc = CInt(Val(s(1)))         '複合板の本数

        '-------------------------------------

        For i = 0 To ny.kycc - 1
            st1 = Sr.ReadLine()
            ' The whole line is one value, so Val is applied to it without splitting.
            ny.kyno(i) = CInt(Val(st1))         ' 鋼管の本数
        Next
        '-------------------------------------

        For i = 0 To ny.aycc - 1
            st1 = Sr.ReadLine()
            ny.ayno(i) = CInt(Val(st1))         '複合板の本数
        Next

        '-------------------------------------
        st1 = Sr.ReadLine()
        s = st1.Split(CType(",", Char))
        zfs.fs(0) = Val(s(0))   'fs(0)    腐食量の初期値
        zfs.fs(1) = Val(s(1))   'fs(1)    腐食量の初期値
        zfs.fs(2) = Val(s(2))   'fs(2)    腐食量の初期値
        zfs.fs(3) = Val(s(3))   'fs(3)    腐食量の初期値
        zfs.fs(4) = Val(s(4))   'fs(4)    腐食量の初期値
        st1 = Sr.ReadLine()
        s = st1.Split(CType(",", Char))
        ' Second line of the corrosion block. CInt after Val rounds half to even, so a year
        ' written as 2.5 becomes 2.
        zfs.fs_year = CInt(Val(s(0)))   ' fs_year   腐食量の初期値 年
        zfs.teigen = Val(s(1))          ' teigen    腐食量の初期値 年
        zfs.danmen_sw = CInt(Val(s(2)))   ' danmen_sw  断面積の初期値
        zfs.yketa = CInt(Val(s(3)))   ' yketa      according
        '        yket ! 1:長手方向位置によらない腐食量,2:長手方向位置による腐食量
        '-------------------------------------
        st1 = Sr.ReadLine()
        s = st1.Split(CType(",", Char))
        ' Each exchange record is one line, and its width depends on the switch.
        zky.count = CInt(Val(s(0)))    '交換の数
        If zky.count > 0 Then

            For i = 0 To zky.count - 1
                ' Below switch 4 a record has four fields and the three converted section values
                ' are zeroed; from switch 4 on there are seven fields.
                If Ver_Sw < 4 Then
                    st1 = Sr.ReadLine()
                    s = st1.Split(CType(",", Char))
                    zky.tg(i) = CInt(Val(s(0)))
                    zky.gk(i) = Val(s(1))
                    zky.at(i) = Val(s(2))
                    zky.ty(i) = Val(s(3))
                    zky.m_I(i) = 0.0      ' 変換後断面ヤング係数ms45i
                    zky.m_Z(i) = 0.0      ' 変換後断面形状Z値ms45z
                    zky.m_A(i) = 0.0      ' 変換後断面形状A値ms45a
                Else
                    st1 = Sr.ReadLine()
                    s = st1.Split(CType(",", Char))
                    zky.tg(i) = CInt(Val(s(0)))
                    zky.gk(i) = Val(s(1))
                    zky.at(i) = Val(s(2))
                    zky.ty(i) = Val(s(3))
                    zky.m_I(i) = Val(s(4))      ' 変換後断面ヤング係数ms45i
                    zky.m_Z(i) = Val(s(5))      ' 変換後断面形状Z値ms45z
                    zky.m_A(i) = Val(s(6))      ' 変換後断面形状A値ms45a
                End If
                ' For switches 0 and 1 a type code of 4 is stored as 0; other codes pass
                ' unchanged.
                If Ver_Sw = 0 Or Ver_Sw = 1 Then        '変換後断面ヤング係数 の 追加により、データフォーマットが変更された
                    If zky.tg(i) = 4 Then
                        zky.tg(i) = 0
                    End If
                End If
            Next
        End If
        '-------------------------------------
        st1 = Sr.ReadLine()
        s = st1.Split(CType(",", Char))
        tai.tai_sw = CInt(Val(s(0)))      '対  材の有無
        tai.tirdd_sw = CInt(Val(s(1)))      '対  材孔台位置判定
        tai.tdist = Val(s(2))      '対  材中心間距離
        tai.tkaku = Val(s(3))      '対    角度
        ' sw_TysTyk is not in the file and is set to 1 on every load.
        tai.sw_TysTyk = 1
        '-------------------------------------
        st1 = Sr.ReadLine()
        s = st1.Split(CType(",", Char))
        ' kui.tos_sw read here is replaced by 1 after reading when cl.yt.calsw is 3.
        kui.calsw = CInt(Val(s(0)))    ' kz_sw     kui_sw:0=cal,1=yousou,2=no_print,3=jyobu
        kui.shiji_sw = CInt(Val(s(1)))    ' sjtype 1,2,3     sji_lkw:zero=RB,else=RH/LH
        kui.kdist = Val(s(2))    '   杭の中心間距離   dist k
        kui.tos_sw = CInt(Val(s(3)))    '    杭の中心間距離使用の有無
        '-------------------------------------
        st1 = Sr.ReadLine()
        s = st1.Split(CType(",", Char))
        ' ky.yit_sw chooses, further down, which pile list (type 4, 8 or 9) sizes the support
        ' records and which list is handed to kzh.
        ky.yit_sw = CInt(Val(s(0)))
        ky.ugt_sw = CInt(Val(s(1)))
        '-------------------------------------
        st1 = Sr.ReadLine()
        s = st1.Split(CType(",", Char))
        ' Unlike zy.sgma_sw, zeros here are kept as read. Element 1 becomes the default for
        ' kkh.zs1 and zs2 when the tob block is missing.
        ky.sgma_sw(0) = CInt(Val(s(0)))     'sgma_sw()  0=長期、1==短期
        ky.sgma_sw(1) = CInt(Val(s(1)))     'sgma_sw()  0=長期、1==短期
        ky.sgma_sw(2) = CInt(Val(s(2)))     'sgma_sw()  0=長期、1==短期
        ky.sgma_sw(3) = CInt(Val(s(3)))     'sgma_sw()  0=長期、1==短期
        ky.sgma_sw(4) = CInt(Val(s(4)))     'sgma_sw()  0=長期、1==短期
        '-------------------------------------
        st1 = Sr.ReadLine()
        s = st1.Split(CType(",", Char))
        ky.sgma(0) = Val(s(0))     'sgma(3)    許容応力度
        ky.sgma(1) = Val(s(1))     'sgma(3)    許容応力度
        ky.sgma(2) = Val(s(2))     'sgma(3)    許容応力度
        '-------------------------------------
        st1 = Sr.ReadLine()
        s = st1.Split(CType(",", Char))
        ky.yng = Val(s(0))   'k_yang
        ky.yngx = Val(s(1))  'k_yangx

        '-------------------------------------
        st1 = Sr.ReadLine()
        s = st1.Split(CType(",", Char))
        kfs.fs(0) = Val(s(0))   'kfs(0)   腐食量の初期値
        kfs.fs(1) = Val(s(1))   'kfs(1)   腐食量の初期値
        kfs.fs(2) = Val(s(2))   'kfs(2)   腐食量の初期値
        kfs.fs(3) = Val(s(3))   'kfs(3)   腐食量の初期値
        kfs.fs(4) = Val(s(4))   'kfs(4)   腐食量の初期値
        '-------------------------------------
        st1 = Sr.ReadLine()
        s = st1.Split(CType(",", Char))
        kfs.fs_year = CInt(Val(s(0)))   ' k_fs_year   腐食量の初期値 年
        kfs.teigen = Val(s(1))           'k_teigen    腐食量の初期値 年
        kfs.danmen_sw = CInt(Val(s(2)))   ' k_danmen_sw  断面積の初期値
        kfs.yketa = CInt(Val(s(3)))   ' k_yketa      according
        '      k_yket ! 1:長手方向位置によらない腐食量,2:長手方向位置による腐食量
        '-------------------------------------
        ' ver1.20
        If Ver_Sw < 4 Then          'wn ver3.4

            ' Below switch 4, a single support record (index 0) of four lines is read before the
            ' pile lists and copied to the other anchor rows afterwards.
            st1 = Sr.ReadLine()
            s = st1.Split(CType(",", Char))
            sji.dasetu_sw = CInt(Val(s(0)))    'dasetu_sw:0,1   dassw,nkd_dassw 脱栓ボルト判定
            sji.nk_d_sw = CInt(Val(s(1)))    'hkd_dassw     nkd_dassw
            sji.bs_sw = CInt(Val(s(2)))    ' bs_sw        断面２次モーメントの使用区分 0:円形 1:角筒
            sji.m_A(0) = Val(s(3))   'm_A
            sji.m_ita(0) = Val(s(4))   'm_ita

            st1 = Sr.ReadLine()
            s = st1.Split(CType(",", Char))
            sji.m_N(0, 0) = Val(s(0))     'm_N()
            sji.m_N(0, 1) = Val(s(1))     'm_N()
            sji.m_N(0, 2) = Val(s(2))     'm_N()
            sji.m_N(0, 3) = Val(s(3))     'm_N()
            sji.m_N(0, 4) = Val(s(4))     'm_N()

            st1 = Sr.ReadLine()
            s = st1.Split(CType(",", Char))
            sji.m_N(0, 5) = Val(s(0))       'm_N()
            sji.m_N(0, 6) = Val(s(1))       'm_N()
            sji.m_N(0, 7) = Val(s(2))       'm_N()
            sji.m_N(0, 8) = Val(s(3))       'm_N()
            sji.m_N(0, 9) = Val(s(4))       'm_N()

            st1 = Sr.ReadLine()
            s = st1.Split(CType(",", Char))
            sji.m_qu(0, 0) = Val(s(0))      'm_qu()
            sji.m_qu(0, 1) = Val(s(1))      'm_qu()
            sji.m_qu(0, 2) = Val(s(2))      'm_qu()
            sji.m_qu(0, 3) = Val(s(3))      'm_qu()
            sji.m_Alf(0) = Val(s(4))      'm_Alf()

            '-------------------------------------

            st1 = Sr.ReadLine()
            s = st1.Split(CType(",", Char))
            ' A count line, then one seven-field line per anchor row.
            kkh.count = CInt(Val(s(0)))       '

            If kkh.count > 0 Then

                For i = 0 To kkh.count - 1          '控え指

                    st1 = Sr.ReadLine()
                    s = st1.Split(CType(",", Char))
                    kkh.kyori(i) = Val(s(0))    'hkzn_kyori()  杭の 位置
                    kkh.klen(i) = Val(s(1))     'hkzn_kyor()
                    kkh.kd(i) = Val(s(2))       'hkzn_kyor()
                    kkh.kt1(i) = Val(s(3))      'hkzn_kyor()
                    kkh.kt2(i) = Val(s(4))      'hkzn_kyor()
                    kkh.kchpos(i) = Val(s(4))      'hkzn_kyor() 控え位置(1:上部桟橋 2:地上杭式) 追加(csj)
                    kkh.beta(i) = Val(s(5))     'hkzn_kyor()
                Next
            End If
            '-------------------------------------

            st1 = Sr.ReadLine()
            s = st1.Split(CType(",", Char))
            ' Seven fields per row in this layout; fsk and khon are not read.
            hkh.count = CInt(Val(s(0)))       '杭の本数

            If hkh.count > 0 Then

                For i = 0 To hkh.count - 1
                    '-------------------------------------

                    st1 = Sr.ReadLine()
                    s = st1.Split(CType(",", Char))     'hkzn_kyori(). (i)  杭の位置
                    hkh.kyori(i) = Val(s(0))    ' hkzn_kyori()  杭の 位置
                    hkh.klen(i) = Val(s(1))          'hkzn_kyor()
                    hkh.hh(i) = Val(s(2))          'hkzn_kyor()
                    hkh.hb(i) = Val(s(3))          'hkzn_kyor()
                    hkh.h1(i) = Val(s(4))          'hkzn_kyor()
                    hkh.h2(i) = Val(s(5))          'hkzn_kyor()
                    hkh.beta(i) = Val(s(6))        'hkzn_kyor()
                Next
            End If
            '-------------------------------------
            st1 = Sr.ReadLine()
            s = st1.Split(CType(",", Char))
            ' Four fields per row, the same in both layouts.
            nkh.count = CInt(Val(s(0)))          '杭の本数

            If nkh.count > 0 Then

                For i = 0 To nkh.count - 1

                    st1 = Sr.ReadLine()
                    s = st1.Split(CType(",", Char))     'hkzn_kyori()  杭の位置
                    nkh.kyori(i) = Val(s(0))    'nkd_kzn_kyori(). (i)  杭の位置
                    nkh.klen(i) = Val(s(1))   'nkd_kzn_kyori(). (i)  杭の位置
                    nkh.ii(i) = Val(s(2))      'nkd_kzn_kyori(). (i)  杭の位置
                    nkh.beta(i) = Val(s(3))    'nkd_kzn_kyori(). (i)  杭の位置
                Next
            End If

            ' The single support record is copied to rows 1 through kkh.count-1, whatever
            ' ky.yit_sw is. With kkh.count 3, rows 1 and 2 receive copies of row 0.
            If kkh.count > 0 Then
                For i = 1 To kkh.count - 1          'm_A
                    sji.m_A(i) = sji.m_A(0)          'm_A
                    sji.m_ita(i) = sji.m_ita(0)          'm_ita
                    sji.m_N(i, 0) = sji.m_N(0, 0)     'm_N()
                    sji.m_N(i, 1) = sji.m_N(0, 1)     'm_N()
                    sji.m_N(i, 2) = sji.m_N(0, 2)     'm_N()
                    sji.m_N(i, 3) = sji.m_N(0, 3)     'm_N()
                    sji.m_N(i, 4) = sji.m_N(0, 4)     'm_N()
                    sji.m_N(i, 5) = sji.m_N(0, 5)       'm_N()
                    sji.m_N(i, 6) = sji.m_N(0, 6)       'm_N()
                    sji.m_N(i, 7) = sji.m_N(0, 7)       'm_N()
                    sji.m_N(i, 8) = sji.m_N(0, 8)       'm_N()
                    sji.m_N(i, 9) = sji.m_N(0, 9)       'm_N()
                    sji.m_qu(i, 0) = sji.m_qu(0, 0)      'm_qu()
                    sji.m_qu(i, 1) = sji.m_qu(0, 1)      'm_qu()
                    sji.m_qu(i, 2) = sji.m_qu(0, 2)      'm_qu()
                    sji.m_qu(i, 3) = sji.m_qu(0, 3)      'm_qu()
                    sji.m_qu(i, 4) = sji.m_qu(0, 4)      'm_qu()
                    sji.m_Alf(i) = sji.m_Alf(0)      'm_Alf()
                Next
            End If
            '-------------------------------------
        Else        'ver3.4~
            ' From switch 4 on, the three pile lists come first, then a switch line, then one
            ' support record per pile of the list chosen by ky.yit_sw.
            st1 = Sr.ReadLine()
            s = st1.Split(CType(",", Char))
            kkh.count = CInt(Val(s(0)))        '控え指

            If kkh.count > 0 Then

                For i = 0 To kkh.count - 1

                    ' Row width grows with the switch. From switch 8 a row has nine fields
                    ' including fsk and khon, at switch 7 eight fields without khon, and below
                    ' that seven fields, with fsk taken from the pile corrosion value.
                    If Ver_Sw >= 8 Then
                        st1 = Sr.ReadLine()
                        'hkzn_kyori(i)  , hkzn_klen(i), kkh.kd(i), kkh.kt_0(i), kkh.kt_1(i)
                        s = st1.Split(CType(",", Char))

                        kkh.kyori(i) = Val(s(0))    'hkzn_kyori()  杭の 位置
                        kkh.klen(i) = Val(s(1))          'hkzn_kyor()
                        kkh.kd(i) = Val(s(2))          'hkzn_kyor()
                        kkh.kt1(i) = Val(s(3))          'hkzn_kyor()
                        kkh.kt2(i) = Val(s(4))          'hkzn_kyor()
                        kkh.kchpos(i) = Val(s(5))          'hkzn_kyor()
                        kkh.beta(i) = Val(s(6))          'hkzn_kyor()
                        kkh.fsk(i) = Val(s(7))          'hkzn_kyor()
                        kkh.khon(i) = Val(s(8))          'hkzn_kyor()
                    ElseIf Ver_Sw >= 7 Then
                        st1 = Sr.ReadLine()
                        'hkzn_kyori(i)  , hkzn_klen(i), kkh.kd(i), kkh.kt_0(i), kkh.kt_1(i)
                        s = st1.Split(CType(",", Char))

                        kkh.kyori(i) = Val(s(0))    'hkzn_kyori()  杭の 位置
                        kkh.klen(i) = Val(s(1))          'hkzn_kyor()
                        kkh.kd(i) = Val(s(2))          'hkzn_kyor()
                        kkh.kt1(i) = Val(s(3))          'hkzn_kyor()
                        kkh.kt2(i) = Val(s(4))          'hkzn_kyor()
                        kkh.kchpos(i) = Val(s(5))          'hkzn_kyor()
                        kkh.beta(i) = Val(s(6))          'hkzn_kyor()
                        kkh.fsk(i) = Val(s(7))          'hkzn_kyor()
                    Else
                        st1 = Sr.ReadLine()
                        'hkzn_kyori(i)  , hkzn_klen(i), kkh.kd(i), kkh.kt_0(i), kkh.kt_1(i)
                        s = st1.Split(CType(",", Char))

                        kkh.kyori(i) = Val(s(0))    'hkzn_kyori()  杭の 位置
                        kkh.klen(i) = Val(s(1))          'hkzn_kyor()
                        kkh.kd(i) = Val(s(2))          'hkzn_kyor()
                        kkh.kt1(i) = Val(s(3))          'hkzn_kyor()
                        kkh.kt2(i) = Val(s(4))          'hkzn_kyor()
                        kkh.kchpos(i) = Val(s(5))          'hkzn_kyor()
                        kkh.beta(i) = Val(s(6))          'hkzn_kyor()
                        ' kfs.fs(2) was read earlier in this method, so every row gets the same
                        ' value; with kfs.fs(2) = 1.5, each row's fsk is 1.5.
                        kkh.fsk(i) = kfs.fs(2)
                    End If

                Next
            End If
            ' k ! kkh.count姿勢  hkzn_itn=0:水平,else:任意
            'k-------------------------------------
            st1 = Sr.ReadLine()
            s = st1.Split(CType(",", Char))
            ' In this layout every row of this list has nine fields, whatever the switch.
            hkh.count = CInt(Val(s(0)))          '杭の本数

            If hkh.count > 0 Then
                For i = 0 To hkh.count - 1
                    st1 = Sr.ReadLine()
                    'hkzn_kyori(i)  , hkzn_klen(i), kkh.kd(i), kkh.kt_0(i), kkh.kt_1(i)
                    s = st1.Split(CType(",", Char))

                    hkh.kyori(i) = Val(s(0))    ' hkzn_kyori()  杭の 位置
                    hkh.klen(i) = Val(s(1))          'hkzn_kyor()
                    hkh.hh(i) = Val(s(2))          'hkzn_kyor()
                    hkh.hb(i) = Val(s(3))          'hkzn_kyor()
                    hkh.h1(i) = Val(s(4))          'hkzn_kyor()
                    hkh.h2(i) = Val(s(5))          'hkzn_kyor()
                    hkh.beta(i) = Val(s(6))          'hkzn_kyor()
                    hkh.fsk(i) = Val(s(7))          'hkzn_kyor()
                    hkh.khon(i) = Val(s(8))          'hkzn_kyor()
                Next
            End If
            '-------------------------------------
            st1 = Sr.ReadLine()
            s = st1.Split(CType(",", Char))
            nkh.count = CInt(Val(s(0)))          '杭の本数

            If nkh.count > 0 Then

                For i = 0 To nkh.count - 1

                    st1 = Sr.ReadLine()
                    s = st1.Split(CType(",", Char))     'hkzn_kyori()  杭の位置
                    nkh.kyori(i) = Val(s(0))    'nkd_kzn_kyori(). (i)  杭の位置
                    nkh.klen(i) = Val(s(1))   'nkd_kzn_kyori(). (i)  杭の位置
                    nkh.ii(i) = Val(s(2))      'nkd_kzn_kyori(). (i)  杭の位置
                    nkh.beta(i) = Val(s(3))    'nkd_kzn_kyori(). (i)  杭の位置
                Next
            End If

            '-------------------------------------
            st1 = Sr.ReadLine()
            s = st1.Split(CType(",", Char))
            ' These switches sit on their own line; the per-pile support records follow.
            sji.dasetu_sw = CInt(Val(s(0)))    'dasetu_sw:0,1   dassw,nkd_dassw 脱栓ボルト判定
            sji.nk_d_sw = CInt(Val(s(1)))    'hkd_dassw     nkd_dassw
            sji.bs_sw = CInt(Val(s(2)))    ' bs_sw        断面２次モーメントの使用区分 0:円形 1:角筒

            'k 2016/6/8   m_icに対応


            Select Case ky.yit_sw
                ' The support list is as long as the pile list matching ky.yit_sw. For any other
                ' type KyCount stays 0 and no support lines are read.
                Case 4
                    KyCount = kkh.count
                Case 8
                    KyCount = hkh.count
                Case 9
                    KyCount = nkh.count
            End Select
            '---
            If KyCount > 0 Then
                ' Each pile has four lines: section values, N values 0 to 4, N values 5 to 9, then
                ' four qu values with Alf. With KyCount 3, twelve lines are read.
                For i = 0 To KyCount - 1
                    st1 = Sr.ReadLine()
                    s = st1.Split(CType(",", Char))
                    sji.m_A(i) = Val(s(0))          'm_A
                    sji.m_ita(i) = Val(s(1))          'm_ita

                    st1 = Sr.ReadLine()
                    s = st1.Split(CType(",", Char))
                    sji.m_N(i, 0) = Val(s(0))     'm_N()
                    sji.m_N(i, 1) = Val(s(1))     'm_N()
                    sji.m_N(i, 2) = Val(s(2))     'm_N()
                    sji.m_N(i, 3) = Val(s(3))     'm_N()
                    sji.m_N(i, 4) = Val(s(4))     'm_N()

                    st1 = Sr.ReadLine()
                    s = st1.Split(CType(",", Char))
                    sji.m_N(i, 5) = Val(s(0))       'm_N()
                    sji.m_N(i, 6) = Val(s(1))       'm_N()
                    sji.m_N(i, 7) = Val(s(2))       'm_N()
                    sji.m_N(i, 8) = Val(s(3))       'm_N()
                    sji.m_N(i, 9) = Val(s(4))       'm_N()

                    st1 = Sr.ReadLine()
                    s = st1.Split(CType(",", Char))
                    sji.m_qu(i, 0) = Val(s(0))      'm_qu()
                    sji.m_qu(i, 1) = Val(s(1))      'm_qu()
                    sji.m_qu(i, 2) = Val(s(2))      'm_qu()
                    sji.m_qu(i, 3) = Val(s(3))      'm_qu()
                    sji.m_Alf(i) = Val(s(4))      'm_Alf()
                    ' A zero Alf is stored as 1.0, so a blank field, which Val reads as 0, also
                    ' yields 1.0.
                    If sji.m_Alf(i) = 0.0 Then ' 2011/7/7 バグ修正
                        sji.m_Alf(i) = 1.0
                    End If

                Next
            End If
        End If
        '-------------------------------------
        st1 = Sr.ReadLine()
        s = st1.Split(CType(",", Char))
        ' Layer records are two lines each. Their width depends on the switch, and mdsFlag and
        ' SLsw appear in the record only from switches 5 and 6.
        sds.count = CInt(Val(s(0)))       '横梁指横梁本数,    b_maxnum

        If sds.count > 0 Then
            ' Below switch 5 the first line has six fields and mdsFlag is not stored but derived.
            ' Switch 5 adds mdsFlag as the fourth field, and from switch 6 the second line also
            ' carries SLsw. SLsw is not assigned below switch 6.
            If Ver_Sw < 5 Then
                For i = 0 To sds.count - 1
                    st1 = Sr.ReadLine()
                    's,v,fmgs,fmgh,hxs,hxd,bxs,bxd
                    s = st1.Split(CType(",", Char))
                    sds.lv(i) = Val(s(0))                                   ' jlvl設置レベル   , sds.lv(i)
                    sds.sgnm(i) = Val(s(1))                                 ' sds.sgnm(i)      , sds.sgnm(i)
                    sds.hgnm(i) = Val(s(2))                                 ' sds.hgnm(i)      , sds.hgnm(i)
                    sds.mfai(i) = Val(s(3))                                 ' sds.mfai(i)      , sds.mfai(i)
                    sds.c0(i) = Val(s(4))                                   ' sds.c0(i)
                    sds.ck(i) = Val(s(5))                                   ' sds.ck(i)

                    st1 = Sr.ReadLine()
                    's,v,fmgs,fmgh,hxs,hxd,bxs,bxd
                    s = st1.Split(CType(",", Char))
                    sds.fsw(i) = CInt(Val(s(0)))                            ' sds.fsw(i)
                    sds.ksw(i) = CInt(Val(s(1)))                            ' sds.ksw(i)
                    sds.Nt(i) = Val(s(2))                                   ' sds.Nt(i)
                    sds.Kh(i) = Val(s(3))                                   ' sds.Kh(i)
                    sds.E0(i) = Val(s(4))                                   ' sds.E0(i)
                    ' mfai under 0.00001 gives mdsFlag 1, otherwise 0, so mfai 0 gives 1 and mfai
                    ' 30 gives 0.
                    If sds.mfai(i) < 0.00001 Then
                        sds.mdsFlag(i) = 1          '母数地反力係数OSW   Ver5
                    Else
                        sds.mdsFlag(i) = 0          '母数決定用地盤反力係数
                    End If

                Next
            ElseIf Ver_Sw = 5 Then
                For i = 0 To sds.count - 1
                    st1 = Sr.ReadLine()
                    's,v,fmgs,fmgh,hxs,hxd,bxs,bxd
                    s = st1.Split(CType(",", Char))
                    sds.lv(i) = Val(s(0))                                   ' jlvl設置レベル   , sds.lv(i)
                    sds.sgnm(i) = Val(s(1))                                 ' sds.sgnm(i)      , sds.sgnm(i)
                    sds.hgnm(i) = Val(s(2))                                 ' sds.hgnm(i)      , sds.hgnm(i)
                    sds.mdsFlag(i) = CInt(Val(s(3)))        '    sds.mdsFlag(i)       , sds.mdsFlag(i)
                    sds.mfai(i) = Val(s(4))                                 ' sds.mfai(i)      , sds.mfai(i)
                    sds.c0(i) = Val(s(5))                                   ' sds.c0(i)
                    sds.ck(i) = Val(s(6))                                   ' sds.ck(i)

                    st1 = Sr.ReadLine()
                    's,v,fmgs,fmgh,hxs,hxd,bxs,bxd
                    s = st1.Split(CType(",", Char))
                    sds.fsw(i) = CInt(Val(s(0)))                            ' sds.fsw(i)
                    sds.ksw(i) = CInt(Val(s(1)))                            ' sds.ksw(i)
                    sds.Nt(i) = Val(s(2))                                   ' sds.Nt(i)
                    sds.Kh(i) = Val(s(3))                                   ' sds.Kh(i)
                    sds.E0(i) = Val(s(4))                                   ' sds.E0(i)
                Next
            ElseIf Ver_Sw >= 6 Then
                For i = 0 To sds.count - 1
                    st1 = Sr.ReadLine()
                    's,v,fmgs,fmgh,hxs,hxd,bxs,bxd
                    s = st1.Split(CType(",", Char))
                    sds.lv(i) = Val(s(0))                                   ' jlvl設置レベル   , sds.lv(i)
                    sds.sgnm(i) = Val(s(1))                                 ' sds.sgnm(i)      , sds.sgnm(i)
                    sds.hgnm(i) = Val(s(2))                                 ' sds.hgnm(i)      , sds.hgnm(i)
                    sds.mdsFlag(i) = CInt(Val(s(3)))        '  sds.mdsFlag(i)         , sds.mdsFlag(i)
                    sds.mfai(i) = Val(s(4))                                 ' sds.mfai(i)      , sds.mfai(i)
                    sds.c0(i) = Val(s(5))                                   ' sds.c0(i)
                    sds.ck(i) = Val(s(6))                                   ' sds.ck(i)

                    st1 = Sr.ReadLine()
                    's,v,fmgs,fmgh,hxs,hxd,bxs,bxd
                    s = st1.Split(CType(",", Char))
                    sds.fsw(i) = CInt(Val(s(0)))                            ' sds.fsw(i)
                    sds.ksw(i) = CInt(Val(s(1)))                            ' sds.ksw(i)
                    sds.Nt(i) = Val(s(2))                                   ' sds.Nt(i)
                    sds.Kh(i) = Val(s(3))                                   ' sds.Kh(i)
                    sds.E0(i) = Val(s(4))                                   ' sds.E0(i)
                    sds.SLsw(i) = CInt(Val(s(5)))        'sds.SLsw(i)地層ごとのSL値選択スイッチ 0:荷重状態ごと 1:同一荷重状態

                Next
            End If
        End If
        '-------------------------------------
        st1 = Sr.ReadLine()
        s = st1.Split(CType(",", Char))
        ' Same three layouts and the same mdsFlag derivation as the sds block, applied to jds.
        jds.count = CInt(Val(s(0)))       '縦梁本数

        If jds.count > 0 Then
            If Ver_Sw < 5 Then
                For i = 0 To jds.count - 1
                    'nmx!mdsFlag
                    st1 = Sr.ReadLine()
                    's,v,fmgs,fmgh,hxs,hxd,bxs,bxd
                    s = st1.Split(CType(",", Char))
                    jds.lv(i) = Val(s(0))                                   '設置レベル   , jds.lv(i)
                    jds.sgnm(i) = Val(s(1))                                 ' jds.sgnm(i)      , jds.sgnm(i)
                    jds.hgnm(i) = Val(s(2))                                 ' jds.hgnm(i)      , jds.hgnm(i)
                    jds.mfai(i) = Val(s(3))                                 ' jds.mfai(i)      , jds.mfai(i)
                    jds.c0(i) = Val(s(4))                                   ' jds.c0(i)
                    jds.ck(i) = Val(s(5))                                   ' jds.ck(i)

                    st1 = Sr.ReadLine()
                    's,v,fmgs,fmgh,hxs,hxd,bxs,bxd
                    s = st1.Split(CType(",", Char))
                    jds.fsw(i) = CInt(Val(s(0)))                            ' jds.fsw(i)
                    jds.ksw(i) = CInt(Val(s(1)))                            ' jds.ksw(i)
                    jds.Nt(i) = Val(s(2))                                   ' jds.Nt(i)
                    jds.Kh(i) = Val(s(3))                                   ' jds.Kh(i)
                    jds.E0(i) = Val(s(4))                                   ' jds.E0(i)
                    ' Same threshold as for sds: an mfai of 0 sets mdsFlag 1.
                    If jds.mfai(i) < 0.00001 Then
                        jds.mdsFlag(i) = 1          '母数地反力係数OSW   Ver5
                    Else
                        jds.mdsFlag(i) = 0          '母数決定用地盤反力係数
                    End If

                Next
            ElseIf Ver_Sw = 5 Then
                For i = 0 To jds.count - 1
                    'nmx
                    st1 = Sr.ReadLine()
                    's,v,fmgs,fmgh,hxs,hxd,bxs,bxd
                    s = st1.Split(CType(",", Char))
                    jds.lv(i) = Val(s(0))                                   '設置レベル   , jds.lv(i)
                    jds.sgnm(i) = Val(s(1))                                 ' jds.sgnm(i)      , jds.sgnm(i)
                    jds.hgnm(i) = Val(s(2))                                 ' jds.hgnm(i)      , jds.hgnm(i)
                    jds.mdsFlag(i) = CInt(Val(s(3)))        '  jds.mdsFlag(i)         , jds.mdsFlag(i)
                    jds.mfai(i) = Val(s(4))                                 ' jds.mfai(i)      , jds.mfai(i)
                    jds.c0(i) = Val(s(5))                                   ' jds.c0(i)
                    jds.ck(i) = Val(s(6))                                   ' jds.ck(i)

                    st1 = Sr.ReadLine()
                    's,v,fmgs,fmgh,hxs,hxd,bxs,bxd
                    s = st1.Split(CType(",", Char))
                    jds.fsw(i) = CInt(Val(s(0)))                            ' jds.fsw(i)
                    jds.ksw(i) = CInt(Val(s(1)))                            ' jds.ksw(i)
                    jds.Nt(i) = Val(s(2))                                   ' jds.Nt(i)
                    jds.Kh(i) = Val(s(3))                                   ' jds.Kh(i)
                    jds.E0(i) = Val(s(4))                                   ' jds.E0(i)

                Next
            ElseIf Ver_Sw >= 6 Then
                For i = 0 To jds.count - 1
                    ' nmx
                    st1 = Sr.ReadLine()
                    's,v,fmgs,fmgh,hxs,hxd,bxs,bxd
                    s = st1.Split(CType(",", Char))
                    jds.lv(i) = Val(s(0))                                   '設置レベル   , jds.lv(i)
                    jds.sgnm(i) = Val(s(1))                                 ' jds.sgnm(i)      , jds.sgnm(i)
                    jds.hgnm(i) = Val(s(2))                                 ' jds.hgnm(i)      , jds.hgnm(i)
                    jds.mdsFlag(i) = CInt(Val(s(3)))        '  jds.mdsFlag(i)         , jds.mdsFlag(i)
                    jds.mfai(i) = Val(s(4))                                 ' jds.mfai(i)      , jds.mfai(i)
                    jds.c0(i) = Val(s(5))                                   ' jds.c0(i)
                    jds.ck(i) = Val(s(6))                                   ' jds.ck(i)

                    st1 = Sr.ReadLine()
                    's,v,fmgs,fmgh,hxs,hxd,bxs,bxd
                    s = st1.Split(CType(",", Char))
                    jds.fsw(i) = CInt(Val(s(0)))                            ' jds.fsw(i)
                    jds.ksw(i) = CInt(Val(s(1)))                            ' jds.ksw(i)
                    jds.Nt(i) = Val(s(2))                                   ' jds.Nt(i)
                    jds.Kh(i) = Val(s(3))                                   ' jds.Kh(i)
                    jds.E0(i) = Val(s(4))                                   ' jds.E0(i)
                    jds.SLsw(i) = CInt(Val(s(5)))        'jds.SLsw(i)地層ごとのSL値選択スイッチ 0:荷重状態ごと 1:同一荷重状態
                Next
            End If
        End If

        '縦梁座標データ********************************************

        st1 = Sr.ReadLine()
        s = st1.Split(CType(",", Char))
        ' Each array is resized to an upper bound of count + 50, so a count of 10 gives 61 slots.
        ' ReDim without Preserve also sets every entry to 0, which later lookups keep as the
        ' fallback index.
        jzd.count = CInt(Val(s(0)))                       ' jdx_cntall
        ReDim jzd.no(jzd.count + 50)      ' jdx_all_no
        ReDim jzd.xx(jzd.count + 50)      ' jdx_all_x   x座標
        ReDim jzd.yy(jzd.count + 50)       ' jdx_all_y

        If jzd.count > 0 Then

            For i = 0 To jzd.count - 1
                'nmx
                st1 = Sr.ReadLine()
                '
                's,v,fmgs,fmgh,hxs,hxd,bxs,bxd
                s = st1.Split(CType(",", Char))
                ' The point number is stored as read; line, block and geometry records refer to
                ' points by this number, not by position.
                jzd.no(i) = CInt(Val(s(0)))                               ' jdx_cntall
                jzd.xx(i) = Val(s(1))      'jdx_all_no
                jzd.yy(i) = Val(s(2))         'jdx_all_x   x座標
            Next
        End If

        '縦梁線データ************************************************

        st1 = Sr.ReadLine()
        s = st1.Split(CType(",", Char))
        ' Lines are sized the same way as points, count + 50, with entries cleared to 0.
        jld.count = CInt(Val(s(0)))
        ReDim jld.no(jld.count + 50)
        ReDim jld.sno(jld.count + 50)
        ReDim jld.eno(jld.count + 50)

        If jld.count > 0 Then

            For i = 0 To jld.count - 1
                st1 = Sr.ReadLine()
                's,v,fmgs,fmgh,hxs,hxd,bxs,bxd
                s = st1.Split(CType(",", Char))
                jld.no(i) = CInt(Val(s(0)))           '縦梁  所属する縦梁座標点群番号１   , jld.no(i)
                ' l and m are the start and end point numbers; the two searches below turn them
                ' into jzd indexes.
                l = CInt(Val(s(1)))                   '縦梁  所属する縦梁座標点群番号１   , null
                m = CInt(Val(s(2)))                   '縦梁  所属する縦梁座標点群番号２   , null
                ' The first jzd entry with that number wins, and if none matches sno stays 0 from
                ' the ReDim. With jzd.no = 101, 102, 105 and l = 105, sno becomes 2.
                For k = 0 To jzd.count - 1
                    If jzd.no(k) = l Then
                        jld.sno(i) = CInt(k) '縦梁  所属する縦梁座標点群番号１   , jld.no(i)
                        Exit For
                    End If
                Next k

                For k = 0 To jzd.count - 1
                    If jzd.no(k) = m Then
                        jld.eno(i) = CInt(k)    '縦梁  所属する縦梁座標点群番号２   , null
                        Exit For
                    End If
                Next k

            Next
        End If

        '縦梁矩形・台形形状データ************************************  block

        st1 = Sr.ReadLine()
        's,v,fmgs,fmgh,hxs,hxd,bxs,bxd
        s = st1.Split(CType(",", Char))
        ' Block data is read in two passes. First come jbd.count lines holding only a point count
        ' each; then, for each block, a header line followed by that many point-number lines.
        jbd.count = CInt(Val(s(0)))      '縦梁の矩形もしくは台形形状の断面が定義された線番号    , jlx_no(i)
        ReDim jbd.no(jbd.count + 50)
        ReDim jbd.xx(jbd.count + 50)
        ReDim jbd.yy(jbd.count + 50)
        ReDim jbd.xycount(jbd.count + 50)
        ReDim jbd.xyno(jbd.count + 50, 50)
        ReDim jbd.gnm(jbd.count + 50, 3)
        ReDim jbd.bname(jbd.count + 50)
        If jbd.count > 0 Then
            ' Starting at -9999 makes the first count always become the maximum.
            maxVal = -9999
            For i = 0 To jbd.count - 1
                st1 = Sr.ReadLine()
                's,v,fmgs,fmgh,hxs,hxd,bxs,bxd
                s = st1.Split(CType(",", Char))
                '縦梁形状に与える座標群の数    , jlx_kkxy(i)
                jbd.xycount(i) = CInt(Val(s(0)))
                If maxVal < jbd.xycount(i) Then
                    maxVal = jbd.xycount(i)
                End If

            Next

            ' The second dimension is widened to the largest point count plus 50 before any point
            ' is stored, so resizing without Preserve loses nothing. Counts 3 and 4 give a width
            ' of 54.
            ReDim jbd.xyno(jbd.count + 50, maxVal + 50)

            For i = 0 To jbd.count - 1
                st1 = Sr.ReadLine()
                's,v,fmgs,fmgh,hxs,hxd,bxs,bxd
                s = st1.Split(CType(",", Char))
                '縦梁の矩形もしくは台形形状の断面が定義された線番号    , jlx_no(i)
                jbd.no(i) = CInt(Val(s(0)))
                'X基点    , jlx_x(i)
                jbd.xx(i) = Val(s(1))
                'Y基点    , jbd.yy(i)
                jbd.yy(i) = Val(s(2))
                jbd.gnm(i, 0) = Val(s(3))  'gnm(3)    , jlx_gnm(i,n)
                jbd.gnm(i, 1) = Val(s(4))  'gnm(3)    , jlx_gnm(i,n)
                jbd.gnm(i, 2) = Val(s(5))  'gnm(3)    , jlx_gnm(i,n)
                ' The seventh field is the block name with every quote removed; it is not trimmed.
                jbd.bname(i) = s(6).Replace("""", "")

                If jbd.xycount(i) > 0 Then
                    For j = 0 To jbd.xycount(i) - 1
                        '縦梁形状に与える座標群(jlx_dn)        , jlx_kkxy(i)
                        st1 = Sr.ReadLine()
                        's,v,fmgs,fmgh,hxs,hxd,bxs,bxd
                        s = st1.Split(CType(",", Char))
                        kaban = CInt(Val(s(0)))

                        For k = 0 To jzd.count - 1
                            ' Point numbers are matched against jzd.no, so the point records must
                            ' be read first; an unmatched number leaves the slot at 0.
                            If jzd.no(k) = kaban Then
                                jbd.xyno(i, j) = k                   '縦梁形状に与える座標群のNO    , jlx_kkxy(i)       jlsno(i) = k
                                Exit For
                            End If
                        Next k
                    Next j
                End If
            Next
        End If

        '縦梁幾何形状データ**********************************************   kankentd

        st1 = Sr.ReadLine()
        s = st1.Split(CType(",", Char))
        ' Uses the same two-pass scheme as the block data. First come two lines per item giving
        ' its block and support counts. Then each item has a header line, bcount block-number
        ' lines and dcount point-number lines.
        jkd.count = CInt(Val(s(0)))                       '縦梁幾何形状に対する縦梁番号   , jdx_cntall
        ReDim jkd.no(jkd.count + 50)      ' 縦梁幾形状の位置を定義する縦梁座標点群中の番号(複数座標の場合、基点の座標) kankenten
        '---
        ReDim jkd.kno(jkd.count + 50)     '
        '---

        ReDim jkd.bcount(jkd.count + 50)
        ' This width of 50 is only provisional; it is replaced once the real maxima are known.
        ReDim jkd.bno(jkd.count + 50, 50)
        ReDim jkd.dcount(jkd.count + 50)
        ReDim jkd.dno(jkd.count + 50, 50)
        ReDim jkd.mu(jkd.count + 50)
        If jkd.count > 0 Then
            ' m and n are reused here as running maxima of bcount and dcount.
            m = -9999
            n = -9999
            For i = 0 To jkd.count - 1
                st1 = Sr.ReadLine()
                's,v,fmgs,fmgh,hxs,hxd,bxs,bxd
                s = st1.Split(CType(",", Char))
                jkd.bcount(i) = CInt(Val(s(0)))                             '長手方向線が定義される縦梁座標群番号   , jlzhn(i)

                st1 = Sr.ReadLine()
                's,v,fmgs,fmgh,hxs,hxd,bxs,bxd
                s = st1.Split(CType(",", Char))
                jkd.dcount(i) = CInt(Val(s(0)))                             '支点が定義される縦梁座標群の数   , null

                If m < jkd.bcount(i) Then m = jkd.bcount(i)
                If n < jkd.dcount(i) Then n = jkd.dcount(i)

            Next

            ' Widths become the largest count plus 50, e.g. maxima 2 and 5 give 52 and 55.
            ReDim jkd.bno(jkd.count + 50, m + 50)
            ReDim jkd.dno(jkd.count + 50, n + 50)
            For i = 0 To jkd.count - 1
                'm数を配列に記録
                st1 = Sr.ReadLine()
                's,v,fmgs,fmgh,hxs,hxd,bxs,bxd
                s = st1.Split(CType(",", Char))

                jkd.no(i) = CInt(Val(s(0)))                             '縦梁幾形状の位置を定義する縦梁座標点群中の番号(複数座標の場合、基点の座標)   , jdx_all_no
                ' kaban here is the point number of the item's reference point, mapped below to a
                ' jzd index in kno; mu comes from the third field.
                kaban = CInt(Val(s(1)))                             '
                jkd.mu(i) = CDbl(Val(s(2)))      '

                For k = 0 To jzd.count - 1
                    If jzd.no(k) = kaban Then
                        jkd.kno(i) = k
                        Exit For
                    End If
                Next k

                If jkd.bcount(i) > 0 Then

                    For j = 0 To jkd.bcount(i) - 1
                        st1 = Sr.ReadLine()
                        's,v,fmgs,fmgh,hxs,hxd,bxs,bxd
                        s = st1.Split(CType(",", Char))
                        kaban = CInt(Val(s(0)))
                        ' Block numbers are looked up in jbd.no, which is why the block data must
                        ' be read before this block; unmatched numbers leave 0.
                        For k = 0 To jbd.count - 1
                            If jbd.no(k) = kaban Then
                                jkd.bno(i, j) = k
                                Exit For
                            End If
                        Next k
                    Next
                End If

                If jkd.dcount(i) > 0 Then
                    For j = 0 To jkd.dcount(i) - 1
                        st1 = Sr.ReadLine()
                        's,v,fmgs,fmgh,hxs,hxd,bxs,bxd
                        s = st1.Split(CType(",", Char))
                        kaban = CInt(Val(s(0)))                             '縦梁座標中の支点番号のNO    , m_kkdno
                        For k = 0 To jzd.count - 1
                            If jzd.no(k) = kaban Then
                                jkd.dno(i, j) = k
                                Exit For 'break;
                            End If
                        Next k

                    Next
                End If

            Next
            '----------------------------------------------------------------
            'kaban
            'bcount
            'dcount
            '2016/10/27k5tn Add_Data_Chk_Sw フラグを追加
        End If

        ' Cleared once here and never cleared in Read_Data2_TN4G. After both readers, 1 means at
        ' least one optional tail block was missing in either method.
        Add_Data_Chk_Sw = 0
        '===============================================================================================================
        If Sr.EndOfStream = bo Then
            ad.Nqu = 0.0
            Add_Data_Chk_Sw = 1
        Else
            st1 = Sr.ReadLine()
            s = st1.Split(CType(",", Char))
            ad.Nqu = Val(s(0))
        End If
        ' Only element 2 and the year of tfs and of rfs come from the file.
        If Sr.EndOfStream = bo Then
            tfs.fs(2) = 0.0
            tfs.fs_year = 0
            rfs.fs(2) = 0.0
            rfs.fs_year = 0
            Add_Data_Chk_Sw = 1
        Else
            st1 = Sr.ReadLine()
            s = st1.Split(CType(",", Char))
            tfs.fs(2) = Val(s(0))
            tfs.fs_year = CInt(Val(s(1)))
            rfs.fs(2) = Val(s(2))
            rfs.fs_year = CInt(Val(s(3)))
        End If
        If Sr.EndOfStream = bo Then
            ad.Zlsw = 1
            Add_Data_Chk_Sw = 1
        Else
            st1 = Sr.ReadLine()
            s = st1.Split(CType(",", Char))
            ad.Zlsw = CInt(Val(s(0)))
        End If
        If Sr.EndOfStream = bo Then
            ad.msw = 1
            Add_Data_Chk_Sw = 1
        Else
            st1 = Sr.ReadLine()
            s = st1.Split(CType(",", Char))
            ad.msw = CInt(Val(s(0)))
        End If

        ' When present, the layout depends on the switch. Up to 9 there is one five-field line per
        ' anchor row. From 10 there are kkh.count two-field lines, hkh.count one-field lines, then
        ' the L, h and ht lines. Every present block ends with an h_sw line.
        If Sr.EndOfStream = bo Then
            If kkh.count > 0 Then
                For i = 0 To kkh.count - 1
                    ' With this block missing, each anchor row gets ky.sgma_sw(1) for both
                    ' switches and zero L, h and ht, and h_sw becomes 2.
                    kkh.zs1(i) = ky.sgma_sw(1)
                    kkh.zs2(i) = ky.sgma_sw(1)
                    tob.L(i) = 0.0
                    tob.h(i) = 0.0
                    tob.ht(i) = 0.0
                Next
            End If
            tob.h_sw = 2
            Add_Data_Chk_Sw = 1
        Else
            ' Files opened through OpenFile_TN4G_ always take the Else branch, because the switch
            ' is fixed at 10 there.
            If Ver_Sw <= 9 Then
                If kkh.count > 0 Then
                    For i = 0 To kkh.count - 1
                        'nmx
                        st1 = Sr.ReadLine()
                        s = st1.Split(CType(",", Char))
                        kkh.zs1(i) = CInt(Val(s(0)))
                        kkh.zs2(i) = CInt(Val(s(1)))
                        tob.L(i) = Val(s(2))
                        tob.h(i) = Val(s(3))
                        tob.ht(i) = Val(s(4))
                    Next
                End If
            Else
                If kkh.count > 0 Then
                    For i = 0 To kkh.count - 1
                        'nmx
                        st1 = Sr.ReadLine()
                        s = st1.Split(CType(",", Char))
                        kkh.zs1(i) = CInt(Val(s(0)))
                        kkh.zs2(i) = CInt(Val(s(1)))
                    Next
                End If

                If hkh.count > 0 Then
                    For i = 0 To hkh.count - 1
                        'nmx
                        st1 = Sr.ReadLine()
                        s = st1.Split(CType(",", Char))
                        hkh.zs1(i) = CInt(Val(s(0)))
                    Next
                End If

                '====
                If ky.yit_sw = 4 Then
                    ' Here every type other than 4 takes hkh.count.
                    KyCount = kkh.count
                Else
                    KyCount = hkh.count
                End If

                If KyCount > 0 Then
                    For i = 0 To KyCount - 1
                        'nmx
                        st1 = Sr.ReadLine()
                        s = st1.Split(CType(",", Char))
                        tob.L(i) = Val(s(0))
                        tob.h(i) = Val(s(1))
                        tob.ht(i) = Val(s(2))
                    Next
                End If

            End If

            ' The h_sw line is read only when this block exists.
            st1 = Sr.ReadLine()
            's,v,fmgs,fmgh,hxs,hxd,bxs,bxd
            s = st1.Split(CType(",", Char))
            tob.h_sw = CInt(Val(s(0)))                          '
        End If
        If Sr.EndOfStream = bo Then
            jk.sig28 = 0.0
            Add_Data_Chk_Sw = 1
        Else
            st1 = Sr.ReadLine()
            s = st1.Split(CType(",", Char))
            jk.sig28 = Val(s(0))
        End If
        '        ver4.09
        If Sr.EndOfStream = bo Then
            ' A missing value defaults to 0.5.
            cl.yt.mrm_nei = 0.5
            Add_Data_Chk_Sw = 1
        Else
            st1 = Sr.ReadLine()
            s = st1.Split(CType(",", Char))
            cl.yt.mrm_nei = Val(s(0))
        End If
        ' Not stored in the file; always 0 after a load.
        cl.yt.twm_mb_pic = 0    'ver4.09


        ' The pile list matching ky.yit_sw is handed to kzh, and Read_Data2_TN4G takes kzh.count
        ' as its pile count, so this must be the last step. For a type other than 4, 8 or 9, kzh
        ' is not given a list here.
        Select Case ky.yit_sw
            Case 4
                kzh.Copy_K(kkh)        '控え指の数
            Case 8
                kzh.Copy_H(hkh)        '杭 の本数
            Case 9
                kzh.Copy_N(nkh)        '杭 の本数
        End Select

        KyCount = kzh.count
    End Sub

    ''' <summary>
    ''' Reads the optional tail that follows the main body, block by block. Each block is read only
    ''' while Sr has more lines; otherwise fixed defaults apply and Add_Data_Chk_Sw becomes 1. It
    ''' relies on Read_Data1_TN4G having filled kzh, sds and jk.sw_tnm, and uses the same Ver_Sw and
    ''' system version.
    ''' </summary>
    Public Sub Read_Data2_TN4G(ByVal Sr As System.IO.StreamReader,
            ByRef jk As include.Kihon_Joken, ByRef cl As include.Cal_Joken, ByRef SFE As include.SFE_LST_Data, ByRef ky As include.Yaita_Kui_Joken, ByRef Hrs As include.Hroks_Data, ByRef kzh As include.Kozai_Haichi, ByRef tob As include.Kui_Tob_Data,
            ByRef gjd As include.Genkai_Data, ByRef Tzi As include.Taizai_Data(), ByRef kui As include.Kui_Joken, ByRef sji As include.Shiji_Joken, ByRef sds As include.Doshitsu_Data, ByRef tds As include.Doshitsu_Data())

        '        ver3.4

        Dim bo As Boolean = True
        'nnn ver1.20
        Dim i As Integer, j As Integer, jx As Integer, k1 As Integer, m1 As Integer, n1 As Integer, m2 As Integer
        Dim kd1 As Integer, tno As Integer, hrkano As Integer, i1 As Integer
        Dim st1 As String, s() As String

        Dim KyCount As Integer
        ' KyCount sizes the per-pile pw lines and decides how many tds sets copy sds when that
        ' block is missing.
        KyCount = kzh.count
        '----

        If Sr.EndOfStream = bo Then
            ' Defaults for an absent record; when present the line has eight fields in this order.
            cl.js.snd_mr = 0
            cl.js.pdw_sw = 2
            cl.yt.lh = 0.0      'ver  .  2006.8.4   lh_limit = 3.0 m
            cl.yt.lnsw = 0
            cl.yt.dlen = 0.0
            cl.yt.mtsw = 0
            cl.ds.s_alp(0) = 0.0      'ver1.10
            cl.ds.s_alp(1) = 0.0      'ver1.10

            Add_Data_Chk_Sw = 1
        Else
            st1 = Sr.ReadLine()
            s = st1.Split(CType(",", Char))
            cl.js.snd_mr = CInt(Val(s(0)))      '
            cl.js.pdw_sw = CInt(Val(s(1)))      ' 1  = positive
            cl.yt.lh = Val(s(2))                'ver3.4  .  2006.8.4   lh_limit = 3.0 m
            cl.yt.lnsw = CInt(Val(s(3)))        'wn lnsw
            cl.yt.dlen = Val(s(4))                   ' 1  = positive
            cl.yt.mtsw = CInt(Val(s(5)))            '控え材断面形状 1：クロス  2：チャンネル
            cl.ds.s_alp(0) = Val(s(6))          'ver1.10
            cl.ds.s_alp(1) = Val(s(7))          'ver1.10

        End If
        '----
        If Sr.EndOfStream = bo Then
            ' Each pile gets zero pw and pwd when the block is missing.
            If KyCount > 0 Then
                For i = 0 To KyCount - 1
                    tob.pw(i) = 0.0           'nz8   .86.11.17.
                    tob.pwd(i) = 0.0          'svh
                Next
            End If

            ' skijun 1 gives a default case of 2 and skijun 2 gives 1; any other value leaves
            ' ktcase unchanged.
            Select Case jk.skijun
                Case 1
                    'nmx
                    jk.ktcase = 2
                Case 2
                    jk.ktcase = 1
            End Select

            ' The same factor values are written every time this block is missing; otherwise the
            ' file supplies them in three lines.
            For jx = 0 To 3
                gjd.kntsw(jx) = 0           'ver4.11
            Next
            gjd.gnmb(0) = 1.3           'ver4.11
            gjd.gnmb(1) = 1.0           'ver4.11
            gjd.gnmb(2) = 1.15          'ver4.11
            gjd.gnmb(3) = 1.3           'ver4.11

            gjd.gnmm = 1.3          'ver4.11
            gjd.gnmi(0) = 1.1
            gjd.gnmi(1) = 1.0

            gjd.d_gnmf(0) = 1.1
            gjd.d_gnmf(1) = 0.9

            gjd.t_gnmf(0) = 1.1
            gjd.t_gnmf(1) = 0.9

            gjd.w_gnmf(0) = 1.2
            gjd.w_gnmf(1) = 0.8

            gjd.j_gnmf(0) = 1.0
            gjd.j_gnmf(1) = 1.0

            gjd.e_gnmfh(0) = 1.0
            gjd.e_gnmfh(1) = 1.0

            gjd.e_gnmfa(0) = 1.2
            gjd.e_gnmfa(1) = 0.8

            gjd.e_gnmfl(0) = 1.1
            gjd.e_gnmfl(1) = 0.9

            ' Without the block, every e_kju entry is 1.
            For jx = 0 To 2
                For kd1 = 0 To 2
                    gjd.e_kju(jx, kd1) = 1      'for 
                Next
            Next

            Add_Data_Chk_Sw = 1

        Else
            ' The present layout is KyCount lines of pw and pwd, then three factor lines with 9, 9
            ' and 8 fields, then the e_kju line.
            If KyCount > 0 Then
                For i = 0 To KyCount - 1
                    st1 = Sr.ReadLine()
                    s = st1.Split(CType(",", Char))
                    tob.pw(i) = CDbl(Val(s(0)))           'nz8   .86.11.17.
                    tob.pwd(i) = CDbl(Val(s(1)))          'svh
                Next
            End If
            st1 = Sr.ReadLine()
            s = st1.Split(CType(",", Char))
            jk.ktcase = CInt(Val(s(0)))      ' kt_case
            gjd.kntsw(0) = CInt(Val(s(1)))     'ver4.11
            gjd.kntsw(1) = CInt(Val(s(2)))     'ver4.11
            gjd.kntsw(2) = CInt(Val(s(3)))     'ver4.11
            gjd.kntsw(3) = CInt(Val(s(4)))     'ver4.11
            gjd.gnmb(0) = Val(s(5))
            gjd.gnmb(1) = Val(s(6))
            gjd.gnmb(2) = Val(s(7))
            gjd.gnmb(3) = Val(s(8))

            st1 = Sr.ReadLine()
            s = st1.Split(CType(",", Char))
            gjd.gnmm = Val(s(0))
            gjd.gnmi(0) = Val(s(1))
            gjd.gnmi(1) = Val(s(2))
            gjd.d_gnmf(0) = Val(s(3))
            gjd.d_gnmf(1) = Val(s(4))
            gjd.t_gnmf(0) = Val(s(5))
            gjd.t_gnmf(1) = Val(s(6))
            gjd.w_gnmf(0) = Val(s(7))
            gjd.w_gnmf(1) = Val(s(8))

            st1 = Sr.ReadLine()
            s = st1.Split(CType(",", Char))
            gjd.j_gnmf(0) = Val(s(0))
            gjd.j_gnmf(1) = Val(s(1))
            gjd.e_gnmfh(0) = Val(s(2))
            gjd.e_gnmfh(1) = Val(s(3))
            gjd.e_gnmfa(0) = Val(s(4))
            gjd.e_gnmfa(1) = Val(s(5))
            gjd.e_gnmfl(0) = Val(s(6))
            gjd.e_gnmfl(1) = Val(s(7))

            ' From switch 9 all nine e_kju values are stored. Older files have six, and row 2 is
            ' copied from row jk.sw_tnm, which Read_Data1_TN4G always leaves at 0. With row 0 = 1,
            ' 0, 1, row 2 also becomes 1, 0, 1.
            If Ver_Sw >= 9 Then      't より1をセット
                st1 = Sr.ReadLine()
                s = st1.Split(CType(",", Char))
                gjd.e_kju(0, 0) = CInt(Val(s(0)))
                gjd.e_kju(0, 1) = CInt(Val(s(1)))
                gjd.e_kju(0, 2) = CInt(Val(s(2)))

                gjd.e_kju(1, 0) = CInt(Val(s(3)))
                gjd.e_kju(1, 1) = CInt(Val(s(4)))
                gjd.e_kju(1, 2) = CInt(Val(s(5)))

                gjd.e_kju(2, 0) = CInt(Val(s(6)))
                gjd.e_kju(2, 1) = CInt(Val(s(7)))
                gjd.e_kju(2, 2) = CInt(Val(s(8)))
            Else
                st1 = Sr.ReadLine()
                s = st1.Split(CType(",", Char))
                gjd.e_kju(0, 0) = CInt(Val(s(0)))
                gjd.e_kju(0, 1) = CInt(Val(s(1)))
                gjd.e_kju(0, 2) = CInt(Val(s(2)))

                gjd.e_kju(1, 0) = CInt(Val(s(3)))
                gjd.e_kju(1, 1) = CInt(Val(s(4)))
                gjd.e_kju(1, 2) = CInt(Val(s(5)))
                For kd1 = 0 To 2
                    gjd.e_kju(2, kd1) = gjd.e_kju(jk.sw_tnm, kd1)   'sw_tnm
                Next

            End If
        End If
        '-------------------------------------------------------------------           
        If Sr.EndOfStream = bo Then
            ' Four sets; for each, SW entries 0 through count, that is count+1 entries, are
            ' switched on.
            For jx = 0 To 3
                k1 = Tzi(jx).count     'maxtzi
                For m1 = 0 To k1
                    Tzi(jx).SW(m1) = 1
                Next
            Next
            Add_Data_Chk_Sw = 1
        Else
            For jx = 0 To 3
                st1 = Sr.ReadLine()
                s = st1.Split(CType(",", Char))
                ' A negative count means all entries on. Otherwise all are cleared and n1 lines
                ' follow, each naming one entry to switch on.
                n1 = CInt(Val(s(0)))
                If n1 < 0 Then
                    k1 = Tzi(jx).count     'maxtzi
                    For m1 = 0 To k1
                        Tzi(jx).SW(m1) = 1
                    Next
                Else
                    k1 = Tzi(jx).count     'maxtzi
                    For m1 = 0 To k1
                        Tzi(jx).SW(m1) = 0
                    Next
                    ' The count is kept in m2 because n1 is reused as the search variable inside
                    ' the loop.
                    m2 = n1
                    For m1 = 1 To m2
                        st1 = Sr.ReadLine()
                        s = st1.Split(CType(",", Char))
                        tno = CInt(Val(s(0)))       'nyusu

                        Dim vmgh As Integer
                        vmgh = Tzi(jx).count     'maxtzi

                        For n1 = 1 To vmgh
                            If n1 = tno Then
                                Tzi(jx).SW(n1) = 1     'syuugou
                                Exit For
                            End If
                        Next n1

                    Next
                End If
            Next

        End If

        '-------------------------------------------------------------------           
        If Sr.EndOfStream = bo Then
            ' The single Hrs set follows the same scheme as each Tzi set: all on when missing or
            ' negative, otherwise cleared and switched on entry by entry.
            k1 = Hrs.count
            For m1 = 0 To k1
                Hrs.SW(m1) = 1
            Next
            Add_Data_Chk_Sw = 1
        Else
            st1 = Sr.ReadLine()
            s = st1.Split(CType(",", Char))
            n1 = CInt(Val(s(0)))
            If n1 < 0 Then
                k1 = Hrs.count
                For m1 = 0 To k1
                    Hrs.SW(m1) = 1
                Next
            Else
                k1 = Hrs.count
                For m1 = 0 To k1
                    Hrs.SW(m1) = 0
                Next
                ' m2 keeps the count because n1 is reused as the search variable below.
                m2 = n1

                For m1 = 1 To m2
                    st1 = Sr.ReadLine()
                    s = st1.Split(CType(",", Char))
                    tno = CInt(Val(s(0)))       'nyusu

                    Dim vmgh As Integer
                    vmgh = Hrs.count

                    For n1 = 1 To vmgh
                        If n1 = tno Then
                            Hrs.SW(n1) = 1     'syuugou
                            Exit For
                        End If
                    Next n1
                Next
            End If
        End If

        If Sr.EndOfStream = bo Then
            cl.ds.m_n_dsw = 0
            Add_Data_Chk_Sw = 1
        Else
            'nmx
            st1 = Sr.ReadLine()
            s = st1.Split(CType(",", Char))
            cl.ds.m_n_dsw = CInt(Val(s(0)))
        End If

        '------------------------------
        ' ver4.11
        If Sr.EndOfStream = bo Then
            cl.yt.KasouCalFlag = 0
            cl.yt.KasouLevel(0) = 0.0
            cl.yt.KasouLevel(1) = 0.0
            cl.yt.KasouLevel(2) = 0.0
            Add_Data_Chk_Sw = 1
        Else
            ' From switch 9 three levels are stored; older files store two, and level 2 copies
            ' level 0.
            If Ver_Sw >= 9 Then      't
                'nmx
                st1 = Sr.ReadLine()
                s = st1.Split(CType(",", Char))
                cl.yt.KasouCalFlag = CInt(Val(s(0)))
                cl.yt.KasouLevel(0) = CDbl(Val(s(1)))
                cl.yt.KasouLevel(1) = CDbl(Val(s(2)))
                cl.yt.KasouLevel(2) = CDbl(Val(s(3)))
            Else
                'nmx
                st1 = Sr.ReadLine()
                s = st1.Split(CType(",", Char))
                cl.yt.KasouCalFlag = CInt(Val(s(0)))
                cl.yt.KasouLevel(0) = CDbl(Val(s(1)))
                cl.yt.KasouLevel(1) = CDbl(Val(s(2)))
                cl.yt.KasouLevel(2) = cl.yt.KasouLevel(0)
            End If
        End If

        If Sr.EndOfStream = bo Then
            kui.mTau = 0.0
            Add_Data_Chk_Sw = 1
        Else
            st1 = Sr.ReadLine()
            s = st1.Split(CType(",", Char))
            kui.mTau = Val(s(0))
        End If

        If Sr.EndOfStream = bo Then
            kui.mKuiTeigenFlag = 0
            ' Without the block, the flag is 0 and the rate 100.0.
            kui.mKuiTeigenRitsu = 100.0
            Add_Data_Chk_Sw = 1
        Else
            'nmx
            st1 = Sr.ReadLine()
            s = st1.Split(CType(",", Char))
            kui.mKuiTeigenFlag = CInt(Val(s(0)))
            kui.mKuiTeigenRitsu = Val(s(1))
        End If

        If Sr.EndOfStream = bo Then
            ' Both flags default to 1.
            sji.mButtDFlag(0) = 1
            sji.mButtDFlag(1) = 1
            Add_Data_Chk_Sw = 1
        Else
            'nmx
            st1 = Sr.ReadLine()
            s = st1.Split(CType(",", Char))
            sji.mButtDFlag(0) = CInt(Val(s(0)))
            sji.mButtDFlag(1) = CInt(Val(s(1)))
        End If

        If Sr.EndOfStream = bo Then
            ' All six values default to 0.
            SFE.FreeNeireKeisu(0) = 0.0
            SFE.FreeNeireKeisu(1) = 0.0
            SFE.TawamiNeireKeisu(0) = 0.0
            SFE.TawamiNeireKeisu(1) = 0.0
            cl.ds.KhAlpha(0) = 0.0
            cl.ds.KhAlpha(1) = 0.0
            Add_Data_Chk_Sw = 1
        Else
            'nmx
            st1 = Sr.ReadLine()
            s = st1.Split(CType(",", Char))

            SFE.FreeNeireKeisu(0) = CDbl(Val(s(0)))
            SFE.FreeNeireKeisu(1) = CDbl(Val(s(1)))
            SFE.TawamiNeireKeisu(0) = CDbl(Val(s(2)))
            SFE.TawamiNeireKeisu(1) = CDbl(Val(s(3)))
            cl.ds.KhAlpha(0) = CDbl(Val(s(4)))
            cl.ds.KhAlpha(1) = CDbl(Val(s(5)))
        End If

        ' Reset to 0 on every load, whether or not the next block exists.
        cl.ds.sw_cal_alp = 0
        If Sr.EndOfStream = bo Then
            cl.ds.nd_fusw = 0
            Add_Data_Chk_Sw = 1
        Else
            'nmx
            st1 = Sr.ReadLine()
            s = st1.Split(CType(",", Char))
            cl.ds.nd_fusw = CInt(Val(s(0)))
        End If

        If Sr.EndOfStream = bo Then
            sji.m_max_masatsufi = 0
            Add_Data_Chk_Sw = 1
        Else
            st1 = Sr.ReadLine()
            s = st1.Split(CType(",", Char))
            sji.m_max_masatsufi = CInt(Val(s(0)))
        End If
        '------------------------------
        If Sr.EndOfStream = bo Then
            jk.mMrm_Flag = 0
            ' gMrm_Flag mirrors jk.mMrm_Flag in both branches, so the global always matches the
            ' structure after a load.
            gMrm_Flag = jk.mMrm_Flag
            Add_Data_Chk_Sw = 1
        Else
            st1 = Sr.ReadLine()
            s = st1.Split(CType(",", Char))
            jk.mMrm_Flag = CInt(Val(s(0)))
            gMrm_Flag = jk.mMrm_Flag
        End If

        If Sr.EndOfStream = bo Then
            ' Both comparison flags default to 1.
            cl.js.mCompFlag_DL10 = 1
            cl.js.mCompFlag_10Dp = 1
            Add_Data_Chk_Sw = 1
        Else
            st1 = Sr.ReadLine()
            s = st1.Split(CType(",", Char))
            cl.js.mCompFlag_DL10 = CInt(Val(s(0)))
            cl.js.mCompFlag_10Dp = CInt(Val(s(1)))
        End If

        If Sr.EndOfStream = bo Then
            kui.m_DoshiFlag = 0
            Add_Data_Chk_Sw = 1
        Else
            st1 = Sr.ReadLine()
            s = st1.Split(CType(",", Char))
            kui.m_DoshiFlag = CInt(Val(s(0)))
        End If

        If Sr.EndOfStream = bo Then
            ' g_Ds2_Kh is a module-level global, not part of the structures passed in.
            g_Ds2_Kh = 0.0
            Add_Data_Chk_Sw = 1
        Else
            st1 = Sr.ReadLine()
            s = st1.Split(CType(",", Char))
            g_Ds2_Kh = Val(s(0))
        End If

        '''ver3.4           kuidousa
        If Sr.EndOfStream = bo Then
            ' With the block missing, sets 0 to 9 are cleared over 30 layer slots. Each set below
            ' KyCount then copies all 30 sds slots, not only sds.count of them. With KyCount 3,
            ' sets 0 to 2 copy sds and sets 3 to 9 stay cleared; sets above 9 are untouched.
            jk.m_KuiDFlag = 0
            jk.sw_FShmn = 1
            For i = 0 To 9                 'バグFIX 2008.1.18と同じ
                tds(i).count = 0
                For j = 0 To 29
                    tds(i).lv(j) = 0.0
                    tds(i).sgnm(j) = 0.0
                    tds(i).hgnm(j) = 0.0
                    tds(i).mdsFlag(j) = 0
                    tds(i).mfai(j) = 0.0
                    tds(i).c0(j) = 0.0
                    tds(i).ck(j) = 0.0
                    tds(i).fsw(j) = 1
                    tds(i).ksw(j) = 1
                    tds(i).SLsw(j) = 1      '新名古屋追加 1:初期値 
                    tds(i).Nt(j) = 0.0
                    tds(i).Kh(j) = 0.0
                    tds(i).E0(j) = 0.0
                Next
                If i < KyCount Then
                    tds(i).count = sds.count
                    For j = 0 To 29
                        tds(i).lv(j) = sds.lv(j)
                        tds(i).sgnm(j) = sds.sgnm(j)
                        tds(i).hgnm(j) = sds.hgnm(j)
                        tds(i).mdsFlag(j) = sds.mdsFlag(j)
                        tds(i).mfai(j) = sds.mfai(j)
                        tds(i).c0(j) = sds.c0(j)
                        tds(i).ck(j) = sds.ck(j)
                        tds(i).fsw(j) = sds.fsw(j)
                        tds(i).ksw(j) = sds.ksw(j)
                        tds(i).SLsw(j) = sds.SLsw(j)
                        tds(i).Nt(j) = sds.Nt(j)
                        tds(i).Kh(j) = sds.Kh(j)
                        tds(i).E0(j) = sds.E0(j)
                    Next
                End If
            Next
            '------------------------------
            Add_Data_Chk_Sw = 1
        Else
            ' sw_FShmn defaults to 1; from switch 6 it comes from the second field instead.
            jk.sw_FShmn = 1
            If Ver_Sw > 5 Then      't
                st1 = Sr.ReadLine()
                s = st1.Split(CType(",", Char))
                jk.m_KuiDFlag = CInt(Val(s(0)))
                jk.sw_FShmn = CInt(Val(s(1)))
            Else
                st1 = Sr.ReadLine()
                s = st1.Split(CType(",", Char))
                jk.m_KuiDFlag = CInt(Val(s(0)))
                jk.sw_FShmn = 1
            End If

            ' 30 sets (0 to 29) are read only when the switch is at least 10 and the system
            ' version is above 11004; otherwise 10 sets are read. OpenFile_TN4G_ fixes the switch
            ' at 10, so on that path only the system version decides: 11004 gives 10 sets and
            ' 11005 gives 30.
            If Ver_Sw >= 10 Then      't
                If Get_Sysver.CHK_SYS_VER > 11004 Then
                    hrkano = 29      'max_jzn 2016/6/24 子Tに対応
                Else
                    hrkano = 9      'max_jzn 2016/6/24 子Tに対応
                End If
            Else
                hrkano = 9       '現在のmax_jzn 2016/6/24 子Tに対応
            End If

            For i = 0 To hrkano
                st1 = Sr.ReadLine()
                's,v,fmgs,fmgh,hxs,hxd,bxs,bxd
                s = st1.Split(CType(",", Char))
                tds(i).count = CInt(Val(s(0)))

                ' A layer count above 20 is treated as 0, and then no layer lines are read for
                ' that set.
                If tds(i).count > 20 Then
                    tds(i).count = 0            'b  0H32N
                End If

                If tds(i).count > 0 Then
                    ' Same three layouts as the sds block, except that below switch 6 SLsw is set
                    ' to 1 for every layer read.
                    If Ver_Sw < 5 Then
                        For j = 0 To tds(i).count - 1
                            st1 = Sr.ReadLine()
                            's,v,fmgs,fmgh,hxs,hxd,bxs,bxd
                            s = st1.Split(CType(",", Char))
                            tds(i).lv(j) = Val(s(0))                                   '設置レベル   , tds(i).lv(i)
                            tds(i).sgnm(j) = Val(s(1))                                 ' tds(i).sgnm(i)      , tds(i).sgnm(i)
                            tds(i).hgnm(j) = Val(s(2))                                 ' tds(i).hgnm(i)      , tds(i).hgnm(i)
                            tds(i).mfai(j) = Val(s(3))                                 ' tds(i).mfai(i)      , tds(i).mfai(i)
                            tds(i).c0(j) = Val(s(4))                                   ' tds(i).c0(i)
                            tds(i).ck(j) = Val(s(5))                                   ' tds(i).ck(i)

                            st1 = Sr.ReadLine()
                            's,v,fmgs,fmgh,hxs,hxd,bxs,bxd
                            s = st1.Split(CType(",", Char))
                            tds(i).fsw(j) = CInt(Val(s(0)))                            ' tds(i).fsw(i)
                            tds(i).ksw(j) = CInt(Val(s(1)))                            ' tds(i).ksw(i)
                            tds(i).Nt(j) = Val(s(2))                                   ' tds(i).Nt(i)
                            tds(i).Kh(j) = Val(s(3))                                   ' tds(i).Kh(i)
                            tds(i).E0(j) = Val(s(4))                                   ' tds(i).E0(i)
                            tds(i).SLsw(j) = 1

                        Next

                        If tds(i).mfai(j) < 0.00001 Then
                            tds(i).mdsFlag(j) = 1          '母数地反力係数OSW   Ver5
                        Else
                            tds(i).mdsFlag(j) = 0          '母数決定用地盤反力係数
                        End If
                    ElseIf Ver_Sw = 5 Then
                        For j = 0 To tds(i).count - 1
                            st1 = Sr.ReadLine()
                            's,v,fmgs,fmgh,hxs,hxd,bxs,bxd
                            s = st1.Split(CType(",", Char))
                            tds(i).lv(j) = Val(s(0))                                   '設置レベル   , tds(i).lv(i)
                            tds(i).sgnm(j) = Val(s(1))                                 ' tds(i).sgnm(i)      , tds(i).sgnm(i)
                            tds(i).hgnm(j) = Val(s(2))                                 ' tds(i).hgnm(i)      , tds(i).hgnm(i)
                            'ver5
                            tds(i).mdsFlag(j) = CInt(Val(s(3)))
                            '
                            tds(i).mfai(j) = Val(s(4))                                 ' tds(i).mfai(i)      , tds(i).mfai(i)
                            tds(i).c0(j) = Val(s(5))                                   ' tds(i).c0(i)
                            tds(i).ck(j) = Val(s(6))                                   ' tds(i).ck(i)

                            st1 = Sr.ReadLine()
                            's,v,fmgs,fmgh,hxs,hxd,bxs,bxd
                            s = st1.Split(CType(",", Char))
                            tds(i).fsw(j) = CInt(Val(s(0)))                            ' tds(i).fsw(i)
                            tds(i).ksw(j) = CInt(Val(s(1)))                            ' tds(i).ksw(i)
                            tds(i).Nt(j) = Val(s(2))                                   ' tds(i).Nt(i)
                            tds(i).Kh(j) = Val(s(3))                                   ' tds(i).Kh(i)
                            tds(i).E0(j) = Val(s(4))                                   ' tds(i).E0(i)
                            tds(i).SLsw(j) = 1
                        Next
                    ElseIf Ver_Sw >= 6 Then
                        For j = 0 To tds(i).count - 1
                            st1 = Sr.ReadLine()
                            's,v,fmgs,fmgh,hxs,hxd,bxs,bxd
                            s = st1.Split(CType(",", Char))
                            tds(i).lv(j) = Val(s(0))                                   '設置レベル   , tds(i).lv(i)
                            tds(i).sgnm(j) = Val(s(1))                                 ' tds(i).sgnm(i)      , tds(i).sgnm(i)
                            tds(i).hgnm(j) = Val(s(2))                                 ' tds(i).hgnm(i)      , tds(i).hgnm(i)
                            tds(i).mdsFlag(j) = CInt(Val(s(3)))                            ' tds(i).mdsFlag(i)
                            tds(i).mfai(j) = Val(s(4))                                 ' tds(i).mfai(i)      , tds(i).mfai(i)
                            tds(i).c0(j) = Val(s(5))                                   ' tds(i).c0(i)
                            tds(i).ck(j) = Val(s(6))                                   ' tds(i).ck(i)

                            st1 = Sr.ReadLine()
                            's,v,fmgs,fmgh,hxs,hxd,bxs,bxd
                            s = st1.Split(CType(",", Char))
                            tds(i).fsw(j) = CInt(Val(s(0)))                            ' tds(i).fsw(i)
                            tds(i).ksw(j) = CInt(Val(s(1)))                            ' tds(i).ksw(i)
                            tds(i).Nt(j) = Val(s(2))                                   ' tds(i).Nt(i)
                            tds(i).Kh(j) = Val(s(3))                                   ' tds(i).Kh(i)
                            tds(i).E0(j) = Val(s(4))                                   ' tds(i).E0(i)
                            tds(i).SLsw(j) = CInt(Val(s(5)))        ' tds(i).SLsw(i)地層ごとのSL値選択スイッチ 0:荷重状態ごと 1:同一荷重状態

                        Next
                    End If
                End If

            Next
        End If
        '------------------------------
        If Sr.EndOfStream = bo Then
            ' sw_Tosht defaults to 0 when this record is absent.
            sds.sw_Tosht = 0     'm_tostt(0)
        Else
            st1 = Sr.ReadLine()
            's,v,fmgs,fmgh,hxs,hxd,bxs,bxd
            s = st1.Split(CType(",", Char))
            i1 = CInt(Val(s(0)))
            ' When present the record spans two lines, and sw_Tosht comes from the first field of
            ' the second.
            st1 = Sr.ReadLine()
            's,v,fmgs,fmgh,hxs,hxd,bxs,bxd
            s = st1.Split(CType(",", Char))
            sds.sw_Tosht = CInt(Val(s(0)))     'm_tostt(0)
        End If
        '------------------------------
        sji.m_smsl = 0      'k6
        ' Reset after reading on every load, whatever the file held.
        sji.sw_jr_pos = 0   'kji ue sita ver -.9.19
    End Sub

End Module
