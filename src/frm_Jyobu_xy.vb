' Edits the coordinate list of a Jyobu shape in a grid and keeps the line, block and Kentouten
' data that refer to that list consistent. Load copies the shared WTN data into working copies
' (d_) and unchanged snapshots (e_), then fills the grid. After a cell edit or a context-menu
' change, the grid is read into the scratch list Ddjzd and its points are numbered by matching old
' coordinates. Removed points are then cut from the dependent data, and surviving references are
' moved to their new row indexes. Each change is copied back to WTN and redrawn on FrmM_JbkDat; OK
' keeps the working data, Cancel restores the snapshots.
Option Compare Text
Option Explicit On

Public Class frm_Jyobu_xy
    ''' <summary>
    ''' Working copies changed by grid edits and copied to WTN after each check.
    ''' </summary>
    Dim d_jzd As Jyobu_Zahyo_Data
    Dim d_jld As Jyobu_Line_Data
    Dim d_jbd As Jyobu_Block_Data
    Dim d_jkd As Jyobu_Kentouten_Data
    ''' <summary>
    ''' Snapshots taken at load and never changed, so Cancel can put WTN back as it was.
    ''' </summary>
    Dim e_jzd As Jyobu_Zahyo_Data
    Dim e_jld As Jyobu_Line_Data
    Dim e_jbd As Jyobu_Block_Data
    Dim e_jkd As Jyobu_Kentouten_Data
    ''' <summary>
    ''' Scratch list rebuilt from the grid on every check and compared with d_jzd before it replaces
    ''' it.
    ''' </summary>
    Dim Ddjzd As Jyobu_Zahyo_Data
    Dim Flg_Lst_Sw As Integer
    Dim Lost_Foucs_sw As Integer
    Dim Inp_Data_sw As Integer
    Dim Add_no As Integer
    Dim b_no As Integer
    ''' <summary>
    ''' Stays 0 while Load fills the grid, so CellValueChanged ignores the changes caused by that
    ''' filling.
    ''' </summary>
    Dim cell_LoadFlg As Integer = 0
    Dim cell_CgFlg As Integer = 0
    Dim cell_GridSetSw As Boolean = False
    ''' <summary>
    ''' Set to 1 after a context-menu change removed points and to 0 after one added points.
    ''' </summary>
    Dim cell_DoFlg As Integer = 0
    '-------------------------------------------------------------------------------
    '　frm_Jyoubu_xy.vb
    '   [機能]  条部線型座標画面
    '　[備考]　
    '                 Gyoubu_xy上書き保存
    '
    '　[作成]　2012/02/02 
    '-------------------------------------------------------------------------------
    Private Sub frm_Jyoubu_xy_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Me.Enabled = True
        Me.StartPosition = FormStartPosition.CenterParent
        Flg_Lst_Sw = 0
        Lost_Foucs_sw = 0
        Inp_Data_sw = 0

        d_jzd.Copy(WTN.jzd)
        e_jzd.Copy(WTN.jzd)
        d_jld.Copy(WTN.jld)
        e_jld.Copy(WTN.jld)
        d_jbd.Copy(WTN.jbd)
        e_jbd.Copy(WTN.jbd)
        d_jkd.Copy(WTN.jkd)
        e_jkd.Copy(WTN.jkd)
        'Grid 2012/02/02
        For cnt As Integer = d_jzd.count To UBound(d_jzd.no) - 1
            d_jzd.no(cnt) = 0
            d_jzd.xx(cnt) = 0.0
            d_jzd.yy(cnt) = 0.0
        Next
        b_no = -1
        Set_Grid_Data(GridofXY, d_jzd)
        ' Set only after the grid is filled, so the CellValueChanged events raised while filling
        ' are skipped.
        cell_LoadFlg = 1
    End Sub
    Private Sub Set_Grid(ByVal Grid As GARDENIA_GRID)
        Grid.BorderStyle = BorderStyle.None
        Grid.GARDENIA_LineMenuFlag = True
        Grid.GARDENIA_KeyCmdDelFlg = False
        Grid.Set_GridofRowCount_TxtAll(2)
        Grid.RowCount = 101

        Grid.AllowUserToAddRows = False
        Grid.AllowUserToDeleteRows = False
        Grid.AllowUserToResizeRows = False
        Grid.AllowUserToResizeColumns = False

        Grid.ColumnHeadersHeightSizeMode = DataGridViewColumnHeadersHeightSizeMode.DisableResizing
        Grid.RowHeadersDefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter
        Grid.ColumnHeadersDefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter
        Grid.ColumnHeadersHeight = 32
        Grid.RowHeadersWidth = 50
        ' The grid is sized to its contents: width is the row header + 17 + all column widths, and
        ' height is the header + 18 rows of 21. With two columns this gives 50+17+85+85 = 237 wide
        ' and 32+18*21 = 410 high, so 18 of the 101 rows show at once.
        Dim w_sum As Single = CSng(Grid.ColumnHeadersHeight)
        Dim w_width As Single = CSng(Grid.RowHeadersWidth)
        Grid.Columns(0).Width = 85
        Grid.Columns(1).Width = 85
        w_width += 17
        For j = 0 To Grid.Columns.Count - 1
            w_width += Grid.Columns(j).Width
        Next

        For k = 0 To 17
            Grid.Rows(k).Height = 21
            w_sum += Grid.Rows(k).Height
        Next

        Grid.Set_KetaMoji(0, "#0.000", True)
        Grid.Set_KetaMoji(1, "#0.000", True)
        Grid.Width = CInt(w_width)
        Grid.Height = CInt(w_sum)
        Grid.GARDENIA_LineNoFlag = True
        Grid.GARDENIA_EnterFlg = True
        ' Makes the top-left cell current but clears its selection; any exception here is ignored.
        Try
            Grid.CurrentCell = Grid(0, 0)
            Grid.CurrentCell.Selected = False
            Grid.CurrentRow.Selected = False
        Catch ex As Exception
        End Try
    End Sub
    ''' <summary>
    ''' Row headers show 1-based numbers and values use three decimals. Rows from j onward are
    ''' blanked, where j is one more than the number of entries with a positive number.
    ''' </summary>
    Private Sub Set_Grid_Data(ByVal Grid As GARDENIA_GRID, ByRef Djzd As Jyobu_Zahyo_Data)
        Dim i As Integer
        Dim j As Integer

        Set_Grid(Grid)
        j = 1
        For i = 0 To d_jzd.count - 1
            If Djzd.no(i) > 0 Then
                Grid.Rows(i).HeaderCell.Value = CStr(i + 1)
                Grid.Rows(i).Cells(0).Value = Format(Djzd.xx(i), "#0.000")
                Grid.Rows(i).Cells(1).Value = Format(Djzd.yy(i), "#0.000")
                j = j + 1
            End If
        Next
        For i = j To Grid.RowCount - 1
            For k = 0 To Grid.ColumnCount - 1
                Grid.Rows(i).Cells(k).Value = ""
            Next
        Next
        ' GARDENIA_RowCount is set to the stored count, not to the number of rows filled.
        Grid.GARDENIA_RowCount = d_jzd.count
    End Sub
    Private Sub Get_Grid_Data(ByVal Grid As GARDENIA_GRID, ByRef Djzd As Jyobu_Zahyo_Data)
        Dim i As Integer
        Dim Kaz As Integer

        Grid.EndEdit()
        Kaz = 0
        ' Counts rows from the top until the first row whose cells are both empty. A row with only
        ' one value still counts: "2.5" and "" gives x=2.5 and y=0 through Val.
        For i = 0 To Grid.Rows.Count - 1
            If Grid.Rows(i).Cells(0).Value <> "" Or Grid.Rows(i).Cells(1).Value <> "" Then
            Else
                Exit For
            End If
            Kaz = Kaz + 1
        Next
        ' The arrays are resized to count+50 only when the count changed; Preserve keeps the
        ' existing entries.
        If Djzd.count <> Kaz Then
            Djzd.count = Kaz
            ReDim Preserve Djzd.no(Kaz + 50)
            ReDim Preserve Djzd.xx(Kaz + 50)
            ReDim Preserve Djzd.yy(Kaz + 50)
        End If
        For i = 0 To Kaz - 1
            Djzd.xx(i) = Val(Grid.Rows(i).Cells(0).Value)
            Djzd.yy(i) = Val(Grid.Rows(i).Cells(1).Value)
        Next
    End Sub
    Private Sub Get_Grid_Data_Context(ByVal Grid As GARDENIA_GRID, ByRef Djzd As Jyobu_Zahyo_Data)
        Dim i As Integer
        Dim Kaz As Integer

        Grid.EndEdit()
        Kaz = 0
        For i = 0 To Grid.Rows.Count - 1
            ' Unlike Get_Grid_Data, a row counts only when both cells hold text, so the list stops
            ' at the first row missing either value.
            If Grid.Rows(i).Cells(0).Value <> "" And Grid.Rows(i).Cells(1).Value <> "" Then
            Else
                Exit For
            End If
            Kaz = Kaz + 1
        Next
        If Djzd.count <> Kaz Then
            Djzd.count = Kaz
            ReDim Preserve Djzd.no(Kaz + 50)
            ReDim Preserve Djzd.xx(Kaz + 50)
            ReDim Preserve Djzd.yy(Kaz + 50)
        End If
        For i = 0 To Kaz - 1
            If Grid.Rows(i).Cells(0).Value <> "" And Grid.Rows(i).Cells(1).Value <> "" Then
                Djzd.xx(i) = Val(Grid.Rows(i).Cells(0).Value)
                Djzd.yy(i) = Val(Grid.Rows(i).Cells(1).Value)
            End If
        Next
    End Sub
    Private Sub Set_JZD_no_Data(ByRef Djzd As Jyobu_Zahyo_Data, ByVal Mjzd As Jyobu_Zahyo_Data)
        Dim n As Integer

        Dim i As Integer
        Dim k As Integer
        Dim mc(150) As Integer

        ' ReDim without Preserve resets every number to 0 before matching.
        ReDim Djzd.no(Djzd.count + 50)
        For i = 0 To Djzd.count - 1
            ' A point takes the number of the first old point with exactly equal x and y and a
            ' nonzero number. A point with no match gets count as its number.
            For k = 0 To Mjzd.count - 1
                If Djzd.xx(i) = Mjzd.xx(k) And Djzd.yy(i) = Mjzd.yy(k) _
                    And Mjzd.no(k) <> 0 And Djzd.no(i) = 0 Then
                    Djzd.no(i) = Mjzd.no(k)
                    Exit For
                End If
            Next k
            If Djzd.no(i) = 0 Then
                Djzd.no(i) = Djzd.count
            End If
        Next i
        ' n becomes the largest number in use (at least count), and mc flags the numbers in use;
        ' mc has indexes up to 150.
        n = Djzd.count
        For i = 0 To Djzd.count - 1
            mc(Djzd.no(i)) = 1
            If n < Djzd.no(i) Then
                n = Djzd.no(i)
            End If
        Next i
        ' Going from the last point backward, a point whose number is shared gets the largest free
        ' number up to n. Example: old A=1, B=2; the new list A, C, D first gets 1, 3, 3; n=3 and
        ' 2 is free, so D becomes 2 and C keeps 3.
        For i = Djzd.count - 1 To 0 Step -1
            Dim jd As Integer = 0
            For k = 0 To Djzd.count - 1
                If i <> k Then
                    If Djzd.no(i) = Djzd.no(k) Then
                        jd = 1
                    End If
                End If
            Next k
            If jd <> 0 Then
                For k = n To 1 Step -1
                    If mc(k) = 0 Then
                        Djzd.no(i) = k
                        mc(k) = 1
                        Exit For
                    End If
                Next k
            End If
        Next i

    End Sub
    Private Sub Set_d_Jyobu_no_data(ByVal n As Integer)
        Dim i As Integer
        Dim k As Integer
        Dim jd As Integer
        Dim mr As Integer
        Dim mc As Integer
        ' The flag arrays are recreated without Preserve, so they all start at 0 and each
        ' reference is rewritten at most once.
        ReDim d_jld.sfg(d_jld.count + 50)
        ReDim d_jld.efg(d_jld.count + 50)
        ReDim d_jbd.xyfg(d_jbd.count + 50, 50)
        ReDim d_jkd.dfg(d_jkd.count + 50, 50)
        ReDim d_jkd.kfg(d_jkd.count + 50)
        ' References hold zero-based row indexes. For each new row i, the old row k with the same
        ' number is found, and when k differs from i every reference to k is moved to i.
        For i = n - 1 To 0 Step -1
            '入力後の一覧と入力前の一覧で座標番号が同じなら
            '入力前の座標番号を入力後の位置に書き換える
            jd = 0
            For k = 0 To d_jzd.count - 1
                If Ddjzd.no(i) = d_jzd.no(k) Then
                    mr = i
                    mc = k
                    If mr <> mc Then
                        jd = 1
                        Exit For
                    End If
                End If
            Next k
            ' Example of why the flags are needed: old A is at 0 and B at 1, and the new order is
            ' B, A. Pass i=1 rewrites references to 0 as 1 and flags them. Pass i=0 then rewrites
            ' only unflagged references to 1 as 0, so A's moved references are not turned back.
            If jd <> 0 Then
                '構成長
                For k = 0 To d_jld.count - 1
                    If d_jld.no(k) > 0 Then
                        If mc = d_jld.sno(k) And d_jld.sfg(k) = 0 Then
                            d_jld.sno(k) = mr
                            d_jld.sfg(k) = 1
                        End If
                        If mc = d_jld.eno(k) And d_jld.efg(k) = 0 Then
                            d_jld.eno(k) = mr
                            d_jld.efg(k) = 1
                        End If
                    End If
                Next k
                '構成点
                For k = 0 To d_jbd.count - 1
                    If d_jbd.no(k) > 0 Then
                        For j = 0 To d_jbd.xycount(k) - 1
                            If mc = d_jbd.xyno(k, j) And d_jbd.xyfg(k, j) = 0 Then
                                d_jbd.xyno(k, j) = mr
                                d_jbd.xyfg(k, j) = 1
                            End If
                        Next j
                    End If
                Next k
                '路線座標要素
                For k = 0 To d_jkd.count - 1
                    If d_jkd.no(k) > 0 Then


                        For j = 0 To d_jkd.dcount(k) - 1
                            If mc = d_jkd.dno(k, j) And d_jkd.dfg(k, j) = 0 Then
                                d_jkd.dno(k, j) = mr
                                d_jkd.dfg(k, j) = 1
                            End If
                        Next j
                        If mc = d_jkd.kno(k) And d_jkd.kfg(k) = 0 Then
                            d_jkd.kno(k) = mr
                            d_jkd.kfg(k) = 1
                        End If
                    End If
                Next k
            End If
        Next i
        ' The renumbered list replaces the working list only after every reference has been moved.
        d_jzd = Ddjzd
    End Sub
    Private Sub Chk_Grid_Data(ByVal Grid As GARDENIA_GRID)
        Dim i As Integer, k As Integer
        Dim jd As Integer

        ' The grid is read and numbered first, so its count can be compared with the current
        ' d_jzd.
        Ddjzd.Init()
        Get_Grid_Data(Grid, Ddjzd)
        Set_JZD_no_Data(Ddjzd, d_jzd)
        Dim kk As Integer = Ddjzd.count
        ' A larger count means points were added, so only remapping is needed. With equal counts
        ' the grid is read straight into d_jzd, updating the coordinates in place with no
        ' remapping.
        If d_jzd.count <> kk Then
            If d_jzd.count < kk Then
                '追加
                Set_d_Jyobu_no_data(kk)
            Else
                '削除
                For i = 0 To d_jzd.count - 1
                    jd = 0
                    For k = 0 To kk - 1
                        ' An old point with no new point within 0.0001 in both x and y is removed
                        ' from the dependent data by its old index. This must happen before
                        ' remapping changes those indexes.
                        If Math.Abs(d_jzd.xx(i) - Ddjzd.xx(k)) < 0.0001 And Math.Abs(d_jzd.yy(i) - Ddjzd.yy(k)) < 0.0001 Then
                            jd = 1
                        End If
                    Next k
                    If jd = 0 Then
                        Del_Zahyo_Data(i)
                    End If
                Next i
                Set_d_Jyobu_no_data(kk)
            End If
        Else
            'CellValueChanged後もgridを更新
            Get_Grid_Data(Grid, d_jzd)
        End If

    End Sub
    Private Sub Chk_Grid_Data_Context(ByVal Grid As GARDENIA_GRID)
        Dim i As Integer, k As Integer
        Dim jd As Integer

        ' Follows the same flow as Chk_Grid_Data but reads with the both-cells rule. With equal
        ' counts it rereads and remaps, unless the grid's context menu ID is 3, which leaves d_jzd
        ' untouched.
        Ddjzd.Init()
        Get_Grid_Data_Context(Grid, Ddjzd)
        Set_JZD_no_Data(Ddjzd, d_jzd)
        Dim kk As Integer = Ddjzd.count
        If d_jzd.count <> kk Then
            If d_jzd.count < kk Then
                '追加
                Set_d_Jyobu_no_data(kk)
                cell_DoFlg = 0
            Else
                '削除
                For i = 0 To d_jzd.count - 1
                    jd = 0
                    For k = 0 To kk - 1
                        If Math.Abs(d_jzd.xx(i) - Ddjzd.xx(k)) < 0.0001 And Math.Abs(d_jzd.yy(i) - Ddjzd.yy(k)) < 0.0001 Then
                            jd = 1
                        End If
                    Next k
                    If jd = 0 Then
                        Del_Zahyo_Data(i)
                    End If
                Next i
                Set_d_Jyobu_no_data(kk)
                cell_DoFlg = 1
            End If
        Else
            'CellValueChanged後もgridを更新
            If Grid.GARDENIA_GRID_CntxtMnuID <> 3 Then
                Get_Grid_Data_Context(Grid, d_jzd)
                Set_d_Jyobu_no_data(kk)
            End If
        End If

    End Sub
    Private Sub GridofXY_CellEndEdit(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles GridofXY.CellEndEdit
        ' The working data is checked and remapped before it is copied to WTN. The drawing scale
        ' is then recomputed from the new coordinates and the shape is redrawn.
        Chk_Grid_Data(GridofXY)

        WTN.jzd.Copy(d_jzd)
        WTN.jld.Copy(d_jld)
        WTN.jbd.Copy(d_jbd)
        WTN.jkd.Copy(d_jkd)

        Call Cal_Scale_Jyobu(FrmM_JbkDat.Pic_Jyobu, WTN.jzd.no, WTN.jzd.xx, WTN.jzd.yy, WTN.jzd.count, include.Pd.kx, include.Pd.ky, include.Pd.scl)
        Call Disp_Jyobu(FrmM_JbkDat.Pic_Jyobu, FrmM_JbkDat.Grp_Jyobu, WTN.jzd, WTN.jld, WTN.jbd, WTN.jkd, WTN.jk)
        FrmM_JbkDat.Pic_Jyobu.Refresh()
    End Sub

    Private Sub Del_Zahyo_Data(ByVal delno As Integer)
        Dim i As Integer
        Dim j As Integer

        ' Negating the number marks the point deleted while keeping its magnitude.
        d_jzd.no(delno) = -d_jzd.no(delno)

        '構成長
        For i = 0 To d_jld.count - 1
            ' A line with delno at either end is marked -999.
            If d_jld.no(i) > 0 Then
                If delno = d_jld.sno(i) Or delno = d_jld.eno(i) Then
                    d_jld.no(i) = -999
                End If
            End If
        Next i

        '構成点
        '構成点座標の使用数が一つしか無い時がある
        For i = 0 To d_jbd.count - 1
            If d_jbd.no(i) > 0 Then
                ' The last entry of each block's point list is not compared, so a block with a
                ' single entry is never marked.
                For j = 0 To d_jbd.xycount(i) - 2
                    If delno = d_jbd.xyno(i, j) Then
                        d_jbd.no(i) = -999
                        Exit For
                    End If
                Next j
                ' Only a block marked just above reaches this step. Its index is removed from the
                ' bno list of every live Kentouten by marking it -999, shifting the later entries
                ' down and decreasing bcount.
                If d_jbd.no(i) < 0 Then
                    For k = 0 To d_jkd.count - 1
                        If d_jkd.no(k) > 0 Then
                            For j = 0 To d_jkd.bcount(k) - 1
                                If i = d_jkd.bno(k, j) Then
                                    d_jkd.bno(k, j) = -999
                                End If
                            Next j
                            For j = 0 To d_jkd.bcount(k) - 1
                                If d_jkd.bno(k, j) = -999 Then
                                    For m = j To d_jkd.bcount(k) - 2
                                        d_jkd.bno(k, m) = d_jkd.bno(k, m + 1)
                                    Next m
                                    d_jkd.bcount(k) -= 1
                                End If
                            Next j
                        End If
                    Next k
                End If
            End If
        Next i

        '路線座標要素
        For i = 0 To d_jkd.count - 1
            If d_jkd.no(i) > 0 Then
                ' Entries equal to delno are removed from dno in the same way, shifting the later
                ' entries down and decreasing dcount.
                For j = 0 To d_jkd.dcount(i) - 1
                    If delno = d_jkd.dno(i, j) Then
                        d_jkd.dno(i, j) = -999
                    End If
                Next j
                For j = 0 To d_jkd.dcount(i) - 1
                    If d_jkd.dno(i, j) = -999 Then
                        For m = j To d_jkd.dcount(i) - 2
                            d_jkd.dno(i, m) = d_jkd.dno(i, m + 1)
                        Next m
                        d_jkd.dcount(i) -= 1
                    End If
                Next j
            End If
        Next i
        ' A Kentouten whose kno is delno is marked -999 as a whole.
        For i = 0 To d_jkd.count - 1
            If d_jkd.no(i) > 0 Then
                If delno = d_jkd.kno(i) Then
                    d_jkd.no(i) = -999
                End If
            End If
        Next i

    End Sub
    Private Sub Btn_OK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Btn_OK.Click
        ' Runs the same check and copy to WTN as CellEndEdit, without recomputing the scale, and
        ' then closes the form with OK.
        Chk_Grid_Data(GridofXY)

        WTN.jzd.Copy(d_jzd)
        WTN.jld.Copy(d_jld)
        WTN.jbd.Copy(d_jbd)
        WTN.jkd.Copy(d_jkd)

        Call Disp_Jyobu(FrmM_JbkDat.Pic_Jyobu, FrmM_JbkDat.Grp_Jyobu, WTN.jzd, WTN.jld, WTN.jbd, WTN.jkd, WTN.jk)
        FrmM_JbkDat.Pic_Jyobu.Refresh()
        Me.Enabled = False
        Me.DialogResult = DialogResult.OK
        Me.Dispose()
    End Sub

    Private Sub Btn_Cancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Btn_Cancel.Click
        ' Restores WTN from the snapshots taken at load, discarding every change already copied
        ' during editing.
        WTN.jzd.Copy(e_jzd)
        WTN.jld.Copy(e_jld)
        WTN.jbd.Copy(e_jbd)
        WTN.jkd.Copy(e_jkd)

        Call Disp_Jyobu(FrmM_JbkDat.Pic_Jyobu, FrmM_JbkDat.Grp_Jyobu, WTN.jzd, WTN.jld, WTN.jbd, WTN.jkd, WTN.jk)
        FrmM_JbkDat.Pic_Jyobu.Refresh()
        Me.Enabled = False
        Me.DialogResult = DialogResult.Cancel
        Me.Dispose()
    End Sub

    Private Sub GridofXY_CellValueChanged(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles GridofXY.CellValueChanged
        ' Acts only after load and only when the grid reports a context-menu action (ID other than
        ' -1); edits that end in a cell are left to CellEndEdit.
        If cell_LoadFlg <> 0 Then
            If GridofXY.GARDENIA_GRID_CntxtMnuID = -1 Then
                'コピー 貼り付け されていない
                Return
            End If
            Chk_Grid_Data_Context(GridofXY)

            WTN.jzd.Copy(d_jzd)
            WTN.jld.Copy(d_jld)
            WTN.jbd.Copy(d_jbd)
            WTN.jkd.Copy(d_jkd)
            Call Cal_Scale_Jyobu(FrmM_JbkDat.Pic_Jyobu, WTN.jzd.no, WTN.jzd.xx, WTN.jzd.yy, WTN.jzd.count, include.Pd.kx, include.Pd.ky, include.Pd.scl)
            Call Disp_Jyobu(FrmM_JbkDat.Pic_Jyobu, FrmM_JbkDat.Grp_Jyobu, WTN.jzd, WTN.jld, WTN.jbd, WTN.jkd, WTN.jk)
            FrmM_JbkDat.Pic_Jyobu.Refresh()
        End If
    End Sub

    Private Sub GridofXY_CellEnter(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles GridofXY.CellEnter
        Dim i As Integer

        i = e.RowIndex
        ' An empty first row header means no points were shown, so nothing is highlighted.
        If GridofXY.Rows(0).HeaderCell.Value = "" Then
            Return
        End If
        ' Every point is redrawn: the one whose index equals the entered row in yellow, the rest
        ' in white.
        For k = 0 To WTN.jzd.count - 1
            If k = i Then
                Call Disp_Xy(FrmM_JbkDat.Grp_Jyobu, k, WTN.jzd, Pens.Yellow, Brushes.Yellow)
            Else
                Call Disp_Xy(FrmM_JbkDat.Grp_Jyobu, k, WTN.jzd, Pens.White, Brushes.White)
            End If
        Next
        FrmM_JbkDat.Pic_Jyobu.Refresh()
    End Sub
End Class
