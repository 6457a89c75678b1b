' Binds the calculation-condition text boxes and radio buttons into indexed arrays, prepares a
' drawing bitmap, and adjusts captions and enabled states according to the selected standard.
' Set_Control_Cal fills the Txt_ and Rbt_ array fields and creates the Graphics kept in
' Pic_bm0800, so it must run before code indexes those arrays or draws through Pic_bm0800.
' SetTabData_Cal copies values from WTN into the tabs: SetTabDsp first sets visibility, enabled
' states and captions from WTN.jk, then separate routines fill the yt, ds, js and pile sections
' from parts of WTN.
Partial Public Class FrmM_CalJkn
    Inherits System.Windows.Forms.Form

    Private Sub FrmM_CalJkn_Load(sender As Object, e As EventArgs)

    End Sub

    ''' <summary>
    ''' Each ReDim gives the upper bound, so an array holds one more element than the number
    ''' written, and it discards any earlier contents, so calling this again rebuilds the arrays
    ''' rather than appending.
    ''' </summary>
    Public Sub Set_Control_Cal()
        '***** 計算条件　*****
        '【固定】345
        ReDim Txt_gm010(5)
        Txt_gm010(0) = Txt_gm0100
        Txt_gm010(1) = Txt_gm0101
        Txt_gm010(2) = Txt_gm0102
        Txt_gm010(3) = Txt_gm0103
        Txt_gm010(4) = Txt_gm0104
        Txt_gm010(5) = Txt_gm0105
        ReDim Rbt_gm010(8)
        Rbt_gm010(0) = Rbt_gm0100
        Rbt_gm010(1) = Rbt_gm0101
        Rbt_gm010(2) = Rbt_gm0102
        Rbt_gm010(3) = Rbt_gm0103
        Rbt_gm010(4) = Rbt_gm0104
        Rbt_gm010(5) = Rbt_gm0105
        Rbt_gm010(6) = Rbt_gm0106
        Rbt_gm010(7) = Rbt_gm0107
        Rbt_gm010(8) = Rbt_gm0108
        '【上部】345
        ReDim Txt_gm011(9)
        ' Array index and control number differ here: element i is Txt_gm013i, so index 0 is
        ' Txt_gm0130, not Txt_gm0110.
        Txt_gm011(0) = Txt_gm0130
        Txt_gm011(1) = Txt_gm0131
        Txt_gm011(2) = Txt_gm0132
        Txt_gm011(3) = Txt_gm0133
        Txt_gm011(4) = Txt_gm0134
        Txt_gm011(5) = Txt_gm0135
        Txt_gm011(6) = Txt_gm0136
        Txt_gm011(7) = Txt_gm0137
        Txt_gm011(8) = Txt_gm0138
        Txt_gm011(9) = Txt_gm0139
        ReDim Rbt_gm011(8)
        ' Likewise, element i of Rbt_gm011 is Rbt_gm013i, giving nine buttons from Rbt_gm0130 to
        ' Rbt_gm0138.
        Rbt_gm011(0) = Rbt_gm0130
        Rbt_gm011(1) = Rbt_gm0131
        Rbt_gm011(2) = Rbt_gm0132
        Rbt_gm011(3) = Rbt_gm0133
        Rbt_gm011(4) = Rbt_gm0134
        Rbt_gm011(5) = Rbt_gm0135
        Rbt_gm011(6) = Rbt_gm0136
        Rbt_gm011(7) = Rbt_gm0137
        Rbt_gm011(8) = Rbt_gm0138
        '【基礎】345
        ReDim Txt_gm012(4)
        Txt_gm012(0) = Txt_gm0160
        Txt_gm012(1) = Txt_gm0161
        Txt_gm012(2) = Txt_gm0162
        Txt_gm012(3) = Txt_gm0163
        Txt_gm012(4) = Txt_gm0164
        ' Twenty elements where element i is Rbt_gm0160 plus i, so index 10 is Rbt_gm0170 and the
        ' names cross from the 016x to the 017x range.
        ReDim Rbt_gm012(19)
        Rbt_gm012(0) = Rbt_gm0160
        Rbt_gm012(1) = Rbt_gm0161
        Rbt_gm012(2) = Rbt_gm0162
        Rbt_gm012(3) = Rbt_gm0163
        Rbt_gm012(4) = Rbt_gm0164
        Rbt_gm012(5) = Rbt_gm0165
        Rbt_gm012(6) = Rbt_gm0166
        Rbt_gm012(7) = Rbt_gm0167
        Rbt_gm012(8) = Rbt_gm0168
        Rbt_gm012(9) = Rbt_gm0169
        Rbt_gm012(10) = Rbt_gm0170
        Rbt_gm012(11) = Rbt_gm0171
        Rbt_gm012(12) = Rbt_gm0172
        Rbt_gm012(13) = Rbt_gm0173
        Rbt_gm012(14) = Rbt_gm0174
        Rbt_gm012(15) = Rbt_gm0175
        Rbt_gm012(16) = Rbt_gm0176
        Rbt_gm012(17) = Rbt_gm0177
        Rbt_gm012(18) = Rbt_gm0178
        Rbt_gm012(19) = Rbt_gm0179
        ReDim Txt_gm05(2)
        Txt_gm05(0) = Txt_gm0500
        Txt_gm05(1) = Txt_gm0501
        Txt_gm05(2) = Txt_gm0502
        '動的解析用
        ReDim Rbt_gm05(28)
        Rbt_gm05(0) = Rbt_gm0500

        Rbt_gm05(1) = Rbt_gm0501

        Rbt_gm05(2) = Rbt_gm0502
        Rbt_gm05(3) = Rbt_gm0503
        Rbt_gm05(4) = Rbt_gm0504
        Rbt_gm05(5) = Rbt_gm0505
        Rbt_gm05(6) = Rbt_gm0506
        Rbt_gm05(7) = Rbt_gm0507
        Rbt_gm05(8) = Rbt_gm0508
        Rbt_gm05(9) = Rbt_gm0509
        Rbt_gm05(10) = Rbt_gm0510
        Rbt_gm05(11) = Rbt_gm0511
        Rbt_gm05(12) = Rbt_gm0512
        Rbt_gm05(13) = Rbt_gm0513
        Rbt_gm05(14) = Rbt_gm0514
        Rbt_gm05(15) = Rbt_gm0515
        Rbt_gm05(16) = Rbt_gm0516
        Rbt_gm05(17) = Rbt_gm0517
        Rbt_gm05(18) = Rbt_gm0518
        Rbt_gm05(19) = Rbt_gm0519
        Rbt_gm05(20) = Rbt_gm0520
        Rbt_gm05(21) = Rbt_gm0521
        Rbt_gm05(22) = Rbt_gm0522
        Rbt_gm05(23) = Rbt_gm0523
        Rbt_gm05(24) = Rbt_gm0524
        Rbt_gm05(25) = Rbt_gm0525
        Rbt_gm05(26) = Rbt_gm0526
        Rbt_gm05(27) = Rbt_gm0527
        Rbt_gm05(28) = Rbt_gm0528


        ' ******** 初期の配置と大きさ ********
        '********************************
        Pic_gm0800.Image = New Bitmap(Pic_gm0800.ClientRectangle.Width, Pic_gm0800.ClientRectangle.Height)
        Pic_bm0800 = Graphics.FromImage(Pic_gm0800.Image)
        '********************************
        Dim a As New Point(28, 27)
        Pnl_gm0100.Location = a
        Pic_gm0800.Location = a
    End Sub


    ''' <summary>
    ''' Display settings from WTN.jk come first; the data routines then receive sections of WTN,
    ''' with jk passed again to the yt routine and ad shared by the ds and pile routines.
    ''' </summary>
    Public Sub SetTabData_Cal()

        '********** 計算条件設定 **********
        SetTabDsp(WTN.jk)

        '********** 計算条件設定 **********
        SetTabData_Cal_yt(WTN.cl.yt, WTN.jk)

        '********** 新規分 **********
        SetTabData_Cal_ds(WTN.cl.ds, WTN.ad)

        '********** 新規分 **********
        SetTabData_Cal_js(WTN.cl.js)

        SetTabData_CalKui(WTN.kui, WTN.ky, WTN.cl.yt, WTN.ad) '2017/03/02

    End Sub

    Private Sub SetTabDsp(ByVal jk As include.Kihon_Joken)
        ' The colon keeps both statements under the single-line If, so a zero flag hides and
        ' disables the group box; any other value leaves it as it was.
        If sw_halp_cl = 0 Then Gpb_gm0312.Visible = False : Gpb_gm0312.Enabled = False

        Select Case jk.skijun
            ' Standard 3 disables Txt_gm0102 and its label but still enables Rbt_gm0102, and
            ' switches the captions to the L1 wording.
            Case 3
                Lbl_gm0302_KsoIchi.Enabled = False
                Txt_gm0102.Enabled = False
                Rbt_gm0102.Enabled = True
                Rbt_gm0161.Enabled = False
                Lbl_gm0100_Shindo.Enabled = False
                Lbl_gm0101_Shindo.Enabled = False
                Lbl_gm0102_Shindo.Enabled = False
                Txt_gm0161.Enabled = False
                Txt_gm0162.Enabled = False
                Txt_gm0163.Enabled = False
                Gpb_gm0101.Enabled = False
                Rbt_gm0163.Enabled = False
                Rbt_gm0164.Enabled = False

                Tab_P102.Text = "L1地震動"
                Lbl_gm0000_Shkk.Text = "永続状態"
                Lbl_gm0001_Shkk.Text = "L1地震動"
                'SJ時
                Lbl_gm0000_SShkk.Text = "永続状態"
                Lbl_gm0001_SShkk.Text = "L1地震動"
                '上載
                Lbl_gm0300_KsoIchi.Text = "永続状態"
                Lbl_gm0301_KsoIchi.Text = "L1地震動"
                '照査用震度
                Lbl_gm0700_alpha.Text = "永続状態"
                Lbl_gm0701_alpha.Text = "L1地震動"
                Gpb_gm0015.Text = "永続状態"
                Gpb_gm0109.Text = "L1地震動"

            Case Else
                ' Standard 1 enables Rbt_gm0102, Lbl_gm0302_KsoIchi and Txt_gm0102.
                If jk.skijun = 1 Then
                    Rbt_gm0102.Enabled = True
                    Lbl_gm0302_KsoIchi.Enabled = True
                    Txt_gm0102.Enabled = True
                Else
                    Rbt_gm0102.Enabled = False
                    ' For standards other than 1 and 3, Rbt_gm0102 is off and the label and text
                    ' box follow jk.ktcase; for example skijun 2 with ktcase 0 disables all three,
                    ' while ktcase 1 enables the label and text box.
                    If jk.ktcase = 1 Then
                        Lbl_gm0302_KsoIchi.Enabled = True
                        Txt_gm0102.Enabled = True
                    Else
                        Lbl_gm0302_KsoIchi.Enabled = False
                        Txt_gm0102.Enabled = False
                    End If
                End If
                ' These lines re-enable every control the standard-3 branch disabled, so moving
                ' from standard 3 to another standard restores them.
                Rbt_gm0161.Enabled = True
                Lbl_gm0100_Shindo.Enabled = True
                Lbl_gm0101_Shindo.Enabled = True
                Lbl_gm0102_Shindo.Enabled = True
                Txt_gm0161.Enabled = True
                Txt_gm0162.Enabled = True
                Txt_gm0163.Enabled = True
                Gpb_gm0101.Enabled = True
                Rbt_gm0163.Enabled = True
                Rbt_gm0164.Enabled = True

                ' Both branches write every caption, so switching the standard fully overwrites
                ' the wording left by the previous one.
                Tab_P102.Text = "地震時"
                Lbl_gm0000_Shkk.Text = "常時"
                Lbl_gm0001_Shkk.Text = "地震時"
                'sjk時
                Lbl_gm0000_SShkk.Text = "常時"
                Lbl_gm0001_SShkk.Text = "地震時"
                '上載
                Lbl_gm0300_KsoIchi.Text = "常時"
                Lbl_gm0301_KsoIchi.Text = "地震時"
                '照査用震度
                Lbl_gm0700_alpha.Text = "常時"
                Lbl_gm0701_alpha.Text = "地震時"
                Gpb_gm0015.Text = "常時"
                Gpb_gm0109.Text = "地震時"
        End Select

    End Sub

End Class
