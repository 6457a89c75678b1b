' Edits the superstructure drawing interactively: a command button stores a command number in the
' shared Jmenu_Sw, and each click on Pic_Jyobu then acts on the coordinate, line, block and
' check-point tables held in WTN. Clicks are turned into world coordinates through pd (screen
' centre Gx/Gy, world centre kx/ky, scale scl) and matched against those tables. Selections in
' progress are kept in shared arrays such as Slno, blk, Sbno and Sdno until the command finishes
' or cancels them. MouseMove draws rubber bands and drag feedback over a full redraw, and MouseUp
' ends the drag of a block number. A separate zoom-rectangle state (DspModeSw, Rbutton) sits above
' any command and takes every click while it is active; Set_Control_Jbk must run before any
' drawing.
Option Strict Off
Option Explicit On
Imports VB = Microsoft.VisualBasic
Imports AS_MSGBOX
Public Class FrmM_JbkDat

    ''' <summary>
    ''' Set by Set_Control_Jbk over the picture box's bitmap, so every Draw call here lands on that
    ''' bitmap and becomes visible only after Pic_Jyobu.Refresh.
    ''' </summary>
    Public Grp_Jyobu As Graphics 'DrawChartのグラフィック

    ''' <summary>
    ''' Screen anchor of the rubber band: the first corner of a zoom rectangle, or the start point
    ''' of a line being added.
    ''' </summary>
    Private Mouse_GX As Single
    Private Mouse_GY As Single
    ''' <summary>
    ''' World coordinates of the last mouse-down, or of the picked point once a line start is
    ''' snapped to it.
    ''' </summary>
    Private Mouse_KX As Double
    Private Mouse_KY As Double
    ''' <summary>
    ''' -1 means no point is picked.
    ''' </summary>
    Dim zno As Integer '点多角形の検索用点番号

    ''' <summary>
    ''' Last screen position drawn for a dragged item; MouseUp erases the block number at this spot
    ''' before moving it.
    ''' </summary>
    Dim Bmx As Single
    Dim Bmy As Single
    ''' <summary>
    ''' Last cursor pixel handled by MouseMove, which skips work when the cursor has not moved
    ''' since.
    ''' </summary>
    Dim X As Single
    Dim Y As Single
    Dim DspModeSw As Integer ' 0 : 曲線描画, 1 : 拡大領域選択, 2 : 縮小領域選択
    ''' <summary>
    ''' -1 while waiting for the first corner of a zoom rectangle; negated to +1 once that corner is
    ''' set, and back to -1 when the rectangle is used or dropped.
    ''' </summary>
    Dim Rbutton As Integer
    ''' <summary>
    ''' While True, MouseMove redraws the whole view on each move and overlays the rubber band or
    ''' drag marker.
    ''' </summary>
    Dim Raver_DispSW As Boolean = False
    ''' <summary>
    ''' Start point kept from the previous click, so the next picked point can close a line from it.
    ''' </summary>
    Dim b_zno As Integer

    ''' <summary>
    ''' stb1 shows the prompt for the current step and stb2 the cursor position; both must be
    ''' assigned from outside before SetTabData_Jbk or any mouse event writes to them.
    ''' </summary>
    Public stb1 As System.Windows.Forms.ToolStripStatusLabel
    Public stb2 As System.Windows.Forms.ToolStripStatusLabel

    Private Sub FrmM_JbkDat_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
    End Sub

    '----- PictureClear
    Public Sub Set_Control_Jbk()

        ' The bitmap takes the client size at the time of this call, and Grp_Jyobu is rebuilt over
        ' it.
        Pic_Jyobu.Image = New Bitmap(Pic_Jyobu.ClientRectangle.Width, Pic_Jyobu.ClientRectangle.Height)
        Grp_Jyobu = Graphics.FromImage(Pic_Jyobu.Image)

    End Sub

    ''' <summary>
    ''' Loads the view from the shared WTN tables; the private overload receives those fields ByRef.
    ''' </summary>
    Public Sub SetTabData_Jbk()
        SetTabData_Jbk(WTN.jk, WTN.jzd, WTN.jld, WTN.jbd, WTN.jkd)
    End Sub

    ''' <summary>
    ''' Resets every selection and zoom state, fits the scale to the coordinate table, redraws, and
    ''' sets the block split option from jk.
    ''' </summary>
    Private Sub SetTabData_Jbk(ByRef jk As Kihon_Joken, ByRef jzd As Jyobu_Zahyo_Data, _
                               ByRef jld As Jyobu_Line_Data, ByRef jbd As Jyobu_Block_Data, _
                               ByRef jkd As Jyobu_Kentouten_Data)

        stb1.Text = ""
        stb2.Text = ""
        ' Unchecking a zoom radio fires Opt_gm0200_CheckedChanged, which sets DspModeSw to 1 or 2,
        ' so DspModeSw is set to 0 only after both radios are cleared.
        Opt_gm0200.Checked = False
        Opt_gm0201.Checked = False
        DspModeSw = 0
        Rbutton = -1

        ' The screen origin Gx/Gy is the picture's centre; the world point kx/ky drawn there and
        ' the scale scl come from Cal_Scale_Jyobu over the coordinate table.
        pd.Gx = CInt(Pic_Jyobu.Width * 0.5)
        pd.Gy = CInt(Pic_Jyobu.Height * 0.5)
        Cal_Scl_Jyobu.Cal_Scale_Jyobu(Pic_Jyobu, jzd.no, jzd.xx, jzd.yy, jzd.count, pd.kx, pd.ky, pd.scl)
        Dsp_Jyobu.Disp_Jyobu(Pic_Jyobu, Grp_Jyobu, jzd, jld, jbd, jkd, jk)

        Pic_Jyobu.Refresh()
        ' Cleared after the redraw so that no line start point carries over into the loaded data.
        zno = -1

        ' sw_Blk_dv 0 selects Opt_gm0210 and any other value Opt_gm0211; GetTabData_Jbk maps them
        ' back to 0 and 1.
        If jk.sw_Blk_dv = 0 Then
            Opt_gm0210.Checked = True
        Else
            Opt_gm0211.Checked = True
        End If

    End Sub

    Public Sub GetTabData_Jbk()
        GetTabData_Jbk(WTN.jk)
    End Sub
    ''' <summary>
    ''' Reads only the block split option; every other edit goes straight into WTN as it is made.
    ''' </summary>
    Private Sub GetTabData_Jbk(ByRef jk As Kihon_Joken)

        If Opt_gm0210.Checked = True Then
            jk.sw_Blk_dv = 0
        Else
            jk.sw_Blk_dv = 1
        End If

    End Sub
    '----- 上部工線形
    Private Sub Btn_Jyobukou_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Btn0202_DelLine.Click, Btn0201_AddLine.Click, Btn0209_ChgKnt.Click, Btn0208_DelKnt.Click, Btn0207_AddKnt.Click, Btn0206_ChgBlock.Click, Btn0205_BlockNo.Click, Btn0204_DelBlock.Click, Btn0203_AddBlock.Click, Btn0200_Zahyo.Click, Btn0211_DosKnt.Click, Btn0210_PairBlock.Click

        Dim idx As Integer
        Dim clickedBtn As System.Windows.Forms.Button

        clickedBtn = CType(sender, System.Windows.Forms.Button)
        ' Val reads the digits from character 6 and stops at the underscore, so "Btn0202_DelLine"
        ' gives 2 and "Btn0210_PairBlock" gives 10; a renamed button must keep this pattern.
        idx = Val(Mid(clickedBtn.Name, 6) & Mid(clickedBtn.Name, 7))

        ' As in SetTabData_Jbk, the radios are cleared before DspModeSw is set to 0, because
        ' clearing them triggers the handler that sets it.
        Opt_gm0200.Checked = False
        Opt_gm0201.Checked = False
        Rbutton = -1
        DspModeSw = 0
        zno = -1

        '選択したメニュー処理が必要とする変数の初期化
        Slcount = 0
        ' Starting a command drops anything half-selected by the previous one; lines marked for
        ' deletion, for example, are left in place.
        Bkcount = 0
        Blk_No = -1
        Knt_No = -1
        Sbcount = 0
        Sdcount = 0

        ' These commands leave yellow or black highlights from a pending selection, so the view is
        ' redrawn from the tables before switching.
        If Jmenu_Sw = 2 Or Jmenu_Sw = 3 Or Jmenu_Sw = 4 Or Jmenu_Sw = 8 Or Jmenu_Sw = 10 Or Jmenu_Sw = 11 Then
            Dsp_Jbk()
        End If

        Jmenu_Sw = idx
        Select Case idx
            Case 0
                stb1.Text = "上部工を構成する座標を入力してください"
                frm_Jyobu_xy.ShowDialog()
                ' The coordinate dialog is modal and finishes the command, so no mouse step
                ' follows and Jmenu_Sw goes back to -1.
                Jmenu_Sw = -1 '座標入力はモーダル処理のため
            Case 1
                stb1.Text = "追加する線分の始点となる座標をマウスの左ボタンで指定します.右ボタン(終了)"
            Case 2
                stb1.Text = "削除する線分(複数可)をマウスの左ボタンで指定します.  同一線分(ｷｬﾝｾﾙ)  右ボタン( 選択済み→削除  未選択→終了 )"
            Case 3
                stb1.Text = "ブロックの構成線分となる線分をマウスの左ボタンで指定します.右ボタン(終了)"
            Case 4
                stb1.Text = "削除するブロックのブロック番号をマウスの左ボタンで指定します.右ボタン(終了)"
            Case 5
                stb1.Text = "移動するブロック番号をマウスの左ボタンで指定します.右ボタン(終了)"
            Case 6
                stb1.Text = "登録内容を変更するブロックのブロック番号をマウスの左ボタンで指定します.右ボタン(終了)"
            Case 7
                stb1.Text = "検討点とする位置の測点をマウスの左ボタンで指定します.右ボタン(終了)"
            Case 8
                stb1.Text = "削除する検討点をマウスの左ボタンで指定します.右ボタン(終了)"
            Case 9
                stb1.Text = "登録内容を変更する検討点をマウスの左ボタンで指定します.右ボタン(終了)"
            Case 10
                stb1.Text = "関連ブロックを設定する検討点をマウスの左ボタンで指定します.右ボタン(終了)"
            Case 11
                stb1.Text = "土圧作用点を設定する検討点をマウスの左ボタンで指定します.右ボタン(終了)"
        End Select

    End Sub


    '----- PictureMOUSE
    Private Sub Pic_Jyobu_MouseWheel(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles Pic_Jyobu.MouseWheel

        ' A positive wheel delta passes 0 to Set_Dan_scl and any other delta passes 1, both with
        ' the cursor position; the view is then redrawn.
        If e.Delta > 0 Then
            Call Draw_Dan.Set_Dan_scl(0, e.X, e.Y)
        Else
            Call Draw_Dan.Set_Dan_scl(1, e.X, e.Y)
        End If
        Dsp_Jbk()

    End Sub


    ''' <summary>
    ''' Handles every click on the drawing: the zoom state is checked first, then the step for the
    ''' current command in Jmenu_Sw. Misses jump to Exit_Button_Down and skip the final redraw.
    ''' </summary>
    Private Sub Pic_Jyobu_MouseDown(ByVal sender As Object, _
                                    ByVal e As System.Windows.Forms.MouseEventArgs) _
                               Handles Pic_Jyobu.MouseDown
        Dim Mouse_XPos As Integer
        Dim Mouse_YPos As Integer
        Dim selno, sono, i As Integer '複数選択の可能性あり
        Dim slcnt As Integer '複数選択の可能性あり
        Dim xgr, ygr As Single
        Dim selsb, Rsbsw As Integer '複数選択の可能性あり
        Dim sbset As Integer
        Dim blktyp As Integer

        Mouse_XPos = e.X
        Mouse_YPos = e.Y


        ' Screen y grows downward and world y upward, hence the opposite signs; with Gx=200, kx=10
        ' and scl=20, a click at x=300 gives world x 10+100/20=15.
        Mouse_KX = pd.kx + (Mouse_XPos - pd.Gx) / pd.scl
        Mouse_KY = pd.ky - (Mouse_YPos - pd.Gy) / pd.scl


        ' While a zoom mode is active, every click belongs to the zoom rectangle and the command
        ' state is left as it is.
        If DspModeSw <> 0 Then
            If e.Button = Windows.Forms.MouseButtons.Left Then
                ' First corner: Rbutton turns from -1 to +1, the prompt asks for the second
                ' corner, and Mouse_GX/GY below become this corner.
                If Rbutton < 0 Then
                    Raver_DispSW = True
                    If DspModeSw = 1 Or DspModeSw = 2 Then
                        Rbutton = -Rbutton
                    End If
                    Select Case DspModeSw
                        Case 1 '拡大
                            stb1.Text = "拡大領域の終了位置をマウスの左ボタンで指定します.右ボタン(開始位置の指定に戻る)"
                        Case 2 '縮小
                            stb1.Text = "縮小領域の終了位置をマウスの左ボタンで指定します.右ボタン(開始位置の指定に戻る)"
                    End Select
                    X = Mouse_XPos
                    Y = Mouse_YPos
                Else
                    ' Second corner: the rectangle from Mouse_GX/GY to this click goes to
                    ' Cal_Big_Scale or Cal_Small_Scale, the view is redrawn, and Rbutton returns
                    ' to -1 for another rectangle.
                    Raver_DispSW = False
                    Select Case DspModeSw

                        Case 1 '拡大
                            Call Cal_Scl_Jyobu.Cal_Big_Scale(Pic_Jyobu, Mouse_GX, Mouse_GY, Mouse_XPos, Mouse_YPos)
                            Dsp_Jyobu.Disp_Jyobu(Pic_Jyobu, Grp_Jyobu, WTN.jzd, WTN.jld, WTN.jbd, WTN.jkd, WTN.jk)

                            stb1.Text = "拡大領域の開始位置をマウスの左ボタンで指定します.右ボタン(終了)"
                            Rbutton = -1
                        Case 2 '縮小
                            Call Cal_Scl_Jyobu.Cal_Small_Scale(Pic_Jyobu, Mouse_GX, Mouse_GY, Mouse_XPos, Mouse_YPos)
                            Dsp_Jyobu.Disp_Jyobu(Pic_Jyobu, Grp_Jyobu, WTN.jzd, WTN.jld, WTN.jbd, WTN.jkd, WTN.jk)

                            stb1.Text = "縮小領域の開始位置をマウスの左ボタンで指定します.右ボタン(終了)"
                            Rbutton = -1
                    End Select
                End If
            Else
                ' Right click with no first corner leaves zoom mode and restores the prompt of the
                ' command that was interrupted; with a first corner set, it only drops that
                ' corner.
                If Rbutton < 0 Then
                    Opt_gm0200.Checked = False
                    Opt_gm0201.Checked = False
                    Call Joubu_Msg()
                    DspModeSw = 0
                    ActiveControl = Nothing 'ボタンを非アクティブにする
                Else
                    Rbutton = -Rbutton
                    Grp_Jyobu.DrawLine(Pens.Yellow, Mouse_GX, Mouse_GY, Mouse_XPos, Mouse_YPos)

                    Select Case DspModeSw
                        Case 1 '拡大
                            stb1.Text = "拡大領域の開始位置をマウスの左ボタンで指定します.右ボタン(終了)"
                        Case 2 '縮小
                            stb1.Text = "縮小領域の開始位置をマウスの左ボタンで指定します.右ボタン(終了)"
                    End Select
                End If
            End If

            ' Only reached after a right click has left zoom mode. If a line start point is
            ' pending, the anchor is recomputed from that point's world position at the new scale,
            ' so the rubber band starts at the point again.
            If DspModeSw = 0 And zno > -1 Then '対象データ点へ移動

                Mouse_KX = WTN.jzd.xx(zno)
                Mouse_KY = WTN.jzd.yy(zno)

                Mouse_GX = pd.Gx + (Mouse_KX - pd.kx) * pd.scl
                Mouse_GY = pd.Gy - (Mouse_KY - pd.ky) * pd.scl
            Else
                Mouse_GX = Mouse_XPos
                Mouse_GY = Mouse_YPos
            End If

            Bmx = Mouse_GX
            Bmy = Mouse_GY

            ' Redraws from the tables, which also clears any temporary overlay drawn above.
            Call Dsp_Jbk()

            Exit Sub
        End If

        ' Add lines: each left click on a point closes a line from the previous point, and that
        ' point becomes the next start, so clicks build a chain.
        If Jmenu_Sw = 1 Then

            '追加する線分の始点情報の取得
            b_zno = zno '前に選択した点の保存
            If e.Button = Windows.Forms.MouseButtons.Left Then
                ' The tolerance is 100 pixels in world units: at scl=20 a point within 5 units is
                ' taken, and a negative result means nothing was hit.
                zno = Get_Jyobu_Sel_Zahyo.Sel_Zahyo(WTN.jzd.no, WTN.jzd.xx, WTN.jzd.yy, WTN.jzd.count, Mouse_KX, Mouse_KY, 100 / pd.scl)
                '追加する線分の終点情報を読み込み、新規線分データとして登録
                If zno < 0 And b_zno < 0 Then
                    GoTo Exit_Button_Down
                End If
                ' Missing a point while a start is pending keeps that start and leaves without
                ' redrawing.
                If zno < 0 Then '点以外を左クリック
                    zno = b_zno
                    Exit Sub
                End If

                Raver_DispSW = True

                ' No line is made on the first pick; Set_Line_Data also ignores a click on the
                ' same point and a line that already exists.
                If b_zno > -1 Then
                    Call Set_Line_Data(Grp_Jyobu, b_zno, zno, sono, WTN.jzd, WTN.jld)
                End If

                Mouse_GX = pd.Gx + (WTN.jzd.xx(zno) - pd.kx) * pd.scl
                Mouse_GY = pd.Gy - (WTN.jzd.yy(zno) - pd.ky) * pd.scl

                Mouse_KX = WTN.jzd.xx(zno)
                Mouse_KY = WTN.jzd.yy(zno)

                Bmx = Mouse_GX
                Bmy = Mouse_GY
                X = Bmx
                Y = Bmy

                stb1.Text = "追加する線分の終点となる座標をマウスの左ボタンで指定します.右ボタン(始点の指定に戻る)"

            Else
                Raver_DispSW = False
                stb1.Text = "追加する線分の始点となる座標をマウスの左ボタンで指定します.右ボタン(終了)"
                ' Right click drops a pending start point and returns to the first step; with none
                ' pending, only the prompt is cleared.
                If b_zno < 0 Then

                    stb1.Text = ""
                Else
                    b_zno = -1
                    zno = -1 '右クリックは初期値に戻す
                    stb1.Text = "追加する線分の始点となる座標をマウスの左ボタンで指定します.右ボタン(終了)"
                End If
            End If

        ElseIf Jmenu_Sw = 2 Then
            If e.Button = Windows.Forms.MouseButtons.Left Then
                ' Delete lines: left clicks toggle lines in the Slno/SLsw list and a right click
                ' deletes every entry whose SLsw is positive.
                selno = Get_Jyobu_Sel_Line.Sel_Line(WTN.jld, WTN.jzd, Mouse_KX, Mouse_KY, 100 / pd.scl)

                If selno < 0 Then GoTo Exit_Button_Down
                i = 0
                selsb = -1

                ' If the line is not in the list, the loop runs out and leaves slcnt equal to
                ' Slcount, which becomes the slot for the new entry.
                For slcnt = 0 To Slcount - 1
                    If selno = Slno(slcnt) Then
                        i = 1
                        Exit For
                    End If
                Next slcnt
                selsb = slcnt
                If i = 0 Then
                    '始点よりの選択
                    If Slcount + 1 > UBound(Slno) Then
                        ' Both arrays grow by 50 before the slot Slcount would pass their upper
                        ' bound.
                        ReDim Preserve Slno(UBound(Slno) + 50)
                        ReDim Preserve SLsw(UBound(Slno) + 50)
                    End If
                    Slno(selsb) = selno
                    SLsw(selsb) = 1
                    Slcount = Slcount + 1

                Else
                    ' Clicking a listed line again flips its sign: positive is marked (yellow) and
                    ' negative is unmarked (redrawn white); the entry itself stays in the list.
                    SLsw(selsb) = -SLsw(selsb)
                End If

                '描画処理

                If i = 0 Then
                    Call Dsp_Jyobu_Line.Disp_Line(Grp_Jyobu, WTN.jzd.xx(WTN.jld.sno(Slno(selsb))), WTN.jzd.yy(WTN.jld.sno(Slno(selsb))), _
                             WTN.jzd.xx(WTN.jld.eno(Slno(selsb))), WTN.jzd.yy(WTN.jld.eno(Slno(selsb))), Pens.Yellow)

                Else
                    If SLsw(selsb) < 0 Then
                        Call Dsp_Jyobu_Line.Disp_Line(Grp_Jyobu, WTN.jzd.xx(WTN.jld.sno(Slno(selsb))), WTN.jzd.yy(WTN.jld.sno(Slno(selsb))), _
                                 WTN.jzd.xx(WTN.jld.eno(Slno(selsb))), WTN.jzd.yy(WTN.jld.eno(Slno(selsb))), Pens.White)
                    Else
                        Call Dsp_Jyobu_Line.Disp_Line(Grp_Jyobu, WTN.jzd.xx(WTN.jld.sno(Slno(selsb))), WTN.jzd.yy(WTN.jld.sno(Slno(selsb))), _
                                 WTN.jzd.xx(WTN.jld.eno(Slno(selsb))), WTN.jzd.yy(WTN.jld.eno(Slno(selsb))), Pens.Yellow)

                    End If
                End If
            Else
                ' Applies the marks: each line with SLsw > 0 goes to Del_Line_Data. If every entry
                ' had been unmarked, nothing is deleted and the command ends.
                If Slcount > 0 Then
                    'コマンドが選択されている場合の削除処理　選択されているものは削除
                    i = 0
                    For slcnt = 0 To Slcount - 1
                        If SLsw(slcnt) > 0 Then
                            i = 1
                            Call Dsp_Jyobu_Line.Del_Line_Data(Slno(slcnt), WTN.jld, WTN.jbd, WTN.jkd)
                        End If
                    Next slcnt
                    Slcount = 0
                    If i = 0 Then
                        Jmenu_Sw = -1
                        stb1.Text = ""
                    End If
                Else
                    'コマンド選択状態を解除
                    Jmenu_Sw = -1
                    stb1.Text = ""

                End If
            End If

        ElseIf Jmenu_Sw = 3 Then 'ブロックの登録
            If e.Button = Windows.Forms.MouseButtons.Left Then
                ' A block outline is already held in blk, so this click places the block number at
                ' the clicked world position.
                If Bkcount > 0 Then 'ブロックの番号表示位置をマウスの左ボタンで指定します

                    Dim blkcnt As Integer

                    blkcnt = 0
                    ' Counts live blocks (number > 0); with 10 or more, the new block is refused
                    ' and the outline stays pending.
                    For slcnt = 0 To WTN.jbd.count - 1
                        If WTN.jbd.no(slcnt) > 0 Then
                            blkcnt = blkcnt + 1
                        End If
                    Next

                    If blkcnt >= 10 Then

                        AS_MSG_BOX.AS_MSG("上部工ブロックは最大10個までです", MsgBoxStyle.OkOnly, "メッセージ", Nothing)
                        Exit Sub

                    End If


                    BlkName = "未定義"
                    Ganma(0) = 0
                    Ganma(1) = 0
                    Ganma(2) = 0
                    frm_Jyobu_gnm.ShowDialog()  '単位体積重量入力
                    ' ButtonSw 0 means the dialog was confirmed; the name and three unit weights
                    ' it edited in BlkName and Ganma are stored with the block.
                    If ButtonSw = 0 Then
                        Call Set_Jyobu_Blk.Set_Blk_Data(Grp_Jyobu, Blk_No, Bkcount, blk, _
                                         Mouse_KX, Mouse_KY, WTN.jzd, WTN.jbd, WTN.jkd)

                        ' Blk_No was -1 when the command started and is read here as the index of
                        ' the block just stored, as set by Set_Blk_Data.
                        WTN.jbd.bname(Blk_No) = BlkName
                        WTN.jbd.gnm(Blk_No, 0) = Ganma(0)
                        WTN.jbd.gnm(Blk_No, 1) = Ganma(1)
                        WTN.jbd.gnm(Blk_No, 2) = Ganma(2)
                        Blk_No = -1
                        Bkcount = 0
                    Else
                        ' On cancel, the yellow outline is drawn over in white and the command
                        ' goes back to outline picking.
                        For slcnt = 0 To Bkcount - 2 '二度目をキャンセル
                            '描画処理
                            Call Dsp_Jyobu_Line.Disp_Line(Grp_Jyobu, WTN.jzd.xx(blk(slcnt)), WTN.jzd.yy(blk(slcnt)), _
                                         WTN.jzd.xx(blk(slcnt + 1)), WTN.jzd.yy(blk(slcnt + 1)), Pens.White)
                        Next slcnt
                        Bkcount = 0
                        stb1.Text = "ブロックの構成線分となる線分をマウスの左ボタンで指定します.右ボタン(終了)"
                    End If
                Else

                    ' funGet_Blk fills blk with the vertex indexes of the outline around the click
                    ' and returns how many entries it holds; the last entry repeats the first, so
                    ' there are Bkcount-1 distinct vertices. A negative result means no outline.
                    Bkcount = Get_Jyobu_Blk.funGet_Blk(Mouse_KX, Mouse_KY, WTN.jzd, WTN.jld)
                    If Bkcount < 0 Then
                        GoTo Exit_Button_Down
                    End If

                    Dim ymin As Double
                    Dim xmin As Double
                    Dim blktmp() As Integer
                    Dim blkcnt As Integer
                    ' Start values above any expected coordinate, so the first vertex always
                    ' replaces them.
                    xmin = 99999.9
                    ymin = 99999.9

                    '次にブロックデータの順番を変更し、一番左下にある点より、反時計周りになるように、配列を格納し直す
                    '一番下の点を求める
                    For slcnt = 0 To Bkcount - 2
                        If ymin > WTN.jzd.yy(blk(slcnt)) Then
                            ymin = WTN.jzd.yy(blk(slcnt))
                        End If
                    Next slcnt
                    '一番下の点の内最も左の点を見つける
                    For slcnt = 0 To Bkcount - 2
                        ' Vertices whose y lies within 0.00001 of the lowest one count as tied,
                        ' and the one with the smallest x among them becomes the start.
                        If Math.Abs(ymin - WTN.jzd.yy(blk(slcnt))) < 0.00001 Then
                            If xmin > WTN.jzd.xx(blk(slcnt)) Then
                                xmin = WTN.jzd.xx(blk(slcnt))
                                selno = slcnt
                            End If
                        End If
                    Next slcnt
                    '求めた点を一番先頭にした、新しい配列に変更する
                    ReDim blktmp(UBound(blk) + 50)
                    For slcnt = 0 To Bkcount - 2
                        blktmp(slcnt) = blk(slcnt)
                    Next slcnt
                    For slcnt = 0 To Bkcount - 2
                        ' Rotates the vertex list to begin at index selno: with 4 distinct
                        ' vertices and selno=2 the new order is old 2, 3, 0, 1. Adding Bkcount-1
                        ' keeps the Mod operand positive.
                        blkcnt = (Bkcount - 1 + slcnt + selno) Mod (Bkcount - 1)
                        blk(slcnt) = blktmp(blkcnt)
                    Next slcnt
                    ' Closes the ring again so that the drawing loops can read entry slcnt+1 up to
                    ' the last vertex.
                    blk(Bkcount - 1) = blk(0)

                    For slcnt = 0 To Bkcount - 2
                        '描画処理
                        Call Dsp_Jyobu_Line.Disp_Line(Grp_Jyobu, WTN.jzd.xx(blk(slcnt)), WTN.jzd.yy(blk(slcnt)), _
                                     WTN.jzd.xx(blk(slcnt + 1)), WTN.jzd.yy(blk(slcnt + 1)), Pens.Yellow)
                    Next slcnt

                    stb1.Text = "ブロックの番号表示位置をマウスの左ボタンで指定します.右ボタン(ブロックの外周の取得に戻る)"
                End If

            Else
                ' Right click with an outline pending erases it and returns to outline picking;
                ' with none, the command ends.
                If Bkcount > 0 Then
                    For slcnt = 0 To Bkcount - 2
                        Call Dsp_Jyobu_Line.Disp_Line(Grp_Jyobu, WTN.jzd.xx(blk(slcnt)), WTN.jzd.yy(blk(slcnt)), _
                                    WTN.jzd.xx(blk(slcnt + 1)), WTN.jzd.yy(blk(slcnt + 1)), Pens.White)

                    Next slcnt
                    Bkcount = 0
                    stb1.Text = "ブロックの構成線分となる線分をマウスの左ボタンで指定します.右ボタン(終了)"
                Else

                    Jmenu_Sw = -1
                    stb1.Text = ""
                End If
            End If
        ElseIf Jmenu_Sw = 4 Then
            If e.Button = Windows.Forms.MouseButtons.Left Then
                ' Delete block takes two left clicks: the first picks and highlights a block, and
                ' the second click anywhere confirms the delete.
                If Blk_No < 0 Then
                    ' The block tolerance is 10 pixels in world units, smaller than the 100 used
                    ' for points.
                    Blk_No = Get_Jyobu_Sel_Blk.Sel_Blk(WTN.jbd, Mouse_KX, Mouse_KY, 10 / pd.scl)

                    If Blk_No < 0 Then
                        GoTo Exit_Button_Down
                    End If

                    Call Dsp_Jyobu_Block.Disp_Blk(Grp_Jyobu, Blk_No, WTN.jbd, WTN.jkd, WTN.jzd, 1)
                    stb1.Text = "指定したブロックを削除してもよろしいですか？  左ボタン(ＯＫ)  右ボタン(ｷｬﾝｾﾙ)"
                Else
                    'ブロック番号を消去
                    xgr = pd.Gx + (WTN.jbd.xx(Blk_No) - pd.kx) * pd.scl
                    ' The block number is drawn at the block's own world position, converted to
                    ' screen pixels the same way as clicks in reverse.
                    ygr = pd.Gy - (WTN.jbd.yy(Blk_No) - pd.ky) * pd.scl

                    ' Drawing the number in black over its own position wipes it from the picture.
                    Call Dsp_Jyobu_Block.Disp_Blk_No(Grp_Jyobu, Blk_No, xgr, ygr, WTN.jbd, Brushes.Black)

                    '構成線分を表示再処理
                    For slcnt = 0 To WTN.jbd.xycount(Blk_No) - 2
                        Call Dsp_Jyobu_Line.Disp_Line(Grp_Jyobu, WTN.jzd.xx(WTN.jbd.xyno(Blk_No, slcnt)), WTN.jzd.yy(WTN.jbd.xyno(Blk_No, slcnt)), _
                                  WTN.jzd.xx(WTN.jbd.xyno(Blk_No, slcnt + 1)), WTN.jzd.yy(WTN.jbd.xyno(Blk_No, slcnt + 1)), Pens.White)
                    Next slcnt

                    ' Del_Block_Data runs after the erase because the erase still reads the
                    ' block's position and outline.
                    Call Dsp_Jyobu_Block.Del_Block_Data(Blk_No)

                    Call Dsp_Jyobu_Block.Disp_Blk(Grp_Jyobu, Blk_No, WTN.jbd, WTN.jkd, WTN.jzd, 2) 'リセットの為のもの
                    stb1.Text = "削除するブロックのブロック番号をマウスの左ボタンで指定します.右ボタン(終了)"

                    Blk_No = -1

                End If
            Else
                ' Right click with a block picked cancels: mode 0 redraws it without highlight.
                ' With none picked, the command ends.
                If Blk_No > -1 Then
                    Call Dsp_Jyobu_Block.Disp_Blk(Grp_Jyobu, Blk_No, WTN.jbd, WTN.jkd, WTN.jzd, 0)

                    Blk_No = -1
                    stb1.Text = "削除するブロックのブロック番号をマウスの左ボタンで指定します.右ボタン(終了)"
                Else
                    Jmenu_Sw = -1
                    stb1.Text = ""

                End If
            End If
        ElseIf Jmenu_Sw = 5 Then
            If e.Button = Windows.Forms.MouseButtons.Left Then
                ' Move block number: this click picks the block, MouseMove drags its number and
                ' MouseUp stores the new position.
                Raver_DispSW = True

                Blk_No = Get_Jyobu_Sel_Blk.Sel_Blk(WTN.jbd, Mouse_KX, Mouse_KY, 10 / pd.scl)

                If Blk_No < 0 Then
                    GoTo Exit_Button_Down
                End If

                Call Dsp_Jyobu_Block.Disp_Blk(Grp_Jyobu, Blk_No, WTN.jbd, WTN.jkd, WTN.jzd, 1)
                ' The drag starts from the number's current screen position, so MouseUp erases it
                ' there if the mouse does not move.
                Bmx = pd.Gx + (WTN.jbd.xx(Blk_No) - pd.kx) * pd.scl
                Bmy = pd.Gy - (WTN.jbd.yy(Blk_No) - pd.ky) * pd.scl
                stb1.Text = "マウスの左ボタンを押下したままで移動させてください.マウスの左ボタンを離した場所で決定します"
            Else
                Raver_DispSW = False
                Jmenu_Sw = -1
                stb1.Text = ""
            End If

        ElseIf Jmenu_Sw = 6 Then
            If e.Button = Windows.Forms.MouseButtons.Left Then
                Blk_No = Get_Jyobu_Sel_Blk.Sel_Blk(WTN.jbd, Mouse_KX, Mouse_KY, 10 / pd.scl)

                If Blk_No < 0 Then
                    GoTo Exit_Button_Down
                End If

                Call Dsp_Jyobu_Block.Disp_Blk(Grp_Jyobu, Blk_No, WTN.jbd, WTN.jkd, WTN.jzd, 1)
                ' The highlight is pushed to the screen before the modal dialog blocks further
                ' painting.
                Pic_Jyobu.Refresh()
                BlkName = WTN.jbd.bname(Blk_No)
                Ganma(0) = WTN.jbd.gnm(Blk_No, 0)
                Ganma(1) = WTN.jbd.gnm(Blk_No, 1)
                Ganma(2) = WTN.jbd.gnm(Blk_No, 2)
                frm_Jyobu_gnm.ShowDialog()  '単位体積重量入力
                ' Values are written back only on confirm; the block is then redrawn without
                ' highlight either way.
                If ButtonSw = 0 Then
                    WTN.jbd.bname(Blk_No) = BlkName
                    WTN.jbd.gnm(Blk_No, 0) = Ganma(0)
                    WTN.jbd.gnm(Blk_No, 1) = Ganma(1)
                    WTN.jbd.gnm(Blk_No, 2) = Ganma(2)
                End If
                Call Dsp_Jyobu_Block.Disp_Blk(Grp_Jyobu, Blk_No, WTN.jbd, WTN.jkd, WTN.jzd, 0)
                Blk_No = -1
            Else
                Jmenu_Sw = -1
                Blk_No = -1
                stb1.Text = ""
            End If


            '検討点の選択時　　　必要な検討点をマウスの左ボタンで指定する
        ElseIf Jmenu_Sw = 7 Then
            If e.Button = Windows.Forms.MouseButtons.Left Then
                Dim kzno As Integer
                ' Add check point: a coordinate is picked with the 100-pixel tolerance, and the
                ' check point is stored on that coordinate.
                kzno = Get_Jyobu_Sel_Zahyo.Sel_Zahyo(WTN.jzd.no, WTN.jzd.xx, WTN.jzd.yy, WTN.jzd.count, Mouse_KX, Mouse_KY, 100 / pd.scl)

                If kzno < 0 Then
                    GoTo Exit_Button_Down
                End If

                ' Only points with a positive number count: the delete step below only marks
                ' entries and leaves jkd.count unchanged.
                If WTN.jkd.no.Take(WTN.jkd.count).Count(Function(n) n > 0) >= 10 Then
                    MsgBox("検討点は最大10点までです")
                    Exit Sub
                End If
                Call Dsp_Jyobu_Xy.Disp_Xy(Grp_Jyobu, kzno, WTN.jzd, Pens.Yellow, Brushes.Yellow)
                ' Default internal friction value offered by the dialog for a new check point.
                KentMu = 0.5
                frm_Jyobu_mu.ShowDialog()  '内部摩擦角を取得

                If ButtonSw = 0 Then
                    ' Set_Kent_Data receives Knt_No, which is -1 at this point and is used right
                    ' after as the index of the stored check point.
                    Call Set_Jyobu_Kento.Set_Kent_Data(Grp_Jyobu, Knt_No, kzno, WTN.jzd, WTN.jkd)
                    WTN.jkd.mu(Knt_No) = KentMu '☆検討点の内部摩擦角入力

                End If
                Call Dsp_Jyobu_Xy.Disp_Xy(Grp_Jyobu, kzno, WTN.jzd, Pens.White, Brushes.White)
                Knt_No = -1 '処理が終了した時点でリセット
            Else
                Jmenu_Sw = -1 'コマンド解除
                Knt_No = -1
                stb1.Text = ""
            End If


        ElseIf Jmenu_Sw = 8 Then
            If e.Button = Windows.Forms.MouseButtons.Left Then
                ' Delete check point takes two left clicks: the first picks and highlights, the
                ' second click anywhere confirms.
                If Knt_No < 0 Then
                    '選択された検討点の描画処理追加
                    Knt_No = Get_Jyobu_Sel_Kento.Sel_Kent(WTN.jkd, WTN.jzd, Mouse_KX, Mouse_KY, 10 / pd.scl)
                    If Knt_No < 0 Then
                        GoTo Exit_Button_Down
                    End If
                    Call Dsp_Jyobu_Knt.Disp_Knt(Grp_Jyobu, Knt_No, WTN.jkd, WTN.jzd, Pens.Yellow, Brushes.Yellow)

                    stb1.Text = "指定した検討点を削除してもよろしいですか？  左ボタン(ＯＫ)  右ボタン(ｷｬﾝｾﾙ)"
                Else

                    '選択された検討点を消す処理
                    Call Dsp_Jyobu_Knt.Disp_Knt(Grp_Jyobu, Knt_No, WTN.jkd, WTN.jzd, Pens.Black, Brushes.Black)

                    ' The entry is kept and marked with a negative number, so jkd.count stays the
                    ' same and later scans skip it by testing no > 0.
                    WTN.jkd.no(Knt_No) = -999

                    ' Each live entry after the deleted one is erased, renumbered one lower, and
                    ' redrawn in red; with live numbers 1, 2, 3 and number 2 deleted, the old 3
                    ' becomes 2. This keeps the numbers without gaps as long as they rise with the
                    ' array index.
                    For slcnt = Knt_No + 1 To WTN.jkd.count - 1
                        '削除されていない検討個所は番号の更新をする
                        If WTN.jkd.no(slcnt) > 0 Then
                            Call Dsp_Jyobu_Knt.Disp_Knt(Grp_Jyobu, slcnt, WTN.jkd, WTN.jzd, Pens.Black, Brushes.Black)

                            WTN.jkd.no(slcnt) = WTN.jkd.no(slcnt) - 1
                            Call Dsp_Jyobu_Knt.Disp_Knt(Grp_Jyobu, slcnt, WTN.jkd, WTN.jzd, Pens.Red, Brushes.Red)
                        End If
                    Next slcnt
                    Knt_No = -1
                    stb1.Text = "削除する検討点をマウスの左ボタンで指定します.右ボタン(終了)"

                End If
            Else
                ' Right click with a check point picked cancels: it is redrawn in red. With none
                ' picked, the command ends.
                If Knt_No > -1 Then
                    ' 選択解除
                    Call Dsp_Jyobu_Knt.Disp_Knt(Grp_Jyobu, Knt_No, WTN.jkd, WTN.jzd, Pens.Red, Brushes.Red) '赤い色に
                    Knt_No = -1
                    stb1.Text = "削除する検討点をマウスの左ボタンで指定します.右ボタン(終了)"
                Else
                    'コマンド解除状態
                    Jmenu_Sw = -1
                    stb1.Text = ""
                End If

            End If
        ElseIf Jmenu_Sw = 9 Then
            If e.Button = Windows.Forms.MouseButtons.Left Then
                ' Edit check point: the friction value of the picked point goes to the dialog and
                ' is stored only on confirm.
                Knt_No = Get_Jyobu_Sel_Kento.Sel_Kent(WTN.jkd, WTN.jzd, Mouse_KX, Mouse_KY, 10 / pd.scl)


                If Knt_No < 0 Then
                    GoTo Exit_Button_Down
                End If

                Call Dsp_Jyobu_Knt.Disp_Knt(Grp_Jyobu, Knt_No, WTN.jkd, WTN.jzd, Pens.Yellow, Brushes.Yellow)
                Pic_Jyobu.Refresh()
                KentMu = WTN.jkd.mu(Knt_No)
                frm_Jyobu_mu.ShowDialog()  '内部摩擦角を取得

                If ButtonSw = 0 Then
                    WTN.jkd.mu(Knt_No) = KentMu '☆検討点の内部摩擦角入力

                End If
                Call Dsp_Jyobu_Knt.Disp_Knt(Grp_Jyobu, Knt_No, WTN.jkd, WTN.jzd, Pens.Red, Brushes.Red)
                Knt_No = -1
            Else
                Jmenu_Sw = -1
                Knt_No = -1
                stb1.Text = ""
            End If


            '検討点に関連づけるブロックの選択処理
        ElseIf Jmenu_Sw = 10 Then

            If e.Button = Windows.Forms.MouseButtons.Left Then
                ' Link blocks: the first click picks a check point, and each later click toggles a
                ' block in its link list.
                If Knt_No < 0 Then
                    '関連づけを行う検討点の選択
                    Knt_No = Get_Jyobu_Sel_Kento.Sel_Kent(WTN.jkd, WTN.jzd, Mouse_KX, Mouse_KY, 10 / pd.scl)
                    If Knt_No < 0 Then
                        GoTo Exit_Button_Down
                    End If
                    ' Sbno/Sbsw are sized for the current links plus 50 spare entries, and each
                    ' existing link is loaded as active (1) and highlighted.
                    ReDim Sbno(WTN.jkd.bcount(Knt_No) + 50)
                    ReDim Sbsw(WTN.jkd.bcount(Knt_No) + 50)
                    Sbcount = WTN.jkd.bcount(Knt_No)
                    '既に指定されている関連づけされているブロックを取得
                    For slcnt = 0 To Sbcount - 1
                        Sbno(slcnt) = WTN.jkd.bno(Knt_No, slcnt)
                        Sbsw(slcnt) = 1
                        Call Dsp_Jyobu_Block.Disp_Blk(Grp_Jyobu, Sbno(slcnt), WTN.jbd, WTN.jkd, WTN.jzd, 1)
                    Next slcnt
                    For slcnt = 0 To Sbcount - 1
                        Call Dsp_Jyobu_Block.Disp_Blk_BNo(Grp_Jyobu, Sbno(slcnt), WTN.jbd, Brushes.Yellow)
                    Next slcnt


                    Call Dsp_Jyobu_Knt.Disp_Knt(Grp_Jyobu, Knt_No, WTN.jkd, WTN.jzd, Pens.Yellow, Brushes.Yellow)
                    stb1.Text = "ブロック番号をマウスの左ボタンで指定します.  同一ブロック(ｷｬﾝｾﾙ)  右ボタン(確定→検討点の指定に戻る)"
                Else
                    '関連付けを行うブロック番号の追加位置の検出
                    selsb = Get_Jyobu_Sel_Blk.Sel_Blk(WTN.jbd, Mouse_KX, Mouse_KY, 10 / pd.scl)

                    If selsb < 0 Then
                        GoTo Exit_Button_Down
                    End If

                    i = 0
                    sbset = -1
                    '既に登録されているかの確認
                    For slcnt = 0 To Sbcount - 1
                        If selsb = Sbno(slcnt) Then
                            i = 1
                            Exit For
                        End If
                    Next slcnt

                    ' If the block is not linked, slcnt comes out of the loop equal to Sbcount,
                    ' which is the slot for the new entry.
                    sbset = slcnt
                    If i = 0 Then
                        ' Both arrays grow by 50 before the slot Sbcount would pass their upper
                        ' bound.
                        If Sbcount + 1 > UBound(Sbno) Then
                            ReDim Preserve Sbno(UBound(Sbno) + 50)
                            ReDim Preserve Sbsw(UBound(Sbno) + 50)

                        End If
                        Sbno(sbset) = selsb
                        Sbsw(sbset) = 1
                        Sbcount = Sbcount + 1
                        Rsbsw = 1
                    Else
                        '選択解除
                        Sbsw(sbset) = -Sbsw(sbset)
                        If Sbsw(sbset) < 0 Then
                            Rsbsw = 0 '白色にする
                        Else
                            Rsbsw = 1
                        End If
                    End If
                    ' The link list is written to jkd on every click, so a later right click only
                    ' leaves the step and has nothing more to save.
                    Call Set_Jyobu_kentBlk.Set_Kent_Blk_Data(Knt_No, Sbcount, Sbsw, Sbno, WTN.jkd)

                    '関連番号として登録された控部ブロック番号の表示
                    Call Dsp_Jyobu_Block.Disp_Blk(Grp_Jyobu, Sbno(sbset), WTN.jbd, WTN.jkd, WTN.jzd, Rsbsw)

                End If
            Else

                ' Right click after blocks were loaded or picked returns to check-point picking;
                ' otherwise it releases the picked point, or ends the command if none is picked.
                If Sbcount > 0 Then
                    Sbcount = 0
                    Knt_No = -1
                    stb1.Text = "関連ブロックを設定する検討点をマウスの左ボタンで指定します.右ボタン(終了)"
                Else
                    '選択された検討点をもとに戻す処理
                    If Knt_No < 0 Then
                        Jmenu_Sw = -1
                        stb1.Text = ""
                    Else
                        Call Dsp_Jyobu_Knt.Disp_Knt(Grp_Jyobu, Knt_No, WTN.jkd, WTN.jzd, Pens.Red, Brushes.Red)
                        Knt_No = -1
                        stb1.Text = "関連ブロックを設定する検討点をマウスの左ボタンで指定します.右ボタン(終了)"
                    End If
                End If
            End If
        ElseIf Jmenu_Sw = 11 Then 'スナップ処理は非常に難しい
            If e.Button = Windows.Forms.MouseButtons.Left Then

                If Knt_No < 0 Then
                    '土圧作用点をしてする検討点番号の設定
                    Knt_No = Get_Jyobu_Sel_Kento.Sel_Kent(WTN.jkd, WTN.jzd, Mouse_KX, Mouse_KY, 10 / pd.scl)
                    If Knt_No < 0 Then
                        GoTo Exit_Button_Down
                    End If

                    '選択された検討点に関して黄色い色で表示する
                    Call Dsp_Jyobu_Knt.Disp_Knt(Grp_Jyobu, Knt_No, WTN.jkd, WTN.jzd, Pens.Yellow, Brushes.Yellow)

                    ' Earth pressure points: the stored action points of the picked check point
                    ' are loaded as active entries and drawn in light green, numbered from 1.
                    ReDim Sdno(WTN.jkd.dcount(Knt_No) + 50)
                    ReDim Sdsw(WTN.jkd.dcount(Knt_No) + 50)

                    Sdcount = WTN.jkd.dcount(Knt_No)
                    '既に指定されている土圧作用点を取得
                    For slcnt = 0 To Sdcount - 1
                        Sdno(slcnt) = WTN.jkd.dno(Knt_No, slcnt)
                        Sdsw(slcnt) = 1

                        Call Dsp_Jyobu_Knt.Disp_Knt_Doatu(Grp_Jyobu, slcnt + 1, Sdno(slcnt), WTN.jzd, Pens.LightGreen, Brushes.LightGreen)
                    Next slcnt

                    stb1.Text = "土圧作用点とする測点をマウスの左ボタンで指定します.  同一測点(ｷｬﾝｾﾙ)  右ボタン(確定→検討点の指定に戻る)"
                Else
                    ' Each later left click picks a coordinate with the 100-pixel tolerance and
                    ' adds it to the list or cancels it.
                    sono = Get_Jyobu_Sel_Zahyo.Sel_Zahyo(WTN.jzd.no, WTN.jzd.xx, WTN.jzd.yy, WTN.jzd.count, Mouse_KX, Mouse_KY, 100 / pd.scl)

                    '土圧作用点設定をする配列に設定する
                    If sono < 0 Then
                        GoTo Exit_Button_Down
                    End If

                    '選択された測点の判定処理
                    '今回は選択を行うので、既に選択されている測点かどうかの判定を行う
                    i = 0
                    sbset = -1

                    '既に登録されているかの確認
                    For slcnt = 0 To Sdcount - 1
                        ' i becomes 1 when the coordinate is already in the list, and slcnt then
                        ' holds its slot; otherwise slcnt ends at Sdcount, the slot for a new
                        ' entry.
                        If sono = Sdno(slcnt) Then '既に登録されている点である
                            i = 1 ' 0: 点は未登録   1:点は登録済みである
                            Exit For
                        End If
                    Next slcnt

                    ' The current markers are drawn in black first, because their numbering can
                    ' change once the list is rewritten below.
                    For blktyp = 0 To WTN.jkd.dcount(Knt_No) - 1
                        Call Dsp_Jyobu_Knt.Disp_Knt_Doatu(Grp_Jyobu, blktyp + 1, WTN.jkd.dno(Knt_No, blktyp), WTN.jzd, Pens.Black, Brushes.Black) ' 対象の関連づけを表示する
                    Next blktyp
                    sbset = slcnt
                    If i = 0 Then
                        ' Both arrays grow by 50 before the slot Sdcount would pass their upper
                        ' bound.
                        If Sdcount + 1 > UBound(Sdno) Then
                            ReDim Preserve Sdno(UBound(Sdno) + 50)
                            ReDim Preserve Sdsw(UBound(Sdno) + 50)
                        End If
                        Sdno(sbset) = sono
                        Sdsw(sbset) = 1
                        Sdcount = Sdcount + 1

                    Else
                        '選択解除
                        Sdno(sbset) = -999
                        ' A cancelled entry has its coordinate set to -999, so it no longer
                        ' matches any point; picking the same point again appends a new entry.
                        Sdsw(sbset) = -Sdsw(sbset)

                    End If
                    ' The edited list goes to Set_Kent_Dat_Data, and the markers are redrawn from
                    ' what jkd holds afterwards.
                    Call Dsp_Jyobu_Doatu.Set_Kent_Dat_Data(Knt_No, Sdcount, Sdsw, Sdno)

                    For blktyp = 0 To WTN.jkd.dcount(Knt_No) - 1
                        Call Dsp_Jyobu_Knt.Disp_Knt_Doatu(Grp_Jyobu, blktyp + 1, WTN.jkd.dno(Knt_No, blktyp), WTN.jzd, Pens.LightGreen, Brushes.LightGreen) ' 対象の関連づけを表示する
                    Next blktyp

                End If
            Else

                ' Right click after points were loaded or picked erases their markers and returns
                ' to check-point picking; otherwise it releases the picked point, or ends the
                ' command if none is picked.
                If Sdcount > 0 Then
                    For blktyp = 0 To WTN.jkd.dcount(Knt_No) - 1
                        Call Dsp_Jyobu_Knt.Disp_Knt_Doatu(Grp_Jyobu, blktyp + 1, WTN.jkd.dno(Knt_No, blktyp), WTN.jzd, Pens.Black, Brushes.Black) ' 対象の関連づけを表示する
                    Next blktyp
                    Sdcount = 0
                    Knt_No = -1
                    stb1.Text = "土圧作用点を設定する検討点をマウスの左ボタンで指定します.右ボタン(終了)"


                Else


                    '選択された検討点をもとに戻す処理
                    If Knt_No < 0 Then
                        Jmenu_Sw = -1
                        stb1.Text = ""
                    Else
                        Call Dsp_Jyobu_Knt.Disp_Knt(Grp_Jyobu, Knt_No, WTN.jkd, WTN.jzd, Pens.Red, Brushes.Red)
                        Knt_No = -1
                        stb1.Text = "土圧作用点を設定する検討点をマウスの左ボタンで指定します.右ボタン(終了)"
                    End If
                End If
            End If
        End If

        '処理が終了した時点で必ず再表示する
        Call Dsp_Jbk()
' Every GoTo that lands here skips the final redraw, so a missed pick leaves the picture as it
' was.
Exit_Button_Down:
    End Sub


    '----- Pic_Jyobu_MOUSEMOVE
    Private Sub Pic_Jyobu_MouseMove(ByVal sender As Object, 
                                    ByVal e As System.Windows.Forms.MouseEventArgs) _
                               Handles Pic_Jyobu.MouseMove
        Dim Mouse_XPos As Integer
        Dim Mouse_YPos As Integer
        Dim mx, my As Double

        '*** MOUSEカーソルのスクリーン座標を取得
        Mouse_XPos = e.X
        Mouse_YPos = e.Y

        ' Uses the same pixel-to-world mapping as MouseDown and shows the result to two decimals.
        mx = pd.kx + (Mouse_XPos - pd.Gx) / pd.scl
        my = pd.ky - (Mouse_YPos - pd.Gy) / pd.scl

        stb2.Text = "(X= " & Format(mx, "0.00") & " ,Y= " & Format(my, "0.00") & " )"
        ' Mono sends the wheel to the focused control only, so the picture takes the focus under
        ' the cursor, as the wheel reaches it on Windows.
        Pic_Jyobu.Focus()

        If Raver_DispSW = True Then

            ' The rubber band is redrawn only when the cursor reaches a new pixel.
            If X = e.X And Y = e.Y Then Exit Sub

            X = e.X
            Y = e.Y

            ' Repaints the whole drawing first, which wipes the previous overlay, then draws the
            ' new one over it.
            Call Dsp_Jyobu.Disp_Jyobu(Pic_Jyobu, Grp_Jyobu, _
                                      WTN.jzd, WTN.jld, WTN.jbd, WTN.jkd, WTN.jk)

            If DspModeSw = 1 Or DspModeSw = 2 Then '　拡大乃至縮小選択モードの時
                ' With the first corner set, draws the four sides of the rectangle between the
                ' anchor and the cursor.
                If Rbutton > 0 Then
                    '想定する領域を指定中

                    Grp_Jyobu.DrawLine(Pens.Yellow, Mouse_GX, Mouse_GY, Mouse_GX, Y)
                    Grp_Jyobu.DrawLine(Pens.Yellow, Mouse_GX, Mouse_GY, X, Mouse_GY)
                    Grp_Jyobu.DrawLine(Pens.Yellow, X, Mouse_GY, X, Y)
                    Grp_Jyobu.DrawLine(Pens.Yellow, Mouse_GX, Y, X, Y)


                End If


            ElseIf Jmenu_Sw = 1 And zno > -1 Then

                If Raver_DispSW = True Then
                    ' A single line from the chosen start point to the cursor previews the next
                    ' line.
                    Grp_Jyobu.DrawLine(Pens.Yellow, Mouse_GX, Mouse_GY, X, Y)
                End If
            ElseIf Jmenu_Sw = 5 And Blk_No > -1 And Raver_DispSW = True Then

                ' Draws the dragged block number at the cursor, then highlights the block.
                If Bmx = X And Bmy = Y Then Exit Sub
                'BLKの　番号ドラッグカーソルを表示する
                Call Dsp_Jyobu_Block.Disp_Blk_No(Grp_Jyobu, Blk_No, X, Y, WTN.jbd, Brushes.Yellow)
                Call Dsp_Jyobu_Block.Disp_Blk( _
                          Grp_Jyobu, Blk_No, WTN.jbd, WTN.jkd, WTN.jzd, 1)

            End If

            ' Remembers where the number was drawn last, so MouseUp can wipe it there.
            Bmx = X
            Bmy = Y

            Pic_Jyobu.Refresh()
        End If

    End Sub

    '----- Pic_Jyobu_MOUSEUP
    Private Sub Pic_Jyobu_MouseUp(ByVal sender As Object, 
                                    ByVal e As System.Windows.Forms.MouseEventArgs) _
                               Handles Pic_Jyobu.MouseUp
        '１　指定ブロック番号をグラフィック表記上で塗り消す
        'ブロック番号移動
        '2　ブロック番号データを新しい場所に移して書き直す処理を行う

        If Jmenu_Sw = 5 And Blk_No > -1 Then

            ' The block number is wiped in black at its last drawn spot and the new world position
            ' is taken from the release point.
            Call Dsp_Jyobu_Block.Disp_Blk_No(Grp_Jyobu, Blk_No, Bmx, Bmy, WTN.jbd, Brushes.Black)
            'force refresh
            Pic_Jyobu.Refresh()

            '対象ブロック移動後の座標値
            WTN.jbd.xx(Blk_No) = pd.kx + (e.X - pd.Gx) / pd.scl
            ' Same pixel-to-world mapping as in MouseDown, so the number lands where the button
            ' was released.
            WTN.jbd.yy(Blk_No) = pd.ky - (e.Y - pd.Gy) / pd.scl


            Call Dsp_Jyobu_Block.Disp_Blk(Grp_Jyobu, Blk_No, WTN.jbd, WTN.jkd, WTN.jzd, 0) 'ブロックの位置修正
            '上部全体のデータ再表示
            Call Dsp_Jbk()

            ' Clears the picked block so that the next left click starts a new move.
            Blk_No = -1
            Bmx = 0
            Bmy = 0
            stb1.Text = "移動するブロック番号をマウスの左ボタンで指定します.右ボタン(終了)"
        End If
    End Sub

    '----- 全体表示
    Private Sub Btn_Showall_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles Btn0214_Showall.Click
        Dim idx As Integer
        idx = VB.Val(Mid(CType(sender, System.Windows.Forms.Button).Name, 5, 1))

        stb1.Text = ""
        Opt_gm0200.Checked = False
        Opt_gm0201.Checked = False

        ' Fits the whole coordinate table into the picture again around its centre, as
        ' SetTabData_Jbk does, and leaves zoom mode.
        pd.Gx = CInt(Pic_Jyobu.Width * 0.5)
        pd.Gy = CInt(Pic_Jyobu.Height * 0.5)

        Cal_Scl_Jyobu.Cal_Scale_Jyobu(Pic_Jyobu, WTN.jzd.no, WTN.jzd.xx, WTN.jzd.yy, WTN.jzd.count, pd.kx, pd.ky, pd.scl)
        Call Dsp_Jbk()

        ' DspModeSw is reset last, because clearing the radios above fires the handler that sets
        ' it to 1 or 2.
        ActiveControl = Nothing 'ボタンを非アクティブにする
        Rbutton = -1
        DspModeSw = 0
    End Sub

    ''' <summary>
    ''' Full redraw of all tables from WTN at the current scale, used after each edit to clear
    ''' highlights.
    ''' </summary>
    Public Sub Dsp_Jbk()
        Call Dsp_Jyobu.Disp_Jyobu(Pic_Jyobu, Grp_Jyobu, WTN.jzd, WTN.jld, WTN.jbd, WTN.jkd, WTN.jk)

        Pic_Jyobu.Refresh()

    End Sub

    ''' <summary>
    ''' Adds a line from point no1 to point no2 and returns its slot in ano. Zero-length lines and
    ''' lines already present in either direction are skipped; a deleted slot (no &lt; 0) is reused
    ''' before the table is extended.
    ''' </summary>
    Private Sub Set_Line_Data(ByVal Grp_Jyobu As Graphics, _
                              ByVal no1 As Integer, _
                              ByVal no2 As Integer, _
                              ByRef ano As Integer, _
                              ByRef jzd As Jyobu_Zahyo_Data, _
                              ByRef jld As Jyobu_Line_Data)


        Dim slcnt, objcnt As Integer
        Dim flag As Integer
        Dim dupflag As Integer


        ' Both ends on the same point would give a zero-length line.
        If no1 = no2 Then
            Exit Sub
        End If


        ' Only live lines (no > 0) count as duplicates; a deleted line between the same points
        ' does not block a new one.
        For slcnt = 0 To jld.count - 1
            '同一番号の線分が重複していないかの確認
            If jld.no(slcnt) > 0 Then
                '線分が除かれていない場合の処理
                If no1 = jld.sno(slcnt) And no2 = jld.eno(slcnt) Or _
                    no1 = jld.eno(slcnt) And no2 = jld.sno(slcnt) Then
                    GoTo exitsub
                End If
            End If
        Next slcnt

        flag = 0
        '配列の使用されていない位置の検出処理
        For slcnt = 0 To jld.count - 1
            ' The first slot with a negative number is free; if none is found, slcnt ends at
            ' jld.count and the line is appended there.
            If jld.no(slcnt) < 0 Then
                flag = 1
                Exit For
            End If
        Next slcnt

        ano = slcnt
        If flag = 0 Then
            '領域の再確保
            If jld.count + 1 > UBound(jld.no) Then
                ' All three arrays grow together by 50 so that sno and eno always have an entry
                ' for every no.
                ReDim Preserve jld.no(UBound(jld.no) + 50)
                ReDim Preserve jld.sno(UBound(jld.sno) + 50)
                ReDim Preserve jld.eno(UBound(jld.eno) + 50)
            End If
        End If
        '共通部　格納場所に関する処理
        objcnt = 1
        ' Finds the smallest line number not in use: the scan restarts after each clash, so
        ' numbers {1, 2, 4} give 3. Deleted lines hold negative numbers and never clash.
        Do
            dupflag = 0 '行追加可能選択
            '同一線分番号が存在しないかの確認
            For slcnt = 0 To jld.count - 1
                If objcnt = jld.no(slcnt) Then
                    objcnt = objcnt + 1
                    dupflag = 1 '行が使用されている
                    Exit For
                End If
            Next slcnt

        Loop While dupflag <> 0

        jld.no(ano) = objcnt
        jld.sno(ano) = no1
        jld.eno(ano) = no2
        ' jld.count grows only when the line was appended; a reused slot is already counted.
        If flag = 0 Then jld.count = jld.count + 1
        ' The new line is drawn at once in white, and the caller's redraw follows.
        Call Dsp_Jyobu_Line.Disp_Line(Grp_Jyobu, jzd.xx(no1), jzd.yy(no1), jzd.xx(no2), jzd.yy(no2), Pens.White)
exitsub:
        Exit Sub
    End Sub

    ''' <summary>
    ''' Rebuilds the prompt for the current command and its pending step; used when a right click
    ''' leaves zoom mode.
    ''' </summary>
    Private Sub Joubu_Msg()
        Select Case Jmenu_Sw
            Case -1
                stb1.Text = ""
            Case 1
                If zno < 0 Then
                    stb1.Text = "追加する線分の始点となる座標をマウスの左ボタンで指定します.右ボタン(終了)"
                Else
                    stb1.Text = "追加する線分の終点となる座標をマウスの左ボタンで指定します.右ボタン(始点の指定に戻る)"
                End If
            Case 2
                stb1.Text = "削除する線分(複数可)をマウスの左ボタンで指定します.  同一線分(ｷｬﾝｾﾙ)  右ボタン( 選択済み→削除  未選択→終了 )"
            Case 3
                If Bkcount > 0 Then
                    stb1.Text = "ブロックの番号表示位置をマウスの左ボタンで指定します.右ボタン(ブロックの外周の取得に戻る)"
                Else
                    stb1.Text = "ブロックの構成線分となる線分をマウスの左ボタンで指定します.右ボタン(終了)"
                End If

            Case 4
                If Blk_No < 0 Then
                    stb1.Text = "削除するブロックのブロック番号をマウスの左ボタンで指定します.右ボタン(終了)"
                Else
                    stb1.Text = "指定したブロックを削除してもよろしいですか？  左ボタン(ＯＫ)  右ボタン(ｷｬﾝｾﾙ)"
                End If

            Case 5
                stb1.Text = "移動するブロック番号をマウスの左ボタンで指定します.右ボタン(終了)"
            Case 6
                stb1.Text = "登録内容を変更するブロックのブロック番号をマウスの左ボタンで指定します.右ボタン(終了)"
            Case 7
                stb1.Text = "検討点とする位置の測点をマウスの左ボタンで指定します.右ボタン(終了)"
            Case 8
                If Knt_No < 0 Then
                    stb1.Text = "削除する検討点をマウスの左ボタンで指定します.右ボタン(終了)"
                Else
                    stb1.Text = "指定した検討点を削除してもよろしいですか？  左ボタン(ＯＫ)  右ボタン(ｷｬﾝｾﾙ)"
                End If
            Case 9
                stb1.Text = "登録内容を変更する検討点をマウスの左ボタンで指定します.右ボタン(終了)"
            Case 10
                If Knt_No < 0 Then
                    stb1.Text = "関連ブロックを設定する検討点をマウスの左ボタンで指定します.右ボタン(終了)"
                Else
                    stb1.Text = "ブロック番号をマウスの左ボタンで指定します.  同一ブロック(ｷｬﾝｾﾙ)  右ボタン(確定→検討点の指定に戻る)"
                End If
            Case 11
                If Knt_No < 0 Then
                    stb1.Text = "土圧作用点を設定する検討点をマウスの左ボタンで指定します.右ボタン(終了)"
                Else
                    stb1.Text = "土圧作用点とする測点をマウスの左ボタンで指定します.  同一測点(ｷｬﾝｾﾙ)  右ボタン(確定→検討点の指定に戻る)"
                End If

        End Select
    End Sub

    ' 制御 OPTION
    Private Sub Btn_ExpRdn_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Btn0212_Exp.Click, Btn0213_Rdn.Click

    End Sub

    '********************************************
    '* HELP処理
    '********************************************

    '-----
    Private Sub Bt_Help000_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Bt_Help020.Click
        Dim id_no1, id_no2 As Integer
        Dim btn As Button

        btn = CType(sender, System.Windows.Forms.Button)
        ' "Bt_Help020" gives 2 from characters 8 and 9 and 0 from character 10; the pair selects
        ' the entry of HlpNm passed to the help program.
        id_no1 = Val(Mid(btn.Name, 8, 2))
        id_no2 = Val(Mid(btn.Name, 10, 1))
        System.Diagnostics.Process.Start(HlpEXE, HlpNm(id_no1, id_no2))


    End Sub

    ''' <summary>
    ''' Fires both when a zoom radio is checked and when it is cleared. Callers that clear the
    ''' radios therefore set DspModeSw afterwards.
    ''' </summary>
    Private Sub Opt_gm0200_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) _
        Handles Opt_gm0200.CheckedChanged, Opt_gm0201.CheckedChanged

        '拡大縮小処理の表示モードの設定制御
        Dim Rselno As Integer
        Dim Bt As RadioButton
        Bt = CType(sender, RadioButton)

        ' Characters 9 and 10 of the name pick the mode: "Opt_gm0200" gives 0 (enlarge, mode 1)
        ' and "Opt_gm0201" gives 1 (reduce, mode 2).
        Rselno = Val(Mid(Bt.Name, 9, 2))
        If Rselno = 0 Then '拡大選択モード
            DspModeSw = 1
            stb1.Text = "拡大領域の終了位置をマウスの左ボタンで指定します.右ボタン(開始位置の指定に戻る)"
        Else
            DspModeSw = 2 '縮小選択モード
            stb1.Text = "縮小領域の終了位置をマウスの左ボタンで指定します.右ボタン(開始位置の指定に戻る)"
        End If
        ' Each switch of mode starts the rectangle over from its first corner.
        Rbutton = -1
        If Bt.Checked = True Then
            Bt.BackColor = Color.Cyan
        Else
            Bt.BackColor = SystemColors.Control
        End If
    End Sub

End Class
