''' <summary>
''' Loads numeric values from the WTN structures into twelve text boxes and four radio buttons on
''' this tab, and writes the edited values back into the same structures. Set_Control_Fsk must run
''' first, because both SetTabData_Fsk and GetTabData_Fsk reach the controls only through the arrays
''' it fills; stb1 and stb2 must also be assigned from outside before loading or focusing a box.
''' Leave handlers re-round typed text to each field's display precision. Enter and MouseDown share
''' MD_TXT_SEL_FLG to decide when a click selects all text, and Enter and the help button derive
''' message indexes from control names.
''' </summary>
Public Class FrmM_FskSgn

    ''' <summary>
    ''' Index i holds the control whose name ends in the two digits of i. These arrays stay Nothing
    ''' until Set_Control_Fsk fills them.
    ''' </summary>
    Private Rbt_gm06() As System.Windows.Forms.RadioButton
    Private Txt_gm06() As System.Windows.Forms.TextBox
    ''' <summary>
    ''' Assigned by the owner of this form. stb1 receives the per-field message on Enter, and both
    ''' labels are cleared on each load.
    ''' </summary>
    Public stb1 As System.Windows.Forms.ToolStripStatusLabel
    Public stb2 As System.Windows.Forms.ToolStripStatusLabel

    Private Sub FrmM_FskSgn_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

    End Sub

    ''' <summary>
    ''' Text box i is Txt_gm06 followed by i as two digits, for i from 0 to 11. Radio buttons follow
    ''' the same pattern for 0 to 3.
    ''' </summary>
    Public Sub Set_Control_Fsk()
        ReDim Txt_gm06(11)
        Txt_gm06(0) = Txt_gm0600
        Txt_gm06(1) = Txt_gm0601
        Txt_gm06(2) = Txt_gm0602
        Txt_gm06(3) = Txt_gm0603
        Txt_gm06(4) = Txt_gm0604
        Txt_gm06(5) = Txt_gm0605
        Txt_gm06(6) = Txt_gm0606
        Txt_gm06(7) = Txt_gm0607
        Txt_gm06(8) = Txt_gm0608
        Txt_gm06(9) = Txt_gm0609
        Txt_gm06(10) = Txt_gm0610
        Txt_gm06(11) = Txt_gm0611

        ReDim Rbt_gm06(3)
        Rbt_gm06(0) = Rbt_gm0600
        Rbt_gm06(1) = Rbt_gm0601
        Rbt_gm06(2) = Rbt_gm0602
        Rbt_gm06(3) = Rbt_gm0603

    End Sub

    ''' <summary>
    ''' The group box enable state is applied before the values are loaded.
    ''' </summary>
    Public Sub SetTabData_Fsk()

        ' タブエンドの使用状態設定
        SetTabDsp(WTN.jk, WTN.tai)

        Call SetTabData_Fsk(WTN.zfs, WTN.zdb, WTN.zy, WTN.tfs, WTN.rfs, WTN.KFS)
    End Sub

    ''' <summary>
    ''' When sw_Tz_hs is 0, group 0605 is enabled and group 0604 stays enabled only if tai_sw is 1.
    ''' For any other sw_Tz_hs value, both groups are disabled.
    ''' </summary>
    Private Sub SetTabDsp(ByVal jk As Kihon_Joken, ByVal tai As Taizai_Joken)
        If jk.sw_Tz_hs = 0 Then
            Gpb_gm0604.Enabled = True
            Gpb_gm0605.Enabled = True

            Select Case tai.tai_sw   '前面矢板

                Case 1
                    Gpb_gm0604.Enabled = True
                Case Else
                    Gpb_gm0604.Enabled = False
            End Select
        Else
            Gpb_gm0604.Enabled = False
            Gpb_gm0605.Enabled = False
        End If

    End Sub

    ''' <summary>
    ''' The parameters are passed ByRef, but this method only reads them. zy is used solely for
    ''' yit_sw.
    ''' </summary>
    Private Sub SetTabData_Fsk(ByRef zfs As Fusyoku_Joken, ByRef zdb As Denkbou_Joken, ByRef zy As Yaita_Kui_Joken, ByRef tfs As Fusyoku_Joken, ByRef rfs As Fusyoku_Joken, ByRef kfs As Fusyoku_Joken)

        stb1.Text = ""

        stb2.Text = ""

        Txt_gm06(0).Text = Format$(zfs.fs(0), "0.000") ' [g]0600   0.000   ' 前面 腐食_速度 ･海側
        Txt_gm06(1).Text = Format$(zfs.fs(1), "0.000") ' [g]0601   0.000   ' 前面 腐食_速度 ･陸側

        ' ebsw 1 checks the first radio button, and any other value, 0 included, checks the
        ' second. Setting Checked raises Rbt_Fusyoku_CheckedChanged, which then disables or
        ' enables boxes 0602 and 0603.
        Select Case zdb.ebsw
            Case 1
                Rbt_gm06(0).Checked = True
            Case Else
                Rbt_gm06(1).Checked = True
        End Select
        Txt_gm06(2).Text = Format$(zdb.ebp, "0.00")      ' [g]0602   2.00    ' 前面 電気_防食率 ･海側
        Txt_gm06(3).Text = Format$(zdb.eb_year, "#0")    ' [g]0603   50      ' 前面 電気_防食有効年数

        'タイのある場合
        Txt_gm06(4).Text = Format$(zfs.fs_year, "")      ' [g]0604 50      '※共通  ***前面 腐食_耐用年数
        Txt_gm06(5).Text = Format$(zfs.teigen, "")       ' [g]0605         ' 前面 腐食_低減率
        ' danmen_sw 0 maps to the third radio button, and any other value maps to the fourth.
        Select Case zfs.danmen_sw
            Case 0
                Rbt_gm06(2).Checked = True
            Case Else
                Rbt_gm06(3).Checked = True
        End Select
        Txt_gm06(6).Text = Format$(zfs.yketa, "")        ' [g]0606
        'add-str 05/07/05 ***************************
        Select Case zy.yit_sw
            Case 3                      '追加鋼矢板ありの場合
                Gpb_gm0607.Enabled = True
            Case Else
                Gpb_gm0607.Enabled = False
        End Select
        'add-end ******************************************

        ' ***タイなしの場合
        Txt_gm06(7).Text = Format$(tfs.fs(2), "0.000")   ' [g]0607   0.000   ' タイ腐食_速度 (mm/年)
        Txt_gm06(8).Text = Format$(tfs.fs_year, "")      ' [g]0608   50      ' タイ腐食_耐用年数
        Txt_gm06(9).Text = Format$(rfs.fs(2), "0.000")   ' [g]0609   0.000   ' 腹起し腐食_速度 (mm/年)
        Txt_gm06(10).Text = Format$(rfs.fs_year, "")     ' [g]0610   50      ' 腹起し腐食_耐用年数

        ' ***杭鋼材の腐食
        Txt_gm06(11).Text = Format$(kfs.fs_year, "")      ' [g]0611   50      ' 杭耐用年数

    End Sub

    ''' <summary>
    ''' zy is not passed here because the tab never edits it.
    ''' </summary>
    Public Sub GetTabData_Fsk()
        Call GetTabData_Fsk(WTN.zfs, WTN.zdb, WTN.tfs, WTN.rfs, WTN.KFS)

    End Sub

    Private Sub GetTabData_Fsk(ByRef zfs As Fusyoku_Joken, ByRef zdb As Denkbou_Joken, ByRef tfs As Fusyoku_Joken, ByRef rfs As Fusyoku_Joken, ByRef kfs As Fusyoku_Joken)
        Dim wf As Boolean = True

        ' Val reads only the leading numeric part of the text, so "1.5mm" gives 1.5 and
        ' non-numeric text gives 0.
        zfs.fs(0) = Val(Txt_gm06(0).Text) '[g]0600 
        zfs.fs(1) = Val(Txt_gm06(1).Text) '[g]0601

        ' Because wf is True, the inner If always holds and a checked button writes 1. A stored
        ' ebsw of 0 loads as the second button and is saved back as 2.
        Select Case Rbt_gm06(0).Checked
            Case True
                If Rbt_gm06(0).Checked = wf Then zdb.ebsw = 1
            Case Else
                zdb.ebsw = 2
        End Select
        zdb.ebp = Val(Txt_gm06(2).Text)                     ' [g]0602
        zdb.eb_year = Val(Txt_gm06(3).Text)     ' [g]0603
        ' ***タイのない場合
        zfs.fs_year = Val(Txt_gm06(4).Text)      ' [g]0604
        zfs.teigen = Val(Txt_gm06(5).Text)     ' [g]0605

        ' Likewise, a loaded danmen_sw of 5 checks the fourth button and is saved back as 1.
        Select Case Rbt_gm06(2).Checked
            Case True
                If Rbt_gm06(2).Checked = wf Then zfs.danmen_sw = 0
            Case Else
                zfs.danmen_sw = 1
        End Select

        zfs.yketa = Val(Txt_gm06(6).Text)   ' [g]0606

        tfs.fs(2) = Val(Txt_gm06(7).Text)
        tfs.fs_year = Val(Txt_gm06(8).Text)
        rfs.fs(2) = Val(Txt_gm06(9).Text)
        rfs.fs_year = Val(Txt_gm06(10).Text)

        '杭控終
        kfs.fs_year = Val(Txt_gm06(11).Text)

    End Sub

    ''' <summary>
    ''' These fields are rounded to whole numbers on leaving, so "12.7" becomes "13" and "abc"
    ''' becomes "0".
    ''' </summary>
    Private Sub Text_Leave0(ByVal sender As System.Object, ByVal e As System.EventArgs) _
        Handles Txt_gm0603.Leave, Txt_gm0604.Leave, Txt_gm0605.Leave, Txt_gm0606.Leave, _
                Txt_gm0608.Leave, Txt_gm0610.Leave, Txt_gm0611.Leave
        Dim obj As TextBox = sender
        obj.Text = Format(Val(obj.Text), "0")
    End Sub
    ''' <summary>
    ''' Rounds to two decimals, so "2" becomes "2.00".
    ''' </summary>
    Private Sub Text_Leave000(ByVal sender As System.Object, ByVal e As System.EventArgs) _
        Handles Txt_gm0602.Leave
        Dim obj As TextBox = sender
        obj.Text = Format(Val(obj.Text), "0.00")
    End Sub

    ''' <summary>
    ''' Rounds to three decimals, so "0.1234" becomes "0.123".
    ''' </summary>
    Private Sub Text_Leave0000(ByVal sender As System.Object, ByVal e As System.EventArgs) _
        Handles Txt_gm0600.Leave, Txt_gm0601.Leave, Txt_gm0607.Leave, Txt_gm0609.Leave
        Dim obj As TextBox = sender
        obj.Text = Format(Val(obj.Text), "0.000")
    End Sub

    ''' <summary>
    ''' Each mouse press flips the flag. Txt_gm_Enter resets it to False on focus, so the first
    ''' click selects all text, the next leaves the caret, and later clicks keep alternating.
    ''' </summary>
    Private Sub Txt_MouseDown(ByVal sender As System.Object, ByVal e As System.EventArgs) _
        Handles Txt_gm0600.MouseDown, Txt_gm0601.MouseDown, Txt_gm0602.MouseDown, Txt_gm0603.MouseDown, _
                Txt_gm0604.MouseDown, Txt_gm0605.MouseDown, Txt_gm0606.MouseDown, Txt_gm0607.MouseDown, _
                Txt_gm0608.MouseDown, Txt_gm0609.MouseDown, Txt_gm0610.MouseDown, Txt_gm0611.MouseDown
        Dim obj As TextBox = sender
        If MD_TXT_SEL_FLG = False Then
            MD_TXT_SEL_FLG = True
        Else
            MD_TXT_SEL_FLG = False
        End If

        If MD_TXT_SEL_FLG = True Then
            obj.SelectAll()
        End If
    End Sub

    '//ADD 2008.09.29
    Private Sub Txt_gm_Enter(ByVal sender As System.Object, ByVal e As System.EventArgs) _
        Handles Txt_gm0600.Enter, Txt_gm0601.Enter, Txt_gm0602.Enter, Txt_gm0603.Enter, _
                Txt_gm0604.Enter, Txt_gm0605.Enter, Txt_gm0606.Enter, Txt_gm0607.Enter, _
                Txt_gm0608.Enter, Txt_gm0609.Enter, Txt_gm0610.Enter, Txt_gm0611.Enter
        Dim obj As TextBox = sender
        Dim Debug01 As Integer
        Dim Debug02 As Integer

        ' The name's characters 7 to 8 and 9 to 10 give two numbers, so Txt_gm0603 yields 6 and 3.
        ' These are passed with the sender to Dsp_Msg.Disp_Msg.
        Debug01 = Val(Mid$(obj.Name, 7, 2))
        Debug02 = Val(Mid$(obj.Name, 9, 2))

        ' *** 現在選択されているコントロールの変数を保持 ***
        MD_TXT_SEL_FLG = False

        stb1.Text = Dsp_Msg.Disp_Msg(sender, Debug01, Debug02)

    End Sub

    ''' <summary>
    ''' Either radio button fires this handler. Boxes 0602 and 0603 are editable only while
    ''' Rbt_gm0600 is not checked.
    ''' </summary>
    Private Sub Rbt_Fusyoku_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) _
        Handles Rbt_gm0600.CheckedChanged, Rbt_gm0601.CheckedChanged
        If Rbt_gm0600.Checked = True Then
            Txt_gm0602.Enabled = False
            Txt_gm0603.Enabled = False
        Else
            Txt_gm0602.Enabled = True
            Txt_gm0603.Enabled = True
        End If
    End Sub

    Private Sub Bt_Help000_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Bt_Help060.Click
        Dim obj As Button = sender
        ' The numbers come from the name's characters 8 to 9 and 10, so Bt_Help060 gives n1 6 and
        ' n2 0. The program is started with Msg_List.HlpEXE as the executable and HlpNm(6, 0) as
        ' its argument.
        Dim n1 As Integer = Val(Mid$(obj.Name, 8, 2))   'Bt_Help'n1'n2
        Dim n2 As Integer = Val(Mid$(obj.Name, 10, 1))  '

        System.Diagnostics.Process.Start(Msg_List.HlpEXE, Msg_List.HlpNm(n1, n2))


    End Sub

End Class
