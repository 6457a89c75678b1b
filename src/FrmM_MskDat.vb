' Shows the input data as a schematic drawing in a picture box and lets the user zoom into or out
' of a region chosen with the mouse. Set_Control_Msk must run first, because it creates the bitmap
' and the Graphics that every later drawing call writes to. SetTabData_Msk then centres the view,
' computes the scale, draws, and picks the first load case to show. A zoom mode is chosen with a
' radio button. Two left clicks then fix the corners of a rubber-band rectangle, which Paint draws
' while the mouse moves. Other buttons cycle the displayed load case and toggle the soil display
' through state held outside this class, and every change ends with a redraw.
Option Strict Off
Option Explicit On

Public Class FrmM_MskDat


    ''' <summary>
    ''' First corner of the rubber-band rectangle, in picture-box pixels, recorded on the first left
    ''' click.
    ''' </summary>
    Private Mouse_GX As Single     '開始(base-point)座標
    Private Mouse_GY As Single
    ''' <summary>
    ''' Moving corner of the rectangle, updated by MouseMove and used only for drawing; the second
    ''' click uses the click position itself.
    ''' </summary>
    Private X As Single           'End座標
    Private Y As Single
    ''' <summary>
    ''' 0 means no selection mode, 1 means zoom in and 2 means zoom out; set from the radio buttons
    ''' and cleared by right click or show-all.
    ''' </summary>
    Private DspModeSw As Integer
    ''' <summary>
    ''' -1 means waiting for the first corner and +1 means the first corner is set; the sign is
    ''' flipped rather than assigned in MouseDown.
    ''' </summary>
    Private Rbutton As Integer    '左ボタン１クリック目：-1,左ボタン２クリック目：+1のときb-boxをOn
    ''' <summary>
    ''' Actually True from the first left click until the second click or a cancelling right click;
    ''' Paint draws the rectangle only while it is True.
    ''' </summary>
    Private Raver_DispSW As Boolean = False '二点目座標確定時:True,それ以外:False
    ''' <summary>
    ''' Bound to the bitmap made in Set_Control_Msk, so it keeps drawing on that bitmap even if
    ''' Pic_Msk.Image is later replaced.
    ''' </summary>
    Public Grp_Msk As Graphics


    ''' <summary>
    ''' Set from outside; stb1 shows guidance text and stb2 the cursor position, so both must be
    ''' assigned before SetTabData_Msk or any mouse event runs.
    ''' </summary>
    Public stb1 As ToolStripStatusLabel
    Public stb2 As ToolStripStatusLabel


    '***********************************************************************************************************
    Private Sub FrmM_MskDat_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
    End Sub
    '***********************************************************************************************************
    Sub Set_Control_Msk()
        '*******************************************************************************
        ' 　　模式図設定処理　
        '*******************************************************************************
        Pic_Msk.Image = New Bitmap(Pic_Msk.ClientRectangle.Width, Pic_Msk.ClientRectangle.Height)
        ' The bitmap takes the client size at this moment and is not resized with the picture box.
        Grp_Msk = Graphics.FromImage(Pic_Msk.Image)

    End Sub
    '***********************************************************************************************************
    '   ワークデータ=>画面表示（模式図） 
    '***********************************************************************************************************
    Sub SetTabData_Msk()

        stb1.Text = ""
        stb2.Text = ""

        '縮尺ボタン・スライドバーの初期化
        Opt_gm0900.Checked = False
        ' Unchecking a checked radio button fires Opt_gm0900_CheckedChanged, which sets DspModeSw
        ' to 1 or 2, so Rbutton and DspModeSw are reset after these lines.
        Opt_gm0901.Checked = False
        Rbutton = -1
        DspModeSw = 0
        ' The soil panel, and so the soil toggle button, is shown only when m_KuiDFlag is nonzero.
        If WTN.jk.m_KuiDFlag = 0 Then
            Pnl_Doshitsu.Visible = False
        Else
            Pnl_Doshitsu.Visible = True
        End If

        '土質切り替えボタン無効
        DOS_DSP_SW = 0
        '初期データ設定
        pd.Gx = Pic_Msk.Width * 0.5
        ' MouseMove maps the centre pixel (pd.Gx, pd.Gy) to model point (pd.kx, pd.ky) at pd.scl
        ' pixels per unit, so these fields must agree with what Cal_Scale_Knt is given here.
        pd.Gy = Pic_Msk.Height * 0.5
        Call Cal_Scl_Msk.Cal_Scale_Knt(Pic_Msk, pd.kx, pd.ky, pd.scl, WTN.jk, WTN.jzd)

        Call SOLLAZA.Dsp_Msk.Disp_Kent_Zu(Pic_Msk, Grp_Msk) '入力データの画面表示(模式図)
        ' Refresh repaints at once, which runs Pic_Msk_Paint and so draws the schematic a second
        ' time.
        Pic_Msk.Refresh()
        Call Set_JYO_JSN_SW(WTN.jk)

    End Sub
    '***********************************************************************************************************
    '　荷重の切り替えボタンの表示設定
    '　　←現在の表示が入力が無い   
    '***********************************************************************************************************
    Private Sub Set_JYO_JSN_SW(ByRef jk As Kihon_Joken)
        Dim i As Integer
        Dim wk_sw As Integer
        ' An entry holds its own index when that load case is present (nonzero c_case) and -1
        ' otherwise.
        Dim j_sts() As Integer = New Integer(2) {}

        For i = 0 To 2
            If jk.c_case(i) = 0 Then
                j_sts(i) = -1
            Else
                j_sts(i) = i
            End If
        Next i
        '地下水考慮無し の時は一応有り扱い
        If jk.skijun <> 2 Then
            ' Case 2 counts as present only when skijun is 2.
            j_sts(2) = -1
        End If
        ' Searches upward from case 0 for the first present case, so c_case = {0,5,0} gives j_sts
        ' = {-1,1,-1} and the result is 1.
        wk_sw = 0
        i = 0
        ' The counter bounds the search when no case is present; 101 steps starting from 0 leave
        ' wk_sw at 2.
        Do While Not i > 100
            If j_sts(wk_sw) >= 0 Then   'Case有り
                Exit Do
            Else                   'Case無し
                wk_sw = wk_sw + 1
                If wk_sw > 2 Then
                    wk_sw = 0
                End If
            End If
            i = i + 1
        Loop
        '大気圧のCase値設定
        JYO_JSN_SW = wk_sw

    End Sub

    '***********************************************************************************************************
    '   表示操作処理    　  
    '***********************************************************************************************************
    Private Sub Btn_ExpRdn_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles _
                Btn0900_Exp.Click, Btn0901_Rdn.Click
        '模式図---拡大
        '模式図---縮小

    End Sub

    ''' <summary>
    ''' Restores the full-extent view as SetTabData_Msk does, but leaves the load case and soil
    ''' toggle unchanged.
    ''' </summary>
    Private Sub Btn_Showall_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Btn0902_Showall.Click
        '模式図---全範囲表示
        Dim indx As Integer

        indx = Val(Mid(CType(sender, System.Windows.Forms.Button).Name, 5, 1))
        '模式図---全範囲表示
        stb1.Text = ""
        Opt_gm0900.Checked = False
        Opt_gm0901.Checked = False

        pd.Gx = Pic_Msk.Width * 0.5
        pd.Gy = Pic_Msk.Height * 0.5
        Call Cal_Scl_Msk.Cal_Scale_Knt(Pic_Msk, pd.kx, pd.ky, pd.scl, WTN.jk, WTN.jzd)
        Call SOLLAZA.Dsp_Msk.Disp_Kent_Zu(Pic_Msk, Grp_Msk) '入力データの画面表示(模式図)
        Pic_Msk.Refresh()
        '表示を元に戻すため　raber処理をキャンセル（2016/09/25)
        Me.ActiveControl = Nothing
        ' Reset after unchecking the radio buttons, whose CheckedChanged handler would otherwise
        ' leave a zoom mode set.
        Rbutton = -1
        DspModeSw = 0

    End Sub

    Private Sub Pic_Msk_Paint(ByVal sender As Object, ByVal e As System.Windows.Forms.PaintEventArgs) Handles Pic_Msk.Paint

        ' The schematic is drawn first, so the rectangle lies on top of it.
        SOLLAZA.Dsp_Msk.Disp_Kent_Zu(Pic_Msk, Grp_Msk) '入力データの画面表示(模式図)
        '---
        If Raver_DispSW = True Then          '表示/非表示
            ' The four edges join the corners; with first corner (10,20) and moving corner
            ' (50,80), the edges are x=10 and x=50 from y 20 to 80, and y=20 and y=80 from x 10 to
            ' 50.
            Grp_Msk.DrawLine(Pens.Lime, Mouse_GX, Mouse_GY, Mouse_GX, Y)
            Grp_Msk.DrawLine(Pens.Lime, Mouse_GX, Mouse_GY, X, Mouse_GY)
            Grp_Msk.DrawLine(Pens.Lime, X, Mouse_GY, X, Y)
            Grp_Msk.DrawLine(Pens.Lime, Mouse_GX, Y, X, Y)      '四角表示
        End If

    End Sub
    '***********************************************************************************************************
    'Picture box event
    '***********************************************************************************************************

    '-------------------------------------------------------------
    '模式図：マウスダウン処理
    '   Button.Left            左ボタン           Rbutton=-1
    '           Right          右ボタン           Rbutton=1
    '-------------------------------------------------------------
    Private Sub Pic_Msk_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles Pic_Msk.MouseDown


        Dim kx1 As Integer
        Dim ky1 As Integer

        kx1 = e.X
        ky1 = e.Y
        ' Clicks do nothing until a zoom mode has been chosen.
        If DspModeSw = 0 Then Exit Sub


        If e.Button = Windows.Forms.MouseButtons.Left Then   '左ボタン
            If Rbutton < 0 Then          '1クリック
                Raver_DispSW = True
                If DspModeSw = 1 Or DspModeSw = 2 Then
                    Rbutton = -Rbutton    '2クリック
                End If
                ' Both corners start at the click point, so the rectangle grows from a dot as the
                ' mouse moves.
                X = kx1
                Y = ky1
                Mouse_GX = kx1
                Mouse_GY = ky1
            Else                        '2クリック(領域の決定)
                Raver_DispSW = False     '表示/非表示
                Select Case DspModeSw
                    Case Is = 1         '拡大表示
                        ' The second corner is the current click position; after zooming the mode
                        ' stays active, so another region can be chosen at once.
                        Call Cal_Scl_Jyobu.Cal_Big_Scale(Pic_Msk, Mouse_GX, Mouse_GY, kx1, ky1) '拡大(raverの長辺/短辺の小さい方に幅を取る）
                        Rbutton = -1   'マウスの左ボタンでNext開始位置を待つ
                        Pic_Msk.Refresh()
                        Pic_Msk.Invalidate()    'Event発生
                    Case Is = 2         '縮小表示
                        Call Cal_Scl_Jyobu.Cal_Small_Scale(Pic_Msk, Mouse_GX, Mouse_GY, kx1, ky1) '縮小
                        Rbutton = -1   'マウスの左ボタンでNext開始位置を待つ
                        Pic_Msk.Refresh()
                        Pic_Msk.Invalidate()    'Event発生
                End Select
            End If
        Else
            ' Any non-left button lands here. With no first corner pending it leaves zoom mode
            ' entirely; otherwise it only drops the first corner and hides the rectangle.
            If Rbutton < 0 Then      '右ボタンが押された時の処理
                DspModeSw = 0        '
                stb1.Text = ""
                Opt_gm0900.Checked = False
                Opt_gm0901.Checked = False
                Rbutton = -1
                ' Set again after the unchecks above, which re-enter Opt_gm0900_CheckedChanged.
                DspModeSw = 0        '
                '表示を元に戻すため　raber処理をキャンセル（2016/09/25)
                Me.ActiveControl = Nothing
            Else
                Rbutton = -Rbutton    '1クリック
                Raver_DispSW = False
            End If
        End If

    End Sub
    '-------------------------------------------------------------
    '　模式図：マウス移動処理
    '-------------------------------------------------------------
    Private Sub Pic_Msk_MouseMove(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles Pic_Msk.MouseMove

        Dim knx, kny As Double
        '座標値をstatus labelに表示---
        knx = pd.kx + (e.X - pd.Gx) / pd.scl
        kny = pd.ky - (e.Y - pd.Gy) / pd.scl
        stb2.Text = "(X= " & Format(knx, "0.00") & " ,Y= " & Format(kny, "0.00") & " )"
        ' As on the 上部工 page: the wheel reaches the picture only while it has the focus.
        Pic_Msk.Focus()

        If DspModeSw = 0 Then Exit Sub
        If Raver_DispSW = True Then        '二点目位置座標On
            ' Skips the repaint when the position has not changed.
            If X = e.X And Y = e.Y Then Exit Sub
            X = e.X
            Y = e.Y
            ' The repaint goes through Pic_Msk_Paint, which draws the rectangle at the new corner.
            Pic_Msk.Refresh()     '再描画処理のEvent発生
        End If

    End Sub

    '下記２つの処理は，3D描画(Pic3D)のMouseWeel...と同等．
    '領域表示の万が一対策にて残し置き．
    Private Sub Pic_Msk_MouseWheel(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles Pic_Msk.MouseWheel
        Dim ix As Integer
        Dim iy As Integer

        ix = e.X
        iy = e.Y
        ' The cursor position is passed so the scale change can be placed relative to it; a zero
        ' Delta takes the zoom-out branch.
        If e.Delta > 0 Then '拡大
            Call Draw_Dan.Set_Dan_scl(0, ix, iy)
        Else               '縮小
            Call Draw_Dan.Set_Dan_scl(1, ix, iy)
        End If
        Call SOLLAZA.Dsp_Msk.Disp_Kent_Zu(Pic_Msk, Grp_Msk)
        Pic_Msk.Refresh()
    End Sub

    Private Sub Chk0900_Grid_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs)
        ' Recomputes the scale about the existing centre pixel and redraws.
        Call Cal_Scl_Msk.Cal_Scale_Knt(Pic_Msk, pd.kx, pd.ky, pd.scl, WTN.jk, WTN.jzd)
        Call SOLLAZA.Dsp_Msk.Disp_Kent_Zu(Pic_Msk, Grp_Msk) '入力データの画面表示(模式図)
        Pic_Msk.Refresh()
    End Sub

    '***********************************************************************************************************
    'button click event
    '***********************************************************************************************************
    '---------------------------------------------------------------------------------
    '模式図：上載荷重を　有->無-> 選択
    '---------------------------------------------------------------------------------
    Private Sub Btn0903_Jyosai_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Btn0903_Jyosai.Click

        ' j_sts is built exactly as in Set_JYO_JSN_SW.
        Dim i As Integer, j As Integer
        Dim j_sts() As Integer = New Integer(2) {}

        For i = 0 To 2
            If WTN.jk.c_case(i) = 0 Then
                j_sts(i) = -1
            Else
                j_sts(i) = i
            End If
        Next i
        If WTN.jk.skijun <> 2 Then
            j_sts(2) = -1
        End If

        ' Each press moves to the next present load case, in the order 0, 1, 2, 0, and stays when
        ' no other case is present.
        If JYO_JSN_SW = 0 Then
            ' j becomes 1 only if j_sts(1) = 1, because an entry can equal only its own index.
            ' With cases 0 and 2 present and case 1 absent, a press from case 0 goes to case 2.
            For i = 0 To 2
                If j_sts(i) = 1 Then
                    j = 1
                    Exit For
                End If
                j = 0
            Next i
            If j = 1 Then
                JYO_JSN_SW = 1
            ElseIf j_sts(2) = 2 Then
                JYO_JSN_SW = 2
            Else
                JYO_JSN_SW = 0
            End If
        ElseIf JYO_JSN_SW = 1 Then
            For i = 0 To 2
                If j_sts(i) = 2 Then
                    j = 1
                    Exit For
                End If
                j = 0
            Next i
            If j = 1 Then
                JYO_JSN_SW = 2
            ElseIf j_sts(0) = 0 Then
                JYO_JSN_SW = 0
            Else
                JYO_JSN_SW = 1
            End If

        Else
            For i = 0 To 2
                If j_sts(i) = 0 Then
                    j = 1
                    Exit For
                End If
                j = 0
            Next i
            If j = 1 Then
                JYO_JSN_SW = 0
            ElseIf j_sts(1) = 1 Then
                JYO_JSN_SW = 1
            Else
                JYO_JSN_SW = 2
            End If

        End If

        Call SOLLAZA.Dsp_Msk.Disp_Kent_Zu(Pic_Msk, Grp_Msk)                 '入力データの画面表示(模式図)
        Pic_Msk.Refresh()

    End Sub
    '-------------------------------------------------------------
    '模式図：土質条件　有：無　選択
    '-------------------------------------------------------------
    Private Sub Btn0904_Doshitsu_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Btn0904_Doshitsu.Click

        ' Any nonzero value is treated as on and becomes 0.
        If DOS_DSP_SW = 0 Then
            DOS_DSP_SW = 1
        Else
            DOS_DSP_SW = 0
        End If
        Call SOLLAZA.Dsp_Msk.Disp_Kent_Zu(Pic_Msk, Grp_Msk)                 '入力データの画面表示(模式図)
        Pic_Msk.Refresh()

    End Sub
    '*************************************************************************************************************
    '　再描画処理
    '*************************************************************************************************************
    Sub Dsp_Msk()
        '*********************************************************************************
        ' 　模式図再描画処理
        '*********************************************************************************
        Call SOLLAZA.Dsp_Msk.Disp_Kent_Zu(Pic_Msk, Grp_Msk)
        ' Redraw entry point for callers outside this form, for use after the data has changed.
        Pic_Msk.Refresh()

    End Sub

    '***********************************************************************************************************
    'help button
    '***********************************************************************************************************
    Private Sub Bt_Help000_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Bt_Help100.Click
        Dim Bt_A As System.Windows.Forms.Button = CType(sender, System.Windows.Forms.Button)
        ' For Bt_Help100, characters 8 to 9 give 10 and character 10 gives 0, so the help program
        ' receives HlpNm(10, 0); non-digit text gives 0.
        Dim BtnN As Integer = Val(Mid(Bt_A.Name, 8, 2)) 'btnXX_Clickの "XX"が連番になっていることが前提
        Dim BtnH As Integer = Val(Mid(Bt_A.Name, 10, 1)) 'btnXX_YClickの "Y"が連番になっていることが前提
        System.Diagnostics.Process.Start(HlpEXE, HlpNm(BtnN, BtnH))

    End Sub

    '縮尺変更ボタン　　処理ルーチン
    '------------------------------------------------------------------------------------------------------------------------
    '模式図表示範囲設定
    '-------------------------------------------------------------------------------------------------------------------------
    Private Sub Opt_gm0900_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles _
                            Opt_gm0900.CheckedChanged, Opt_gm0901.CheckedChanged
        Dim i As Integer
        Dim OptXX As System.Windows.Forms.RadioButton = CType(sender, System.Windows.Forms.RadioButton)

        ' Characters 9 to 10 of Opt_gm0900 are "00" (zoom in) and of Opt_gm0901 are "01" (zoom
        ' out). The handler also runs on uncheck, so unchecking sets a mode too.
        i = Val(Mid(OptXX.Name, 9, 2))
        If i = 0 Then
            DspModeSw = 1
            stb1.Text = "拡大領域の終了位置をマウスの左ボタンで指定します.右ボタン(開始位置の指定に戻る)"
        Else
            DspModeSw = 2
            stb1.Text = "縮小領域の終了位置をマウスの左ボタンで指定します.右ボタン(開始位置の指定に戻る)"
        End If
        Rbutton = -1
        ' The cyan background marks the selected zoom mode while it is checked.
        If (OptXX.Checked) Then
            OptXX.BackColor = System.Drawing.Color.Cyan
        Else
            OptXX.BackColor = System.Drawing.SystemColors.Control
        End If

    End Sub

    Private Sub Pic_Msk_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Pic_Msk.Click

    End Sub
End Class
