' Loads trial-calculation input from fixed files under WTN_PATH into the shared structure c_tl and
' a few global coefficients. Read_SW_HIKAE and Read_T_PROGSW read single-value settings.
' Read_Rst_NEIRE and Read_Rst_HIKAE parse comma-separated lines whose first field is a tag that
' picks which c_tl arrays to fill. Read_Rst_KUIHAN reads untagged records in a fixed order, with
' counts and switches from its own header shaping the rest. c_tl.Init must run before any reader,
' since every array field is Nothing until then; Read_Rst_NEIRE sets c_tl.csw, which
' Read_Rst_HIKAE uses, and Read_SW_HIKAE sets sw_hikae, which decides whether Read_Rst_HIKAE reads
' at all.
Option Compare Text

Module FILE_I_Rst
    ''' <summary>
    ''' Shared target of every reader here; because it is a Structure held in a module field, member
    ''' assignments through c_tl change this one instance in place.
    ''' </summary>
    Public c_tl As cal_traial
    ''' <summary>
    ''' Set by Read_T_PROGSW: 0 when the first record of T_PROGSW.DAT is USR in any letter case, 1
    ''' for any other text.
    ''' </summary>
    Public Prog_Sw As Integer
    ''' <summary>
    ''' Coefficient taken from the second record of T_PROGSW.DAT; keeps its previous value if the
    ''' file cannot be opened.
    ''' </summary>
    Public gNeireKeisu As Double
    ''' <summary>
    ''' Coefficient taken from the third record of T_PROGSW.DAT, converted from the trimmed text.
    ''' </summary>
    Public gTsugiteKeisu As Double
    Public gRetsuBtn(5) As Integer


    ''' <summary>
    ''' Reads the record returned by funSkipRead from SW_HIKAE and stores its leading value in
    ''' c_tl.sw_hikae. Returns 0 on success or 1 on any exception. Read_Rst_HIKAE reads HIKAE.TRL
    ''' only when this value is 0, so the order of the two calls matters.
    ''' </summary>
    Function Read_SW_HIKAE()
        Dim rstrec As String
        Dim tpsw_sw(30) As Integer
        Dim tpkei(30) As Double
        ' Change CurDir to the data path.
        ChDrive(WTN_PATH)
        ' ChDrive takes the drive letter from WTN_PATH and ChDir then moves there; the process
        ' working directory stays at WTN_PATH after the function returns.
        ChDir(WTN_PATH)

        Dim strText = WTN_PATH & "\SW_HIKAE"
        Dim GETDAT As String = ""
        Try
            ' The file is decoded as Shift-JIS, and Using closes it even when parsing throws.
            Using Reader As New System.IO.StreamReader(strText, System.Text.Encoding.GetEncoding("Shift-JIS"))
                rstrec = funSkipRead(Reader)
                ' GETDAT receives the leading value of the record; assigning this String to the
                ' Integer field converts it implicitly, so non-numeric text throws and the Catch
                ' returns 1.
                TopCmd(rstrec, GETDAT)
                c_tl.sw_hikae = GETDAT
            End Using
        Catch ex As Exception
            ' Any failure, including a missing file, returns 1 and leaves sw_hikae unchanged.
            Return 1
        End Try
        Read_SW_HIKAE = 0
    End Function

    ''' <summary>
    ''' Reads T_PROGSW.DAT as three consecutive records: a mode word, then gNeireKeisu, then
    ''' gTsugiteKeisu. Returns 0 on success, 1 on any exception.
    ''' </summary>
    Public Function Read_T_PROGSW()

        Dim tpkei(30) As Double
        Dim rstrec As String
        Dim tpsw_sw(30) As Integer
        ' Change CurDir to the data path.
        ChDrive(WTN_PATH)
        ' Same working-directory change as in Read_SW_HIKAE.
        ChDir(WTN_PATH)
        Dim strText = WTN_PATH & "\T_PROGSW.DAT"
        Try
            Using Reader As New System.IO.StreamReader(strText, System.Text.Encoding.GetEncoding("Shift-JIS"))
                rstrec = funSkipRead(Reader)
                ' Option Compare Text makes this comparison case-insensitive, so USR, usr or Usr
                ' all select 0; spaces around the word are trimmed first.
                If Trim(rstrec) = "USR" Or Trim(rstrec) = "usr" Then
                    Prog_Sw = 0
                Else
                    Prog_Sw = 1
                End If
                rstrec = funSkipRead(Reader)
                ' Implicit String-to-Double conversion: a non-numeric record throws and returns 1,
                ' though Prog_Sw has already been set by then.
                gNeireKeisu = Trim(rstrec)
                rstrec = funSkipRead(Reader)
                gTsugiteKeisu = Trim(rstrec)
            End Using
        Catch ex As Exception
            ' Values assigned before a failure stay: a failure on the third record leaves Prog_Sw
            ' and gNeireKeisu updated and gTsugiteKeisu unchanged.
            Return 1
        End Try
        Read_T_PROGSW = 0
    End Function

    ''' <summary>
    ''' Parses NEIRE.TRL line by line, dispatching on the first comma-separated field. ZDNMN and
    ''' ZSGMn lines build numbered entries at index c_tl.zn, and the TRLSW switches decide which
    ''' ZSGMn line closes an entry. Returns 0 on success, 1 on any exception.
    ''' </summary>
    Public Function Read_Rst_NEIRE()
        Dim nei As Integer
        Dim n As Integer
        Dim rstrec As String, GETDAT As String
        Dim str As String
        Dim delim As Char = ","c        ' Use "," as delimiter.
        Dim strArray As String()
        Dim miji, syuseki As Integer
        Dim tpsw_sw(30) As Integer
        Dim tpkei(30) As Double

        ChDrive(WTN_PATH)
        ChDir(WTN_PATH)


        Dim strText = WTN_PATH & "\NEIRE.TRL"

        Try
            Using Reader As New System.IO.StreamReader(strText, System.Text.Encoding.GetEncoding("Shift-JIS"))
                ' A second reader over the same file supplies the data fields: Reader gives only
                ' the tag, and Reader2 is read once inside each recognized case. Lines with an
                ' unrecognized tag advance Reader only, so both readers are on the same line only
                ' while every earlier line had a recognized tag.
                Using Reader2 As New System.IO.StreamReader(strText, System.Text.Encoding.GetEncoding("Shift-JIS"))

                    ' The entry counter restarts at 0 so a rerun writes from the first slot; the
                    ' arrays are not cleared, so slots above the new count keep earlier values.
                    c_tl.zn = 0
                    ' Peek returns -1 at end of file, which ends the loop; an empty file leaves zn
                    ' at 0.
                    Do While Reader.Peek <> -1
                        ' Split always returns at least one element, so index 0 exists even for a
                        ' blank line, whose empty tag then matches no case.
                        strArray = Reader.ReadLine().Split(delim)
                        rstrec = strArray(0)
                        Select Case rstrec
                            Case "TNYSW"
                                strArray = Reader2.ReadLine().Split(delim)
                                GETDAT = strArray(0)
                                nei = 0
                                ' Val reads the leading number of the field and gives 0 for
                                ' non-numeric text instead of throwing; a missing field index does
                                ' throw and returns 1.
                                tpsw_sw(nei) = Val(strArray(1))
                                nei = 1
                                tpsw_sw(nei) = Val(strArray(2))
                                c_tl.tysw = tpsw_sw(0)
                                c_tl.fr_tw_sw = tpsw_sw(1)
                            Case "TRLSW"
                                strArray = Reader2.ReadLine().Split(delim)
                                GETDAT = strArray(0)
                                nei = 0
                                tpsw_sw(nei) = Val(strArray(1))
                                nei = 1
                                tpsw_sw(nei) = Val(strArray(2))
                                nei = 2
                                tpsw_sw(nei) = Val(strArray(3))
                                ' Copies the three check switches into csw and sets miji to the
                                ' highest index whose switch is nonzero. Example: fields 1,1,0
                                ' give miji = 1; 0,0,1 give 2; all zeros leave miji at its initial
                                ' 0.
                                For n = 0 To 2
                                    c_tl.csw(n) = tpsw_sw(n)
                                    If c_tl.csw(n) <> 0 Then
                                        miji = n
                                    End If
                                Next
                            Case "ZDNMN"
                                strArray = Reader2.ReadLine().Split(delim)
                                GETDAT = strArray(0)
                                nei = 0
                                tpsw_sw(nei) = Val(strArray(1))
                                tpkei(nei) = Val(strArray(2))
                                ' Double quotes are removed from the name field; a comma inside a
                                ' name would already have been split into another field, so names
                                ' must not contain commas.
                                str = strArray(3).Replace("""", "")
                                ' ZDNMN fills slot zn without advancing it; the ZSGMn lines that
                                ' follow complete the same slot.
                                c_tl.ksw(c_tl.zn) = tpsw_sw(nei)
                                c_tl.zzz(c_tl.zn) = tpkei(0)
                                c_tl.znm(c_tl.zn) = str
                            Case "ZSGM1", "ZSGM2", "ZSGM3"
                                ' The fifth character of the tag gives the row: ZSGM1 -> 0, ZSGM2
                                ' -> 1, ZSGM3 -> 2.
                                nei = Val(Mid(rstrec, 5, 1)) - 1
                                strArray = Reader2.ReadLine().Split(delim)
                                GETDAT = strArray(0)
                                For n = 0 To 3
                                    tpkei(n) = Val(strArray(n + 1))
                                Next
                                ' Row nei of entry zn receives fields 1 to 4 in this order.
                                c_tl.zmm(c_tl.zn, nei) = tpkei(0)
                                c_tl.zsigm(c_tl.zn, nei) = tpkei(1)
                                c_tl.zsigma(c_tl.zn, nei) = tpkei(2)
                                c_tl.zsgsgm(c_tl.zn, nei) = tpkei(3)
                                ' The row matching the last enabled check switch closes the entry
                                ' and advances zn. With csw = 1,1,0 (miji = 1), ZSGM1 and ZSGM2
                                ' fill entry 0 and ZSGM2 moves zn to 1; a ZSGM3 line after that
                                ' would write into the next entry. A ZSGMn line before any TRLSW
                                ' compares against miji = 0.
                                If nei = miji Then
                                    c_tl.zn = c_tl.zn + 1
                                End If
                            Case "ZNEIR"
                                strArray = Reader2.ReadLine().Split(delim)
                                GETDAT = strArray(0)
                                nei = 0
                                tpkei(nei) = Val(strArray(1))
                                nei = 1
                                tpkei(nei) = Val(strArray(2))
                                nei = 2
                                tpkei(nei) = Val(strArray(3))
                                nei = 3
                                tpkei(nei) = Val(strArray(4))
                                ' ZNEIR stores four values in zel(0..3); a later ZNEIR line
                                ' overwrites them.
                                c_tl.zel(0) = tpkei(0)
                                c_tl.zel(1) = tpkei(1)
                                c_tl.zel(2) = tpkei(2)
                                c_tl.zel(3) = tpkei(3)
                        End Select
                    Loop
                End Using
            End Using
        Catch ex As Exception
            ' Any exception, such as writing entry 31 when more than 31 entries close, returns 1
            ' and keeps the entries read so far.
            Return 1
        End Try
        Read_Rst_NEIRE = 0
    End Function


    ''' <summary>
    ''' Parses HIKAE.TRL with the same tag dispatch as Read_Rst_NEIRE, filling tower entries (T_
    ''' lines, counted by tn), route entries (HROKS/RSGMn, counted by rn) and layout entries
    ''' (HDNMN/HSGMn, counted by hn). It reads c_tl.csw, which Read_Rst_NEIRE sets from TRLSW; with
    ''' csw all zero each T_TA1 line closes a tower entry. Returns 0, also when skipped, or 1 on any
    ''' exception.
    ''' </summary>
    Public Function Read_Rst_HIKAE()

        Dim str As String
        Dim delim As Char = ","c        ' Use "," as delimiter.
        Dim strArray As String()
        Dim nei As Integer
        Dim miji, syuseki As Integer
        Dim n As Integer
        Dim rstrec As String, GETDAT As String
        Dim tpsw_sw(30) As Integer
        Dim tpkei(30) As Double


        ChDrive(WTN_PATH)
        ChDir(WTN_PATH)

        ' Only a sw_hikae of 0 reads the file; any other value returns 0 and leaves the tower,
        ' route and layout entries as they were.
        If c_tl.sw_hikae = 0 Then
            Dim strText = WTN_PATH & "\HIKAE.TRL"
            Try
                Using Reader As New System.IO.StreamReader(strText, System.Text.Encoding.GetEncoding("Shift-JIS"))
                    ' As in Read_Rst_NEIRE, Reader supplies the tag and Reader2 the fields,
                    ' staying on the same line only while every line has a recognized tag.
                    Using Reader2 As New System.IO.StreamReader(strText, System.Text.Encoding.GetEncoding("Shift-JIS"))

                        c_tl.tn = 0                   'タワー個数
                        c_tl.rn = 0
                        c_tl.hn = 0
                        Do While Reader.Peek <> -1
                            strArray = Reader.ReadLine().Split(delim)
                            rstrec = strArray(0)
                            nei = 0
                            Select Case rstrec
                                Case "TIZAI"
                                    strArray = Reader2.ReadLine().Split(delim)
                                    GETDAT = strArray(0)
                                    nei = 0
                                    tpsw_sw(nei) = Val(strArray(1))
                                    nei = 1
                                    tpsw_sw(nei) = Val(strArray(2))
                                    str = strArray(3).Replace("""", "")
                                    c_tl.typ = tpsw_sw(0)         'T10:タワー(10),T20:タンク(20),T31:送電鉄塔(31),T32:配電鉄塔・照明柱,T40:井栗(40),T51:機械(51),T52:局舎鉄筋(52)
                                    c_tl.mTtyp = tpsw_sw(1)
                                    c_tl.tnm = str                                      'Tower,Tank,Kiki,TileType
                                Case "T_ELM"
                                    ' The T_ELM layout depends on typ from an earlier TIZAI line:
                                    ' typ 1 carries two numbers, any other typ one quoted text. A
                                    ' T_ELM line before any TIZAI uses whatever typ c_tl already
                                    ' held.
                                    If c_tl.typ = 1 Then
                                        strArray = Reader2.ReadLine().Split(delim)
                                        GETDAT = strArray(0)
                                        nei = 0
                                        tpkei(nei) = Val(strArray(1))
                                        nei = 1
                                        tpkei(nei) = Val(strArray(2))
                                        ' Written at index tn without advancing it; the T_TAn
                                        ' lines that follow complete the same tower entry.
                                        c_tl.tkei(c_tl.tn) = tpkei(0)
                                        c_tl.a(c_tl.tn) = tpkei(1)
                                    Else
                                        strArray = Reader2.ReadLine().Split(delim)
                                        GETDAT = strArray(0)
                                        str = strArray(1).Replace("""", "")
                                        c_tl.Tzi(c_tl.tn) = str                    'm_TziEditrw
                                    End If
                                Case "T_TA1", "T_TA2", "T_TA3"
                                    ' Row index from the fifth character of the tag: T_TA1 -> 0,
                                    ' T_TA2 -> 1, T_TA3 -> 2.
                                    nei = Val(Mid(rstrec, 5, 1)) - 1
                                    strArray = Reader2.ReadLine().Split(delim)
                                    GETDAT = strArray(0)
                                    ' Six values from fields 1 to 6; a line with fewer fields
                                    ' throws and returns 1.
                                    For n = 0 To 5
                                        tpkei(n) = Val(strArray(n + 1))
                                    Next
                                    c_tl.t(c_tl.tn, nei) = tpkei(0)                       ' direction
                                    c_tl.tsigm(c_tl.tn, nei) = tpkei(1)                   ' σｘ強軸
                                    c_tl.tsigma(c_tl.tn, nei) = tpkei(2)                  ' σｘ弱軸
                                    ' The middle index of mPtsigma selects the strong (0) or weak
                                    ' (1) axis value for row nei.
                                    c_tl.mPtsigma(c_tl.tn, 0, nei) = tpkei(3)             ' σｙX強軸
                                    c_tl.mPtsigma(c_tl.tn, 1, nei) = tpkei(4)             ' σｙX弱軸
                                    c_tl.tsgsgm(c_tl.tn, nei) = tpkei(5)
                                    'ここは更新しないとだめ
                                    For n = 0 To 2
                                        ' miji is recomputed from csw on every T_TAn line and
                                        ' becomes the highest enabled check index, as in the TRLSW
                                        ' case of Read_Rst_NEIRE.
                                        If c_tl.csw(n) <> 0 Then
                                            miji = n
                                        End If
                                    Next
                                    ' Same closing rule as ZSGMn: with csw = 1,0,1 (miji = 2),
                                    ' only T_TA3 advances tn.
                                    If nei = miji Then
                                        c_tl.tn = c_tl.tn + 1
                                    End If
                                Case "T_LEN"
                                    strArray = Reader2.ReadLine().Split(delim)
                                    GETDAT = strArray(0)
                                    nei = 0
                                    tpkei(nei) = Val(strArray(1))
                                    nei = 1
                                    tpkei(nei) = Val(strArray(2))
                                    nei = 2
                                    tpkei(nei) = Val(strArray(3))
                                    ' T_LEN fills tlen(0..2); tlen(3) is allocated by Init but not
                                    ' written here.
                                    c_tl.tlen(0) = tpkei(0)
                                    c_tl.tlen(1) = tpkei(1)
                                    c_tl.tlen(2) = tpkei(2)

                                Case "HROKS"
                                    strArray = Reader2.ReadLine().Split(delim)
                                    GETDAT = strArray(0)
                                    nei = 0
                                    tpkei(nei) = Val(strArray(1))
                                    str = strArray(2).Replace("""", "")

                                    ' HROKS opens route entry rn without advancing it; the RSGMn
                                    ' rows complete it.
                                    c_tl.rzz(c_tl.rn) = tpkei(0)
                                    c_tl.rnm(c_tl.rn) = str                      'm_RoksText
                                Case "RSGM1", "RSGM2", "RSGM3"
                                    nei = Val(Mid(rstrec, 5, 1)) - 1
                                    strArray = Reader2.ReadLine().Split(delim)
                                    GETDAT = strArray(0)
                                    For n = 0 To 3
                                        tpkei(n) = Val(strArray(n + 1))
                                    Next

                                    c_tl.rmm(c_tl.rn, nei) = tpkei(0)
                                    c_tl.rsigm(c_tl.rn, nei) = tpkei(1)
                                    c_tl.rsigma(c_tl.rn, nei) = tpkei(2)
                                    c_tl.rsgsgm(c_tl.rn, nei) = tpkei(3)
                                    ' RSGMn closes a route entry using the miji last computed in a
                                    ' T_TAn case of this call; if no T_TAn line came earlier, miji
                                    ' is 0 and each RSGM1 line closes an entry.
                                    If nei = miji Then
                                        c_tl.rn = c_tl.rn + 1
                                    End If
                                Case "HDNMN"                                                          ' Basyo setti, Dokuhu  or InsuSyosei
                                    strArray = Reader2.ReadLine().Split(delim)
                                    GETDAT = strArray(0)
                                    nei = 0
                                    tpsw_sw(nei) = Val(strArray(1))                               ' m_HDokfg
                                    nei = 0
                                    tpkei(nei) = Val(strArray(2))
                                    str = strArray(3).Replace("""", "")
                                    ' HDNMN opens layout entry hn with its switch, value and name;
                                    ' HSGM1 and HSGM2 then fill rows 0 and 1 of that entry.
                                    c_tl.hsw(c_tl.hn) = tpsw_sw(nei)
                                    c_tl.hzz(c_tl.hn) = tpkei(0)
                                    c_tl.hnm(c_tl.hn) = str
                                Case "HSGM1"
                                    strArray = Reader2.ReadLine().Split(delim)
                                    GETDAT = strArray(0)
                                    nei = 0
                                    tpkei(nei) = Val(strArray(1))
                                    nei = 1
                                    tpkei(nei) = Val(strArray(2))
                                    nei = 2
                                    tpkei(nei) = Val(strArray(3))
                                    ' HSGM1 writes row 0 and does not advance hn.
                                    c_tl.hmm(c_tl.hn, 0) = tpkei(0)
                                    c_tl.hsigm(c_tl.hn, 0) = tpkei(1)
                                    c_tl.hsigma(c_tl.hn, 0) = tpkei(2)
                                Case "HSGM2"
                                    strArray = Reader2.ReadLine().Split(delim)
                                    GETDAT = strArray(0)
                                    nei = 0
                                    tpkei(nei) = Val(strArray(1))
                                    nei = 1
                                    tpkei(nei) = Val(strArray(2))
                                    nei = 2
                                    tpkei(nei) = Val(strArray(3))
                                    c_tl.hmm(c_tl.hn, 1) = tpkei(0)
                                    c_tl.hsigm(c_tl.hn, 1) = tpkei(1)
                                    c_tl.hsigma(c_tl.hn, 1) = tpkei(2)
                                    ' Layout entries do not use csw: every HSGM2 line closes the
                                    ' entry, so each one uses rows 0 and 1 only.
                                    c_tl.hn = c_tl.hn + 1
                                Case "HNEIR"
                                    strArray = Reader2.ReadLine().Split(delim)
                                    GETDAT = strArray(0)
                                    nei = 0
                                    tpkei(nei) = Val(strArray(1))
                                    nei = 1
                                    tpkei(nei) = Val(strArray(2))
                                    nei = 2
                                    tpkei(nei) = Val(strArray(3))
                                    ' HNEIR fills hel(0..2); hel(3) is allocated by Init but not
                                    ' written here.
                                    c_tl.hel(0) = tpkei(0)
                                    c_tl.hel(1) = tpkei(1)
                                    c_tl.hel(2) = tpkei(2)
                            End Select
                        Loop
                    End Using
                End Using

            Catch ex As Exception
                ' A failure keeps everything read before the failing line; tn, rn and hn then
                ' count only entries already closed.
                Return 1
            End Try
        End If
        Read_Rst_HIKAE = 0

    End Function

    ''' <summary>
    ''' Reads KUIHAN.KEK as untagged records in fixed order: a header, a name record, then blocks
    ''' repeated kui_cnt times, with a final section whose layout ktcase chooses. Every value is
    ''' taken by position, so the record order must match exactly. Returns 0 on success, 1 on any
    ''' exception, and keeps values assigned before the failure.
    ''' </summary>
    Public Function Read_Rst_KUIHAN()
        Dim nei As Integer
        Dim tpsw_sw(30) As Integer
        Dim tpkei(30) As Double
        Dim n As Integer
        Dim rstrec As String, GETDAT As String
        ' Change CurDir to the data path.
        ChDrive(WTN_PATH)
        ' Same working-directory change as in Read_SW_HIKAE.
        ChDir(WTN_PATH)
        Dim strText = WTN_PATH & "\KUIHAN.KEK"
        GETDAT = ""
        Try
            Using Reader As New System.IO.StreamReader(strText, System.Text.Encoding.GetEncoding("Shift-JIS"))
                rstrec = funSkipRead(Reader)
                ' As the code uses it, each TopCmd call moves the next leading value into GETDAT
                ' and leaves the rest in rstrec, which is why the last value of many records, such
                ' as kzd(nei, 3), is taken from rstrec itself.
                TopCmd(rstrec, GETDAT)
                ' The String values convert implicitly to numeric fields; text that is not a
                ' number throws, and the function returns 1 from that point on.
                c_tl.KOU_GYO_SW = GETDAT                    'from kinou-sw,krdbcsv
                TopCmd(rstrec, GETDAT)
                c_tl.kui_sw = GETDAT                        'from kinou-sw,krdbcsv
                TopCmd(rstrec, GETDAT)
                ' kui_cnt sets how many blocks each later loop reads; with 0 every loop is
                ' skipped, and above 31 an index past the arrays' upper bound of 30 throws.
                c_tl.kui_cnt = GETDAT
                TopCmd(rstrec, GETDAT)
                ' ktcase picks the final section: 1 for the sigma and tau records, any other value
                ' for the kntsw and jcl/mcl records.
                c_tl.ktcase = GETDAT                      ' initial m_KtCase
                TopCmd(rstrec, GETDAT)
                c_tl.mHenKjnSw = GETDAT
                rstrec = funSkipRead(Reader)                'm_KoujiName
                ' The whole record is kept as the name, without splitting it.
                c_tl.knm = rstrec
                'm_syhnm_sw
                For nei = 0 To c_tl.kui_cnt - 1
                    rstrec = funSkipRead(Reader)                'm_krs_JsText(0, Aa, ii)
                    TopCmd(rstrec, GETDAT)
                    c_tl.jik(0, nei) = GETDAT                          'm_krs_JsText(0, Aa, ii)
                    TopCmd(rstrec, GETDAT)
                    c_tl.jik(1, nei) = GETDAT                          'm_krs_JsText(0, Aa, ii)
                    TopCmd(rstrec, GETDAT)
                    c_tl.jik(2, nei) = GETDAT                          'm_krs_JsText(0, Aa, ii)
                    TopCmd(rstrec, GETDAT)                      'm_KsText(ii)
                    c_tl.kzi(nei) = GETDAT
                    TopCmd(rstrec, GETDAT)
                    ' kzd is indexed pile first, kzd(pile, k), unlike jik and most other arrays
                    ' here, which are indexed (k, pile).
                    c_tl.kzd(nei, 0) = GETDAT
                    TopCmd(rstrec, GETDAT)
                    c_tl.kzd(nei, 1) = GETDAT
                    TopCmd(rstrec, GETDAT)
                    c_tl.kzd(nei, 2) = GETDAT
                    c_tl.kzd(nei, 3) = rstrec
                    rstrec = funSkipRead(Reader)
                    TopCmd(rstrec, GETDAT)
                    ' Values alternate between the two arrays: the record holds krsigm(0),
                    ' krsigma(0), krsigm(1), krsigma(1), krsigm(2), krsigma(2).
                    c_tl.krsigm(0, nei) = GETDAT                       'm_JsRsigma0(0 to 2, ii) 
                    TopCmd(rstrec, GETDAT)
                    c_tl.krsigma(0, nei) = GETDAT                      'm_JsRsigma0(0 to 2, ii) 
                    TopCmd(rstrec, GETDAT)
                    c_tl.krsigm(1, nei) = GETDAT                       'm_JsRsigma0(0 to 2, ii) 
                    TopCmd(rstrec, GETDAT)
                    c_tl.krsigma(1, nei) = GETDAT                      'm_JsRsigma0(0 to 2, ii) 
                    TopCmd(rstrec, GETDAT)
                    c_tl.krsigm(2, nei) = GETDAT                       'm_JsRsigma0(0 to 2, ii) 
                    c_tl.krsigma(2, nei) = rstrec                    'm_JsRsigma0(0 to 2, ii) 
                    'm_JsPsigma0(0 to 2, ii)
                    rstrec = funSkipRead(Reader)                'm_krs_JsText(0, Aa, ii)
                    TopCmd(rstrec, GETDAT)
                    c_tl.kpsigm(0, nei) = GETDAT                       'm_JsRsigma0(0 to 2, ii) 
                    TopCmd(rstrec, GETDAT)
                    c_tl.kpsigma(0, nei) = GETDAT                      'm_JsRsigma0(0 to 2, ii) 
                    TopCmd(rstrec, GETDAT)
                    c_tl.kpsigm(1, nei) = GETDAT                       'm_JsRsigma0(0 to 2, ii) 
                    TopCmd(rstrec, GETDAT)
                    c_tl.kpsigma(1, nei) = GETDAT                    'm_JsRsigma0(0 to 2, ii) 
                    TopCmd(rstrec, GETDAT)
                    c_tl.kpsigm(2, nei) = GETDAT                     'm_JsRsigma0(0 to 2, ii) 
                    c_tl.kpsigma(2, nei) = rstrec                  'm_JsRsigma0(0 to 2, ii) 
                    rstrec = funSkipRead(Reader)
                    TopCmd(rstrec, GETDAT)
                    c_tl.mKuiDelta(0, nei) = GETDAT         ' tan-kuihan delta
                    TopCmd(rstrec, GETDAT)
                    c_tl.mKuiDelta(1, nei) = GETDAT         ' tei-kuihan delta
                    TopCmd(rstrec, GETDAT)
                    c_tl.mKuiDelta(2, nei) = GETDAT         ' 概算値基礎用
                    TopCmd(rstrec, GETDAT)
                    c_tl.mKuiLv(0, nei) = GETDAT              ' tan-kui lv
                    TopCmd(rstrec, GETDAT)
                    c_tl.mKuiLv(1, nei) = GETDAT         ' tei-kui lv
                    c_tl.mKuiLv(2, nei) = rstrec                    ' 概算値基礎用
                Next
                'm_syhnm_sw
                rstrec = funSkipRead(Reader)
                ' One record of three delt values sits between the first and second per-pile
                ' passes.
                TopCmd(rstrec, GETDAT)
                c_tl.delt(0) = GETDAT                                                                   'from kinou-sw,krdbcsv
                TopCmd(rstrec, GETDAT)
                c_tl.delt(1) = GETDAT                                                                   'from kinou-sw,krdbcsv
                c_tl.delt(2) = rstrec                                                              'from kinou-sw,krdbcsv
                'm_syhnm_sw
                For nei = 0 To c_tl.kui_cnt - 1
                    rstrec = funSkipRead(Reader)
                    TopCmd(rstrec, GETDAT)
                    c_tl.jksw(0, nei) = GETDAT                                                             'm_krs_Jsw(0, Aa, ii)
                    TopCmd(rstrec, GETDAT)
                    c_tl.jksw(1, nei) = GETDAT                                            'm_krs_Jsw(0, Aa, ii)
                    TopCmd(rstrec, GETDAT)
                    c_tl.jksw(2, nei) = GETDAT                                            'm_krs_Jsw(0, Aa, ii)

                    ' m_syhnm_sw takes what remains of the record after the three jksw values.
                    c_tl.m_syhnm_sw(nei) = rstrec
                    rstrec = funSkipRead(Reader)
                    TopCmd(rstrec, GETDAT)
                    c_tl.jr(0, nei) = GETDAT
                    TopCmd(rstrec, GETDAT)
                    c_tl.ra(0, nei) = GETDAT
                    TopCmd(rstrec, GETDAT)
                    c_tl.jr(1, nei) = GETDAT
                    TopCmd(rstrec, GETDAT)
                    c_tl.ra(1, nei) = GETDAT
                    TopCmd(rstrec, GETDAT)
                    c_tl.jr(2, nei) = GETDAT
                    'Conductor
                    c_tl.ra(2, nei) = rstrec
                    rstrec = funSkipRead(Reader)                                                                  'm_krs_JsText(0, Aa, ii)
                    TopCmd(rstrec, GETDAT)
                    c_tl.jp(0, nei) = GETDAT
                    TopCmd(rstrec, GETDAT)
                    c_tl.pa(0, nei) = GETDAT
                    TopCmd(rstrec, GETDAT)
                    c_tl.jp(1, nei) = GETDAT
                    TopCmd(rstrec, GETDAT)
                    c_tl.pa(1, nei) = GETDAT
                    TopCmd(rstrec, GETDAT)
                    c_tl.jp(2, nei) = GETDAT
                    'StrandComp
                    c_tl.pa(2, nei) = rstrec
                    rstrec = funSkipRead(Reader)                                                                  'm_krs_JsText(0, Aa, ii)
                    TopCmd(rstrec, GETDAT)
                    c_tl.sjhn(0, nei) = GETDAT
                    TopCmd(rstrec, GETDAT)
                    c_tl.sjhn(1, nei) = GETDAT
                    'AmariKosuu
                    c_tl.sjhn(2, nei) = rstrec
                Next
                ' Third pass, two records per pile with two sym values each; sym rows 0 to 3 are
                ' filled, and row 4 is allocated by Init but not written here.
                For nei = 0 To c_tl.kui_cnt - 1
                    rstrec = funSkipRead(Reader)
                    TopCmd(rstrec, GETDAT)
                    c_tl.sym(0, nei) = GETDAT                      'SYSAI_HANI1(1, 0 To SYSAI_CNT)
                    c_tl.sym(1, nei) = rstrec                    'SYSAI_HANI1(1, 0 To SYSAI_CNT)
                    rstrec = funSkipRead(Reader)
                    TopCmd(rstrec, GETDAT)
                    c_tl.sym(2, nei) = GETDAT                      'SYSAI_HANI1(1, 0 To SYSAI_CNT)
                    c_tl.sym(3, nei) = rstrec
                Next
                If c_tl.ktcase = 1 Then
                    ' ktcase 1 layout, five records per pile: swa/swb pairs, sigcv/sigca pairs, a
                    ' tau record whose fields depend on swa, sigch/sigca pairs and tauh/taua
                    ' pairs.
                    For nei = 0 To c_tl.kui_cnt - 1
                        rstrec = funSkipRead(Reader)
                        TopCmd(rstrec, GETDAT)
                        c_tl.swa(0, nei) = GETDAT             'from kinou-sw,krdbcsv,
                        TopCmd(rstrec, GETDAT)
                        c_tl.swb(0, nei) = GETDAT  'from kinou-sw,krdbcsv,
                        TopCmd(rstrec, GETDAT)
                        c_tl.swa(1, nei) = GETDAT  'from kinou-sw,krdbcsv,
                        TopCmd(rstrec, GETDAT)
                        c_tl.swb(1, nei) = GETDAT    'from kinou-sw,krdbcsv,
                        TopCmd(rstrec, GETDAT)
                        c_tl.swa(2, nei) = GETDAT   'from kinou-sw,krdbcsv,
                        c_tl.swb(2, nei) = rstrec
                        rstrec = funSkipRead(Reader)
                        TopCmd(rstrec, GETDAT)
                        c_tl.sigcv(0, nei) = GETDAT                    'MJsRsigma, MJsPsigma
                        TopCmd(rstrec, GETDAT)
                        c_tl.sigca(0, nei) = GETDAT              'MJsRsigma, MJsPsigma
                        TopCmd(rstrec, GETDAT)
                        c_tl.sigcv(1, nei) = GETDAT              'MJsRsigma, MJsPsigma
                        TopCmd(rstrec, GETDAT)
                        c_tl.sigca(1, nei) = GETDAT             'MJsRsigma, MJsPsigma
                        TopCmd(rstrec, GETDAT)
                        c_tl.sigcv(2, nei) = GETDAT              'MJsRsigma, MJsPsigma
                        c_tl.sigca(2, nei) = rstrec                'MJsRsigma, MJsPsigma
                        rstrec = funSkipRead(Reader)
                        ' Each swa value decides where the next two values of the tau record go: 1
                        ' stores tauv and taua, 2 stores tauvt and tauat, and any other value
                        ' reads two values and drops them so later positions stay aligned.
                        If c_tl.swa(0, nei) = 1 Then
                            TopCmd(rstrec, GETDAT)
                            c_tl.tauv(0, nei) = GETDAT                'm_KsText 
                            TopCmd(rstrec, GETDAT)
                            c_tl.taua(0, nei) = GETDAT
                        ElseIf c_tl.swa(0, nei) = 2 Then
                            TopCmd(rstrec, GETDAT)
                            c_tl.tauvt(0, nei) = GETDAT                'm_KsText 
                            TopCmd(rstrec, GETDAT)
                            c_tl.tauat(0, nei) = GETDAT
                        Else
                            TopCmd(rstrec, GETDAT)
                            TopCmd(rstrec, GETDAT)
                        End If
                        If c_tl.swa(1, nei) = 1 Then
                            TopCmd(rstrec, GETDAT)
                            c_tl.tauv(1, nei) = GETDAT                'm_KsText 
                            TopCmd(rstrec, GETDAT)
                            c_tl.taua(1, nei) = GETDAT
                        ElseIf c_tl.swa(1, nei) = 2 Then
                            TopCmd(rstrec, GETDAT)
                            c_tl.tauvt(1, nei) = GETDAT                'm_KsText 
                            TopCmd(rstrec, GETDAT)
                            c_tl.tauat(1, nei) = GETDAT
                        Else
                            TopCmd(rstrec, GETDAT)
                            TopCmd(rstrec, GETDAT)
                        End If
                        ' For the third row the second value is the remainder in rstrec when swa
                        ' is 1 or 2; for other values two TopCmd calls are made, as for the first
                        ' two rows.
                        If c_tl.swa(2, nei) = 1 Then
                            TopCmd(rstrec, GETDAT)
                            c_tl.tauv(2, nei) = GETDAT      'm_JsRsigma0(0 to 2, ii) 
                            c_tl.taua(2, nei) = rstrec
                        ElseIf c_tl.swa(2, nei) = 2 Then
                            TopCmd(rstrec, GETDAT)
                            c_tl.tauvt(2, nei) = GETDAT      'm_JsRsigma0(0 to 2, ii) 
                            c_tl.tauat(2, nei) = rstrec
                        Else
                            TopCmd(rstrec, GETDAT)
                            TopCmd(rstrec, GETDAT)
                        End If
                        ' This record writes sigca again, so after the loop sigca holds these
                        ' values rather than those from the sigcv record.
                        rstrec = funSkipRead(Reader)        'from kinou-sw,krdbcsv,'from kinou-sw,krdbcsv, 
                        TopCmd(rstrec, GETDAT)
                        c_tl.sigch(0, nei) = GETDAT       'MJcRsigma3(0 To 2, ii)  'MJcPsigma4(0 To 2, ii) 
                        TopCmd(rstrec, GETDAT)
                        c_tl.sigca(0, nei) = GETDAT   'MJcRsigma3(0 To 2, ii)  'MJcPsigma4(0 To 2, ii) 
                        TopCmd(rstrec, GETDAT)
                        c_tl.sigch(1, nei) = GETDAT    'MJcRsigma3(0 To 2, ii)  'MJcPsigma4(0 To 2, ii) 
                        TopCmd(rstrec, GETDAT)
                        c_tl.sigca(1, nei) = GETDAT   'MJcRsigma3(0 To 2, ii)  'MJcPsigma4(0 To 2, ii) 
                        TopCmd(rstrec, GETDAT)
                        c_tl.sigch(2, nei) = GETDAT   'MJcRsigma3(0 To 2, ii)  'MJcPsigma4(0 To 2, ii) 
                        c_tl.sigca(2, nei) = rstrec     'MJcRsigma3(0 To 2, ii)  'MJcPsigma4(0 To 2, ii) 
                        ' taua is written again here, replacing any taua values set by the
                        ' swa-dependent tau record above.
                        rstrec = funSkipRead(Reader)
                        TopCmd(rstrec, GETDAT)
                        c_tl.tauh(0, nei) = GETDAT
                        TopCmd(rstrec, GETDAT)
                        c_tl.taua(0, nei) = GETDAT
                        TopCmd(rstrec, GETDAT)
                        c_tl.tauh(1, nei) = GETDAT
                        TopCmd(rstrec, GETDAT)
                        c_tl.taua(1, nei) = GETDAT
                        TopCmd(rstrec, GETDAT)
                        c_tl.tauh(2, nei) = GETDAT
                        c_tl.taua(2, nei) = rstrec
                    Next
                Else
                    ' Layout for any other ktcase: one kntsw record of four values for the whole
                    ' file, then five records per pile.
                    rstrec = funSkipRead(Reader)
                    TopCmd(rstrec, GETDAT)
                    c_tl.kntsw(0) = GETDAT             'from kinou-sw,krdbcsv,
                    TopCmd(rstrec, GETDAT)
                    c_tl.kntsw(1) = GETDAT  'from kinou-sw,krdbcsv,
                    TopCmd(rstrec, GETDAT)
                    c_tl.kntsw(2) = GETDAT    'from kinou-sw,krdbcsv,
                    c_tl.kntsw(3) = rstrec
                    For nei = 0 To c_tl.kui_cnt - 1
                        rstrec = funSkipRead(Reader)
                        TopCmd(rstrec, GETDAT)
                        c_tl.swa(0, nei) = GETDAT              'from kinou-sw,krdbcsv,
                        TopCmd(rstrec, GETDAT)
                        c_tl.swb(0, nei) = GETDAT          'from kinou-sw,krdbcsv,
                        TopCmd(rstrec, GETDAT)
                        c_tl.swa(1, nei) = GETDAT             'from kinou-sw,krdbcsv,
                        TopCmd(rstrec, GETDAT)
                        c_tl.swb(1, nei) = GETDAT           'from kinou-sw,krdbcsv,
                        TopCmd(rstrec, GETDAT)
                        c_tl.swa(2, nei) = GETDAT              'from kinou-sw,krdbcsv,
                        c_tl.swb(2, nei) = rstrec          'from kinou-sw,krdbcsv, 
                        ' In this layout the second value of each pair goes to tauaa, not taua.
                        rstrec = funSkipRead(Reader)    'MTauv
                        TopCmd(rstrec, GETDAT)
                        c_tl.tauv(0, nei) = GETDAT       'm_krs_JsText(0, Aa, ii)
                        TopCmd(rstrec, GETDAT)
                        c_tl.tauaa(0, nei) = GETDAT       'm_krs_JsText(0, Aa, ii)
                        TopCmd(rstrec, GETDAT)
                        c_tl.tauv(1, nei) = GETDAT       'm_krs_JsText(0, Aa, ii)
                        TopCmd(rstrec, GETDAT)
                        c_tl.tauaa(1, nei) = GETDAT       'm_krs_JsText(0, Aa, ii)
                        TopCmd(rstrec, GETDAT)
                        c_tl.tauv(2, nei) = GETDAT       'm_krs_JsText(0, Aa, ii)
                        c_tl.tauaa(2, nei) = rstrec
                        ' The jcl record sets L, and the mcl record that follows sets L again at
                        ' the same indices, so L ends up with the mcl record's values.
                        rstrec = funSkipRead(Reader)
                        TopCmd(rstrec, GETDAT)
                        c_tl.jcl(0, nei) = GETDAT       'MLCv(0, Aa, ii), MLCt(0, Aa, ii)
                        TopCmd(rstrec, GETDAT)
                        c_tl.L(0, nei) = GETDAT       'MLCv(0, Aa, ii), MLCt(0, Aa, ii)
                        TopCmd(rstrec, GETDAT)
                        c_tl.jcl(1, nei) = GETDAT       'MLCv(0, Aa, ii), MLCt(0, Aa, ii)
                        TopCmd(rstrec, GETDAT)
                        c_tl.L(1, nei) = GETDAT       'MLCv(0, Aa, ii), MLCt(0, Aa, ii)
                        TopCmd(rstrec, GETDAT)
                        c_tl.jcl(2, nei) = GETDAT       'MLCv(0, Aa, ii), MLCt(0, Aa, ii)
                        c_tl.L(2, nei) = rstrec      'MLCv(0, Aa, ii), MLCt(0, Aa, ii)
                        rstrec = funSkipRead(Reader)
                        TopCmd(rstrec, GETDAT)
                        c_tl.mcl(0, nei) = GETDAT       'MLCv(0, Aa, ii), MLCt(0, Aa, ii)
                        TopCmd(rstrec, GETDAT)
                        c_tl.L(0, nei) = GETDAT       'MLCv(0, Aa, ii), MLCt(0, Aa, ii)
                        TopCmd(rstrec, GETDAT)
                        c_tl.mcl(1, nei) = GETDAT       'MLCv(0, Aa, ii), MLCt(0, Aa, ii)
                        TopCmd(rstrec, GETDAT)
                        c_tl.L(1, nei) = GETDAT       'MLCv(0, Aa, ii), MLCt(0, Aa, ii)
                        TopCmd(rstrec, GETDAT)
                        c_tl.mcl(2, nei) = GETDAT       'MLCv(0, Aa, ii), MLCt(0, Aa, ii)
                        c_tl.L(2, nei) = rstrec      'MLCv(0, Aa, ii), MLCt(0, Aa, ii)
                        rstrec = funSkipRead(Reader)    'MTauv
                        TopCmd(rstrec, GETDAT)
                        c_tl.tauh(0, nei) = GETDAT       'm_krs_JsText(0, Aa, ii)
                        TopCmd(rstrec, GETDAT)
                        c_tl.taua(0, nei) = GETDAT       'm_krs_JsText(0, Aa, ii)
                        TopCmd(rstrec, GETDAT)
                        c_tl.tauh(1, nei) = GETDAT       'm_krs_JsText(0, Aa, ii)
                        TopCmd(rstrec, GETDAT)
                        c_tl.taua(1, nei) = GETDAT       'm_krs_JsText(0, Aa, ii)
                        TopCmd(rstrec, GETDAT)
                        c_tl.tauh(2, nei) = GETDAT       'm_krs_JsText(0, Aa, ii)
                        c_tl.taua(2, nei) = rstrec
                    Next
                End If
            End Using
        Catch ex As Exception
            ' Any read, conversion or bounds failure returns 1; values assigned before it remain
            ' in c_tl.
            Return 1
        End Try
        Read_Rst_KUIHAN = 0
    End Function

    ''' <summary>
    ''' 盛土の伝票入力修正用クラス
    ''' </summary>
    Public Structure cal_traial
        Public tysw As Integer                              'タワー中間 0:DXF, 1:中間
        Public fr_tw_sw As Integer                              'TRL and TWr Flag    1:From TWr , 0:No TWr 
        ''' <summary>
        ''' Three check switches csw(0..2) from TRLSW; the highest nonzero index decides which sigma
        ''' row closes a fill or tower entry.
        ''' </summary>
        Public csw() As Integer                              ' チェックSW
        Public kui_sw As Integer
        Public KOU_GYO_SW As Integer
        Public kui_cnt As Integer
        Public ktcase As Integer
        ''' <summary>
        ''' kntsw(0..3) is read from KUIHAN.KEK only when ktcase is not 1.
        ''' </summary>
        Public kntsw() As Integer
        Public mHenKjnSw As Integer                              '基礎変更条件
        ' 盛土
        Public zn As Integer
        Public ksw() As Integer
        Public zzz() As Double
        Public znm() As String
        ''' <summary>
        ''' Two-index z arrays are (entry, row), where the row 0..2 comes from the ZSGMn tag digit.
        ''' </summary>
        Public zmm(,) As Double
        Public zsigm(,) As Double
        Public zsigma(,) As Double
        Public zsgsgm(,) As Double
        Public zel() As Double
        Public no() As Integer
        Public sw_hikae As Integer                                      '0: 更新せず更新する,1:始めより更新する
        Public tn As Integer                              'タワー個数
        ''' <summary>
        ''' typ chooses the T_ELM layout: 1 stores numbers in tkei and a, any other value stores
        ''' text in Tzi.
        ''' </summary>
        Public typ As Integer
        Public mTtyp As Integer
        Public tnm As String
        Public Tzi() As String
        Public tkei() As Double
        Public a() As Double
        Public t(,) As Double
        Public tsigm(,) As Double
        Public tsigma(,) As Double
        Public tsgsgm(,) As Double
        ''' <summary>
        ''' mPtsigma(entry, axis, row), with axis 0 and 1 taken from T_TAn fields 4 and 5.
        ''' </summary>
        Public mPtsigma(,,) As Double
        Public tlen() As Double
        ' 路線ｸﾗｽ
        Public rn As Integer
        Public rzz() As Double
        Public rnm() As String
        Public rmm(,) As Double
        Public rsigm(,) As Double
        Public rsigma(,) As Double
        Public rsgsgm(,) As Double
        ' 配置詳細，地形・耐風対策クラス
        Public hn As Integer
        Public hsw() As Integer
        Public hzz() As Double
        Public hnm() As String
        Public hmm(,) As Double
        Public hsigm(,) As Double
        Public hsigma(,) As Double
        Public hel() As Double
        Public knm As String  'm_KoujiName
        Public m_syhnm_sw() As Integer
        ''' <summary>
        ''' The per-pile arrays below are filled by Read_Rst_KUIHAN and are mostly (k, pile), with k
        ''' 0..2 and pile 0..30; kzd is the exception, indexed (pile, k).
        ''' </summary>
        Public jik(,) As Double
        Public krsigm(,) As Double
        Public krsigma(,) As Double
        Public kpsigm(,) As Double
        Public kpsigma(,) As Double
        Public delt() As Double
        Public jksw(,) As Integer
        Public jr(,) As Double
        Public ra(,) As Double
        Public jp(,) As Double
        Public pa(,) As Double
        Public sjhn(,) As Double
        Public mKuiDelta(,) As Double
        Public mKuiLv(,) As Double
        Public kzi() As Integer
        Public kzd(,) As Double
        Public sym(,) As Double
        Public swa(,) As Integer
        Public swb(,) As Integer
        Public sigcv(,) As Double
        Public sigch(,) As Double
        Public sigca(,) As Double
        Public tauv(,) As Double
        Public tauvt(,) As Double
        Public tauh(,) As Double
        Public taua(,) As Double            'Ta
        Public tauat(,) As Double
        Public tauaa(,) As Double
        Public L(,) As Double
        Public jcl(,) As Double
        Public mcl(,) As Double

        '初期化
        Public Sub Init()
            'NEIRE character
            ReDim csw(2)
            ' ReDim bounds are upper bounds, so 30 gives 31 slots (indices 0..30); calling Init
            ' again replaces every array with a new zeroed one, discarding loaded data.
            ReDim kntsw(4)
            ReDim ksw(30)
            ReDim zzz(30)
            ReDim znm(30)
            ReDim zmm(30, 2)
            ReDim zsigm(30, 2)
            ReDim zsigma(30, 2)
            ReDim zsgsgm(30, 2)
            ReDim zel(3)
            ReDim no(3)
            '  Towerr and Routr character
            ReDim Tzi(30)
            ReDim tkei(30)
            ReDim a(30)
            ReDim t(30, 2)
            ReDim tsigm(30, 2)
            ReDim tsigma(30, 2)
            ReDim tsgsgm(30, 2)
            ReDim mPtsigma(30, 2, 2)
            ReDim tlen(3)
            ReDim rzz(30)
            ReDim rnm(30)
            ReDim rmm(30, 2)
            ReDim rsigm(30, 2)
            ReDim rsigma(30, 2)
            ReDim rsgsgm(30, 2)
            ReDim hsw(30)
            ReDim hzz(30)
            ReDim hnm(30)
            ReDim hmm(30, 2)
            ReDim hsigm(30, 2)
            ReDim hsigma(30, 2)
            ReDim hel(3)
            'CALCULATION  character
            ReDim m_syhnm_sw(30)
            ReDim jik(2, 30)
            ReDim krsigm(2, 30)
            ReDim krsigma(2, 30)
            ReDim kpsigm(2, 30)
            ReDim kpsigma(2, 30)
            ReDim delt(2)
            ReDim jksw(2, 30)
            ReDim jr(2, 30)
            ReDim ra(2, 30)
            ReDim jp(2, 30)
            ReDim pa(2, 30)
            ReDim sjhn(2, 30)
            ReDim mKuiDelta(2, 30)
            ReDim mKuiLv(2, 30)
            ReDim kzi(30)
            ' kzd is sized (pile, value) to match kzd(nei, k) in Read_Rst_KUIHAN, the reverse of
            ' the arrays around it.
            ReDim kzd(30, 3)
            ReDim sym(4, 30)
            ReDim swa(2, 30)
            ReDim swb(2, 30)
            ReDim sigcv(2, 30)
            ReDim sigch(2, 30)
            ReDim sigca(2, 30)
            ReDim tauv(2, 30)
            ReDim tauvt(2, 30)
            ReDim tauh(2, 30)
            ReDim taua(2, 30)
            ReDim tauat(2, 30)
            ReDim tauaa(2, 30)
            ReDim L(2, 30)
            ReDim jcl(2, 30)
            ReDim mcl(2, 30)

        End Sub
    End Structure
End Module
