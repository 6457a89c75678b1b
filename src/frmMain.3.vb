' Handles report printing, opening files from the recent-files menu and switching input screens
' from the menu, and builds the control arrays at startup. Set_Control hosts each sub-form's tab
' control on this form and fills Tab_gm, ToolBt and ToolSt at matching indexes, so menu item n,
' toolbar button n and tab control n belong together; the click handlers depend on that alignment.
' Both menu handlers get their index from the digits at the end of the sender's name. Option
' Compare Text makes string comparisons such as Dir(...) = "" case-insensitive.
Option Compare Text
Option Strict Off
Option Explicit On

Imports AS_MSGBOX.AS_MSG_BOX
Imports System.IO
Imports System.Math
Imports SOLLAZA.FILE_IO
Imports SOLLAZA.Msg_List


Partial Public Class frmMain
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Checks protection first and then works from WTN_PATH. It needs a calculation result file,
    ''' and it warns when the input has changed since the last calculation. It then runs the
    ''' external viewer and blocks this form until the viewer exits.
    ''' </summary>
    Private Sub MenuItem_Print_Click(ByVal sender As Object, ByVal e As EventArgs) Handles MenuItem_Print.Click, ToolStripButton5.Click

        Dim cmdArg As String

        'データチェック
        Chk_Protect_Attest()

        ' A negative SP_MODE after Chk_Protect_Attest ends printing before any file is touched.
        If SP_MODE < 0 Then
            Exit Sub
        End If

        ' The drive and the directory are both changed so that the relative names given to Dir and
        ' funChk_Data resolve inside WTN_PATH.
        ChDrive(WTN_PATH)
        ChDir(WTN_PATH)

        '追加168
        ChkWtnData()

        ' Dir returns an empty string when no file matches, so a missing result file means there
        ' is nothing to print.
        If Dir("CAL_FILE.DAT") = "" Then
            AS_MSG("未計算の為、印刷する帳票はありません。", vbInformation, "帳票印刷")
            Exit Sub
        End If

        Dim ChkInp As Boolean
        Dim ChkKyt As Boolean
        Dim ChkHos As Boolean

        ChkInp = funChk_Data("INPDATA.CHK", "CAL_FILE.DAT")
        ChkKyt = funChk_Data("KOUYAITA.APD", "EDT_KYT.DAT")
        ChkHos = funChk_Data("HARAOKS.APD", "EDT_HOS.DAT")

        ' A True from any of the three source/result pairs is enough to ask for confirmation;
        ' Cancel stops without printing.
        If ChkInp Or ChkKyt Or ChkHos Then
            If AS_MSG("データは更新されていますが、計算処理が行われていません." & vbCrLf &
                      "前回計算した結果の印刷を行います.よろしいですか?", vbOKCancel + vbInformation, "帳票印刷") = vbCancel Then
                Exit Sub
            End If
        End If

        Dim prc As Process

        '印刷
        cmdArg = "/NotEdit /PDTOPEN"
        prc = System.Diagnostics.Process.Start("VIEWAEC2007.EXE", cmdArg)

        ' プログラム終了まで待機
        Enabled = False
        ' The form stays disabled while this loop polls every 10 ms. DoEvents keeps it repainting,
        ' but the user cannot edit data the viewer is reading, and Enabled is restored only after
        ' the process exits.
        Do Until prc.HasExited
            System.Threading.Thread.Sleep(10)   'タスク交換許可
            Application.DoEvents()
        Loop
        Enabled = True
        ' Close and Dispose release the process handle once the exit has been observed.
        prc.Close()
        prc.Dispose()
    End Sub

    Private Sub MenuItem_RecentFile_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MenuItem_RecentFile00.Click,
        MenuItem_RecentFile01.Click, MenuItem_RecentFile02.Click, MenuItem_RecentFile04.Click, MenuItem_RecentFile03.Click

        ' "MenuItem_RecentFile" is 19 characters, so Mid from position 20 returns the suffix: for
        ' MenuItem_RecentFile03 it gives "03", and Val turns that into 3.
        Dim MenuNum As Integer = Val(Mid(sender.name, 20))
        Dim i As Integer

        Call GetTabData(SelPtnB)

        ChDrive(WTN_PATH)
        ChDir(WTN_PATH)

        'FileExist Error Chk
        If Not File.Exists(RecentFile(MenuNum).Text) Then
            ' A missing file is reported and its MRU entry removed, and the remaining entries are
            ' moved up one slot.
            AS_MSG(RecentFile(MenuNum).Text & "を開けません。移動または削除されている可能性があります", vbCritical, "読み込みエラー")

            'MRUリストから削除
            Call DeleteSetting("sollaza", "Recent Files", "RecentFile" & MenuNum)

            ' Each later entry is copied one slot down and then deleted. For MenuNum = 1, entries
            ' 2, 3 and 4 become 1, 2 and 3, and slot 4 ends up empty. Empty entries are skipped.
            For i = MenuNum + 1 To 4
                Dim MruPth As String

                MruPth = GetSetting("sollaza", "Recent Files", "RecentFile" & i, "") 'MRUから１つ取り出す
                If MruPth <> "" Then
                    Call SaveSetting("sollaza", "Recent Files", "RecentFile" & CStr(i - 1), MruPth)
                    Call DeleteSetting("sollaza", "Recent Files", "RecentFile" & i)
                End If
            Next
            ' Called after the registry has been rewritten, so the menu is rebuilt from the
            ' shifted list.
            Call GetRecentFile()
            Exit Sub
        End If

        Call File_Open(1, RecentFile(MenuNum).Text)
        ' Keeping the opened path in the dialog means a later open or save dialog starts from this
        ' file.
        OpenFileDialog1.FileName = RecentFile(MenuNum).Text

        ' If button 0 is already checked, Set_Tool_Bt_Click(0) is called directly. Otherwise only
        ' Checked is set, and any reaction is left to the handlers for that change.
        SelPtnB = -1
        'ツールバーｸﾘｯｸ
        If ToolBt(0).Checked = True Then
            Call Set_Tool_Bt_Click(0)
        Else
            ToolBt(0).Checked = True
        End If


    End Sub

    Private Sub MenuItem_Input_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MenuItem_Input000.Click,
        MenuItem_Input001.Click, MenuItem_Input002.Click, MenuItem_Input003.Click, MenuItem_Input004.Click, MenuItem_Input005.Click,
        MenuItem_Input006.Click, MenuItem_Input007.Click, MenuItem_Input008.Click, MenuItem_Input009.Click, MenuItem_Input010.Click,
        MenuItem_Input011.Click

        ' "MenuItem_Input" is 14 characters, so Mid from 16 skips the leading zero of the
        ' three-digit suffix: MenuItem_Input011 gives "11", which becomes 11. This only works
        ' while the first suffix digit is 0.
        Dim MenuNum As Integer = Val(Mid(sender.name, 16))

        ' The index matches ToolBt because Set_Control assigns MenuItem_Input0nn and Tool_Btnn to
        ' the same slot.
        ToolBt(MenuNum).Checked = True

    End Sub

    Private Sub Set_Control()

        Dim i As Integer
        Dim P1_Size As System.Drawing.Size = New System.Drawing.Size(960, 720)
        Dim P2_Location As System.Drawing.Point = New System.Drawing.Point(1, ToolStrip2.Bottom)

        '動的にコントロールフォーム生成へ変更
        Size = P1_Size
        ' Centres the 960×720 form on its screen. On a screen 1920 wide, Left = 960 - 480 = 480.
        Me.Left = Screen.GetBounds(Me).Width / 2 - 480
        Me.Top = Screen.GetBounds(Me).Height / 2 - 360
        ' ReDim x(11) gives 12 slots, 0 to 11: this form's own tab control plus one for each
        ' sub-form.
        ReDim Tab_gm(11)
        ReDim ToolBt(11)
        ReDim ToolSt(11)
        ' Each sub-form's tab control is added to this form's Controls, so it is shown here rather
        ' than in its own window.
        Me.Controls.Add(FrmM_CalJkn.Tab_C001)
        Me.Controls.Add(FrmM_JbkDat.Tab_C002)
        Me.Controls.Add(FrmM_YitSgn.Tab_C003)
        Me.Controls.Add(FrmM_TziSgn.Tab_C004)
        Me.Controls.Add(FrmM_KuiSun.Tab_C005)
        Me.Controls.Add(FrmM_FskSgn.Tab_C006)
        Me.Controls.Add(FrmM_DosJkn.Tab_C007)
        Me.Controls.Add(FrmM_OthGyk.Tab_C008)
        Me.Controls.Add(FrmM_GnkJkn.Tab_C009)
        Me.Controls.Add(FrmM_MskDat.Tab_C010)
        Me.Controls.Add(FrmM_NinDos.Tab_C011)

        ' The sub-forms get references to this form's stb1 and stb2 instead of their own.
        FrmM_CalJkn.stb1 = stb1 : FrmM_CalJkn.stb2 = stb2
        FrmM_JbkDat.stb1 = stb1 : FrmM_JbkDat.stb2 = stb2
        FrmM_YitSgn.stb1 = stb1 : FrmM_YitSgn.stb2 = stb2
        FrmM_TziSgn.stb1 = stb1 : FrmM_TziSgn.stb2 = stb2
        FrmM_KuiSun.stb1 = stb1 : FrmM_KuiSun.stb2 = stb2
        FrmM_FskSgn.stb1 = stb1 : FrmM_FskSgn.stb2 = stb2
        FrmM_DosJkn.stb1 = stb1 : FrmM_DosJkn.stb2 = stb2
        FrmM_OthGyk.stb1 = stb1 : FrmM_OthGyk.stb2 = stb2
        FrmM_GnkJkn.stb1 = stb1 : FrmM_GnkJkn.stb2 = stb2
        FrmM_MskDat.stb1 = stb1 : FrmM_MskDat.stb2 = stb2

        i = 0
        ' Slot 0 is this form's own Tab_C000. Every later line stores a tab control, toolbar
        ' button and menu item under one index, and i is incremented after each line except the
        ' last.
        Tab_gm(i) = Tab_C000 : ToolBt(i) = Tool_Bt00 : ToolSt(i) = MenuItem_Input000 : i += 1
        Tab_gm(i) = FrmM_CalJkn.Tab_C001 : ToolBt(i) = Tool_Bt01 : ToolSt(i) = MenuItem_Input001 : i += 1
        Tab_gm(i) = FrmM_JbkDat.Tab_C002 : ToolBt(i) = Tool_Bt02 : ToolSt(i) = MenuItem_Input002 : i += 1
        Tab_gm(i) = FrmM_YitSgn.Tab_C003 : ToolBt(i) = Tool_Bt03 : ToolSt(i) = MenuItem_Input003 : i += 1
        Tab_gm(i) = FrmM_TziSgn.Tab_C004 : ToolBt(i) = Tool_Bt04 : ToolSt(i) = MenuItem_Input004 : i += 1
        Tab_gm(i) = FrmM_KuiSun.Tab_C005 : ToolBt(i) = Tool_Bt05 : ToolSt(i) = MenuItem_Input005 : i += 1
        Tab_gm(i) = FrmM_FskSgn.Tab_C006 : ToolBt(i) = Tool_Bt06 : ToolSt(i) = MenuItem_Input006 : i += 1
        Tab_gm(i) = FrmM_DosJkn.Tab_C007 : ToolBt(i) = Tool_Bt07 : ToolSt(i) = MenuItem_Input007 : i += 1
        Tab_gm(i) = FrmM_OthGyk.Tab_C008 : ToolBt(i) = Tool_Bt08 : ToolSt(i) = MenuItem_Input008 : i += 1
        Tab_gm(i) = FrmM_GnkJkn.Tab_C009 : ToolBt(i) = Tool_Bt09 : ToolSt(i) = MenuItem_Input009 : i += 1
        Tab_gm(i) = FrmM_MskDat.Tab_C010 : ToolBt(i) = Tool_Bt10 : ToolSt(i) = MenuItem_Input010 : i += 1
        Tab_gm(i) = FrmM_NinDos.Tab_C011 : ToolBt(i) = Tool_Bt11 : ToolSt(i) = MenuItem_Input011

        ' Menu captions are set by index, so their order must follow the slot order above.
        ToolSt(0).Text = "基本条件(&A)" : ToolSt(1).Text = "計算条件(&B)" : ToolSt(2).Text = "上部工(&C)" : ToolSt(3).Text = "前面矢板(&D)" : ToolSt(4).Text = "タイ材(&E)" : ToolSt(5).Text = "杭条件(&F)"
        ToolSt(6).Text = "腐食(&G)" : ToolSt(7).Text = "土質条件(&H)" : ToolSt(8).Text = "他外力(&J)" : ToolSt(9).Text = "限界状態(&K)" : ToolSt(10).Text = "模式図(&L)" : ToolSt(11).Text = "任意土圧(&I)"
        '最近使用したファイルセット 2003.4.1
        ReDim RecentFile(4)
        ' Five MRU menu items, all hidden and blank at first.
        RecentFile(0) = MenuItem_RecentFile00 : RecentFile(1) = MenuItem_RecentFile01 : RecentFile(2) = MenuItem_RecentFile02
        RecentFile(3) = MenuItem_RecentFile03 : RecentFile(4) = MenuItem_RecentFile04
        For i = 0 To RecentFile.Length - 1
            RecentFile(i).Visible = False : RecentFile(i).Text = ""
        Next ' i
        ' The first tab page's colour is captured here, before the loop below overwrites every
        ' page's BackColor with Me.BackColor. Set_Control_NDs receives this captured value.
        Base_BackColor = Color.FromArgb(Tab_gm(0).TabPages(0).BackColor.A, Tab_gm(0).TabPages(0).BackColor.R, Tab_gm(0).TabPages(0).BackColor.G, Tab_gm(0).TabPages(0).BackColor.B)

        '初期化
        Call Set_Control_Khn()
        ' Each sub-form is initialised only after the arrays and status-bar references above are
        ' in place.
        Call FrmM_CalJkn.Set_Control_Cal() : Call FrmM_JbkDat.Set_Control_Jbk() : Call FrmM_YitSgn.Set_Control_Yit() : Call FrmM_TziSgn.Set_Control_Tzi() : Call FrmM_KuiSun.Set_Control_Kui()
        Call FrmM_FskSgn.Set_Control_Fsk() : Call FrmM_DosJkn.Set_Control_Dos() : Call FrmM_NinDos.Set_Control_NDs(Base_BackColor) : Call FrmM_OthGyk.Set_Control_Hkg()
        Call FrmM_GnkJkn.Set_Control_Gnk() : Call FrmM_MskDat.Set_Control_Msk()

        'Top,Left...
        For i = 0 To Tab_gm.Length - 1
            ' All tab controls are stacked at the same point below ToolStrip2, disabled and
            ' hidden. Only Tab_gm(0) is shown afterwards.
            Tab_gm(i).Location = P2_Location
            Tab_gm(i).Enabled = False
            Tab_gm(i).Visible = False
            ToolBt(i).CheckOnClick = True
            For j As Integer = 0 To Tab_gm(i).TabCount - 1
                ' UseVisualStyleBackColor must be False, or the BackColor assigned next would not
                ' be used for the page.
                Tab_gm(i).TabPages(j).UseVisualStyleBackColor = False
                Tab_gm(i).TabPages(j).BackColor = Me.BackColor
            Next
        Next
        Tab_gm(0).Enabled = True
        Tab_gm(0).Visible = True

        ' The array is oversized to 100, filled in order, then trimmed by ReDim Preserve to i - 1.
        ' Here 23 buttons are assigned, so i = 23 and the array keeps indexes 0 to 22.
        ReDim Bt_Help(99)
        i = 0
        Bt_Help(i) = Bt_Help000 : i += 1
        Bt_Help(i) = Bt_Help001 : i += 1
        Bt_Help(i) = Bt_Help002 : i += 1
        Bt_Help(i) = FrmM_CalJkn.Bt_Help011 : i += 1 : Bt_Help(i) = FrmM_CalJkn.Bt_Help012 : i += 1
        Bt_Help(i) = FrmM_JbkDat.Bt_Help020 : i += 1
        Bt_Help(i) = FrmM_CalJkn.Bt_Help010 : i += 1
        Bt_Help(i) = FrmM_YitSgn.Bt_Help030 : i += 1 : Bt_Help(i) = FrmM_YitSgn.Bt_Help031 : i += 1 : Bt_Help(i) = FrmM_YitSgn.Bt_Help032 : i += 1
        Bt_Help(i) = FrmM_TziSgn.Bt_Help040 : i += 1 : Bt_Help(i) = FrmM_TziSgn.Bt_Help041 : i += 1
        Bt_Help(i) = FrmM_KuiSun.Bt_Help050 : i += 1 : Bt_Help(i) = FrmM_KuiSun.Bt_Help051 : i += 1 : Bt_Help(i) = FrmM_KuiSun.Bt_Help052 : i += 1 : Bt_Help(i) = FrmM_KuiSun.Bt_Help053 : i += 1
        Bt_Help(i) = FrmM_FskSgn.Bt_Help060 : i += 1
        Bt_Help(i) = FrmM_DosJkn.Bt_Help070 : i += 1 : Bt_Help(i) = FrmM_DosJkn.Bt_Help071 : i += 1 : Bt_Help(i) = FrmM_DosJkn.Bt_Help072 : i += 1
        Bt_Help(i) = FrmM_OthGyk.Bt_Help080 : i += 1
        Bt_Help(i) = FrmM_GnkJkn.Bt_Help090 : i += 1
        Bt_Help(i) = FrmM_MskDat.Bt_Help100 : i += 1
        ReDim Preserve Bt_Help(i - 1)
        For i = 0 To Bt_Help.Length - 1
            ' Anchoring to the top and right keeps each help button at the right edge when its
            ' container is resized.
            Bt_Help(i).Anchor = AnchorStyles.Top Or AnchorStyles.Right
        Next
        Call RegisterBindings()
        Call Msg_List.Set_HelpName()

        ' The path found for index.html is kept in HlpEXE and passed to Save_HTML_EXEPATH_FILE.
        HlpEXE = FindExecutableFile("index.html")
        Call FILE_O_Calinfo.Save_HTML_EXEPATH_FILE(HlpEXE)

    End Sub
    ''' <summary>
    ''' Fills the basic-condition control arrays so that element n is the control whose name ends in
    ''' n. ReDim x(n) gives n + 1 slots, so these arrays hold 17, 12, 3, 4, 2 and 71 controls.
    ''' </summary>
    Private Sub Set_Control_Khn()

        ReDim Txt_gm00(16)
        Txt_gm00(0) = Txt_gm0000 : Txt_gm00(1) = Txt_gm0001 : Txt_gm00(2) = Txt_gm0002 : Txt_gm00(3) = Txt_gm0003 : Txt_gm00(4) = Txt_gm0004
        Txt_gm00(5) = Txt_gm0005 : Txt_gm00(6) = Txt_gm0006 : Txt_gm00(7) = Txt_gm0007 : Txt_gm00(8) = Txt_gm0008 : Txt_gm00(9) = Txt_gm0009
        Txt_gm00(10) = Txt_gm0010 : Txt_gm00(11) = Txt_gm0011 : Txt_gm00(12) = Txt_gm0012 : Txt_gm00(13) = Txt_gm0013 : Txt_gm00(14) = Txt_gm0014
        Txt_gm00(15) = Txt_gm0015 : Txt_gm00(16) = Txt_gm0016
        ReDim Rbt_gm00(11)
        Rbt_gm00(0) = Rbt_gm0000 : Rbt_gm00(1) = Rbt_gm0001 : Rbt_gm00(2) = Rbt_gm0002 : Rbt_gm00(3) = Rbt_gm0003 : Rbt_gm00(4) = Rbt_gm0004
        Rbt_gm00(5) = Rbt_gm0005 : Rbt_gm00(6) = Rbt_gm0006 : Rbt_gm00(7) = Rbt_gm0007 : Rbt_gm00(8) = Rbt_gm0008 : Rbt_gm00(9) = Rbt_gm0009
        Rbt_gm00(10) = Rbt_gm0010 : Rbt_gm00(11) = Rbt_gm0011
        'Chk_gm00
        ReDim Chk_gm00(2)
        Chk_gm00(0) = Chk_gm0000 : Chk_gm00(1) = Chk_gm0001 : Chk_gm00(2) = Chk_gm0002
        'Txt_sf00
        ReDim Txt_sf00(3)
        Txt_sf00(0) = Txt_sf0000 : Txt_sf00(1) = Txt_sf0001 : Txt_sf00(2) = Txt_sf0002 : Txt_sf00(3) = Txt_sf0003
        'Rbt_bk00
        ReDim Rbt_bk00(1)
        Rbt_bk00(0) = Rbt_bk0000 : Rbt_bk00(1) = Rbt_bk0001

        'Txt_bk00
        ReDim Txt_bk00(70)
        Txt_bk00(0) = Txt_bk0000 : Txt_bk00(1) = Txt_bk0001 : Txt_bk00(2) = Txt_bk0002 : Txt_bk00(3) = Txt_bk0003 : Txt_bk00(4) = Txt_bk0004
        Txt_bk00(5) = Txt_bk0005 : Txt_bk00(6) = Txt_bk0006 : Txt_bk00(7) = Txt_bk0007 : Txt_bk00(8) = Txt_bk0008 : Txt_bk00(9) = Txt_bk0009
        Txt_bk00(10) = Txt_bk0010 : Txt_bk00(11) = Txt_bk0011 : Txt_bk00(12) = Txt_bk0012 : Txt_bk00(13) = Txt_bk0013 : Txt_bk00(14) = Txt_bk0014
        Txt_bk00(15) = Txt_bk0015 : Txt_bk00(16) = Txt_bk0016 : Txt_bk00(17) = Txt_bk0017 : Txt_bk00(18) = Txt_bk0018 : Txt_bk00(19) = Txt_bk0019
        Txt_bk00(20) = Txt_bk0020 : Txt_bk00(21) = Txt_bk0021 : Txt_bk00(22) = Txt_bk0022 : Txt_bk00(23) = Txt_bk0023 : Txt_bk00(24) = Txt_bk0024
        Txt_bk00(25) = Txt_bk0025 : Txt_bk00(26) = Txt_bk0026 : Txt_bk00(27) = Txt_bk0027 : Txt_bk00(28) = Txt_bk0028 : Txt_bk00(29) = Txt_bk0029
        Txt_bk00(30) = Txt_bk0030 : Txt_bk00(31) = Txt_bk0031 : Txt_bk00(32) = Txt_bk0032 : Txt_bk00(33) = Txt_bk0033 : Txt_bk00(34) = Txt_bk0034
        Txt_bk00(35) = Txt_bk0035 : Txt_bk00(36) = Txt_bk0036 : Txt_bk00(37) = Txt_bk0037 : Txt_bk00(38) = Txt_bk0038 : Txt_bk00(39) = Txt_bk0039
        Txt_bk00(40) = Txt_bk0040 : Txt_bk00(41) = Txt_bk0041 : Txt_bk00(42) = Txt_bk0042 : Txt_bk00(43) = Txt_bk0043 : Txt_bk00(44) = Txt_bk0044
        Txt_bk00(45) = Txt_bk0045 : Txt_bk00(46) = Txt_bk0046 : Txt_bk00(47) = Txt_bk0047 : Txt_bk00(48) = Txt_bk0048 : Txt_bk00(49) = Txt_bk0049
        Txt_bk00(50) = Txt_bk0050 : Txt_bk00(51) = Txt_bk0051 : Txt_bk00(52) = Txt_bk0052 : Txt_bk00(53) = Txt_bk0053 : Txt_bk00(54) = Txt_bk0054
        Txt_bk00(55) = Txt_bk0055 : Txt_bk00(56) = Txt_bk0056 : Txt_bk00(57) = Txt_bk0057 : Txt_bk00(58) = Txt_bk0058 : Txt_bk00(59) = Txt_bk0059
        Txt_bk00(60) = Txt_bk0060 : Txt_bk00(61) = Txt_bk0061 : Txt_bk00(62) = Txt_bk0062 : Txt_bk00(63) = Txt_bk0063 : Txt_bk00(64) = Txt_bk0064
        Txt_bk00(65) = Txt_bk0065 : Txt_bk00(66) = Txt_bk0066 : Txt_bk00(67) = Txt_bk0067 : Txt_bk00(68) = Txt_bk0068 : Txt_bk00(69) = Txt_bk0069
        Txt_bk00(70) = Txt_bk0070
    End Sub

End Class
