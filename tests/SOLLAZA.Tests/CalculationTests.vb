Imports System.IO

''' <summary>
''' The calculation run (計算>実行, behind the licence check), the result readers' layouts
''' (FILE_I_Rst) and the result window.
''' </summary>
Public Class CalculationTests

    ''' <summary>
    ''' Shift-JIS, so that Japanese text in the samples, such as 高張力690 and 試験工事, comes back from
    ''' the readers unchanged for the asserts on rnm and knm.
    ''' </summary>
    Private Shared ReadOnly SJIS As Text.Encoding = Text.Encoding.GetEncoding("Shift-JIS")

    ''' <summary>
    ''' Each sample literal opens with a line break after its quote, so CRLFs become LF and that one
    ''' leading LF is trimmed; the file then starts at its first data line, e.g. TNYSW,0,0.
    ''' </summary>
    Private Shared Sub Put(name As String, text As String)
        File.WriteAllText(Path.Combine(WTN_PATH, name), text.Replace(vbCrLf, vbLf).TrimStart(ChrW(10)), SJIS)
    End Sub

    <Fact>
    Public Sub NeireRowsCloseOnTheHighestCaseRun()
        OnUi(Sub()
                 ' c_tl is the readers' shared result store, so it is cleared first; values left
                 ' by another test could otherwise satisfy the asserts.
                 FILE_I_Rst.c_tl.Init()
                 Put("NEIRE.TRL", "
TNYSW,0,0
TRLSW,1,0,1
ZDNMN,1,1340.000,""SP-III""
ZSGM1,100.0,190.5,180.0,1.058
ZSGM3,90.0,171.4,270.0,0.635
ZDNMN,1,2270.000,""SP-IV""
ZSGM1,100.0,112.5,180.0,0.625
ZSGM3,90.0,101.3,270.0,0.375
ZNEIR,4.100,0.000,3.900,4.500
")
                 ' Two ZDNMN blocks give zn 2, and index 1 is the second, SP-IV. Its ZSGM1 third
                 ' field 112.5 lands in zsigm(1,0), and its ZSGM3 fourth field 270.0 lands in
                 ' zsigma(1,2), so the row index follows the digit after ZSGM. zel(3) is the
                 ' fourth ZNEIR value, 4.5.
                 Assert.Equal(0, FILE_I_Rst.Read_Rst_NEIRE())
                 With FILE_I_Rst.c_tl
                     Assert.Equal(2, .zn)
                     Assert.Equal("SP-IV", .znm(1))
                     Assert.Equal(112.5, .zsigm(1, 0))
                     Assert.Equal(270.0, .zsigma(1, 2))
                     Assert.Equal(4.5, .zel(3))
                 End With
             End Sub)
    End Sub

    <Fact>
    Public Sub HikaeReadsTheSecondWaleLineAndWhatFollowsIt()
        OnUi(Sub()
                 FILE_I_Rst.c_tl.Init()
                 ' With sw_Tz_hs 0 the written calculation info leads Read_SW_HIKAE to set
                 ' sw_hikae 0, and only then is HIKAE.TRL read.
                 WTN.jk.sw_Tz_hs = 0
                 FILE_O_Calinfo.Put_Cal()
                 Assert.Equal(0, FILE_I_Rst.Read_SW_HIKAE())
                 Put("NEIRE.TRL", "
TRLSW,1,1,0
")
                 Put("HIKAE.TRL", "
TIZAI,1,5,""高張力690""
T_ELM,46.000,1661.900
T_TA1,300.0,180.5,172.5,258.7,258.7,1.046
T_TA2,400.0,240.7,258.7,388.1,388.1,0.930
T_ELM,52.000,2123.700
T_TA1,300.0,141.3,172.5,258.7,258.7,0.819
T_TA2,400.0,188.4,258.7,388.1,388.1,0.728
T_LEN,13.500,1.500,12.000
HROKS,350.000,""[-300×90×9×13""
RSGM1,61.5,175.8,177.0,0.994
RSGM2,81.4,232.7,265.5,0.877
HDNMN,1,4386.0,""鋼管杭 φ700.0×12.0""
HSGM1,461.6,105.2,140.0
HSGM2,610.9,139.2,210.0
HNEIR,16.000,16.500,17.000
")
                 Assert.Equal(0, FILE_I_Rst.Read_Rst_NEIRE())
                 Assert.Equal(0, FILE_I_Rst.Read_Rst_HIKAE())
                 With FILE_I_Rst.c_tl
                     ' tn is 2 from the two T_ELM lines. tkei(1) is the second one's first field,
                     ' 52.0, and tsigm(1,1) is the second value of its T_TA2 line, 188.4. The
                     ' single HROKS and HDNMN lines give rn and hn 1, and hmm(0,1) and hsigma(0,1)
                     ' are HSGM2's first and third fields.
                     Assert.Equal(0, .sw_hikae)
                     Assert.Equal(2, .tn)
                     Assert.Equal(52.0, .tkei(1))
                     Assert.Equal(188.4, .tsigm(1, 1))
                     Assert.Equal(1, .rn)
                     Assert.Equal("[-300×90×9×13", .rnm(0))
                     Assert.Equal(1, .hn)
                     Assert.Equal(610.9, .hmm(0, 1))
                     Assert.Equal(210.0, .hsigma(0, 1))
                     Assert.Equal(17.0, .hel(2))
                 End With
             End Sub)
    End Sub

    <Fact>
    Public Sub WithoutTieRodsHikaeIsNotRead()
        OnUi(Sub()
                 FILE_I_Rst.c_tl.Init()
                 ' With sw_Tz_hs 1, sw_hikae becomes 1 and the deleted HIKAE.TRL still gives 0, so
                 ' a design without tie rods takes the missing file as no error.
                 WTN.jk.sw_Tz_hs = 1
                 FILE_O_Calinfo.Put_Cal()
                 File.Delete(Path.Combine(WTN_PATH, "HIKAE.TRL"))
                 Assert.Equal(0, FILE_I_Rst.Read_SW_HIKAE())
                 Assert.Equal(1, FILE_I_Rst.c_tl.sw_hikae)
                 Assert.Equal(0, FILE_I_Rst.Read_Rst_HIKAE())
             End Sub)
    End Sub

    <Fact>
    Public Sub KuihanAllowableStressLayout()
        OnUi(Sub()
                 FILE_I_Rst.c_tl.Init()
                 Put("KUIHAN.KEK", "
$ KOU_GYO_SW kui_sw kui_cnt ktcase mHenKjnSw
1 0 1 1 1 0
試験工事
100.0 -90.0 80.0 0 700.0 12.0 0 0
50.0 140.0 60.0 210.0 0 210.0
0 140.0 70.0 210.0 0 210.0
1.0 2.0 0 10.0 10.0 10.0
5.0 6.0 7.0
0 1 0 1
100.0 300.0 90.0 310.0 80.0 320.0
0 400.0 90.0 410.0 0 420.0
0.3 0.2 0.25
1.0 2.0
3.0 4.0
1 1 2 0 0 0
1.1 7.2 1.2 10.8 1.3 10.8
0.5 0.9 0.6 1.3 0.7 1.3
2.1 7.3 2.2 10.9 2.3 10.9
0.8 0.95 0.9 1.35 1.0 1.35
")
                 ' Row values come in pairs: in 0.5 0.9 0.6 1.3 0.7 1.3, tauv(0,0) is 0.5,
                 ' tauvt(1,0) is 0.6 and tauat(1,0) is 1.3. sigca and taua take the second value
                 ' of their lines' first pair, 7.3 and 0.95.
                 Assert.Equal(0, FILE_I_Rst.Read_Rst_KUIHAN())
                 With FILE_I_Rst.c_tl
                     Assert.Equal(1, .kui_cnt)
                     Assert.Equal("試験工事", .knm)
                     Assert.Equal(12.0, .kzd(0, 1))
                     Assert.Equal(6.0, .delt(1))
                     Assert.Equal(1, .m_syhnm_sw(0))
                     Assert.Equal(4.0, .sym(3, 0))
                     Assert.Equal(0.5, .tauv(0, 0))
                     Assert.Equal(0.6, .tauvt(1, 0))
                     Assert.Equal(1.3, .tauat(1, 0))
                     Assert.Equal(7.3, .sigca(0, 0))
                     Assert.Equal(0.95, .taua(0, 0))
                 End With
             End Sub)
    End Sub

    <Fact>
    Public Sub KuihanLimitStateLayout()
        OnUi(Sub()
                 FILE_I_Rst.c_tl.Init()
                 Put("KUIHAN.KEK", "
3 0 1 2 0 0
試験工事
100.0 90.0 80.0 0 700.0 12.0 0 0
0.5 1.0 0.6 1.0 0 1.0
0 1.0 0 1.0 0 1.0
1.0 2.0 0 10.0 10.0 10.0
5.0 6.0 7.0
0 0 0 0
100.0 300.0 90.0 310.0 80.0 320.0
0 400.0 0 410.0 0 420.0
0.3 0.2 0.25
1.0 2.0
3.0 4.0
1 1 1 0
1 1 1 1 0 0
0.5 1.2 0.6 1.3 0.7 1.4
0.31 0.9 0.32 0.9 0.33 0.9
0.41 1.0 0.42 1.0 0.43 1.0
0.8 0.95 0.9 1.35 1.0 1.35
")
                 Assert.Equal(0, FILE_I_Rst.Read_Rst_KUIHAN())
                 With FILE_I_Rst.c_tl
                     Assert.Equal(0, .kntsw(3))
                     Assert.Equal(1.3, .tauaa(1, 0))
                     Assert.Equal(0.32, .jcl(1, 0))
                     Assert.Equal(0.42, .mcl(1, 0))
                     Assert.Equal(1.0, .L(1, 0))
                     Assert.Equal(1.35, .taua(2, 0))
                 End With
             End Sub)
    End Sub

    Private Shared ReadOnly Property Main As frmMain
        Get
            Return Global.SOLLAZA.My.MyProject.Forms.frmMain
        End Get
    End Property

    ''' <summary>What the result window showed: the summary grid, the case buttons and the panels
    ''' after each step a user takes through it.</summary>
    Private Class Shown
        ''' <summary>
        ''' Each summary row as its header, a colon and its trimmed cells joined by commas, e.g.
        ''' 永続状態:○,×,○,○; Cells splits it back apart.
        ''' </summary>
        Public Grid As New List(Of String)
        Public Cases As New List(Of String)
        ''' <summary>
        ''' One entry per click, in click order: case buttons first, then the three pile buttons.
        ''' </summary>
        Public Panels As New List(Of String)
    End Class

    ''' <summary>
    ''' The tests pick labels by their position in this join (2 is the tie rod, 4 and 5 the pile),
    ''' so reordering it shifts every index they read.
    ''' </summary>
    Private Shared Function Panels(f As frmRslt) As String
        Return String.Join("|", {f.Lbl_Yit_Name.Text, f.Lbl_Yit_Oryk_RstL.Text, f.Lbl_Tai_Name.Text, f.Lbl_Hroks_Name.Text, f.Lbl_Kui_Name.Text, f.Lbl_Kui_Number.Text})
    End Function

    ''' <summary>
    ''' What 計算>実行 (MenuItem_RunCal_Click) does after the licence check, in its order: earlier
    ''' results removed, the data checked (frmError on a failure), the input files written, Put_Cal
    ''' with c_case(2) forced as the handler forces it, the six programs run and waited for, then
    ''' the result window, looked through as a user would and closed. Gives the exit codes.
    ''' </summary>
    Private Shared Function RunCal(shown As Shown) As List(Of Integer)
        Dim codes As New List(Of Integer)
        ' The six programs are started by bare file name and inherit this current directory, where
        ' the result files are then looked for.
        ChDir(WTN_PATH)
        ' Old results are removed so that a file left by an earlier test cannot pass for this
        ' run's output; later asserts rely on HIKAE.TRL and CAL_INP.DAT being absent when not
        ' written.
        For Each f In {"NEIRE.TRL", "HIKAE.TRL", "KUIHAN.KEK", "CAL_INP.DAT", "SW_HIKAE"}
            File.Delete(Path.Combine(WTN_PATH, f))
        Next
        Main.ChkWtnData()
        ' On a failed check nothing is written and no program runs; the empty list tells the
        ' caller so.
        If Chk_Data() <> 0 Then
            Using e = Global.SOLLAZA.My.MyProject.Forms.frmError
                e.ShowDialog()
            End Using
            Return codes
        End If
        Main.Save_FData("INPDATA.BAK", "EDT_KYT.BAK", "EDT_HOS.BAK")
        Main.Save_FData("CAL_FILE.DAT", "KOUYAITA.APD", "HARAOKS.APD")
        Save_Cal_Datainf("CAL_DATA.INF", WTN_DFILE)
        Save_Cal_Depinf("CAL_DFP.DAT")
        ' c_case(2) is zeroed for Put_Cal only and then restored, so the design in memory is
        ' unchanged. With the template's skijun of 3 the first condition holds, and it is written
        ' as 0.
        Dim oc2 = WTN.jk.c_case(2)
        If WTN.jk.skijun <> 2 Then WTN.jk.c_case(2) = 0
        If WTN.jk.ktcase = 2 Then WTN.jk.c_case(2) = 0
        If WTN.cl.yt.calsw = 3 Then WTN.jk.c_case(2) = 0
        Put_Cal()
        WTN.jk.c_case(2) = oc2
        Save_MF_POS(Main)
        ' Chk_Save_File is called before and after each program with the name and 開始 or 終了.
        For Each prg In {"CHKSEK", "CALZYT", "CALGKN", "PRNZYT", "PRNGKN", "TRLPRN"}
            Chk_Save_File(prg & "開始")
            Using p = Process.Start(prg & ".EXE")
                p.WaitForExit()
                codes.Add(p.ExitCode)
                ' The first nonzero exit code ends the run with that code last in the list, and no
                ' result window is shown.
                If p.ExitCode <> 0 Then Return codes
            End Using
            Chk_Save_File(prg & "終了")
        Next
        ' Every form reaches this function, but it handles only frmRslt; it is set just for the
        ' ShowDialog below and cleared in its Finally, so later tests' dialogs do not reach it.
        Handler = Function(f)
                      If Not TypeOf f Is frmRslt Then Return False
                      Dim r = DirectCast(f, frmRslt)
                      Try
                          For Each row As DataGridViewRow In r.GridofRst.Rows
                              shown.Grid.Add(row.HeaderCell.Value & ":" & String.Join(",", row.Cells.Cast(Of DataGridViewCell).Select(Function(c) Trim(CStr(c.Value)))))
                          Next
                          ' Only visible, enabled case buttons are clicked. Each click records its
                          ' case name and then the panels it produced.
                          For Each b In {r.Btn_kek00, r.Btn_kek01, r.Btn_kek02}
                              If b.Visible AndAlso b.Enabled Then
                                  shown.Cases.Add(b.Text)
                                  b.PerformClick()
                                  shown.Panels.Add(Panels(r))
                              End If
                          Next
                          ' From the expected pile numbers, the first 01 click moves to pile 2,
                          ' the second leaves it at 2 / 2, and 00 returns to 1 / 2.
                          For Each b In {r.Btn_KuiChange01, r.Btn_KuiChange01, r.Btn_KuiChange00}
                              b.PerformClick()
                              shown.Panels.Add(Panels(r))
                          Next
                      Finally
                          ' Closed as the harness closes dialogs and disposed once closed, as its
                          ' own OK button disposes it (which, done inside the dialog, leaves the
                          ' main window disabled under Mono).
                          r.DialogResult = DialogResult.OK
                      End Try
                      Return True
                  End Function
        ' Using disposes the window once the handler has closed it.
        Using r = Global.SOLLAZA.My.MyProject.Forms.frmRslt
            Try
                r.ShowDialog()
            Finally
                Handler = Nothing
            End Try
        End Using
        Return codes
    End Function

    ''' <summary>The new design (the template) with two pile rows of different diameters.</summary>
    Private Shared Sub NewDesignWithTwoPiles()
        ' The template design has one pile row; count 2 adds index 1, given an 800 diameter so the
        ' two rows show as φ600.0 and φ800.0.
        Main.MenuItem_New.PerformClick()
        WTN.kzh.count = 2
        WTN.kzh.kd(1) = 800
    End Sub

    Private Shared Function Cells(shown As Shown, col As Integer) As IEnumerable(Of String)
        ' col counts from 0 among the comma-separated cells after the colon.
        Return shown.Grid.Select(Function(row) row.Split(":"c)(1).Split(","c)(col))
    End Function

    <Fact>
    Public Sub RunWithTieRodsAndTwoPilesShowsTheResults()
        Dim shown As New Shown
        Dim codes = OnUi(Function()
                             NewDesignWithTwoPiles()
                             Return RunCal(shown)
                         End Function)
        Assert.Equal({0, 0, 0, 0, 0, 0}, codes)
        Assert.StartsWith("0 ", File.ReadAllText(Path.Combine(WTN_PATH, "SW_HIKAE")).Trim())
        Assert.Equal({"永続状態", "L1地震動"}, shown.Grid.Select(Function(row) row.Split(":"c)(0)))
        Assert.All(shown.Grid, Sub(row) Assert.Matches("^[^:]+:[○×],[○×],[○×],[○×]$", row))
        Assert.Equal({"永続状態", "L1地震動"}, shown.Cases)
        Dim p = shown.Panels.Select(Function(x) x.Split("|"c)).ToList()
        ' The two cases must show different results in the Lbl_Yit_Oryk_RstL panel.
        Assert.NotEqual(p(0)(1), p(1)(1))
        Assert.StartsWith("タイロッド：SS400 径：", p(0)(2))
        ' The two case clicks show pile 1 / 2, then the pile buttons give 2 / 2, 2 / 2 and 1 / 2.
        Assert.Equal({"1 / 2", "1 / 2", "2 / 2", "2 / 2", "1 / 2"}, p.Select(Function(x) x(5)))
        Assert.Equal({"鋼管杭：φ600.0×12.0t", "鋼管杭：φ800.0×12.0t", "鋼管杭：φ600.0×12.0t"}, {p(1)(4), p(2)(4), p(4)(4)})
    End Sub

    <Fact>
    Public Sub RunWithoutTieRodsShowsNoTieOrWale()
        Dim shown As New Shown
        Dim codes = OnUi(Function()
                             NewDesignWithTwoPiles()
                             ' Rbt_gm0008 makes the design one without tie rods: SW_HIKAE starts
                             ' with 1, HIKAE.TRL is not written, and columns 1 and 2 and the tie
                             ' rod panel show ―.
                             Main.Rbt_gm0008.Checked = True
                             Return RunCal(shown)
                         End Function)
        Assert.Equal({0, 0, 0, 0, 0, 0}, codes)
        Assert.StartsWith("1 ", File.ReadAllText(Path.Combine(WTN_PATH, "SW_HIKAE")).Trim())
        Assert.False(File.Exists(Path.Combine(WTN_PATH, "HIKAE.TRL")))
        Assert.All(Cells(shown, 1).Concat(Cells(shown, 2)), Sub(c) Assert.Equal("―", c))
        Assert.All(Cells(shown, 0), Sub(c) Assert.Matches("^[○×]$", c))
        Assert.All(shown.Panels, Sub(x) Assert.Equal("―", x.Split("|"c)(2)))
    End Sub

    <Fact>
    Public Sub DesignFailingTheChecksShowsItsErrorAndRunsNoProgram()
        Dim shown As New Shown
        Dim codes = OnUi(Function()
                             NewDesignWithTwoPiles()
                             ' With all three case boxes cleared, Chk_Data fails with
                             ' 検討ケースが選択されていません, and Seen holds the messages the harness has shown.
                             Main.Chk_gm0000.Checked = False
                             Main.Chk_gm0001.Checked = False
                             Main.Chk_gm0002.Checked = False
                             Return RunCal(shown)
                         End Function)
        Assert.Empty(codes)
        Assert.Contains(Seen, Function(s) s.Contains("検討ケースが選択されていません"))
        Assert.False(File.Exists(Path.Combine(WTN_PATH, "CAL_INP.DAT")))
        Assert.False(File.Exists(Path.Combine(WTN_PATH, "NEIRE.TRL")))
        Assert.Empty(shown.Grid)
    End Sub

End Class
