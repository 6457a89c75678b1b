Imports System.IO
Imports System.Runtime.CompilerServices

''' <summary>
''' The input pages of the main window: what is typed on a page is in the design (WTN) once the
''' user leaves it through the toolbar (GetTabData of the page left, SetTabData of the next) and
''' shows again on return. Then the 設定 dialogs: sheet piles and wales added by hand and by
''' import, and a name given twice refused. SectionFiles/zpile.KYT holds one Z-type sheet pile in
''' the .KYT reader's layout; DesignFiles/sample.hos holds two wales.
''' </summary>
Public Class PageTests
    Private Shared ReadOnly Property Main As frmMain
        Get
            Return Global.SOLLAZA.My.MyProject.Forms.frmMain
        End Get
    End Property
    Private Shared ReadOnly Property Forms As Global.SOLLAZA.My.MyProject.MyForms
        Get
            Return Global.SOLLAZA.My.MyProject.Forms
        End Get
    End Property
    Private Shared Function Sample(name As String, <CallerFilePath> Optional here As String = "") As String
        ' CallerFilePath makes the compiler pass this source file's path, so sample files are
        ' found beside the test sources whatever the working folder.
        Return Path.Combine(Path.GetDirectoryName(here), name)
    End Function
    Private Shared Function Buttons() As ToolStripButton()
        With Main
            ' Index n is page n's button, the same numbering that Open, AwayAndBack and the pages
            ' array use; checking a button shows its page.
            Return { .Tool_Bt00, .Tool_Bt01, .Tool_Bt02, .Tool_Bt03, .Tool_Bt04, .Tool_Bt05, .Tool_Bt06, .Tool_Bt07, .Tool_Bt08, .Tool_Bt09, .Tool_Bt10, .Tool_Bt11}
        End With
    End Function

    ''' <summary>A new design with page n shown.</summary>
    Private Shared Sub Open(n As Integer)
        Main.MenuItem_New.PerformClick()
        Buttons()(n).Checked = True
    End Sub
    ''' <summary>Leaves page n for another page, checks the design there, and comes back.</summary>
    Private Shared Sub AwayAndBack(n As Integer, stored As Action)
        ' Page 0 goes to page 1 and every other page goes to page 0, so a different button is
        ' always checked to leave n. Checking n again fills it afresh from the design.
        Buttons()(If(n = 0, 1, 0)).Checked = True
        stored()
        Buttons()(n).Checked = True
    End Sub
    ''' <summary>Types rows into a grid from its first row; Nothing leaves a cell as it is.</summary>
    Private Shared Sub TypeIn(grid As DataGridView, ParamArray rows As String()())
        For r = 0 To rows.Length - 1
            ' A Nothing row, or a Nothing cell in a row, keeps what the grid held; the rest is
            ' assigned to Value directly as a string, without opening an editor.
            If rows(r) Is Nothing Then Continue For
            For c = 0 To rows(r).Length - 1
                If rows(r)(c) IsNot Nothing Then grid.Rows(r).Cells(c).Value = rows(r)(c)
            Next
        Next
    End Sub
    Private Shared Iterator Function All(c As Control) As IEnumerable(Of Control)
        ' Depth first, each control before its children, so controls inside panels and tabs are
        ' found too.
        For Each x As Control In c.Controls
            Yield x
            For Each y In All(x)
                Yield y
            Next
        Next
    End Function
    ''' <summary>The first cells of a grid row, joined with "|".</summary>
    Private Shared Function Shown(grid As DataGridView, r As Integer, cells As Integer) As String
        ' CStr turns each value into text, so an empty cell adds an empty field, as in "|" for two
        ' empty cells.
        Return String.Join("|", Enumerable.Range(0, cells).Select(Function(c) CStr(grid.Rows(r).Cells(c).Value)))
    End Function

    <Fact>
    Public Sub EveryPageOpensFromItsToolbarButtonAndItsMenuItem()
        ' No exception may reach Harness.Errors while the pages are switched.
        Dim before = Harness.Errors.Count
        OnUi(Sub()
                 Main.MenuItem_New.PerformClick()
                 Dim pages As Control() = {Main.Tab_C000, Forms.FrmM_CalJkn.Tab_C001, Forms.FrmM_JbkDat.Tab_C002, Forms.FrmM_YitSgn.Tab_C003,
                     Forms.FrmM_TziSgn.Tab_C004, Forms.FrmM_KuiSun.Tab_C005, Forms.FrmM_FskSgn.Tab_C006, Forms.FrmM_DosJkn.Tab_C007,
                     Forms.FrmM_OthGyk.Tab_C008, Forms.FrmM_GnkJkn.Tab_C009, Forms.FrmM_MskDat.Tab_C010, Forms.FrmM_NinDos.Tab_C011}
                 Dim items = {Main.MenuItem_Input000, Main.MenuItem_Input001, Main.MenuItem_Input002, Main.MenuItem_Input003, Main.MenuItem_Input004, Main.MenuItem_Input005,
                     Main.MenuItem_Input006, Main.MenuItem_Input007, Main.MenuItem_Input008, Main.MenuItem_Input009, Main.MenuItem_Input010, Main.MenuItem_Input011}
                 For n = 0 To 11
                     ' Another page is shown first ((n + 1) Mod 12, page 0 after page 11), so the
                     ' menu item, and then the toolbar button, must really switch pages; each time
                     ' exactly one page may be visible.
                     Buttons()((n + 1) Mod 12).Checked = True
                     items(n).PerformClick()
                     Assert.True(pages(n).Visible AndAlso Buttons()(n).Checked, "menu item " & n)
                     Buttons()((n + 1) Mod 12).Checked = True
                     Buttons()(n).Checked = True
                     Assert.True(pages(n).Visible, "toolbar button " & n)
                     Assert.Equal(1, pages.Count(Function(p) p.Visible))
                 Next
             End Sub)
        Assert.Equal(before, Harness.Errors.Count)
    End Sub

    <Fact>
    Public Sub BasicConditionsRoundTrip()
        OnUi(Sub()
                 Open(0)
                 Main.Txt_gm0000.Text = "試験岸壁"
                 Main.Rbt_gm0001.Checked = True
                 Main.Txt_gm0004.Text = "12.5"
                 Main.Rbt_sf0001.Checked = True
                 Main.Txt_bk0011.Text = "1.2"
                 AwayAndBack(0, Sub()
                                    ' Rbt_gm0001 is stored as skijun = 1 and Rbt_sf0001 as fsw =
                                    ' 2; on return the numbers come back formatted, 12.5 as
                                    ' "12.50" and 1.2 as "1.20".
                                    Assert.Equal({"試験岸壁", "1", "12.5", "2", "1.2"},
                                                 {WTN.jk.gname, CStr(WTN.jk.skijun), CStr(WTN.jk.tn_tei), CStr(WTN.SFE.fsw), CStr(WTN.BKS.YNT.mG(0))})
                                End Sub)
                 Assert.Equal({"試験岸壁", "12.50", "1.20"}, {Main.Txt_gm0000.Text, Main.Txt_gm0004.Text, Main.Txt_bk0011.Text})
                 Assert.True(Main.Rbt_gm0001.Checked And Main.Rbt_sf0001.Checked)
             End Sub)
    End Sub

    <Fact>
    Public Sub CalculationConditionsRoundTrip()
        OnUi(Sub()
                 Open(1)
                 Dim f = Forms.FrmM_CalJkn
                 ' 仮想海底面位置 (under 全面, whose group 差分 greys): 任意指定 opens its level boxes,
                 ' つりあい位置 (worked out) greys them, on a click and when the page is filled again.
                 f.Rbt_gm0100.Checked = True
                 f.Rbt_gm0106.Checked = True
                 Assert.True(f.Gpb_gm0308.Enabled)
                 f.Rbt_gm0105.Checked = True
                 Assert.False(f.Gpb_gm0308.Enabled)
                 f.Rbt_gm0106.Checked = True
                 f.Rbt_gm0101.Checked = True
                 f.Txt_gm0105.Text = "3.5"
                 f.Txt_gm0133.Text = "25"
                 ' Rbt_gm0101 is stored as calsw = 2, along with dlen 3.5 and Nqu 25. Rbt_gm0105
                 ' is checked while the page is away, so the checks below show the page was
                 ' refilled from the design.
                 AwayAndBack(1, Sub()
                                    Assert.Equal({2.0, 3.5, 25.0}, {WTN.cl.yt.calsw, WTN.cl.yt.dlen, WTN.ad.Nqu})
                                    f.Rbt_gm0105.Checked = True ' the design's 任意指定 is set again on return
                                End Sub)
                 Assert.True(f.Rbt_gm0101.Checked)
                 Assert.Equal({"3.50", "25.0"}, {f.Txt_gm0105.Text, f.Txt_gm0133.Text})
                 f.Rbt_gm0100.Checked = True
                 Assert.True(f.Gpb_gm0308.Enabled)

                 ' 津波引波時, greyed under 港湾基準(H30), opens again under 港湾基準(H11).
                 For Each standard In {Main.Rbt_gm0000, Main.Rbt_gm0001}
                     ' Each pass sets the standard on page 0 and then shows page 1, so
                     ' Txt_gm0102's state comes from page 1 being filled again; it is enabled only
                     ' under Rbt_gm0001.
                     Main.Tool_Bt00.Checked = True
                     standard.Checked = True
                     Main.Tool_Bt01.Checked = True
                     Assert.Equal(standard Is Main.Rbt_gm0001, f.Txt_gm0102.Enabled)
                 Next
             End Sub)
    End Sub

    <Fact>
    Public Sub SuperstructurePatternRoundTrip()
        OnUi(Sub()
                 Open(2)
                 Forms.FrmM_JbkDat.Opt_gm0211.Checked = True
                 ' Opt_gm0211 is stored as sw_Blk_dv = 1.
                 AwayAndBack(2, Sub() Assert.Equal(1, WTN.jk.sw_Blk_dv))
                 Assert.True(Forms.FrmM_JbkDat.Opt_gm0211.Checked)
                 ' 新規 keeps sw_Blk_dv (the template holds none): it is put back for the other tests.
                 Forms.FrmM_JbkDat.Opt_gm0210.Checked = True
                 ' Leaving page 2 writes the reset choice back into the design.
                 Main.Tool_Bt00.Checked = True
             End Sub)
    End Sub

    <Fact>
    Public Sub FrontSheetPileRoundTrip()
        OnUi(Sub()
                 Open(3)
                 Dim f = Forms.FrmM_YitSgn
                 f.Rbt_gm0301.Checked = True
                 f.Txt_gm0303.Text = "205000"
                 f.lst_yit.SetItemChecked(3, True)
                 ' Row 0 picks a pipe joint and leaves column 3 untouched; row 1 picks 継手有効間隔入力
                 ' and gives the spacing 200 in column 3.
                 TypeIn(f.GridofKyit, {"800", "12", "パイプ型(P-T型)[φ165.2×t9.0]", Nothing, "100000", "2500", "150"},
                                    {"1000", "14", "継手有効間隔入力", "200", "200000", "4000", "180"})
                 AwayAndBack(3, Sub()
                                    Assert.Equal(2, WTN.zy.yit_sw)
                                    Assert.Equal(205000.0, WTN.zy.yng)
                                    ' Item 3's Nya.no must be among the first kycc entries of
                                    ' ny.kyno once the page is left.
                                    Assert.Contains(WTN.Nya.no(3), WTN.ny.kyno.Take(WTN.ny.kycc))
                                    With WTN.zky
                                        ' The design reads back count 2, gk(0) = 800, tg(0) = 2
                                        ' for the pipe joint, tg(1) = 0 for 継手有効間隔入力, ty(1) = 200
                                        ' and m_I(1) = 200000.
                                        Assert.Equal({2.0, 800, 2, 0, 200, 200000}, {.count, .gk(0), .tg(0), .tg(1), .ty(1), .m_I(1)})
                                    End With
                                End Sub)
                 Assert.True(f.Rbt_gm0301.Checked And f.lst_yit.GetItemChecked(3))
                 Assert.Equal("205000.0", f.Txt_gm0303.Text)
                 Assert.Equal("1000.0|14.0|継手有効間隔入力|200.0|200000|4000|180.0", Shown(f.GridofKyit, 1, 7))
                 ' Row 0 is checked only up to the joint's prefix, so the rest of the joint text
                 ' and the locked column 3 are not pinned.
                 Assert.StartsWith("800.0|12.0|パイプ型(P-T型)", Shown(f.GridofKyit, 0, 7))
             End Sub)
    End Sub

    <Fact>
    Public Sub TieAndWaleRoundTrip()
        OnUi(Sub()
                 Open(4)
                 Dim f = Forms.FrmM_TziSgn
                 f.Rbt_gm0401.Checked = True
                 f.Txt_gm0400.Text = "2.4"
                 f.ChkLst_TaiBl.SetItemChecked(1, False)
                 ' Unchecking a wale clears 全選択 too, as the list's click does.
                 f.ChkLst_Hroks.SetItemChecked(2, False)
                 f.ChkLst_Hroks.SelectedIndex = 2
                 AwayAndBack(4, Sub()
                                    Assert.Equal({2.0, 2.4}, {WTN.tai.tai_sw, WTN.tai.tdist})
                                    ' The design holds Tzi(1).SW(1) = 0 and SW(2) = 1, and Hrs.SW
                                    ' begins 0, 1, 0. On return, items 0 and 2 of ChkLst_Hroks are
                                    ' unchecked and item 1 is checked.
                                    Assert.Equal({0, 1}, {WTN.Tzi(1).SW(1), WTN.Tzi(1).SW(2)})
                                    Assert.Equal({0, 1, 0}, WTN.Hrs.SW.Take(3))
                                End Sub)
                 Assert.True(f.Rbt_gm0401.Checked)
                 Assert.Equal("2.40", f.Txt_gm0400.Text)
                 Assert.False(f.ChkLst_TaiBl.GetItemChecked(1) Or f.ChkLst_Hroks.GetItemChecked(2) Or f.ChkLst_Hroks.GetItemChecked(0))
                 Assert.True(f.ChkLst_Hroks.GetItemChecked(1))
             End Sub)
    End Sub

    <Fact>
    Public Sub PileDimensionsRoundTrip()
        OnUi(Sub()
                 Open(5)
                 Dim f = Forms.FrmM_KuiSun
                 f.Rbt_gm0551.Checked = True
                 ' Row 1 leaves columns 4 to 8 as they are and sets column 9 to SKK490, which the
                 ' design holds as zs1(1) = 2; Rbt_gm0551 is stored as m_max_masatsufi = 1.
                 TypeIn(f.GridofkuiShgn, {"1.5", "20", "800", "12"}, {"6.5", "22", "900", "14", Nothing, Nothing, Nothing, Nothing, Nothing, "SKK490"})
                 AwayAndBack(5, Sub()
                                    Assert.Equal(1, WTN.sji.m_max_masatsufi)
                                    With WTN.kzh
                                        Assert.Equal({1.5, 6.5, 20, 22, 800, 900, 14, 2}, {.kyori(0), .kyori(1), .klen(0), .klen(1), .kd(0), .kd(1), .kt1(1), .zs1(1)})
                                    End With
                                End Sub)
                 Assert.True(f.Rbt_gm0551.Checked)
                 ' Each column has its own format: two decimals in columns 0 and 1 and one decimal
                 ' in columns 2 and 3.
                 Assert.Equal("1.50|20.00|800.0|12.0", Shown(f.GridofkuiShgn, 0, 4))
                 Assert.Equal("6.50|22.00|900.0|14.0", Shown(f.GridofkuiShgn, 1, 4))
                 Assert.Equal("SKK490", f.GridofkuiShgn.Rows(1).Cells(9).Value)
             End Sub)
    End Sub

    <Fact>
    Public Sub CorrosionRoundTrip()
        OnUi(Sub()
                 Open(6)
                 Dim f = Forms.FrmM_FskSgn
                 f.Txt_gm0600.Text = "0.15"
                 f.Rbt_gm0603.Checked = True
                 f.Txt_gm0609.Text = "0.04"
                 ' Rbt_gm0603 is stored as danmen_sw = 1 and Txt_gm0609 as rfs.fs(2); both boxes
                 ' come back with three decimals.
                 AwayAndBack(6, Sub() Assert.Equal({0.15, 1, 0.04}, {WTN.zfs.fs(0), WTN.zfs.danmen_sw, WTN.rfs.fs(2)}))
                 Assert.Equal({"0.150", "0.040"}, {f.Txt_gm0600.Text, f.Txt_gm0609.Text})
                 Assert.True(f.Rbt_gm0603.Checked)
             End Sub)
    End Sub

    <Fact>
    Public Sub SoilConditionsRoundTrip()
        OnUi(Sub()
                 Open(7)
                 Dim f = Forms.FrmM_DosJkn
                 ' Typing into the 主働 grid is in GridTests; here the 受働 grid.
                 f.Rbt_gm0701.Checked = True
                 f.Txt_gm0700.Text = "1.5"
                 ' The rows go to jds.lv, sgnm and mfai. On return the levels show two decimals,
                 ' columns 2 and 3 show three, and column 4 shows one.
                 TypeIn(f.GridofJdos, {"1", "砂質土", "18", "20", "34"}, {"-12", "砂質土", "19", "21", "36"})
                 AwayAndBack(7, Sub()
                                    Assert.Equal({1.0, 1.5}, {WTN.sds.sw_Tosht, WTN.kui.mTau})
                                    With WTN.jds
                                        Assert.Equal({1.0, -12, 19, 36}, {.lv(0), .lv(1), .sgnm(1), .mfai(1)})
                                    End With
                                End Sub)
                 Assert.True(f.Rbt_gm0701.Checked)
                 Assert.Equal("1.50", f.Txt_gm0700.Text)
                 Assert.Equal("1.00|砂質土|18.000|20.000|34.0", Shown(f.GridofJdos, 0, 5))
                 Assert.Equal("-12.00|砂質土|19.000|21.000|36.0", Shown(f.GridofJdos, 1, 5))
             End Sub)
    End Sub

    <Fact>
    Public Sub OtherLoadsRoundTrip()
        OnUi(Sub()
                 Open(8)
                 Dim f = Forms.FrmM_OthGyk
                 ' The box is set to the opposite of its current state, so the test changes it
                 ' whatever page 8 started with; the design holds sw_kui_josai as 1 or 0 to match.
                 Dim check = Not f.Chk_gm0800.Checked
                 f.Txt_gm0800.Text = "1.5"
                 f.Chk_gm0800.Checked = check
                 TypeIn(f.GridofHkg, {"係船力", "10", "2", "5", "3"}, {"防舷材反力", "0", "0", "40", "1.5"})
                 ' SelectedIndex 2 is read into the design as gjd.e_kju(0, 1) = 3, and the two
                 ' typed rows as gcnt(0) = 2.
                 f.Cmb_gm0801.SelectedIndex = 2
                 AwayAndBack(8, Sub()
                                    With WTN.eg
                                        Assert.Equal({1.5, If(check, 1, 0), 2}, {.josai_X(0), .sw_kui_josai, .gcnt(0)})
                                        Assert.Equal({"係船力", "防舷材反力"}, {.gname(0, 0), .gname(0, 1)})
                                        Assert.Equal({10.0, 2, 40, 1.5}, {.gv(0, 0), .Gx(0, 0), .gh(0, 1), .Gy(0, 1)})
                                    End With
                                    Assert.Equal(3, WTN.gjd.e_kju(0, 1))
                                End Sub)
                 Assert.Equal({"1.50", CStr(check)}, {f.Txt_gm0800.Text, CStr(f.Chk_gm0800.Checked)})
                 Assert.Equal("係船力|10.000|2.000|5.000|3.000", Shown(f.GridofHkg, 0, 5))
                 Assert.Equal("防舷材反力|0.000|0.000|40.000|1.500", Shown(f.GridofHkg, 1, 5))
                 Assert.Equal(2, f.Cmb_gm0801.SelectedIndex)
             End Sub)
    End Sub

    <Fact>
    Public Sub LimitStateFactorsRoundTrip()
        OnUi(Sub()
                 Open(9)
                 Dim f = Forms.FrmM_GnkJkn
                 f.Txt_gm0900.Text = "1.3"
                 f.Txt_gm0918.Text = "1.35"
                 ' Txt_gm0900 goes to gnmb(0) and Txt_gm0918 to e_gnmfl(1).
                 AwayAndBack(9, Sub() Assert.Equal({1.3, 1.35}, {WTN.gjd.gnmb(0), WTN.gjd.e_gnmfl(1)}))
                 Assert.Equal({"1.30", "1.35"}, {f.Txt_gm0900.Text, f.Txt_gm0918.Text})
             End Sub)
    End Sub

    ''' <summary>
    ''' 模式図 takes no input (GetTabData reads nothing for it); it shows what the other pages hold,
    ''' here the soil-row switch that appears once 杭毎に土質定数を設定する is checked on 土質条件.
    ''' </summary>
    <Fact>
    Public Sub SchematicShowsWhatAnotherPageHolds()
        OnUi(Sub()
                 Open(7)
                 Forms.FrmM_DosJkn.Chk_gm0700.Checked = True
                 ' Pnl_Doshitsu on page 10 follows Chk_gm0700 once page 7 has been left: it is
                 ' shown while the box is checked and hidden after the uncheck.
                 Main.Tool_Bt10.Checked = True
                 Assert.True(Forms.FrmM_MskDat.Pnl_Doshitsu.Visible)
                 ' Leaving page 10 for page 0 still finds m_KuiDFlag = 1 as set from page 7.
                 AwayAndBack(10, Sub() Assert.Equal(1, WTN.jk.m_KuiDFlag))
                 Main.Tool_Bt07.Checked = True
                 Forms.FrmM_DosJkn.Chk_gm0700.Checked = False
                 Main.Tool_Bt10.Checked = True
                 Assert.False(Forms.FrmM_MskDat.Pnl_Doshitsu.Visible)
             End Sub)
    End Sub

    ''' <summary>The first case page (矢板の検討, 主働側, 永続状態) of 任意土圧.</summary>
    <Fact>
    Public Sub ArbitraryEarthPressureRoundTrip()
        OnUi(Sub()
                 Open(11)
                 Dim page = Forms.FrmM_NinDos.Tab_C011
                 ' Controls.Find with True searches every nested container, and (0) takes the
                 ' first control of that name on the page.
                 Dim opt = DirectCast(page.Controls.Find("Opt_gm051", True)(0), RadioButton)
                 Dim grid = DirectCast(page.Controls.Find("GridofDList", True)(0), DataGridView)
                 ' Checking Opt_gm051 enables the grid. The rows are stored in
                 ' NDs(0).NLt(0).Dkt(0) as NDsw 1 and count 2, with columns 0 to 3 read as lvu,
                 ' lvd, Psu and Psd.
                 opt.Checked = True
                 TypeIn(grid, {"3", "-2", "10", "12"}, {"-2", "-9", "12", "20"})
                 AwayAndBack(11, Sub()
                                     With WTN.NDs(0).NLt(0).Dkt(0)
                                         Assert.Equal({1.0, 2, 3, -9, 12, 20}, {.NDsw, .count, .lvu(0), .lvd(1), .Psu(1), .Psd(1)})
                                     End With
                                 End Sub)
                 Assert.True(opt.Checked And grid.Enabled)
                 Assert.Equal("3.00|-2.00|10.000|12.000", Shown(grid, 0, 4))
                 Assert.Equal("-2.00|-9.00|12.000|20.000", Shown(grid, 1, 4))
                 ' The layer button lists the template's three layers; a row typed below them is
                 ' emptied, so that it is not read as a fourth.
                 TypeIn(grid, Nothing, Nothing, Nothing, {"-30", "-40", "1", "2"})
                 DirectCast(page.Controls.Find("Btn_gm0400", True)(0), Button).PerformClick()
                 ' After Btn_gm0400, the first row starts "1.00|-7.50" and row 3 is empty in both
                 ' checked columns.
                 Assert.Equal("1.00|-7.50", Shown(grid, 0, 2))
                 Assert.Equal("|", Shown(grid, 3, 2))
                 ' 新規 keeps 任意土圧 (the template holds none): it is emptied again for the other tests.
                 TypeIn(grid, {"", "", "", ""}, {"", "", "", ""}, {"", "", "", ""}, {"", "", "", ""})
                 ' Opt_gm050, followed by leaving for page 0, stores the emptied grid.
                 DirectCast(page.Controls.Find("Opt_gm050", True)(0), RadioButton).Checked = True
                 Main.Tool_Bt00.Checked = True
             End Sub)
    End Sub

    ''' <summary>
    ''' Handles the add dialog T: act runs once it has opened (through BeginInvoke, so that the
    ''' message boxes and the open-file dialog it brings up are answered too); if act fails, the
    ''' dialog is closed so that the test goes on. Mono's open-file dialog is answered with file.
    ''' </summary>
    Private Shared Function Dialog(Of T As Form)(act As Action(Of T), Optional file As String = Nothing) As Func(Of Form, Boolean)
        Return Function(f)
                   ' For the dialog T, act is put off with BeginInvoke so that Tick returns first
                   ' and can answer whatever act opens. Returning True keeps Harness from setting
                   ' DialogResult itself. Whether act finishes or throws, Finally sets Cancel on
                   ' the dialog if it is not yet disposed.
                   If TypeOf f Is T Then
                       f.BeginInvoke(Sub()
                                         Try
                                             act(DirectCast(f, T))
                                         Finally
                                             If Not f.IsDisposed Then f.DialogResult = DialogResult.Cancel
                                         End Try
                                     End Sub)
                       Return True
                   End If
                   ' Any other form is treated as the open-file dialog only when a file was given
                   ' and the form has a DropDown-style combo somewhere inside and an AcceptButton.
                   ' The path goes into the combo's text after its list is cleared, and the accept
                   ' is clicked after Tick returns.
                   Dim name = All(f).OfType(Of ComboBox)().FirstOrDefault(Function(c) c.DropDownStyle = ComboBoxStyle.DropDown)
                   ' Returning False leaves message boxes to the queued answers or OK.
                   If file Is Nothing OrElse name Is Nothing OrElse f.AcceptButton Is Nothing Then Return False
                   name.Items.Clear()
                   name.Text = file
                   f.BeginInvoke(Sub() f.AcceptButton.PerformClick())
                   Return True
               End Function
    End Function
    ''' <summary>The designer hides the dialogs' import button; it is shown to reach the import.</summary>
    Private Shared Sub Import(button As Button)
        ' Button.PerformClick does nothing on a button that cannot be selected, and a hidden one
        ' cannot be selected, so it is shown first.
        button.Visible = True
        button.PerformClick()
    End Sub

    <Fact>
    Public Sub SheetPilesAddedByHandAndFromAKytFileJoinTheFrontSheetPileList()
        Dim imported = ""
        ' Handler is set outside OnUi and cleared in Finally, so it answers only the dialogs
        ' opened by MenuItem_APD00.
        Handler = Dialog(Of frmAPDKouYaita)(
            Sub(d)
                Import(d.Btn_Import)
                ' This is read straight after the import: row 0 holds the pile from zpile.KYT, and
                ' the typed pile goes into row 1.
                imported = Shown(d.GridofAPDKKnY, 0, 6)
                TypeIn(d.GridofAPDKKnY, Nothing, {"手入力Ｕ形", "Ｕ形矢板", "30000", "1500", "600", "200.0"})
                d.Btn_OK.PerformClick()
            End Sub, Sample("SectionFiles/zpile.KYT"))
        Try
            OnUi(Sub()
                     Main.MenuItem_New.PerformClick()
                     Main.MenuItem_APD00.PerformClick()
                 End Sub)
        Finally
            Handler = Nothing
        End Try
        Assert.Equal("追加Ｚ形矢板|Ｚ形矢板|55000|2500|700|220.0", imported)
        OnUi(Sub()
                 ' Main.Enabled shows that the main window is usable again after the dialogs.
                 Assert.True(Main.Enabled)
                 With WTN.Nya
                     ' Entries with dsw = 1 are the added piles, in the order added: the imported
                     ' one with ysw 1 and the typed one with ysw 0. The file's ii, ZZ, W and m_A
                     ' are kept as numbers.
                     Dim added = Enumerable.Range(0, .count).Where(Function(i) .dsw(i) = 1).ToList()
                     Assert.Equal({"追加Ｚ形矢板", "手入力Ｕ形"}, added.Select(Function(i) .nm(i)))
                     Assert.Equal({1, 0}, added.Select(Function(i) .ysw(i)))
                     Assert.Equal({55000.0, 2500, 700, 220}, { .ii(added(0)), .ZZ(added(0)), .W(added(0)), .m_A(added(0))})
                 End With
                 Main.Tool_Bt03.Checked = True
                 ' The last two items of lst_yit on page 3 are the added piles, each showing its
                 ' type after an asterisk.
                 Dim list = Forms.FrmM_YitSgn.lst_yit.Items.Cast(Of String)().Reverse().Take(2).Reverse().ToList()
                 Assert.StartsWith("追加Ｚ形矢板", list(0))
                 Assert.Contains("*Ｚ形", list(0))
                 Assert.Contains("*Ｕ形", list(1))
             End Sub)
    End Sub

    <Fact>
    Public Sub WalesAddedByHandAndFromAHosFileJoinTheWaleList()
        Dim imported = ""
        Handler = Dialog(Of frmAPDHaraOks)(
            Sub(d)
                Import(d.Btn_Import)
                ' Both wales from sample.hos land in rows 0 and 1, so the typed wale goes into row
                ' 2.
                imported = Shown(d.GridofAPDHrOks, 0, 3) & "/" & Shown(d.GridofAPDHrOks, 1, 3)
                TypeIn(d.GridofAPDHrOks, Nothing, Nothing, {"手入力腹起し", "20000", "1200"})
                d.Btn_OK.PerformClick()
            End Sub, Sample("DesignFiles/sample.hos"))
        Try
            OnUi(Sub()
                     Main.MenuItem_New.PerformClick()
                     Main.MenuItem_APD01.PerformClick()
                 End Sub)
        Finally
            Handler = Nothing
        End Try
        Assert.Equal("追加腹起し１|9500|634/追加腹起し２|12000|800", imported)
        OnUi(Sub()
                 Assert.True(Main.Enabled)
                 With WTN.Hrs
                     ' Hrs is scanned from index 1 to count, as Hrs.nm is with Skip(1) below, so
                     ' index 0 is left out.
                     Dim added = Enumerable.Range(1, .count).Where(Function(i) .dsw(i) = 1).ToList()
                     Assert.Equal({"追加腹起し１", "追加腹起し２", "手入力腹起し"}, added.Select(Function(i) .nm(i)))
                     Assert.Equal({12000.0, 800, 20000, 1200}, { .ii(added(1)), .ZZ(added(1)), .ii(added(2)), .ZZ(added(2))})
                 End With
                 Main.Tool_Bt04.Checked = True
                 Dim list = Forms.FrmM_TziSgn.ChkLst_Hroks.Items.Cast(Of String)().Reverse().Take(3).Reverse().ToList()
                 ' Each list item is trimmed and cut at its first space to get the name, and all
                 ' three must also show Ｈ形鋼.
                 Assert.Equal({"追加腹起し１", "追加腹起し２", "手入力腹起し"}, list.Select(Function(s) s.Trim().Split(" "c)(0)))
                 Assert.All(list, Sub(s) Assert.Contains("Ｈ形鋼", s))
             End Sub)
    End Sub

    ''' <summary>Both add dialogs refuse OK while two rows hold the same name, and stay open.</summary>
    <Fact>
    Public Sub ANameGivenTwiceIsRefused()
        Dim open As New List(Of Boolean)
        ' Only the messages raised after this point are checked below.
        Dim shown = Seen.Count
        Try
            Handler = Dialog(Of frmAPDKouYaita)(
                Sub(d)
                    ' With two rows holding the same name, OK must leave the dialog undisposed,
                    ' and Cancel then closes it.
                    TypeIn(d.GridofAPDKKnY, {"同名", "Ｕ形矢板", "30000", "1500", "600", "200.0"}, {"同名", "Ｚ形矢板", "40000", "2000", "600", "210.0"})
                    d.Btn_OK.PerformClick()
                    open.Add(Not d.IsDisposed)
                    d.Btn_Cancel.PerformClick()
                End Sub)
            OnUi(Sub()
                     Main.MenuItem_New.PerformClick()
                     Main.MenuItem_APD00.PerformClick()
                 End Sub)
            Handler = Dialog(Of frmAPDHaraOks)(
                Sub(d)
                    TypeIn(d.GridofAPDHrOks, {"同名", "9500", "634"}, {"同名", "12000", "800"})
                    d.Btn_OK.PerformClick()
                    open.Add(Not d.IsDisposed)
                    d.Btn_Cancel.PerformClick()
                End Sub)
            OnUi(Sub() Main.MenuItem_APD01.PerformClick())
        Finally
            Handler = Nothing
        End Try
        Assert.Equal({True, True}, open)
        Dim messages = Seen.Skip(shown).ToList()
        Assert.Contains(messages, Function(s) s.Contains("矢板名称が重複しています。"))
        Assert.Contains(messages, Function(s) s.Contains("腹起こし材名称が重複しています。"))
        OnUi(Sub()
                 Assert.True(Main.Enabled)
                 ' Neither list in the design gains the name 同名: Nya is checked over its first
                 ' count entries and Hrs over indices 1 to count.
                 Assert.DoesNotContain("同名", WTN.Nya.nm.Take(WTN.Nya.count))
                 Assert.DoesNotContain("同名", WTN.Hrs.nm.Skip(1).Take(WTN.Hrs.count))
             End Sub)
    End Sub
End Class
