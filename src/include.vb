' Holds the program's shared state: module-level constants and globals, plus a family of
' structures that together make up one data set, kept in the global WTN of type WTN_data. Each
' structure that owns arrays sizes them in its Init. WTN_data.Init calls most of these Init
' methods, so it must run before any array member is indexed; until then those arrays are Nothing.
' Cnv_SI_Data rescales the loaded values in place by gravity factors and resets several
' calculation settings. Doshitsu_Data.Get_Data_SoilDataset fills soil layers from a SoilDataset.
' Option Compare Text makes every string comparison and string Select Case in this file
' case-insensitive.
Option Compare Text

Imports System.IO.FileStream
Imports AS_MSGBOX.MsgBox_Button
Imports System.Runtime.InteropServices ' DLL Import に必要
Imports SOLLAZA.DataSet1
Imports System.Drawing

''' <summary>
''' Module members are shared program-wide without qualification, so each global below exists once.
''' The nested structures are value types: assigning one copies its fields, but its array members
''' still refer to the same arrays.
''' </summary>
Module include
    Public Const ThisApp = "sollaza"
    Public Const ThisApp_Web = "wtn_win"
    Public Const ThisKey = "Recent Files"


    Public g_VerCheckFlag As Boolean


    ''' <summary>
    ''' Starts at -1 rather than the default 0, so a test for zero or a positive value is false
    ''' until something assigns it.
    ''' </summary>
    Public LoadSw As Integer = -1
    Public ZIP_SW As Integer = 0


    Public WTN_PATH As String
    Public WTN_DPATH As String
    Public WTN_DFILE As String

    Public AUTO_SW As Boolean = False

    Public Ver_Sw As Integer
    Public Ver_Sw_wtn As Integer
    Public Ver_Sw_tn3 As Integer

    Public SystemVer As String ' Khシステムの年号"H15" , "H14"

    Public WTN_New_F As String ' 新規ファイル名のチェック

    ''' <summary>
    ''' Upper bound passed to ReDim by the Jyobu_* structures, so their arrays get DIMUP + 1 = 51
    ''' slots (indices 0 to 50), and the two-dimensional ones 51 × 51.
    ''' </summary>
    Public Const DIMUP = 50
    ''' <summary>
    ''' Pi written to 15 significant digits; Math.PI carries a little more precision, so results
    ''' using Pai can differ from Math.PI in the last digits.
    ''' </summary>
    Public Const Pai As Double = 3.14159265358979
    Public Const N_pixel As Double = 18.0 ' 72/4=18(1画素長さ）

    Public WTN_BPATH As String
    Public WTN_BTTLE As String
    Public WTN_CPATH As String


    ''' <summary>
    ''' Not sized anywhere in this module, so it stays Nothing until something ReDims it.
    ''' </summary>
    Public RecentFile() As ToolStripMenuItem
    Public FState As FormState
    Public MD_TXT_SEL_FLG As Boolean

    '載荷重の画面上のデータ変換率
    Public Const Cal_Frk As Double = 10.0 ' ピッチ
    ''' <summary>
    ''' The SY/SKY constants are fixed targets that Cnv_SI_Data writes into sgma for known input
    ''' values. jk.skijun = 1 picks the K member of a pair and any other value picks the G member;
    ''' each K/G pair holds the same number, so the choice does not change the result.
    ''' </summary>
    Public Const SY295K As Double = 180.0 ' 軟鋼
    Public Const SY295G As Double = 180.0 ' 軟鋼
    Public Const SY390K As Double = 235.0   ' 軟鋼
    Public Const SY390G As Double = 235.0   ' 軟鋼
    Public Const SKY400K As Double = 140.0 ' 軟鋼
    Public Const SKY400G As Double = 140.0 ' 軟鋼
    Public Const SKY490K As Double = 185.0   ' 軟鋼
    Public Const SKY490G As Double = 185.0   ' 軟鋼
    ''' <summary>
    ''' Cnv_SI_Data writes Yng_K or Yng_G (chosen by jk.skijun) when the stored Young value is
    ''' exactly 2.1, and Yng_PC when it is exactly 3.5.
    ''' </summary>
    Public Const Yng_K As Double = 200.0     ' 導鋼ヤング係数
    Public Const Yng_G As Double = 200.0    ' 導鋼ヤング係数
    Public Const Yng_PC As Double = 34.3    ' 導鋼ヤング係数
    Public Const New_Kjn As Integer = 1

    '初期値ﾃﾞﾊﾞﾂｸﾞ用
    Public Const BetaFlag As Integer = 0


    Public x_min As Double      ' ピクチャーボックスに表示するワールド座標
    Public x_max As Double      ' の左下座標と右上座標
    Public y_min As Double
    Public y_max As Double

    Public x_mid As Double      ' ピクチャーボックスの中央の座標
    Public y_mid As Double

    Public z_scl As Double      '1/20000

    Public zx_min As Integer    ' ピクチャーボックスの左下座標
    Public zx_max As Integer    ' ピクチャーボックスの右上座標
    Public zy_min As Integer
    Public zy_max As Integer

    Public Raver_TypeSW As Integer ' 横ﾗｲﾊﾞｰ:0FILE :1 

    'AddDataChkSW
    Public Add_Data_Chk_Sw As Integer ' 0なし：1あり

    ''危険断面(2009).doc p8
    ' 中間スラブ梁反力　重複の際の割増の係数
    Public Ganma(3) As Double

    ''' <summary>
    ''' These instances are separate from the members of WTN. hy and hfs share types with WTN.zy/ky
    ''' and WTN.zfs but are different storage, and none of these four is initialised in this module.
    ''' </summary>
    Public pd As Picture_Disp
    Public hj As Hikae_Joken
    Public hy As Yaita_Kui_Joken
    Public hfs As Fusyoku_Joken


    ''' <summary>
    ''' Only c_case owns an array, sized to three entries by Init. gname, skijun, ccase and c_case
    ''' are declared with Dim, which inside a Structure gives Public access, so they are reachable
    ''' as WTN.jk.skijun like the other fields. Cnv_SI_Data reads skijun to choose between the K and
    ''' G constants.
    ''' </summary>
    Public Structure Kihon_Joken ' 基本条件
        Dim gname As String
        Dim skijun As Integer
        Dim ccase As Integer
        Dim c_case() As Integer

        Public sw_tnm As Integer         ' 短期
        Public ktcase As Integer         ' 検討対象(1:左側 2:中央 3:右側)


        Public ti_tnb As Double
        Public yt_tnb As Double
        Public tz_tnb As Double
        Public tn_tnb As Double
        Public tn_tei As Double
        Public tn_haba As Double

        Public kt_lvl As Double
        Public kt_beta As Double
        Public ydist As Double
        Public hktz_len As Double
        Public kagen As Double
        Public w_gnm As Double          ' 16/11/30　短期許容単位体積重量 

        Public hwl As Double            ' High Water Level 厳しい側の水位 16/01/29
        Public lwl As Double
        Public rwl As Double
        Public rwl_sw As Integer
        Public rwl_fr As Double
        Public rwl_bk As Double

        Public sig28 As Double          ' 28日圧縮強度
        Public mMrm_Flag As Integer
        Public m_KuiDFlag As Integer
        Public sw_FShmn As Integer
        Public sw_Tz_hs As Integer
        Public sw_Blk_dv As Integer

        Public Sub Init()
            ReDim c_case(2)
        End Sub
    End Structure

    ''' <summary>
    ''' Init only sizes KasouLevel to three entries (0 to 2). Cnv_SI_Data overwrites lh, lnsw, dlen
    ''' and mtsw with 0, 0, 0.0 and 1 whatever was loaded.
    ''' </summary>
    Public Structure Cal_Joken_yit

        Public calsw As Integer
        Public carea As Integer
        Public houkai_up As Integer
        Public lh As Double             '計算長
        Public mtsw As Integer          ' (廃止）
        Public mrm_nei As Double
        Public lnsw As Integer          '(廃止）
        Public dlen As Double
        Public KasouCalFlag As Integer
        Public KasouLevel() As Double

        Public twm_mb_pic As Integer


        Public Sub Init()
            ReDim KasouLevel(2)
        End Sub


    End Structure

    ''' <summary>
    ''' Init gives s_hokai, j_hokai, s_alp and KhAlpha three entries, but Kh_Alph only two (ReDim 1
    ''' gives indices 0 and 1). Cnv_SI_Data zeroes s_alp(0) and s_alp(1) and leaves s_alp(2) as it
    ''' was.
    ''' </summary>
    Public Structure Cal_Joken_dos


        Public not_tana As Integer
        Public nen_zero As Double
        Public KhAlpha() As Double ' input raitio 
        Public Kh_Alph() As Double ' output raitio

        Public s_hokai() As Double ' S_BZ_PS
        Public j_hokai() As Double ' NJ_BZ_PS

        Public s_alp() As Double

        Public m_n_dsw As Integer

        Public m_doat_sw As Integer

        Public nd_fusw As Integer '中間スラブ 
        Public sw_cal_alp As Integer

        Public Sub Init()
            ReDim s_hokai(2)
            ReDim j_hokai(2)
            ReDim s_alp(2)
            ReDim KhAlpha(2)
            ReDim Kh_Alph(1)
        End Sub
    End Structure

    ''' <summary>
    ''' snd_alp gets four entries (ReDim 3). Cnv_SI_Data forces snd_mr to 1 and pdw_sw to 2.
    ''' </summary>
    Public Structure Cal_Joken_jis

        Public snd_sw As Integer
        Public snd_alp() As Double

        Public snd As Double
        Public mkk_snd_sw As Integer
        Public mkk_snd As Double
        Public snd_mr As Integer

        Public mkk_snd_mr As Integer

        Public rwl_sw As Integer
        Public lwl_sw As Integer
        Public hokan_sw As Integer
        Public pdw_sw As Integer
        Public mCompFlag_DL10 As Integer
        Public mCompFlag_10Dp As Integer

        Public Sub Init()
            ReDim snd_alp(3)
        End Sub
    End Structure

    ''' <summary>
    ''' Init forwards to the three parts. Call it through the stored field, as in WTN.cl.Init();
    ''' calling it on a copied value would size the copy's arrays and leave the field untouched.
    ''' </summary>
    Public Structure Cal_Joken


        Public yt As Cal_Joken_yit ' 矢板
        Public ds As Cal_Joken_dos ' 士留
        Public js As Cal_Joken_jis ' 地質


        Public Sub Init()
            yt.Init()
            ds.Init()
            js.Init()
        End Sub
    End Structure

    ''' <summary>
    ''' Two-dimensional arrays are three rows (0 to 2) by six columns (0 to 5), and gcnt(r) is the
    ''' number of columns of row r in use. Cnv_SI_Data scales gv and gh in rows 0 and 1 for columns
    ''' 0 to gcnt(r) - 1, so a gcnt above 6 would index past column 5.
    ''' </summary>
    Public Structure Etc_Gairyoku
        Public josai_X() As Double
        Public josai_kju(,) As Double
        Public sw_kui_josai As Integer ' 上載荷重に杭、切梁腹起し反力の加算 0:加算しない 1:加算する
        Public gcnt() As Integer
        Public gname(,) As String
        Public gv(,) As Double
        Public Gx(,) As Double
        Public gh(,) As Double
        Public Gy(,) As Double
        Public mx(,) As Double
        Public my(,) As Double

        Public Sub Init()
            ReDim josai_X(5)
            ReDim josai_kju(2, 5)
            ReDim gcnt(2)
            ReDim gname(2, 5)
            ReDim gv(2, 5)
            ReDim Gx(2, 5)
            ReDim gh(2, 5)
            ReDim Gy(2, 5)
            ReDim mx(2, 5)
            ReDim my(2, 5)
        End Sub
    End Structure
    ''' <summary>
    ''' gnm and js get three entries each; the remaining fields are scalars left at their current
    ''' values by Init.
    ''' </summary>
    Public Structure Hikae_Joken
        Public calsw As Integer
        Public hnr_sw As Integer
        Public n As Double
        Public N_alp As Double
        Public kskc As Double
        Public Kh As Double
        Public kuiln As Double
        Public okido_sw As Integer


        Public gnm() As Double
        Public fai As Double
        Public js() As Double
        Public pos_sw As Integer             ' 法線方向に荷重分散している杭の位置
        Public jB As Double                     ' 法線方向に荷重分散している杭寸法
        Public eB As Double                     ''控え杭　法線方向の間隔


        Public Sub Init()
            ReDim gnm(2)
            ReDim js(2)
        End Sub

    End Structure
    Public Structure Kui_Joken
        Public calsw As Integer
        Public shiji_sw As Integer
        Public kdist As Double
        Public tos_sw As Integer
        Public mTau As Double
        Public mKuiTeigenFlag As Integer
        Public mKuiTeigenRitsu As Double

        Public m_DoshiFlag As Integer
        Public sw_frm_bz As Integer
        Public sw_bet_bz As Integer
        Public sw_ork_bz As Integer
        Public sw_sij_bz As Integer ' 0:寸法優先 1:支点反力優先
        Public sw_ks_cal As Integer

        ''' <summary>
        ''' Init sets defaults only: the four sw_*_bz switches become 2 and sw_ks_cal becomes 1.
        ''' There are no arrays, so calling Init on a loaded structure overwrites just these five
        ''' switches and keeps the other fields.
        ''' </summary>
        Public Sub Init()
            ' early 2 define
            sw_frm_bz = 2
            sw_bet_bz = 2
            sw_ork_bz = 2
            sw_sij_bz = 2
            sw_ks_cal = 1
        End Sub

    End Structure

    ''' <summary>
    ''' Per-pile tables have 31 rows (0 to 30). m_N has eleven columns and m_qu six. Cnv_SI_Data
    ''' scales m_qu columns 0 to 4 for rows 0 to kzh.count - 1. mButtDFlag has three entries.
    ''' </summary>
    Public Structure Shiji_Joken
        Public dasetu_sw As Integer
        Public nkswH29 As Integer
        Public nk_d_sw As Integer
        Public bs_sw As Integer
        Public bh_d_sw As Integer
        Public m_max_masatsufi As Integer
        Public m_ita() As Double
        Public m_A() As Double
        Public m_N(,) As Double
        Public m_qu(,) As Double
        Public mButtDFlag() As Integer
        Public m_Alf() As Double
        Public m_smsl As Integer
        Public sw_jr_pos As Integer

        Public Sub Init()
            ReDim m_ita(30)
            ReDim m_A(30)
            ReDim m_N(30, 10)
            ReDim m_qu(30, 5)
            ReDim mButtDFlag(2)
            ReDim m_Alf(30)

        End Sub
    End Structure
    Public Structure Yaita_Kui_Joken
        Public yit_sw As Integer
        Public ugt_sw As Integer
        Public sgma_sw() As Integer
        Public sgma() As Double
        Public yng As Double 'ﾔﾝｸﾞ係数
        Public yngx As Double 'ﾔﾝｸﾞ係数の10のべき乗値

        Public sw_Kyit_Dmn As Integer
        ''' <summary>
        ''' sgma_sw gets six entries, all set to 1, while sgma gets four entries left at 0.
        ''' Cnv_SI_Data converts only sgma(0) to sgma(2).
        ''' </summary>
        Public Sub Init()
            ReDim sgma_sw(5)
            ReDim sgma(3)
            For i As Integer = 0 To 5
                sgma_sw(i) = 1
            Next
        End Sub

    End Structure

    ''' <summary>
    ''' kyno and ayno get 101 entries each (0 to 100); the counts kycc and aycc are not reset by
    ''' Init.
    ''' </summary>
    Public Structure NiniYaita_Joken
        Public kycc As Integer
        Public kyno() As Integer
        Public aycc As Integer
        Public ayno() As Integer
        Public Sub Init()
            ReDim kyno(100)
            ReDim ayno(100)
        End Sub
    End Structure
    ''' <summary>
    ''' Every array has 17 entries (ReDim 16); count is not reset by Init.
    ''' </summary>
    Public Structure Kokan_Joken
        Public count As Integer
        Public tg() As Integer
        Public gk() As Double
        Public at() As Double
        Public ty() As Double
        Public m_I() As Double
        Public m_Z() As Double
        Public m_A() As Double

        Public Sub Init()
            ReDim tg(16)
            ReDim gk(16)
            ReDim at(16)
            ReDim ty(16)
            ReDim m_I(16)
            ReDim m_Z(16)
            ReDim m_A(16)
        End Sub
    End Structure

    ''' <summary>
    ''' Six section arrays of 17 entries each, matching the Kokan_Joken table size.
    ''' </summary>
    Public Structure Hgata_Joken
        Public hh() As Double
        Public hb() As Double
        Public h1() As Double
        Public h2() As Double
        Public hi() As Double
        Public hZ() As Double

        Public Sub Init()
            ReDim hh(16)
            ReDim hb(16)
            ReDim h1(16)
            ReDim h2(16)
            ReDim hi(16)
            ReDim hZ(16)

        End Sub
    End Structure

    ''' <summary>
    ''' fs gets six entries (0 to 5); the scalar fields keep their values.
    ''' </summary>
    Public Structure Fusyoku_Joken
        Public fs() As Double
        Public fs_year As Integer
        Public teigen As Double
        Public danmen_sw As Integer
        Public yketa As Integer


        Public Sub Init()
            ReDim fs(5)
        End Sub
    End Structure

    ''' <summary>
    ''' Common pile layout filled from one of three placement structures through Copy_K, Copy_H or
    ''' Copy_N. Each Copy replaces the arrays it names with Clone results. Their lengths therefore
    ''' follow the source: 31 from Koukan_Kui_Haichi or H_Kui_Haichi, 11 from Nini_Kui_Haichi,
    ''' instead of the 31 set by Init. Arrays that a Copy does not assign keep their previous
    ''' contents.
    ''' </summary>
    Public Structure Kozai_Haichi

        Public count As Integer
        Public kyori() As Double
        Public klen() As Double
        Public kchpos() As Double
        Public beta() As Double
        Public fsk() As Double
        Public khon() As Double
        Public zs1() As Integer
        Public zs2() As Integer
        Public zsH() As Integer

        Public kd() As Double
        Public kt1() As Double
        Public kt2() As Double
        Public hh() As Double
        Public hb() As Double
        Public h1() As Double
        Public h2() As Double
        Public ii() As Double

        Public Sub Init()
            ReDim kyori(30)
            ReDim klen(30)
            ReDim kchpos(30)
            ReDim beta(30)
            ReDim fsk(30)
            ReDim khon(30)
            ReDim zs1(30)
            ReDim zs2(30)
            ReDim kd(30)
            ReDim kt1(30)
            ReDim kt2(30)


            ReDim zsH(30)
            ReDim hh(30)
            ReDim hb(30)
            ReDim h1(30)
            ReDim h2(30)
            ReDim ii(30)

        End Sub
        ''' <summary>
        ''' mkh arrives ByVal, which copies the structure but not its arrays; Clone makes fresh
        ''' arrays, so later edits here do not reach the source. Clone returns Object, and assigning
        ''' it to a typed array without a cast needs Option Strict Off.
        ''' </summary>
        Public Sub Copy_K(ByVal mkh As Koukan_Kui_Haichi)

            count = mkh.count
            kyori = mkh.kyori.Clone
            klen = mkh.klen.Clone
            kchpos = mkh.kchpos.Clone
            beta = mkh.beta.Clone
            fsk = mkh.fsk.Clone
            khon = mkh.khon.Clone
            zs1 = mkh.zs1.Clone
            zs2 = mkh.zs2.Clone
            kd = mkh.kd.Clone
            kt1 = mkh.kt1.Clone
            kt2 = mkh.kt2.Clone
        End Sub
        ''' <summary>
        ''' The H-pile numbers in mkh.zs1 go into zsH, not zs1, so zs1 keeps whatever it held
        ''' before. hh, hb, h1 and h2 come from the H-section fields of the source.
        ''' </summary>
        Public Sub Copy_H(ByVal mkh As H_Kui_Haichi)

            count = mkh.count
            kyori = mkh.kyori.Clone
            klen = mkh.klen.Clone
            kchpos = mkh.kchpos.Clone
            beta = mkh.beta.Clone
            fsk = mkh.fsk.Clone
            khon = mkh.khon.Clone
            zsH = mkh.zs1.Clone
            hh = mkh.hh.Clone
            hb = mkh.hb.Clone
            h1 = mkh.h1.Clone
            h2 = mkh.h2.Clone

        End Sub

        ''' <summary>
        ''' Only count and four arrays are taken. Afterwards kyori, klen, beta and ii have 11
        ''' entries, so indexing them up to count - 1 requires count ≤ 11. The other arrays keep
        ''' their earlier data.
        ''' </summary>
        Public Sub Copy_N(ByVal mkh As Nini_Kui_Haichi)

            count = mkh.count
            kyori = mkh.kyori.Clone
            klen = mkh.klen.Clone

            beta = mkh.beta.Clone

            ii = mkh.ii.Clone

        End Sub
    End Structure

    ''' <summary>
    ''' Init sizes every array to 31 entries (0 to 30); count is left as it was.
    ''' </summary>
    Public Structure Koukan_Kui_Haichi

        Public count As Integer
        Public kyori() As Double
        Public klen() As Double
        Public kd() As Double
        Public kt1() As Double
        Public zs1() As Integer
        Public kt2() As Double
        Public zs2() As Integer
        Public kchpos() As Double
        Public beta() As Double
        Public mkouFlag() As Integer
        Public fsk() As Double
        Public khon() As Double

        Public Sub Init()
            ReDim kyori(30)
            ReDim klen(30)
            ReDim kd(30)
            ReDim kt1(30)
            ReDim zs1(30)
            ReDim kt2(30)
            ReDim zs2(30)
            ReDim kchpos(30)
            ReDim beta(30)
            ReDim mkouFlag(30)
            ReDim fsk(30)
            ReDim khon(30)

        End Sub


    End Structure

    ''' <summary>
    ''' Same 31-entry sizing as Koukan_Kui_Haichi, with H-section dimensions in place of the pipe
    ''' fields.
    ''' </summary>
    Public Structure H_Kui_Haichi


        Public count As Integer
        Public kyori() As Double
        Public klen() As Double
        Public hh() As Double
        Public hb() As Double
        Public h1() As Double
        Public h2() As Double
        Public zs1() As Integer
        Public kchpos() As Double
        Public beta() As Double
        Public mkouFlag() As Integer
        Public fsk() As Double
        Public khon() As Double
        Public Sub Init()
            ReDim kyori(30)
            ReDim klen(30)
            ReDim hh(30)
            ReDim hb(30)
            ReDim h1(30)
            ReDim h2(30)
            ReDim zs1(30)
            ReDim kchpos(30)
            ReDim beta(30)
            ReDim mkouFlag(30)
            ReDim fsk(30)
            ReDim khon(30)

        End Sub

    End Structure
    ''' <summary>
    ''' Each array gets 31 entries. Cnv_SI_Data zeroes pw and pwd for the first kzh.count piles.
    ''' </summary>
    Public Structure Kui_Tob_Data
        Public L() As Double, h() As Double, ht() As Double, h_sw As Integer, pw() As Double, pwd() As Double
        Public TKN_hi() As Double, Yk_TKS() As Double, Sdn_As() As Double
        Public rib_n() As Integer, rib_H() As Double, rib_B() As Double
        Public Sub Init()
            ReDim L(30)
            ReDim h(30)
            ReDim ht(30)
            ReDim pw(30)
            ReDim pwd(30)
            ReDim TKN_hi(30)
            ReDim Yk_TKS(30)
            ReDim Sdn_As(30)
            ReDim rib_n(30)
            ReDim rib_H(30)
            ReDim rib_B(30)
        End Sub


    End Structure

    ''' <summary>
    ''' Arrays hold 11 entries (0 to 10), fewer than the 31 of the other placement types.
    ''' </summary>
    Public Structure Nini_Kui_Haichi

        Public count As Integer
        Public kyori() As Double
        Public klen() As Double
        Public ii() As Double
        Public beta() As Double
        Public Sub Init()
            ReDim kyori(10)
            ReDim klen(10)
            ReDim ii(10)
            ReDim beta(10)
        End Sub
    End Structure
    ''' <summary>
    ''' Init gives each layer array 21 entries (0 to 20). Get_Data_SoilDataset fills at most 20 of
    ''' them, and Cnv_SI_Data converts entries 0 to count - 1.
    ''' </summary>
    Public Structure Doshitsu_Data
        Public count As Integer
        Public lv() As Double
        Public sgnm() As Double
        Public hgnm() As Double
        Public mdsFlag() As Integer
        Public mfai() As Double
        Public c0() As Double
        Public ck() As Double
        Public fsw() As Integer
        Public ksw() As Integer
        Public Nt() As Double
        Public Kh() As Double
        Public E0() As Double
        Public SLsw() As Integer
        Public sw_Tosht As Integer
        Public BrushNum() As Integer

        Public Sub Init()
            ReDim lv(20)
            ReDim sgnm(20)
            ReDim hgnm(20)
            ReDim mdsFlag(20)
            ReDim mfai(20)
            ReDim c0(20)
            ReDim ck(20)
            ReDim fsw(20)
            ReDim ksw(20)
            ReDim Nt(20)
            ReDim Kh(20)
            ReDim E0(20)
            ReDim SLsw(20)
            ReDim BrushNum(20)
        End Sub

        ''' <summary>
        ''' Copies at most 20 samples into entries 0 to 19 and sets count to that number: with 25
        ''' samples, cnt becomes 20 and samples 20 to 24 are ignored. A field is assigned only when
        ''' the sample value is not Nothing, so a missing value leaves what that entry already held.
        ''' Val turns text without a leading number into 0. Init must run first so that the arrays
        ''' exist.
        ''' </summary>
        Public Sub Get_Data_SoilDataset(ByVal Sdt As SoilDataset)
            Dim i As Integer
            Dim cnt As Integer
            cnt = Sdt.Samples.Count
            If cnt >= 20 Then cnt = 20

            count = cnt
            For i = 0 To cnt - 1
                If Not IsNothing(Sdt.Samples(i).ElevationTop) Then lv(i) = Val(Sdt.Samples(i).ElevationTop)
                If Not IsNothing(Sdt.Samples(i).SoilType) Then
                    ' Sand, gravel and bedrock give 0 and clay gives 1; any other text leaves
                    ' mdsFlag unchanged. Cnv_SI_Data later overwrites mdsFlag from the friction
                    ' angle.
                    Select Case Sdt.Samples(i).SoilType
                        Case "砂"
                            mdsFlag(i) = 0
                        Case "礫"
                            mdsFlag(i) = 0
                        Case "岩盤"
                            mdsFlag(i) = 0
                        Case "粘土"
                            mdsFlag(i) = 1
                        Case Else
                    End Select
                End If
                If Not IsNothing(Sdt.Samples(i).FrictionAngle) Then mfai(i) = Val(Sdt.Samples(i).FrictionAngle)
                If Not IsNothing(Sdt.Samples(i).Cohesion_Co) Then c0(i) = Val(Sdt.Samples(i).Cohesion_Co)
                If Not IsNothing(Sdt.Samples(i).Cohesion_Gradient_K) Then ck(i) = Val(Sdt.Samples(i).Cohesion_Gradient_K)
                If Not IsNothing(Sdt.Samples(i).UnitWeight_Saturated) Then hgnm(i) = Val(Sdt.Samples(i).UnitWeight_Saturated)
                If Not IsNothing(Sdt.Samples(i).UnitWeight_Wet) Then sgnm(i) = Val(Sdt.Samples(i).UnitWeight_Wet)
                If Not IsNothing(Sdt.Samples(i).Kh_CalcMethod) Then
                    ' The text must equal one of these labels exactly, apart from case; label 6 is
                    ' taken with either form of 値. ksw takes 1 to 7 in the order listed.
                    Select Case Sdt.Samples(i).Kh_CalcMethod
                        Case "Kh値直接入力"
                            ksw(i) = 1
                        Case "Kh = 1500・N"
                            ksw(i) = 2
                        Case "N値→Kh値（横山の図）"
                            ksw(i) = 3
                        Case "N値→Kh値（道路橋示方書）"
                            ksw(i) = 4
                        Case "E0値→Kh値（道路橋示方書）"
                            ksw(i) = 5
                        Case "粘性土qu→N値→Kh値", "粘性土qu→N値→Kh值"
                            ksw(i) = 6
                        Case "相関式 Kh = 3910N^0.733"
                            ksw(i) = 7
                    End Select
                End If
                If Not IsNothing(Sdt.Samples(i).SideFriction) Then
                    ' The ideographic circle 〇 is replaced by ○ before matching, so either
                    ' character is accepted. The normalised text is written back into the sample,
                    ' which changes the dataset itself.
                    Sdt.Samples(i).SideFriction = Sdt.Samples(i).SideFriction.Replace("〇", "○")
                    ' The three labels starting with 支持 give 3. The 支/負 pairs give 2 for ○○, 1 for
                    ' ○×, 4 for ×○ and 5 for ××. Any other text leaves fsw as it was.
                    Select Case Sdt.Samples(i).SideFriction
                        Case "支持地盤"
                            fsw(i) = 3
                        Case "支持周○"
                            fsw(i) = 3
                        Case "支持周×"
                            fsw(i) = 3
                        Case "支○負○"
                            fsw(i) = 2
                        Case "支○負×"
                            fsw(i) = 1
                        Case "支×負○"
                            fsw(i) = 4
                        Case "支×負×"
                            fsw(i) = 5
                        Case Else
                    End Select
                End If
                ' Nt, Kh and E0 are stored as read. Of these, only Kh and E0 are scaled later, by
                ' Cnv_SI_Data, and only for sds and jds.
                If Not IsNothing(Sdt.Samples(i).Nvalue) Then Nt(i) = Val(Sdt.Samples(i).Nvalue)
                If Not IsNothing(Sdt.Samples(i).Kh) Then Kh(i) = Val(Sdt.Samples(i).Kh)
                If Not IsNothing(Sdt.Samples(i).E0) Then E0(i) = Val(Sdt.Samples(i).E0)
            Next
        End Sub

    End Structure
    ''' <summary>
    ''' Holds n-entry arrays plus a use count; the arrays may be longer than count.
    ''' </summary>
    Public Structure NinniDatsu_Data

        Public NDsw As Integer
        Public count As Integer
        Public lvu() As Double
        Public lvd() As Double

        Public Psu() As Double
        Public Psd() As Double
        Public kda() As Double
        Public kdp() As Double

        ''' <summary>
        ''' Arrays get n entries (ReDim n - 1), so Init(0) yields zero-length arrays. count is reset
        ''' to 0 whatever n is.
        ''' </summary>
        Public Sub Init(ByVal n As Integer)
            count = 0
            ReDim lvu(n - 1)
            ReDim lvd(n - 1)
            ReDim Psu(n - 1)
            ReDim Psd(n - 1)
            ReDim kda(n - 1)
            ReDim kdp(n - 1)
        End Sub

        ''' <summary>
        ''' Init(mND.count) runs first, but the Clone results then replace those arrays, so the
        ''' final lengths are the source's array lengths, not count. Cloning happens only when count
        ''' &gt; 0: for a source with count 0, the arrays stay zero-length from Init(0) even if the
        ''' source arrays hold data. NDsw keeps this structure's own value.
        ''' </summary>
        Public Sub Copy(ByVal mND As NinniDatsu_Data)
            Init(mND.count)
            count = mND.count
            For i As Integer = 0 To count - 1
                lvu = mND.lvu.Clone
                lvd = mND.lvd.Clone
                Psu = mND.Psu.Clone
                Psd = mND.Psd.Clone
                kda = mND.kda.Clone
                kdp = mND.kdp.Clone
            Next

        End Sub
    End Structure
    Public Structure NinniDatsu_Pos
        Public Dkt() As NinniDatsu_Data
        ''' <summary>
        ''' Creates n entries, each with 20-entry arrays (Init(20) gives indices 0 to 19) and count
        ''' 0.
        ''' </summary>
        Public Sub Init(ByVal n As Integer)
            ReDim Dkt(n - 1)
            For i As Integer = 0 To Dkt.Length - 1
                Dkt(i).Init(20)
            Next
        End Sub
        ''' <summary>
        ''' Resizes Dkt to the source's length and copies each entry in turn. The source's Dkt must
        ''' already exist, because its Length is read.
        ''' </summary>
        Public Sub Copy(ByVal mND As NinniDatsu_Pos)
            ReDim Dkt(mND.Dkt.Length - 1)
            For i As Integer = 0 To Dkt.Length - 1
                Dkt(i).Copy(mND.Dkt(i))

            Next
        End Sub
    End Structure

    Public Structure NinniDatsu
        Public NLt() As NinniDatsu_Pos
        ''' <summary>
        ''' Each of the n positions gets three Dkt entries. WTN_data.Init calls this with n = 2 for
        ''' each of NDs(0) and NDs(1), giving per side 2 × 3 sets of 20-entry arrays.
        ''' </summary>
        Public Sub Init(ByVal n As Integer)
            ReDim NLt(n - 1)
            For i As Integer = 0 To n - 1
                NLt(i).Init(3)
            Next
        End Sub

        ''' <summary>
        ''' Copies position by position through NinniDatsu_Pos.Copy, so the nested arrays end up
        ''' sized like the source.
        ''' </summary>
        Public Sub Copy(ByVal mND As NinniDatsu)
            ReDim NLt(mND.NLt.Length - 1)
            For i As Integer = 0 To NLt.Length - 1
                NLt(i).Copy(mND.NLt(i))
            Next

        End Sub
    End Structure

    Public Structure Jyobu_Zahyo_Data
        Public count As Integer
        Public no() As Integer
        Public xx() As Double
        Public yy() As Double

        ''' <summary>
        ''' Resets count to 0 and gives each array 51 slots (DIMUP = 50).
        ''' </summary>
        Public Sub Init()

            count = 0
            ' 最大寸法と本数
            ReDim no(DIMUP)
            ReDim xx(DIMUP)
            ReDim yy(DIMUP)

        End Sub
        ''' <summary>
        ''' Clone gives independent arrays sized like the source.
        ''' </summary>
        Public Sub Copy(ByVal c_jzd As Jyobu_Zahyo_Data)
            count = c_jzd.count
            no = c_jzd.no.Clone
            xx = c_jzd.xx.Clone
            yy = c_jzd.yy.Clone
        End Sub

    End Structure

    Public Structure Jyobu_Line_Data
        Public count As Integer
        Public no() As Integer
        Public sno() As Integer
        Public eno() As Integer
        Public sfg() As Integer
        Public efg() As Integer


        ''' <summary>
        ''' Resets count and sizes no, sno and eno to 51 slots; sfg and efg are not sized here and
        ''' keep their current arrays.
        ''' </summary>
        Public Sub Init()

            count = 0
            ' 最大寸法と本数（非表示数)
            ReDim no(DIMUP)
            ReDim sno(DIMUP)
            ReDim eno(DIMUP)
        End Sub

        ''' <summary>
        ''' sfg and efg are not assigned and keep this structure's own arrays.
        ''' </summary>
        Public Sub Copy(ByVal C_jld As Jyobu_Line_Data)
            sno = C_jld.sno.Clone
            eno = C_jld.eno.Clone
            no = C_jld.no.Clone
            count = C_jld.count
        End Sub
    End Structure

    Public Structure Jyobu_Block_Data
        Public count As Integer
        Public no() As Integer
        Public xx() As Double
        Public yy() As Double
        Public xycount() As Integer
        Public xyno(,) As Integer
        Public xyfg(,) As Integer
        Public gnm(,) As Double
        Public bname() As String

        ''' <summary>
        ''' gnm has four columns (0 to 3), and Cnv_SI_Data scales columns 0 to 2 only. Init neither
        ''' resets count nor sizes bname.
        ''' </summary>
        Public Sub Init()

            ' 最大寸法と本数（非表示数)
            ReDim no(DIMUP)
            ReDim xx(DIMUP)
            ReDim yy(DIMUP)
            ReDim xycount(DIMUP)
            ReDim xyno(DIMUP, DIMUP)
            ReDim xyfg(DIMUP, DIMUP)
            ReDim gnm(DIMUP, 3)

        End Sub

        ''' <summary>
        ''' xyfg, gnm and bname are not assigned and keep this structure's existing values.
        ''' </summary>
        Public Sub Copy(ByVal C_jbd As Jyobu_Block_Data)
            no = C_jbd.no.Clone
            xx = C_jbd.xx.Clone
            yy = C_jbd.yy.Clone
            xycount = C_jbd.xycount.Clone
            xyno = C_jbd.xyno.Clone
            count = C_jbd.count
        End Sub

    End Structure

    Public Structure Jyobu_Kentouten_Data
        Public count As Integer
        Public no() As Integer
        Public kno() As Integer
        Public bcount() As Integer
        Public bno(,) As Integer
        Public dcount() As Integer
        Public dno(,) As Integer
        Public mu() As Double
        Public dfg(,) As Integer
        Public kfg() As Integer

        ''' <summary>
        ''' kfg is not sized here, unlike the other arrays, which get 51 slots or 51 × 51.
        ''' </summary>
        Public Sub Init()

            ' 最大寸法と本数（非表示数)
            ReDim no(DIMUP)
            ReDim kno(DIMUP)
            ReDim bcount(DIMUP)
            ReDim bno(DIMUP, DIMUP)
            ReDim dcount(DIMUP)
            ReDim dno(DIMUP, DIMUP)
            ReDim mu(DIMUP)
            ReDim dfg(DIMUP, DIMUP)

        End Sub

        ''' <summary>
        ''' dfg and kfg are not assigned and keep this structure's existing values.
        ''' </summary>
        Public Sub Copy(ByVal c_jkd As Jyobu_Kentouten_Data)
            no = c_jkd.no.Clone
            kno = c_jkd.kno.Clone
            bcount = c_jkd.bcount.Clone
            bno = c_jkd.bno.Clone
            dcount = c_jkd.dcount.Clone
            dno = c_jkd.dno.Clone
            mu = c_jkd.mu.Clone
            count = c_jkd.count
        End Sub

    End Structure

    Public Structure Genkai_Data
        Public kntsw() As Integer
        Public gnmb() As Double
        Public gnmm As Double
        Public gnmi() As Double
        Public d_gnmf() As Double
        Public t_gnmf() As Double
        Public w_gnmf() As Double
        Public j_gnmf() As Double
        Public e_gnmfh() As Double
        Public e_gnmfl() As Double
        Public e_gnmfa() As Double
        Public e_kju(,) As Integer
        ''' <summary>
        ''' kntsw and gnmb get five entries, the other factor arrays three, and e_kju 3 × 6.
        ''' Cnv_SI_Data overwrites part of each with fixed values.
        ''' </summary>
        Public Sub Init()
            ReDim kntsw(4)
            ReDim gnmb(4)
            ReDim gnmi(2)
            ReDim d_gnmf(2)
            ReDim t_gnmf(2)
            ReDim w_gnmf(2)
            ReDim j_gnmf(2)

            ReDim e_gnmfh(2)
            ReDim e_gnmfl(2)
            ReDim e_gnmfa(2)
            ReDim e_kju(2, 5)

        End Sub
    End Structure
    Public Structure SFE_LST_Data

        Public fsw As Integer
        Public FreeNeireKeisu() As Double
        Public TawamiNeireKeisu() As Double

        ''' <summary>
        ''' Both coefficient arrays get three entries; fsw is not touched.
        ''' </summary>
        Public Sub Init()

            ReDim FreeNeireKeisu(2)
            ReDim TawamiNeireKeisu(2)

        End Sub
    End Structure
    Public Structure BKS_Data
        Public d_Sh As Integer
        Public YNF As BKS_FRA_Data
        Public YNT As BKS_LST_Data
        Public YOF As BKS_LST_Data
        Public YOT As BKS_LST_Data

        Public TOK As BKS_LST_Data
        Public HOS As BKS_LST_Data              ' 腹起し
        Public KTD As BKS_LST_Data              ' 火打ち材
        Public TNT As BKS_LST_Data
        Public KOK As BKS_LST_Data              ' 交差部
        Public KSR As BKS_SJI_Data
        Public KFS As BKS_LST_Data
        ''' <summary>
        ''' BKS_LST_Data and BKS_SJI_Data members get two-entry arrays (ReDim 1) and YNF of
        ''' BKS_FRA_Data three; d_Sh is not touched.
        ''' </summary>
        Public Sub Init()

            YNF.Init()
            YNT.Init()
            YOF.Init()
            YOT.Init()
            TOK.Init()
            HOS.Init()
            KTD.Init()
            TNT.Init()
            KOK.Init()
            KSR.Init()
            KFS.Init()

        End Sub
    End Structure
    Public Structure BKS_LST_Data
        Public GR() As Double   ' Group数 
        Public gs() As Double   ' Group 幅　形状による　
        Public mG() As Double   ' Group 寸法
        Public SW() As Integer  ' Group 判別

        Public Sub Init()
            ReDim GR(1)
            ReDim gs(1)
            ReDim mG(1)
            ReDim SW(1)
        End Sub
    End Structure

    Public Structure BKS_FRA_Data
        Public GR() As Double   ' Group数 
        Public gs() As Double   ' Group 幅　形状による　
        Public mG() As Double   ' Group 寸法
        Public SW() As Integer   ' Group 判別

        Public Sub Init()
            ReDim GR(2)
            ReDim gs(2)
            ReDim mG(2)
            ReDim SW(2)
        End Sub
    End Structure

    Public Structure BKS_SJI_Data
        Public GR() As Double   ' Group数 
        Public gs() As Double   ' Group 幅　形状による　
        Public mO() As Double   ' Group 寸法(T)
        Public mH() As Double   ' Group 寸法(K)
        Public SW() As Integer   ' Group 判別

        Public Sub Init()
            ReDim GR(1)
            ReDim gs(1)
            ReDim mO(1)
            ReDim mH(1)
            ReDim SW(1)
        End Sub
    End Structure

    Public Structure Taizai_Data

        Public count As Integer
        Public no() As Integer
        Public nm() As String
        Public SW() As Integer

        ''' <summary>
        ''' Arrays get 101 entries. Cnv_SI_Data sets SW(0) through SW(count), so count must stay ≤
        ''' 100.
        ''' </summary>
        Public Sub Init()

            ReDim no(100)
            ReDim nm(100)
            ReDim SW(100)

        End Sub
    End Structure

    Public Structure Hroks_Data
        Public count As Integer
        Public no() As Integer
        Public dt(,) As Double
        Public SW() As Integer
        Public ii() As Double
        Public ZZ() As Double
        Public fg() As Integer
        Public nm() As String
        Public dsw() As Integer

        ''' <summary>
        ''' dt is 5 × 101; the other arrays have 101 entries.
        ''' </summary>
        Public Sub Init()

            ReDim no(100)
            ReDim dt(4, 100)
            ReDim SW(100)
            ReDim ii(100)
            ReDim ZZ(100)
            ReDim fg(100)
            ReDim nm(100)
            ReDim dsw(100)

        End Sub
    End Structure

    Public Structure Yaita_Data
        Public count As Integer
        Public no() As Integer
        Public nm() As String
        Public ZZ() As Double
        Public ii() As Double
        Public mPCFlag() As Integer
        Public Mr() As Double
        Public mMu(,) As Double
        Public W() As Double
        Public m_A() As Double
        Public dsw() As Integer
        Public ysw() As Integer

        ''' <summary>
        ''' Arrays have 101 entries, with mMu 3 × 101.
        ''' </summary>
        Public Sub Init()
            ReDim no(100)
            ReDim nm(100)
            ReDim ZZ(100)
            ReDim ii(100)
            ReDim mPCFlag(100)
            ReDim Mr(100)
            ReDim mMu(2, 100)
            ReDim W(100)
            ReDim m_A(100)
            ReDim dsw(100)
            ReDim ysw(100)
        End Sub
    End Structure

    ' 読まれたり、書き込まれたりするデータ
    Public Structure WTN_data

        ''' <summary>
        ''' The members together form one full data set, and the module keeps a single instance in
        ''' WTN. zy and ky share Yaita_Kui_Joken and get the same conversion in Cnv_SI_Data; sds and
        ''' jds share Doshitsu_Data, while tds holds 31 more.
        ''' </summary>
        Public SFE As SFE_LST_Data
        Public BKS As BKS_Data
        Public jk As Kihon_Joken
        Public cl As Cal_Joken
        Public eg As Etc_Gairyoku
        Public zy As Yaita_Kui_Joken
        Public zfs As Fusyoku_Joken


        Public zdb As Denkbou_Joken

        Public ny As NiniYaita_Joken

        Public zky As Kokan_Joken
        Public tai As Taizai_Joken
        Public kui As Kui_Joken
        Public sji As Shiji_Joken
        Public ky As Yaita_Kui_Joken
        Public KFS As Fusyoku_Joken
        Public kkd As Koukan_Kui_Haichi

        Public hkd As H_Kui_Haichi
        Public nkd As Nini_Kui_Haichi

        Public kzh As Kozai_Haichi
        Public tob As Kui_Tob_Data
        Public sds As Doshitsu_Data
        Public jds As Doshitsu_Data
        Public tds() As Doshitsu_Data
        Public jzd As Jyobu_Zahyo_Data
        Public jld As Jyobu_Line_Data
        Public jbd As Jyobu_Block_Data
        Public jkd As Jyobu_Kentouten_Data  ' 上載荷重


        Public NDs() As NinniDatsu ' 0:左　1：右
        Public tfs As Fusyoku_Joken
        Public rfs As Fusyoku_Joken

        Public ad As Add_Data
        Public gjd As Genkai_Data
        Public Tzi() As Taizai_Data
        Public Hrs As Hroks_Data        ' 腹起し
        Public HOS As Hroks_Data
        Public KOU As Yaita_Data
        Public Nya As Yaita_Data        ' 二番矢板


        ''' <summary>
        ''' Sizes every member that owns arrays except jzd, jld, jbd and jkd, whose own Init methods
        ''' are not called here, so their arrays stay Nothing until initialised separately. zdb, tai
        ''' and ad have no arrays. tds gets 31 soil tables, Tzi five lists and NDs two sides, each
        ''' built by Init(2). Calling Init again discards all loaded arrays.
        ''' </summary>
        Public Sub Init()
            ReDim tds(30)
            ReDim NDs(1)
            For i As Integer = 0 To NDs.Length - 1
                NDs(i).Init(2)
            Next
            jk.Init()
            cl.Init()
            zy.Init()
            ky.Init()
            ny.Init()
            zky.Init()
            ReDim Tzi(4)
            For i As Integer = 0 To 4
                Tzi(i).Init()
            Next
            Hrs.Init()
            HOS.Init()
            KOU.Init()
            Nya.Init()

            kui.Init()
            kkd.Init()
            hkd.Init()
            nkd.Init()
            kzh.Init()
            sji.Init()
            tob.Init()

            gjd.Init()
            zfs.Init()
            tfs.Init()
            rfs.Init()

            KFS.Init()
            sds.Init()
            jds.Init()

            ' The loop bound 30 matches ReDim tds(30), which gives 31 items; changing one bound
            ' without the other leaves tables unsized or indexes past the end.
            For i As Integer = 0 To 30
                tds(i).Init()
            Next

            eg.Init()
            SFE.Init()
            BKS.Init()

        End Sub
        ''' <summary>
        ''' Rebuilds only the three pile blocks kzh, sji and tob, leaving every other member and its
        ''' data intact.
        ''' </summary>
        Public Sub kui_Init()
            kzh.Init()
            sji.Init()
            tob.Init()
        End Sub
        ''' <summary>
        ''' Rescales the loaded values in place, then overwrites a set of calculation settings with
        ''' fixed values. Each multiplication acts on the current value, so a second call scales
        ''' again: a stress of 180.0 left by the first call falls to the general formula and becomes
        ''' 180 × 9.807 / 100 = 17.6526 before marume. Init must have run, and kzh.count must be ≤
        ''' 31 because sji.m_qu and the tob arrays have 31 rows.
        ''' </summary>
        Public Sub Cnv_SI_Data()
            Dim n As Integer

            Dim kui_count As Integer
            Dim i As Integer
            Dim j As Integer
            Dim nn As Integer


            ' The pile count is read once here and later decides whether pile-head loads are
            ' cleared. The next step scales w_gnm by 9.81 through marume with one digit.
            kui_count = kzh.count
            ' 基本条件 単位体積重量
            jk.w_gnm = marume(jk.w_gnm * 9.81, 1)

            ' 上載荷重
            For i = 0 To 2
                ' Columns 0 to 4 of all three rows are scaled; column 5 is left as loaded.
                For j = 0 To 5 - 1
                    eg.josai_kju(i, j) = marume(eg.josai_kju(i, j) * 9.807, 2)
                Next
            Next
            ' Only rows 0 and 1 of gv and gh are scaled. Gx, Gy, mx, my and row 2 are left as
            ' loaded.
            If eg.gcnt(0) > 0 Then
                For i = 0 To eg.gcnt(0) - 1
                    eg.gv(0, i) = marume(eg.gv(0, i) * 9.807, 2)
                    eg.gh(0, i) = marume(eg.gh(0, i) * 9.807, 2)
                Next
            End If

            If eg.gcnt(1) > 0 Then
                For i = 0 To eg.gcnt(1) - 1
                    eg.gv(1, i) = marume(eg.gv(1, i) * 9.807, 2)
                    eg.gh(1, i) = marume(eg.gh(1, i) * 9.807, 2)
                Next
            End If

            ' Each of sgma(0) to sgma(2) is matched exactly against eight known values and
            ' replaced by a fixed figure; other values use the general formula. For example, 1800
            ' becomes SY295K = 180.0 where the formula would give 176.526, 2700 becomes 270.0 and
            ' 2400 becomes 235.0. Because the test is exact equality on Double, 1800.0001 takes
            ' the formula path. sgma(3) is not touched.
            For i = 0 To 2
                If zy.sgma(i) = 1800 Then
                    ' skijun = 1 picks the K constant and any other value the G one; in every
                    ' branch the two give the same number.
                    If jk.skijun = 1 Then
                        zy.sgma(i) = SY295K
                    Else
                        zy.sgma(i) = SY295G
                    End If
                ElseIf zy.sgma(i) = 2700 Then
                    If jk.skijun = 1 Then
                        zy.sgma(i) = 270.0
                    Else
                        zy.sgma(i) = 270.0
                    End If
                ElseIf zy.sgma(i) = 2400 Then
                    If jk.skijun = 1 Then
                        zy.sgma(i) = SY390K
                    Else
                        zy.sgma(i) = SY390G
                    End If
                ElseIf zy.sgma(i) = 3600 Then
                    If jk.skijun = 1 Then
                        zy.sgma(i) = 352.5
                    Else
                        zy.sgma(i) = 352.5
                    End If
                ElseIf zy.sgma(i) = 1400 Then
                    If jk.skijun = 1 Then
                        zy.sgma(i) = SKY400K
                    Else
                        zy.sgma(i) = SKY400G
                    End If
                ElseIf zy.sgma(i) = 2100 Then
                    If jk.skijun = 1 Then
                        zy.sgma(i) = 210.0
                    Else
                        zy.sgma(i) = 210.0
                    End If

                ElseIf zy.sgma(i) = 1900 Then
                    If jk.skijun = 1 Then
                        zy.sgma(i) = SKY490K
                    Else
                        zy.sgma(i) = SKY490G
                    End If
                ElseIf zy.sgma(i) = 2850 Then
                    If jk.skijun = 1 Then
                        zy.sgma(i) = 277.5
                    Else
                        zy.sgma(i) = 277.5
                    End If
                Else
                    ' General case: 1500 gives 1500 × 9.807 / 100 = 147.105, passed to marume with
                    ' one digit.
                    zy.sgma(i) = marume(zy.sgma(i) * 9.807 / 100, 1)
                End If
            Next

            ' Exactly 2.1 becomes 200.0 and exactly 3.5 becomes 34.3. Any other value combines
            ' mantissa and exponent: yng = 2.0 with yngx = 6 gives 2.0 × 10^6 × 9.807 / 10^5 =
            ' 196.14 before marume. Cal_Frk serves as the base 10 here.
            If zy.yng = 2.1 Then
                If jk.skijun = 1 Then
                    zy.yng = Yng_K
                Else
                    zy.yng = Yng_G
                End If
            ElseIf zy.yng = 3.5 Then
                zy.yng = Yng_PC
            Else
                zy.yng = marume(zy.yng * Cal_Frk ^ zy.yngx * 9.807 / 10 ^ 5, 1)
            End If
            ' The power of ten is now inside yng, so clearing yngx keeps the pair from carrying
            ' the exponent separately.
            zy.yngx = 0

            ' Same table and rules as for zy, applied to ky. A value added to one table is not
            ' seen by the other.
            For i = 0 To 2
                If ky.sgma(i) = 1800 Then
                    If jk.skijun = 1 Then
                        ky.sgma(i) = SY295K
                    Else
                        ky.sgma(i) = SY295G
                    End If
                ElseIf ky.sgma(i) = 2700 Then
                    If jk.skijun = 1 Then
                        ky.sgma(i) = 270.0
                    Else
                        ky.sgma(i) = 270.0
                    End If
                ElseIf ky.sgma(i) = 2400 Then
                    If jk.skijun = 1 Then
                        ky.sgma(i) = SY390K
                    Else
                        ky.sgma(i) = SY390G
                    End If
                ElseIf ky.sgma(i) = 3600 Then
                    If jk.skijun = 1 Then
                        ky.sgma(i) = 352.5
                    Else
                        ky.sgma(i) = 352.5
                    End If
                ElseIf ky.sgma(i) = 1400 Then
                    If jk.skijun = 1 Then
                        ky.sgma(i) = SKY400K
                    Else
                        ky.sgma(i) = SKY400G
                    End If
                ElseIf ky.sgma(i) = 2100 Then ' pc
                    If jk.skijun = 1 Then
                        ky.sgma(i) = 210.0
                    Else
                        ky.sgma(i) = 210.0
                    End If
                ElseIf ky.sgma(i) = 1900 Then
                    If jk.skijun = 1 Then
                        ky.sgma(i) = SKY490K
                    Else
                        ky.sgma(i) = SKY490G
                    End If
                ElseIf ky.sgma(i) = 2850 Then
                    If jk.skijun = 1 Then
                        ky.sgma(i) = 277.5
                    Else
                        ky.sgma(i) = 277.5
                    End If
                Else
                    ky.sgma(i) = marume(ky.sgma(i) * 9.807 / 100, 1)
                End If
            Next

            If ky.yng = 2.1 Then
                If jk.skijun = 1 Then
                    ky.yng = Yng_K
                Else
                    ky.yng = Yng_G
                End If
            ElseIf ky.yng = 3.5 Then
                ky.yng = Yng_PC
            Else
                ky.yng = marume(ky.yng * Cal_Frk ^ ky.yngx * 9.807 / 10 ^ 5, 1)
            End If
            ky.yngx = 0

            ' sji
            For n = 0 To kzh.count - 1
                ' Scales columns 0 to 4 for each pile row; with more than 31 piles this would
                ' index past the 31 rows of m_qu.
                For i = 0 To 4
                    sji.m_qu(n, i) = marume(sji.m_qu(n, i) * 9.807, 1)
                Next
            Next

            ' Layers with a positive friction angle mfai get flag 0 and unit weights scaled by 9.8
            ' with marume to 0 digits (18.0 → 176.4). All others, including mfai = 0, get flag 1
            ' and 9.80665 with 3 digits (1.8 → 17.65197). This replaces any mdsFlag set from the
            ' soil-type text by Get_Data_SoilDataset.
            If sds.count > 0 Then
                For j = 0 To sds.count - 1
                    If sds.mfai(j) > 0.0 Then
                        sds.mdsFlag(j) = 0
                        sds.sgnm(j) = marume(sds.sgnm(j) * 9.8, 0)
                        sds.hgnm(j) = marume(sds.hgnm(j) * 9.8, 0)
                    Else
                        sds.mdsFlag(j) = 1
                        sds.sgnm(j) = marume(sds.sgnm(j) * 9.80665, 3)
                        sds.hgnm(j) = marume(sds.hgnm(j) * 9.80665, 3)
                    End If
                    sds.c0(j) = marume(sds.c0(j) * 9.80665, 3)
                    sds.ck(j) = marume(sds.ck(j) * 9.80665, 3)
                    ' Kh and E0 are not rounded. Kh × 9.8 / 1000 × 10^6 equals Kh × 9800 (2.0 →
                    ' 19600), and E0 × 9.8 / 1000 × 10^4 equals E0 × 98 (30 → 2940).
                    sds.Kh(j) = sds.Kh(j) * 9.8 / 1000 * 10 ^ 6
                    sds.E0(j) = sds.E0(j) * 9.8 / 1000 * 10 ^ 4

                Next
            End If
            ' Same rules for jds; the tds tables receive no conversion in this method.
            If jds.count > 0 Then
                For j = 0 To jds.count - 1
                    If jds.mfai(j) > 0.0 Then
                        jds.mdsFlag(j) = 0
                        jds.sgnm(j) = marume(jds.sgnm(j) * 9.8, 0)
                        jds.hgnm(j) = marume(jds.hgnm(j) * 9.8, 0)
                    Else
                        jds.mdsFlag(j) = 1
                        jds.sgnm(j) = marume(jds.sgnm(j) * 9.80665, 3)
                        jds.hgnm(j) = marume(jds.hgnm(j) * 9.80665, 3)
                    End If
                    jds.c0(j) = marume(jds.c0(j) * 9.80665, 3)
                    jds.ck(j) = marume(jds.ck(j) * 9.80665, 3)
                    jds.Kh(j) = jds.Kh(j) * 9.8 / 1000 * 10 ^ 6
                    jds.E0(j) = jds.E0(j) * 9.8 / 1000 * 10 ^ 4
                Next
            End If


            ' Only blocks with a positive no are converted. A first unit weight above 2.0 selects
            ' factor 9.81 with one digit (18.0 → 176.58); otherwise 9.8 with none (1.8 → 17.64).
            ' The test looks only at gnm(i, 0) but decides all three columns, and column 3 is
            ' never scaled.
            If jbd.count > 0 Then
                For i = 0 To jbd.count - 1
                    If jbd.no(i) > 0 Then
                        If jbd.gnm(i, 0) > 2.0 Then
                            jbd.gnm(i, 0) = marume(jbd.gnm(i, 0) * 9.81, 1)
                            jbd.gnm(i, 1) = marume(jbd.gnm(i, 1) * 9.81, 1)
                            jbd.gnm(i, 2) = marume(jbd.gnm(i, 2) * 9.81, 1)
                        Else
                            jbd.gnm(i, 0) = marume(jbd.gnm(i, 0) * 9.8, 0)
                            jbd.gnm(i, 1) = marume(jbd.gnm(i, 1) * 9.8, 0)
                            jbd.gnm(i, 2) = marume(jbd.gnm(i, 2) * 9.8, 0)
                        End If
                    End If
                Next

            End If

            ' Multiplies by Cal_Frk, so 5 becomes 50. On the next line, sig28 = 240 gives 240 ×
            ' 9.8 / 100 = 23.52, passed to marume with no digits.
            ad.Nqu = ad.Nqu * Cal_Frk

            jk.sig28 = marume(jk.sig28 * 9.8 / 100, 0)

            ' From here the method writes fixed settings and replaces whatever the file held:
            ' snd_mr, pdw_sw, the yt length fields, and s_alp(0) and s_alp(1).
            cl.js.snd_mr = 1

            cl.js.pdw_sw = 2

            cl.yt.lh = 0.0
            cl.yt.lnsw = 0
            cl.yt.dlen = 0.0
            cl.yt.mtsw = 1
            '
            cl.ds.s_alp(0) = 0.0
            cl.ds.s_alp(1) = 0.0

            ' 杭頭荷重
            If kui_count > 0 Then
                ' Pile-head loads are zeroed for each placed pile; with kui_count = 0 they keep
                ' their values.
                For n = 0 To kzh.count - 1
                    tob.pw(n) = 0.0
                    tob.pwd(n) = 0.0
                Next
            End If

            ' ktcase is forced to 1, and kntsw(0) to kntsw(3) are cleared; kntsw(4) is untouched.
            jk.ktcase = 1

            For i = 0 To 3
                gjd.kntsw(i) = 0
            Next
            ' The factor table is overwritten with fixed pairs. Only indices 0 and 1 of the
            ' three-entry arrays are set, and gnmb(0) to gnmb(3) of its five entries.
            gjd.gnmb(0) = 1.3
            gjd.gnmb(1) = 1.0
            gjd.gnmb(2) = 1.15
            gjd.gnmb(3) = 1.3
            gjd.gnmm = 1.3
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


            ' Sets rows 0 to 2 and columns 0 to 2 of e_kju to 1; columns 3 to 5 keep their values.
            For j = 0 To 2
                For n = 0 To 2
                    gjd.e_kju(j, n) = 1 ' 1:する
                Next
            Next

            ' Tzi(0) to Tzi(3) get SW set to 1 from index 0 through count inclusive, that is count
            ' + 1 entries (count 3 sets 0 to 3). Tzi(4) is skipped. A count above 100 would index
            ' past the 101 SW entries.
            For i = 0 To 3
                nn = Tzi(i).count
                For j = 0 To nn
                    Tzi(i).SW(j) = 1
                Next
            Next

            ' 腹起し
            nn = Hrs.count
            ' Same inclusive range for Hrs; HOS is not touched.
            For j = 0 To nn
                Hrs.SW(j) = 1
            Next

        End Sub
    End Structure

    ''' <summary>
    ''' No arrays and no Init. Cnv_SI_Data multiplies Nqu by Cal_Frk.
    ''' </summary>
    Public Structure Add_Data
        Public Nqu As Double

        Public Zlsw As Integer

        Public msw As Integer
    End Structure

    ''' <summary>
    ''' Scalars only, so WTN_data.Init has nothing to size here.
    ''' </summary>
    Public Structure Denkbou_Joken
        Public ebsw As Integer
        Public ebp As Double
        Public eb_year As Integer

    End Structure

    Public Structure FormState
        Public Cal As Integer   ' 0: 計算前　　その他、計算後
        Public Dirty As Integer ' 0: 更新無し　その他：要、更新

    End Structure

    '
    ' ピクチャーボックス描画設定用
    '
    Public Structure Picture_Disp
        Public scl As Double    '描画倍率
        Public kx As Double     '横の描画倍率
        Public ky As Double     '縦の描画倍率
        Public Gx As Integer
        Public Gy As Integer

    End Structure

    ''' <summary>
    ''' Scalars only; WTN_data.Init does not touch this member.
    ''' </summary>
    Public Structure Taizai_Joken
        Public tai_sw As Integer   ' 隣接断面タイプ 0無し　1あり
        Public tirdd_sw As Integer

        Public tdist As Double
        Public tkaku As Double
        Public sw_TysTyk As Integer
    End Structure

    ''' <summary>
    ''' Program-wide error slots, declared without initial values, so they start as 0 and Nothing.
    ''' </summary>
    Public ErrIndex As Integer
    Public ErMsgMoji As String
    Public ErMsgTitl As String

    ''' <summary>
    ''' The single data-set instance. WTN.Init() and WTN.Cnv_SI_Data() act on this field directly,
    ''' while assigning WTN to a local variable gives a copy whose arrays are still shared with it.
    ''' </summary>
    Public WTN As WTN_data

    Public sw_SL As Integer
    Public sw_Mnt_SNT As Integer
    Public sw_Hon_Kui As Integer
    Public sw_DAlh_zs As Integer
    Public sw_Kyit_dm As Integer
    Public sw_halp_cl As Integer

    Public sw_NDs As Integer
    Public sw_BbrH_cl As Integer

    Public BlkName As String
    Public ButtonSw As Integer
    Public KentMu As Double
    Public Tana_MLeft As Double
    Public Tana_MTop As Double
    Public JYO_JSN_SW As Integer
    Public frmMainName As String
    Public Base_BackColor As System.Drawing.Color

    Public Jmenu_Sw As Integer


    ''' <summary>
    ''' These selection arrays are not sized in this module, so they stay Nothing until something
    ''' ReDims them.
    ''' </summary>
    Public Slno() As Integer
    Public SLsw() As Integer
    Public Slcount As Integer

    Public blk() As Integer
    Public Bkcount As Integer
    Public Blk_No As Integer
    Public Knt_No As Integer

    ''' <summary>
    ''' Like Slno and blk, these arrays and the Sd* arrays below are declared without a size here.
    ''' </summary>
    Public Sbno() As Integer ' 上載荷重のブロック　法面
    Public Sbsw() As Integer ' 上載荷重のブロック　法面
    Public Sbcount As Integer

    Public Sdno() As Integer ' 上載荷重のブロック　法面
    Public Sdsw() As Integer ' 上載荷重のブロック　法面
    Public Sdcount As Integer

    Public DOS_DSP_SW As Integer

    Public g_Ds2_Kh As Double
    Public g_ActiveKIndex As Double


    Public inp_Kui_Flg As Boolean


#Region " for Client op "
    ' for Client op

#Region " for 地盤データセット用添字格納 "
    Public kyit_addno As Integer
    ''' <summary>
    ''' A separate Yaita_Data, outside WTN; its arrays exist only after Npcya.Init(), which gives
    ''' them 101 entries.
    ''' </summary>
    Public Npcya As Yaita_Data

    Public pcyit_addno As Integer

#End Region

#End Region

End Module
