' Moves input data in both directions between the main form's controls and the shared WTN
' structure, and manages page switching, input formatting, option-dependent enabling, resizing and
' the help and dialog menus. When a tool button becomes checked, GetTabData copies the page named
' by SelPtnB into WTN, and Set_Tool_Bt_Click then shows the new page, refills it through
' SetTabData and stores its index in SelPtnB. ChkWtnData uses the same collect step and then
' checks, sorts and writes three files in WTN_PATH. The fixed layout of the Txt_bk00 boxes must
' match between SetBKSData and GetBKSData. MD_TXT_SEL_FLG is shared by every text box and is reset
' whenever a box is entered.
Option Compare Text
Option Strict Off
Option Explicit On

Imports AS_MSGBOX


Partial Public Class frmMain
    Inherits System.Windows.Forms.Form
#Disable Warning IDE1006 ' 命名スタイル
    '
    '
    '============================================================
    '   BKSデータを設定
    '============================================================
    Private Sub SetBKSData(ByRef BKS As include.BKS_Data)
#Enable Warning IDE1006 ' 命名スタイル
        Dim i As Integer

        ' A d_Sh of 0 selects the first radio button and any other value selects the second.
        ' GetBKSData writes back only 0 or 1, so a value such as 2 comes back as 1 after one round
        ' trip.
        If BKS.d_Sh = 0 Then
            Rbt_bk00(0).Checked = True
        Else
            Rbt_bk00(1).Checked = True
        End If
        ' The first loop covers three rows (i = 0..2) of YNF and fills boxes 0..8, with row i
        ' starting at box i*3; for example, i = 2 writes GR, gs and mG to boxes 6, 7 and 8.
        i = 0
        Do
            ' "#0.00" always gives two decimals and at least one integer digit, so 3.456 shows as
            ' 3.46 and 0 as 0.00.
            Txt_bk00(0 + i * 3).Text = Format$(BKS.YNF.GR(i), "#0.00")
            Txt_bk00(1 + i * 3).Text = Format$(BKS.YNF.gs(i), "#0.00")
            Txt_bk00(2 + i * 3).Text = Format$(BKS.YNF.mG(i), "#0.00")
            i = i + 1
        Loop Until i > 2
        ' The second loop covers two rows (i = 0..1) of every other group. Each group takes a
        ' block of six boxes right after the previous block, starting at 9, 15, 21, 27, 33, 39, 45
        ' and 51.
        i = 0
        Do
            Txt_bk00(9 + i * 3).Text = Format$(BKS.YNT.GR(i), "#0.00")
            Txt_bk00(10 + i * 3).Text = Format$(BKS.YNT.gs(i), "#0.00")
            Txt_bk00(11 + i * 3).Text = Format$(BKS.YNT.mG(i), "#0.00")
            '
            Txt_bk00(15 + i * 3).Text = Format$(BKS.YOF.GR(i), "#0.00")
            Txt_bk00(16 + i * 3).Text = Format$(BKS.YOF.gs(i), "#0.00")
            Txt_bk00(17 + i * 3).Text = Format$(BKS.YOF.mG(i), "#0.00")
            '
            Txt_bk00(21 + i * 3).Text = Format$(BKS.YOT.GR(i), "#0.00")
            Txt_bk00(22 + i * 3).Text = Format$(BKS.YOT.gs(i), "#0.00")
            Txt_bk00(23 + i * 3).Text = Format$(BKS.YOT.mG(i), "#0.00")
            '
            Txt_bk00(27 + i * 3).Text = Format$(BKS.TOK.GR(i), "#0.00")
            Txt_bk00(28 + i * 3).Text = Format$(BKS.TOK.gs(i), "#0.00")
            Txt_bk00(29 + i * 3).Text = Format$(BKS.TOK.mG(i), "#0.00")
            '
            Txt_bk00(33 + i * 3).Text = Format$(BKS.HOS.GR(i), "#0.00")
            Txt_bk00(34 + i * 3).Text = Format$(BKS.HOS.gs(i), "#0.00")
            Txt_bk00(35 + i * 3).Text = Format$(BKS.HOS.mG(i), "#0.00")
            '
            Txt_bk00(39 + i * 3).Text = Format$(BKS.KTD.GR(i), "#0.00")
            Txt_bk00(40 + i * 3).Text = Format$(BKS.KTD.gs(i), "#0.00")
            Txt_bk00(41 + i * 3).Text = Format$(BKS.KTD.mG(i), "#0.00")
        '
            Txt_bk00(45 + i * 3).Text = Format$(BKS.TNT.GR(i), "#0.00")
            Txt_bk00(46 + i * 3).Text = Format$(BKS.TNT.gs(i), "#0.00")
            Txt_bk00(47 + i * 3).Text = Format$(BKS.TNT.mG(i), "#0.00")
            '
            Txt_bk00(51 + i * 3).Text = Format$(BKS.KOK.GR(i), "#0.00")
            Txt_bk00(52 + i * 3).Text = Format$(BKS.KOK.gs(i), "#0.00")
            Txt_bk00(53 + i * 3).Text = Format$(BKS.KOK.mG(i), "#0.00")
            '
            Txt_bk00(57 + i * 4).Text = Format$(BKS.KSR.GR(i), "#0.00")
            Txt_bk00(58 + i * 4).Text = Format$(BKS.KSR.gs(i), "#0.00")
            Txt_bk00(59 + i * 4).Text = Format$(BKS.KSR.mO(i), "#0.00")
            Txt_bk00(60 + i * 4).Text = Format$(BKS.KSR.mH(i), "#0.00")
            '
            Txt_bk00(65 + i * 3).Text = Format$(BKS.KFS.GR(i), "#0.00")
            Txt_bk00(66 + i * 3).Text = Format$(BKS.KFS.gs(i), "#0.00")
            Txt_bk00(67 + i * 3).Text = Format$(BKS.KFS.mG(i), "#0.00")
        '
            i = i + 1
        Loop Until i > 1
    End Sub
    '========================================================================================
    '   ＷＴＮ５データチェック               
    '========================================================================================
#Disable Warning IDE1006 ' 命名スタイル
    ''' <summary>
    ''' The visible page is copied into WTN first, so the check and sort, and then the save, see
    ''' edits that no page switch has collected yet. The three fixed file names go to Save_FData in
    ''' this order.
    ''' </summary>
    Public Sub ChkWtnData()
#Enable Warning IDE1006 ' 命名スタイル
        GetTabData(SelPtnB)
        Chk_Sort_XYNO.Chk_and_Sort_XYNO()
        Call Save_FData("INPDATA.CHK", "EDT_KYT.DAT", "EDT_HOS.DAT")
    End Sub

#Disable Warning IDE1006 ' 命名スタイル
    ''' <summary>
    ''' Sets the process's current drive and directory to WTN_PATH first, so the three bare file
    ''' names resolve there. The directory change remains after return. Each name goes to a
    ''' different writer, in the order given.
    ''' </summary>
    Public Sub Save_FData(ByVal FName1 As String, ByVal FName2 As String, ByVal FName3 As String)
#Enable Warning IDE1006 ' 命名スタイル
        ChDrive(WTN_PATH)
        ChDir(WTN_PATH)
        Call FILE_IO_tn5.SaveFile_TN5(FName1)
        Call FILE_IO_Yaita.SaveApdKouYaita(FName2)
        Call FILE_IO_Hrok.SaveApdHaraOKS(FName3)
    End Sub

    ''' <summary>
    ''' Dispatches on the index of the page being collected. Index 0 reads this form's own page into
    ''' WTN, and 1..9 and 11 call the collect method of the form held for that page. Index 10 has no
    ''' call, and an index outside 0..11 matches no case, so in those cases nothing is read back.
    ''' </summary>
    Private Sub GetTabData(ByVal Index As Integer)
        Select Case Index
            Case 0
                Call GetTabData_Khn(WTN.jk, WTN.SFE, WTN.BKS)
            Case 1
                FrmM_CalJkn.GetTabData_Cal()
            Case 2
                FrmM_JbkDat.GetTabData_Jbk()
            Case 3
                FrmM_YitSgn.GetTabData_Yit()
            Case 4
                FrmM_TziSgn.GetTabData_Tzi()
            Case 5
                FrmM_KuiSun.GetTabData_Kui()
            Case 6
                FrmM_FskSgn.GetTabData_Fsk()
            Case 7
                FrmM_DosJkn.GetTabData_Dos()
            Case 8
                FrmM_OthGyk.GetTabData_Hkg()
            Case 9
                FrmM_GnkJkn.GetTabData_Gnk()
            Case 10
            Case 11
                FrmM_NinDos.GetTabData_NDs()
        End Select
    End Sub
#Disable Warning IDE1006 ' 命名スタイル
    ''' <summary>
    ''' Reads each control of the first page into jk, then fills SFE and BKS through GetSFEData and
    ''' GetBKSData. A radio group assigns only when one of its buttons is checked, so with none
    ''' checked the field keeps its previous value. Val reads the leading number of a text, so empty
    ''' or non-numeric text gives 0.
    ''' </summary>
    Private Sub GetTabData_Khn(ByRef jk As include.Kihon_Joken, ByRef SFE As include.SFE_LST_Data, ByRef BKS As include.BKS_Data)
#Enable Warning IDE1006 ' 命名スタイル
        Dim j As Integer, Err_Msg(5) As String
        '
        ' ダイアログの共通データをセット
        jk.gname = Set_Moji(Txt_gm00(0).Text, 60)
        ' The button order does not follow the stored value: button 0 stores 3, button 1 stores 1
        ' and button 2 stores 2.
        If Rbt_gm00(0).Checked Then jk.skijun = 3
        If Rbt_gm00(1).Checked Then jk.skijun = 1
        If Rbt_gm00(2).Checked Then jk.skijun = 2
        j = 0
        ' The three check boxes map to c_case(0..2), with 1 for checked and 0 for unchecked.
        Do
            Select Case Chk_gm00(j).Checked
                Case True
                    jk.c_case(j) = 1
                Case False
                    jk.c_case(j) = 0
            End Select
            j = j + 1
        Loop Until j > 2
        If Rbt_gm00(3).Checked Then jk.ktcase = 1
        If Rbt_gm00(4).Checked Then jk.ktcase = 2
        If Rbt_gm00(5).Checked Then jk.mMrm_Flag = 0
        If Rbt_gm00(6).Checked Then jk.mMrm_Flag = 1
        ' The flag is also copied to gMrm_Flag, so the choice is held outside jk as well.
        gMrm_Flag = jk.mMrm_Flag
        jk.ti_tnb = Val(Txt_gm00(1).Text)
        jk.yt_tnb = Val(Txt_gm00(2).Text)
        jk.tn_tnb = Val(Txt_gm00(3).Text)
        jk.tn_tei = Val(Txt_gm00(4).Text)
        jk.tn_haba = Val(Txt_gm00(5).Text)
        jk.kt_lvl = Val(Txt_gm00(6).Text)
        jk.kt_beta = Val(Txt_gm00(7).Text)
        jk.ydist = Val(Txt_gm00(8).Text)
        jk.kagen = Val(Txt_gm00(9).Text)
        If Rbt_gm00(7).Checked Then jk.sw_Tz_hs = 0
        If Rbt_gm00(8).Checked Then jk.sw_Tz_hs = 1
        jk.hwl = Val(Txt_gm00(10).Text)
        jk.lwl = Val(Txt_gm00(11).Text)
        If Rbt_gm00(9).Checked Then jk.rwl_sw = 1
        If Rbt_gm00(10).Checked Then jk.rwl_sw = 2
        If Rbt_gm00(11).Checked Then jk.rwl_sw = 0
        ' With rwl_sw 1 or 2, rwl is computed by CalRwl from hwl and lwl, which are read just
        ' above and must stay above this step. The typed Txt_gm00(12) is then ignored, matching
        ' the read-only state the radio handler gives that box for buttons 9 and 10. With rwl_sw
        ' 0, the typed value is used.
        If jk.rwl_sw = 1 Or jk.rwl_sw = 2 Then
            jk.rwl = CalRwl.Cal_Rwl(jk.hwl, jk.lwl, jk.rwl_sw)
        Else
            jk.rwl = Val(Txt_gm00(12).Text)
        End If
        jk.rwl_fr = Val(Txt_gm00(13).Text)
        jk.rwl_bk = Val(Txt_gm00(14).Text)
        jk.w_gnm = Val(Txt_gm00(15).Text)
        jk.sig28 = Val(Txt_gm00(16).Text)
        Call GetSFEData(SFE)
        Call GetBKSData(BKS)
    End Sub
    ''' <summary>
    ''' fsw becomes 1 when Rbt_sf0000 is checked and 2 otherwise, so no other value is stored. Four
    ''' boxes then give two coefficient pairs, at index 0 and 1 each.
    ''' </summary>
    Private Sub GetSFEData(ByRef SFE As include.SFE_LST_Data)
        Select Case Rbt_sf0000.Checked
            Case True
                SFE.fsw = 1
            Case False
                SFE.fsw = 2
        End Select
        SFE.FreeNeireKeisu(0) = Val(Txt_sf00(0).Text)
        SFE.FreeNeireKeisu(1) = Val(Txt_sf00(1).Text)
        SFE.TawamiNeireKeisu(0) = Val(Txt_sf00(2).Text)
        SFE.TawamiNeireKeisu(1) = Val(Txt_sf00(3).Text)
    End Sub
    ''' <summary>
    ''' Reverses SetBKSData: the same box layout (stride 3, with stride 4 and eight boxes for KSR)
    ''' is read back with Val. For example, "1.5m" stores 1.5, and a box with no numeric prefix
    ''' stores 0. d_Sh becomes only 0 or 1.
    ''' </summary>
    Private Sub GetBKSData(ByRef BKS As include.BKS_Data)
        Dim i As Integer
        If Rbt_bk00(0).Checked = True Then
            BKS.d_Sh = 0
        Else
            BKS.d_Sh = 1
        End If
        i = 0
        Do
            BKS.YNF.GR(i) = Val(Txt_bk00(0 + i * 3).Text)
            BKS.YNF.gs(i) = Val(Txt_bk00(1 + i * 3).Text)
            BKS.YNF.mG(i) = Val(Txt_bk00(2 + i * 3).Text)
            i = i + 1
        Loop Until i > 2
        '
        i = 0
        Do
            BKS.YNT.GR(i) = Val(Txt_bk00(9 + i * 3).Text)
            BKS.YNT.gs(i) = Val(Txt_bk00(10 + i * 3).Text)
            BKS.YNT.mG(i) = Val(Txt_bk00(11 + i * 3).Text)
            '
            BKS.YOF.GR(i) = Val(Txt_bk00(15 + i * 3).Text)
            BKS.YOF.gs(i) = Val(Txt_bk00(16 + i * 3).Text)
            BKS.YOF.mG(i) = Val(Txt_bk00(17 + i * 3).Text)
            '
            BKS.YOT.GR(i) = Val(Txt_bk00(21 + i * 3).Text)
            BKS.YOT.gs(i) = Val(Txt_bk00(22 + i * 3).Text)
            BKS.YOT.mG(i) = Val(Txt_bk00(23 + i * 3).Text)
            '
            BKS.TOK.GR(i) = Val(Txt_bk00(27 + i * 3).Text)
            BKS.TOK.gs(i) = Val(Txt_bk00(28 + i * 3).Text)
            BKS.TOK.mG(i) = Val(Txt_bk00(29 + i * 3).Text)
            '
            BKS.HOS.GR(i) = Val(Txt_bk00(33 + i * 3).Text)
            BKS.HOS.gs(i) = Val(Txt_bk00(34 + i * 3).Text)
            BKS.HOS.mG(i) = Val(Txt_bk00(35 + i * 3).Text)
            '
            BKS.KTD.GR(i) = Val(Txt_bk00(39 + i * 3).Text)
            BKS.KTD.gs(i) = Val(Txt_bk00(40 + i * 3).Text)
            BKS.KTD.mG(i) = Val(Txt_bk00(41 + i * 3).Text)
            '
            BKS.TNT.GR(i) = Val(Txt_bk00(45 + i * 3).Text)
            BKS.TNT.gs(i) = Val(Txt_bk00(46 + i * 3).Text)
            BKS.TNT.mG(i) = Val(Txt_bk00(47 + i * 3).Text)
            '
            BKS.KOK.GR(i) = Val(Txt_bk00(51 + i * 3).Text)
            BKS.KOK.gs(i) = Val(Txt_bk00(52 + i * 3).Text)
            BKS.KOK.mG(i) = Val(Txt_bk00(53 + i * 3).Text)
            '
            BKS.KSR.GR(i) = Val(Txt_bk00(57 + i * 4).Text)
            BKS.KSR.gs(i) = Val(Txt_bk00(58 + i * 4).Text)
            BKS.KSR.mO(i) = Val(Txt_bk00(59 + i * 4).Text)
            BKS.KSR.mH(i) = Val(Txt_bk00(60 + i * 4).Text)
            '
            BKS.KFS.GR(i) = Val(Txt_bk00(65 + i * 3).Text)
            BKS.KFS.gs(i) = Val(Txt_bk00(66 + i * 3).Text)
            BKS.KFS.mG(i) = Val(Txt_bk00(67 + i * 3).Text)
            '
            i = i + 1
        Loop Until i > 1

    End Sub
#Disable Warning IDE1006 ' 命名スタイル
    ''' <summary>
    ''' Handles all twelve tool buttons. Idx is read from the name after its first seven characters,
    ''' so "Tool_Bt05" gives "05" and Idx 5; the buttons must keep this naming for Idx to match the
    ''' positions in Tab_gm and ToolBt. Only a button that becomes checked does anything, so the
    ''' uncheck events that Set_Tool_Bt_Click raises on the other buttons fall through.
    ''' </summary>
    Private Sub Tool_Bt_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles _
            Tool_Bt00.CheckedChanged, Tool_Bt01.CheckedChanged, Tool_Bt02.CheckedChanged, _
            Tool_Bt03.CheckedChanged, Tool_Bt04.CheckedChanged, Tool_Bt05.CheckedChanged, _
            Tool_Bt06.CheckedChanged, Tool_Bt07.CheckedChanged, Tool_Bt08.CheckedChanged, _
            Tool_Bt09.CheckedChanged, Tool_Bt10.CheckedChanged, Tool_Bt11.CheckedChanged
        Dim tsb As System.Windows.Forms.ToolStripButton = DirectCast(sender, System.Windows.Forms.ToolStripButton)
        Dim Idx As Integer
        Idx = Val(Mid$(sender.name, 8))
        If tsb.Checked = True Then
            ' GetTabData runs while SelPtnB still holds the page being left, so that page's edits
            ' are stored in WTN before the new page is shown and refilled.
            Call GetTabData(SelPtnB)
            Call Set_Tool_Bt_Click(Idx)
        End If
    End Sub
    ' 文字列選択
    Private Sub Text_LeaveMoji(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Txt_gm0000.Leave
        Dim good As System.Windows.Forms.TextBox = DirectCast(sender, System.Windows.Forms.TextBox)
        good.Text = Set_Moji(good.Text, 60)
    End Sub
    ''' <summary>
    ''' Rewrites the box as a whole number; for example, "2.6" becomes "3" and "abc" becomes "0".
    ''' </summary>
    Private Sub Text_Leave0(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Dim good As System.Windows.Forms.TextBox = DirectCast(sender, System.Windows.Forms.TextBox)
        good.Text = Format$(Val(good.Text), "0")
    End Sub
    ''' <summary>
    ''' Rewrites the box with one decimal; for example, "12.34" becomes "12.3" and an empty box
    ''' becomes "0.0".
    ''' </summary>
    Private Sub Text_Leave00(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles _
                Txt_sf0000.Leave, Txt_sf0001.Leave, Txt_sf0002.Leave, Txt_sf0003.Leave, Txt_gm0007.Leave
        Dim good As System.Windows.Forms.TextBox = DirectCast(sender, System.Windows.Forms.TextBox)
        good.Text = Format$(Val(good.Text), "0.0")
    End Sub
    ''' <summary>
    ''' Rewrites the box with two decimals, the same look SetBKSData gives the block boxes; for
    ''' example, "5" becomes "5.00", and text without a leading number becomes "0.00".
    ''' </summary>
    Private Sub Text_Leave000(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles _
                Txt_gm0003.Leave, Txt_gm0002.Leave, Txt_gm0008.Leave, _
                Txt_gm0005.Leave, Txt_gm0004.Leave, Txt_gm0006.Leave, _
                Txt_gm0013.Leave, Txt_gm0014.Leave, Txt_gm0001.Leave, Txt_gm0009.Leave, Txt_gm0010.Leave, _
                Txt_gm0015.Leave, Txt_gm0016.Leave, Txt_gm0011.Leave, Txt_gm0012.Leave, _
                Txt_bk0000.Leave, Txt_bk0001.Leave, Txt_bk0002.Leave, Txt_bk0003.Leave, _
        Txt_bk0004.Leave, Txt_bk0005.Leave, Txt_bk0006.Leave, Txt_bk0007.Leave, _
        Txt_bk0008.Leave, Txt_bk0009.Leave, Txt_bk0010.Leave, _
        Txt_bk0011.Leave, Txt_bk0012.Leave, Txt_bk0013.Leave, Txt_bk0014.Leave, _
        Txt_bk0015.Leave, Txt_bk0016.Leave, Txt_bk0017.Leave, Txt_bk0018.Leave, _
        Txt_bk0019.Leave, Txt_bk0020.Leave, Txt_bk0021.Leave, Txt_bk0022.Leave, _
        Txt_bk0023.Leave, Txt_bk0024.Leave, Txt_bk0025.Leave, Txt_bk0026.Leave, _
        Txt_bk0027.Leave, Txt_bk0028.Leave, Txt_bk0029.Leave, Txt_bk0030.Leave, _
        Txt_bk0031.Leave, Txt_bk0032.Leave, Txt_bk0033.Leave, Txt_bk0034.Leave, _
        Txt_bk0035.Leave, Txt_bk0036.Leave, Txt_bk0037.Leave, Txt_bk0038.Leave, _
        Txt_bk0039.Leave, Txt_bk0040.Leave, Txt_bk0041.Leave, Txt_bk0042.Leave, _
        Txt_bk0043.Leave, Txt_bk0044.Leave, Txt_bk0045.Leave, Txt_bk0046.Leave, _
        Txt_bk0047.Leave, Txt_bk0048.Leave, Txt_bk0049.Leave, Txt_bk0050.Leave, _
        Txt_bk0051.Leave, Txt_bk0052.Leave, Txt_bk0053.Leave, Txt_bk0054.Leave, _
        Txt_bk0055.Leave, Txt_bk0056.Leave, Txt_bk0057.Leave, Txt_bk0058.Leave, _
        Txt_bk0059.Leave, Txt_bk0060.Leave, Txt_bk0061.Leave, Txt_bk0062.Leave, _
        Txt_bk0063.Leave, Txt_bk0064.Leave, Txt_bk0065.Leave, Txt_bk0066.Leave, _
        Txt_bk0067.Leave, Txt_bk0068.Leave, Txt_bk0069.Leave, Txt_bk0070.Leave
        Dim good As System.Windows.Forms.TextBox = DirectCast(sender, System.Windows.Forms.TextBox)
        good.Text = Format$(Val(good.Text), "0.00")
    End Sub
    ''' <summary>
    ''' Rewrites the box with three decimals; for example, "0.12345" becomes "0.123".
    ''' </summary>
    Private Sub Text_Leave0000(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Dim good As System.Windows.Forms.TextBox = DirectCast(sender, System.Windows.Forms.TextBox)
        good.Text = Format$(Val(good.Text), "0.000")
    End Sub
    ' データ選択
    Private Sub Txt_MouseDown(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles _
                Txt_gm0001.MouseDown, Txt_gm0002.MouseDown, Txt_gm0008.MouseDown, Txt_gm0007.MouseDown, _
                Txt_gm0005.MouseDown, Txt_gm0004.MouseDown, Txt_gm0006.MouseDown, _
                Txt_gm0013.MouseDown, Txt_gm0014.MouseDown, Txt_gm0000.MouseDown, Txt_gm0003.MouseDown, Txt_gm0010.MouseDown, _
                Txt_bk0000.MouseDown, Txt_bk0001.MouseDown, Txt_bk0002.MouseDown, Txt_bk0003.MouseDown, _
        Txt_bk0004.MouseDown, Txt_bk0005.MouseDown, Txt_bk0006.MouseDown, Txt_bk0007.MouseDown, _
        Txt_bk0008.MouseDown, Txt_bk0009.MouseDown, Txt_bk0010.MouseDown, _
        Txt_bk0011.MouseDown, Txt_bk0012.MouseDown, Txt_bk0013.MouseDown, Txt_bk0014.MouseDown, _
        Txt_bk0015.MouseDown, Txt_bk0016.MouseDown, Txt_bk0017.MouseDown, Txt_bk0018.MouseDown, _
        Txt_bk0019.MouseDown, Txt_bk0020.MouseDown, Txt_bk0021.MouseDown, Txt_bk0022.MouseDown, _
        Txt_bk0023.MouseDown, Txt_bk0024.MouseDown, Txt_bk0025.MouseDown, Txt_bk0026.MouseDown, _
        Txt_bk0027.MouseDown, Txt_bk0028.MouseDown, Txt_bk0029.MouseDown, Txt_bk0030.MouseDown, _
        Txt_bk0031.MouseDown, Txt_bk0032.MouseDown, Txt_bk0033.MouseDown, Txt_bk0034.MouseDown, _
        Txt_bk0035.MouseDown, Txt_bk0036.MouseDown, Txt_bk0037.MouseDown, Txt_bk0038.MouseDown, _
        Txt_bk0039.MouseDown, Txt_bk0040.MouseDown, Txt_bk0041.MouseDown, Txt_bk0042.MouseDown, _
        Txt_bk0043.MouseDown, Txt_bk0044.MouseDown, Txt_bk0045.MouseDown, Txt_bk0046.MouseDown, _
        Txt_bk0047.MouseDown, Txt_bk0048.MouseDown, Txt_bk0049.MouseDown, Txt_bk0050.MouseDown, _
        Txt_bk0051.MouseDown, Txt_bk0052.MouseDown, Txt_bk0053.MouseDown, Txt_bk0054.MouseDown, _
        Txt_bk0055.MouseDown, Txt_bk0056.MouseDown, Txt_bk0057.MouseDown, Txt_bk0058.MouseDown, Txt_gm0011.MouseDown, Txt_gm0012.MouseDown, Txt_gm0015.MouseDown, Txt_gm0016.MouseDown, _
        Txt_bk0059.MouseDown, Txt_bk0060.MouseDown, Txt_bk0061.MouseDown, Txt_bk0062.MouseDown, _
        Txt_bk0063.MouseDown, Txt_bk0064.MouseDown, Txt_bk0065.MouseDown, Txt_bk0066.MouseDown, _
        Txt_bk0067.MouseDown, Txt_bk0068.MouseDown, Txt_bk0069.MouseDown, Txt_bk0070.MouseDown, _
        Txt_sf0000.MouseDown, Txt_sf0001.MouseDown, Txt_sf0002.MouseDown, Txt_sf0003.MouseDown
        Dim sel_ncon As System.Windows.Forms.TextBox = DirectCast(sender, System.Windows.Forms.TextBox)
        If MD_TXT_SEL_FLG = False Then
            MD_TXT_SEL_FLG = True
        Else
            MD_TXT_SEL_FLG = False
        End If
        If MD_TXT_SEL_FLG = True Then sel_ncon.SelectAll()
    End Sub
    ''' <summary>
    ''' Idx and Txt_Idx are the digit pairs at positions 7-8 and 9-10 of the name; for example,
    ''' "Txt_bk0043" gives 0 and 43. Together with the sender, they pick the status bar text
    ''' returned by Disp_Msg.
    ''' </summary>
    Private Sub Txt_gm_Enter(ByVal sender As Object, ByVal e As System.EventArgs) Handles _
                Txt_gm0000.Enter, _
                Txt_gm0005.Enter, _
                Txt_gm0004.Enter, Txt_gm0002.Enter, Txt_gm0008.Enter, _
                Txt_gm0013.Enter, Txt_gm0014.Enter, _
                Txt_gm0001.Enter, Txt_gm0007.Enter, Txt_gm0006.Enter, Txt_gm0010.Enter, Txt_gm0003.Enter, _
                Txt_bk0000.Enter, Txt_bk0001.Enter, Txt_bk0002.Enter, Txt_bk0003.Enter, Txt_bk0009.Enter, Txt_bk0010.Enter, Txt_gm0011.Enter, Txt_gm0012.Enter, Txt_gm0015.Enter, Txt_gm0016.Enter, _
        Txt_bk0004.Enter, Txt_bk0005.Enter, Txt_bk0006.Enter, Txt_bk0007.Enter, Txt_bk0008.Enter, _
        Txt_bk0011.Enter, Txt_bk0012.Enter, Txt_bk0013.Enter, Txt_bk0014.Enter, _
        Txt_bk0015.Enter, Txt_bk0016.Enter, Txt_bk0017.Enter, Txt_bk0018.Enter, _
        Txt_bk0019.Enter, Txt_bk0020.Enter, Txt_bk0021.Enter, Txt_bk0022.Enter, _
        Txt_bk0023.Enter, Txt_bk0024.Enter, Txt_bk0025.Enter, Txt_bk0026.Enter, _
        Txt_bk0027.Enter, Txt_bk0028.Enter, Txt_bk0029.Enter, Txt_bk0030.Enter, _
        Txt_bk0031.Enter, Txt_bk0032.Enter, Txt_bk0033.Enter, Txt_bk0034.Enter, _
        Txt_bk0035.Enter, Txt_bk0036.Enter, Txt_bk0037.Enter, Txt_bk0038.Enter, _
        Txt_bk0039.Enter, Txt_bk0040.Enter, Txt_bk0041.Enter, Txt_bk0042.Enter, _
        Txt_bk0043.Enter, Txt_bk0044.Enter, Txt_bk0045.Enter, Txt_bk0046.Enter, _
        Txt_bk0047.Enter, Txt_bk0048.Enter, Txt_bk0049.Enter, Txt_bk0050.Enter, _
        Txt_bk0051.Enter, Txt_bk0052.Enter, Txt_bk0053.Enter, Txt_bk0054.Enter, _
        Txt_bk0055.Enter, Txt_bk0056.Enter, Txt_bk0057.Enter, Txt_bk0058.Enter, _
        Txt_bk0059.Enter, Txt_bk0060.Enter, Txt_bk0061.Enter, Txt_bk0062.Enter, _
        Txt_bk0063.Enter, Txt_bk0064.Enter, Txt_bk0065.Enter, Txt_bk0066.Enter, _
        Txt_bk0067.Enter, Txt_bk0068.Enter, Txt_bk0069.Enter, Txt_bk0070.Enter, Txt_sf0000.Enter, Txt_sf0001.Enter, Txt_sf0002.Enter, Txt_sf0003.Enter
        Dim sel_ncon As System.Windows.Forms.TextBox = DirectCast(sender, System.Windows.Forms.TextBox)
        Dim Idx As Integer = Val(Mid(sel_ncon.Name, 7, 2))
        Dim Txt_Idx As Integer = Val(Mid(sel_ncon.Name, 9, 2))
        MD_TXT_SEL_FLG = False
        stb1.Text = Disp_Msg(sender, Idx, Txt_Idx)
    End Sub
    '
    '======================================================
    '   xx_Bt_xx選択時の処理
    '======================================================
    '
    Private Sub Set_Tool_Bt_Click(ByVal Index As Integer)
        Dim i As Integer
        If ToolBt(Index).Checked = True Then
            For i = 0 To Tab_gm.Length - 1
                Tab_gm(i).Enabled = False
                Tab_gm(i).Visible = False
                If Index <> i Then
                    ToolBt(i).Checked = False
                End If
            Next
            '
            Tab_gm(Index).Enabled = True
            Tab_gm(Index).Visible = True
            Tab_gm(Index).Focus()
            Call SetTabData(Index)
            Tab_gm(Index).Enabled = True
            Tab_gm(Index).Visible = True
            SelPtnB = Index
            ' Leaving here keeps the checked path from reaching the re-check below.
            Exit Sub
        End If
        ' If the button was found unchecked, it is checked again. That raises CheckedChanged,
        ' which through Tool_Bt_CheckedChanged collects SelPtnB's page and then shows and refills
        ' the page at Index.
        If ToolBt(Index).Checked = False Then
            ToolBt(Index).Checked = True
        End If
    End Sub
    Private Sub MenuItem_APD00_Click(sender As Object, e As EventArgs) Handles MenuItem_APD00.Click
        Dim i As Integer
        With WTN
            ' The counters restart at zero, so each open rebuilds the two lists instead of
            ' appending. Checked entries with dsw 0 go to kyno and all others to ayno. Entries
            ' numbered 0 or less have no row in lst_yit; ListPos gives each other entry's row.
            .ny.kycc = 0
            .ny.aycc = 0
            For i = 0 To .Nya.count - 1
                If .Nya.no(i) > 0 AndAlso FrmM_YitSgn.lst_yit.GetItemChecked(ListPos(.Nya, i)) Then
                    If .Nya.dsw(i) = 0 Then
                        .ny.kyno(.ny.kycc) = .Nya.no(i)
                        .ny.kycc = .ny.kycc + 1
                    Else
                        .ny.ayno(.ny.aycc) = .Nya.no(i)
                        .ny.aycc = .ny.aycc + 1
                    End If
                End If
            Next i
        End With
        ' The dialog gets WTN_PATH and runs modally. lst_yit is refilled only after the dialog
        ' closes, so any change to the lists shows then.
        frmAPDKouYaita.SetPath(WTN_PATH)
        frmAPDKouYaita.ShowDialog()
        Set_List_Yit.Set_List_NiniYaita(FrmM_YitSgn.lst_yit)
    End Sub

    ''' <summary>
    ''' Copies the checked state of each ChkLst_Hroks entry into WTN.Hrs.SW at the same position, 1
    ''' for checked and 0 otherwise, so Hrs.SW needs at least as many entries as the list has items.
    ''' The modal dialog then gets WTN_PATH, and the list is refilled after it closes.
    ''' </summary>
    Private Sub MenuItem_APD01_Click(sender As Object, e As EventArgs) Handles MenuItem_APD01.Click
        Dim I As Integer
        For I = 0 To FrmM_TziSgn.ChkLst_Hroks.Items.Count - 1
            If FrmM_TziSgn.ChkLst_Hroks.GetItemChecked(I) Then
                WTN.Hrs.SW(I) = 1
            Else
                WTN.Hrs.SW(I) = 0
            End If
        Next
        frmAPDHaraOks.SetPath(WTN_PATH)
        frmAPDHaraOks.ShowDialog()
        Set_List_Hara.Set_List_Hara_Okos(FrmM_TziSgn.ChkLst_Hroks)
    End Sub

    Private Sub Rbt_KihonJyouken_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles _
                    Rbt_gm0000.CheckedChanged, Rbt_gm0001.CheckedChanged, Rbt_gm0002.CheckedChanged, Rbt_gm0003.CheckedChanged, _
                    Rbt_gm0004.CheckedChanged, Rbt_gm0007.CheckedChanged, Rbt_gm0008.CheckedChanged, Rbt_gm0009.CheckedChanged, Rbt_gm0010.CheckedChanged, Rbt_gm0011.CheckedChanged
        Dim Obj As System.Windows.Forms.RadioButton, I As Integer
        Obj = DirectCast(sender, System.Windows.Forms.RadioButton)
        I = Val(Mid$(Obj.Name, 9, 2))
        Select Case I
            ' For any of buttons 0..4: with Rbt_gm0000 checked, Rbt_gm0003, Chk_gm0002 and both
            ' group boxes are disabled, and the check boxes and four labels get the first caption
            ' pair. Otherwise, Rbt_gm0003 and Gpb_gm0301 are enabled, Chk_gm0002 and Gpb_gm0009
            ' are enabled only when Rbt_gm0002 and Rbt_gm0003 are both checked, and the second
            ' caption pair is used.
            Case 0 To 4
                If Rbt_gm0000.Checked = True Then
                    Rbt_gm0003.Enabled = False
                    Chk_gm0002.Enabled = False
                    Gpb_gm0009.Enabled = False
                    Gpb_gm0301.Enabled = False

                    Chk_gm0000.Text = "永続状態"
                    Chk_gm0001.Text = "L1地震動"

                    Lbl_gm0300_FreeArs.Text = "永続状態"
                    Lbl_gm0301_FreeArs.Text = "L1地震動"
                    Lbl_gm0300_Tawami.Text = "永続状態"
                    Lbl_gm0301_Tawami.Text = "L1地震動"
                Else
                    Rbt_gm0003.Enabled = True
                    If Rbt_gm0002.Checked = True And Rbt_gm0003.Checked = True Then
                        Chk_gm0002.Enabled = True
                        Gpb_gm0009.Enabled = True
                    Else
                        Chk_gm0002.Enabled = False
                        Gpb_gm0009.Enabled = False
                    End If
                    Gpb_gm0301.Enabled = True

                    Chk_gm0000.Text = "常時"
                    Chk_gm0001.Text = "地震時"

                    Lbl_gm0300_FreeArs.Text = "常時"
                    Lbl_gm0301_FreeArs.Text = "地震時"
                    Lbl_gm0300_Tawami.Text = "常時"
                    Lbl_gm0301_Tawami.Text = "地震時"
                End If
        End Select

        Select Case I
            ' Cases 3 and 4 act on the sender's index alone. Case 3 enables Chk_gm0002 and
            ' Gpb_gm0009 only when Rbt_gm0002 is checked, and it disables tool button 9 and its
            ' input menu entry. Case 4 disables the two controls and enables the button and menu
            ' entry.
            Case 3
                If Rbt_gm0002.Checked = True Then
                    Chk_gm0002.Enabled = True
                    Gpb_gm0009.Enabled = True
                Else
                    Chk_gm0002.Enabled = False
                    Gpb_gm0009.Enabled = False
                End If
                Tool_Bt09.Enabled = False
                MenuItem_Input009.Enabled = False
            Case 4
                Chk_gm0002.Enabled = False
                Gpb_gm0009.Enabled = False
                Tool_Bt09.Enabled = True
                MenuItem_Input009.Enabled = True
        End Select

        ' Button 7 enables tool button 4, its input menu entry and MenuItem_APD01, whose handler
        ' reads FrmM_TziSgn's list; button 8 disables all three.
        Select Case I
            Case 7
                Tool_Bt04.Enabled = True
                MenuItem_Input004.Enabled = True
                MenuItem_APD01.Enabled = True
            Case 8
                Tool_Bt04.Enabled = False
                MenuItem_Input004.Enabled = False
                MenuItem_APD01.Enabled = False
        End Select

        ' With button 9 or 10, Txt_gm0012 becomes read-only and is skipped by Tab, matching
        ' GetTabData_Khn, which computes rwl for those choices instead of reading this box. Button
        ' 11 makes the box editable again.
        Select Case I
            Case 9, 10
                Txt_gm0012.TabStop = False
                Txt_gm0012.ReadOnly = True
            Case 11
                Txt_gm0012.TabStop = True
                Txt_gm0012.ReadOnly = False
        End Select
        '
        '　jbk_dat 1998.11
        '
        Dim fgx As Integer = 0
        ' The name scan sets fgx when Tab_P002 is already in Tab_C000, so the page is added only
        ' when absent and removed only when present. TabPages.Add appends, so a re-added page
        ' appears at the end of the tab row.
        Dim j As Integer
        For j = 0 To Tab_C000.TabPages.Count - 1
            If Tab_C000.TabPages.Item(j).Name = "Tab_P002" Then
                fgx = 1
            End If
        Next
        If Rbt_gm0000.Checked = True Then
            If Not fgx = 1 Then
                Tab_C000.TabPages.Add(Tab_P002)
            End If
        Else
            If fgx = 1 Then
                Tab_C000.TabPages.Remove(Tab_P002)
            End If
        End If
        ''
        '           ダンパー設定
        ''
        fgx = 0
        ' The same scan runs for Tab_P003, which is kept when Rbt_gm0001 or Rbt_gm0002 is checked
        ' and removed otherwise.
        For j = 0 To Tab_C000.TabPages.Count - 1
            If Tab_C000.TabPages.Item(j).Name = "Tab_P003" Then
                fgx = 1
            End If
        Next
        If Rbt_gm0001.Checked = True Or Rbt_gm0002.Checked = True Then
            If Not fgx = 1 Then
                Tab_C000.TabPages.Add(Tab_P003)
            End If
        Else
            If fgx = 1 Then
                Tab_C000.TabPages.Remove(Tab_P003)
            End If
        End If
    End Sub
    '
    '==========================================================================
    '   sizeの変更
    '==========================================================================
    '
#Disable Warning IDE1006 ' 命名スタイル
    ''' <summary>
    ''' Does nothing while the form is minimized or while LoadSw is -1. Otherwise it enforces a
    ''' minimum size of 960 by 720. Setting Height or Width here raises Resize again, so both the
    ''' nested call and this one lay out at the corrected size.
    ''' </summary>
    Private Sub frmMain_Resize(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Resize
#Enable Warning IDE1006 ' 命名スタイル
        Dim i As Integer
        Dim pw As Double
        Dim ph As Double
        If Not Me.WindowState = FormWindowState.Minimized Then
            If LoadSw = -1 Then
                Exit Sub
            End If
            If Me.Height < 720 Then
                Me.Height = 720
            End If
            If Me.Width < 960 Then
                Me.Width = 960
            End If

            pw = Me.ClientSize.Width
            ' ph is the client height left after the menu, the two tool strips and the status
            ' strip; for example, 680 - 24 - 25 - 25 - 22 = 584.
            ph = Me.ClientSize.Height - MenuStrip1.Height - ToolStrip1.Height - ToolStrip2.Height - StatusStrip1.Height
            ' Every entry of Tab_gm is resized, so each tab fills the new client area.
            For i = 0 To Tab_gm.Length - 1
                Tab_gm(i).Width = pw
                Tab_gm(i).Height = ph
            Next
            ' The button panel of FrmM_JbkDat is kept flush with the right edge; for example, pw
            ' 1000 and width 120 give Left 880. The JbkDat and MskDat layouts are then rebuilt and
            ' redrawn for the new size.
            FrmM_JbkDat.Pnl0202_Btn.Left = pw - FrmM_JbkDat.Pnl0202_Btn.Width
            Dim strlx As Double = FrmM_JbkDat.Pnl0202_Btn.Width
            Dim strly As Double = FrmM_JbkDat.Tab_C002.ItemSize.Height
            FrmM_JbkDat.Pnl0201_Tool.BringToFront()
            FrmM_JbkDat.Set_Control_Jbk()
            FrmM_JbkDat.Dsp_Jbk()
            FrmM_MskDat.Set_Control_Msk()
            FrmM_MskDat.Dsp_Msk()
        End If
    End Sub
#Disable Warning IDE1006 ' 命名スタイル
    ''' <summary>
    ''' Changes to WTN_PATH so the bare PDF name resolves there, then opens it with the Windows
    ''' ShellExecute verb "open", which starts the application registered for PDF files.
    ''' ShellExecute returns 31 or less on failure, including when the file is missing, and in that
    ''' case the message box reports that no associated application was found.
    ''' </summary>
    Private Sub MenuItem_HelpM_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles _
                ToolStripButton6.Click, MenuItem_HelpM.Click
#Enable Warning IDE1006 ' 命名スタイル
        '----------------- 2011 05 12
        '       オンラインヘルプ
        Dim Str_pdf As String
        Dim flah As Integer
        ChDrive(WTN_PATH)
        Microsoft.VisualBasic.FileSystem.ChDir(WTN_PATH)
        Str_pdf = "操作説明.pdf"
        '-----------------------------------------
        flah = include.ShellExecute(GetDesktopWindow(), "open", Str_pdf, Nothing, Nothing, 5)
        If flah <= 31 Then
            AS_MSG_BOX.AS_MSG("pdfファイルに関連づけられたアプリケーションが見つかりません", MsgBoxStyle.Exclamation, "メッセージ", Nothing)
        End If
        '----------------- 2011 05 12

    End Sub
    ''' <summary>
    ''' Follows the same steps as MenuItem_HelpM_Click with a different PDF name in WTN_PATH, using
    ''' the same failure test and message.
    ''' </summary>
    Private Sub MenuItem_HelpN_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles MenuItem_HelpN.Click
        '----------------- 2011 05 12
        '       オンラインヘルプ
        Dim Str_pdf As String
        Dim flah As Integer
        ChDrive(WTN_PATH)
        Microsoft.VisualBasic.FileSystem.ChDir(WTN_PATH)
        Str_pdf = "商品概説.pdf"
        '-----------------------------------------
        flah = include.ShellExecute(GetDesktopWindow(), "open", Str_pdf, Nothing, Nothing, 5)
        If flah <= 31 Then
            AS_MSG_BOX.AS_MSG("pdfファイルに関連づけられたアプリケーションが見つかりません", MsgBoxStyle.Exclamation, "メッセージ", Nothing)
        End If
        '----------------- 2011 05 12

    End Sub

End Class
