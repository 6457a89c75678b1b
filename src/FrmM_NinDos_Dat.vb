' Edits one record of the shared WTN data, WTN.NDs(K_Index).NLt(P_Index).Dkt(D_Index), through a
' pair of radio buttons, a list grid and a preview picture. Set_Control_NDs must run first,
' because it builds the panel array, lays out the grid and creates the bitmap and the Draw_NDs
' drawer that every redraw uses. SetTabData copies the record's switch and rows into the controls
' and redraws, and GetTabData copies them back. Between those two calls, grid edits and the
' level-fill button change only the grid, and Draw_NinDos reads the grid to redraw. Option Compare
' Text makes the string comparisons here ignore case.
Option Compare Text

Public Class FrmM_NinDos_Dat
    ''' <summary>
    ''' The caller sets these before SetTabData, GetTabData or the button handler. K_Index picks the
    ''' WTN.NDs entry, P_Index its NLt entry and D_Index its Dkt entry, and D_Index also picks the
    ''' tab caption in Set_PageName.
    ''' </summary>
    Public P_Index As Integer
    Public K_Index As Integer
    Public D_Index As Integer

    Private moFnt As Font
    ''' <summary>
    ''' Holds the eight designer panels in name order, so Pnl_gm(6) is Pnl_gm05006 and Pnl_gm(7) is
    ''' Pnl_gm05007.
    ''' </summary>
    Private Pnl_gm() As Panel
    Private Pic_gm As PictureBox
    ''' <summary>
    ''' Graphics over the picture box's bitmap; Draw_NinDos draws through it, so it is usable only
    ''' after Set_Control_NDs.
    ''' </summary>
    Private Pic_bm As Graphics
    Dim Pg As Draw_NDs

    Private Sub FrmM_NinDos_Dat_Load(sender As Object, e As EventArgs) Handles MyBase.Load

    End Sub
    ''' <summary>
    ''' Order matters: the font and the panel array must exist before Set_Grid_DList, which applies
    ''' moFnt to the grid and hides two of the panels.
    ''' </summary>
    Public Sub Set_Control_NDs(ByVal BkColor As Color, ByVal p As Integer)
        moFnt = New Font("ＭＳ ゴシック", 11)

        ReDim Pnl_gm(7)
        Dim n As Integer = 0
        Pnl_gm(n) = Pnl_gm05000
        n = n + 1
        Pnl_gm(n) = Pnl_gm05001
        n = n + 1
        Pnl_gm(n) = Pnl_gm05002
        n = n + 1
        Pnl_gm(n) = Pnl_gm05003
        n = n + 1
        Pnl_gm(n) = Pnl_gm05004
        n = n + 1
        Pnl_gm(n) = Pnl_gm05005
        n = n + 1
        Pnl_gm(n) = Pnl_gm05006
        n = n + 1
        Pnl_gm(n) = Pnl_gm05007

        Set_Grid_DList(GridofDList, p)   '検討条件ページ

        Tab_P00.BackColor = BkColor


        Pic_gm = Pic_gm0500

        Pg = New Draw_NDs

        '-----------------------------------------------------------------------------
        '   画面作図処理
        '-----------------------------------------------------------------------------
        '-----------
        '   初期設定
        '-----------
        Pic_gm.Image = New Bitmap(Pic_gm.ClientRectangle.Width, Pic_gm.ClientRectangle.Height)
        ' The bitmap takes the picture box's client size at this moment and keeps it if the box is
        ' resized later.
        Pic_bm = Graphics.FromImage(Pic_gm.Image)
        '-----------
        '   作図
        '-----------
        Pg.Draw_Moshiki(Pic_gm)
    End Sub
    ''' <summary>
    ''' 検討条件・設計断面リスト
    ''' </summary>
    Private Sub Set_Grid_DList(ByVal Grid As GARDENIA_GRID, ByVal p As Integer)
        ' Fixes the grid at 15 rows of 21 pixels and six 76-pixel columns, hides columns 4 and 5,
        ' and sets the control's size from the visible part.
        Grid.GARDENIA_LineMenuFlag = True
        Grid.Set_GridofRowCount_TxtAll(6)
        '行のヘッダーのセルスタイル
        Grid.RowHeadersDefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter
        '項目名のセルスタイル
        Grid.ColumnHeadersHeightSizeMode = DataGridViewColumnHeadersHeightSizeMode.DisableResizing
        Grid.RowHeadersDefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter
        Grid.ColumnHeadersDefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter
        Grid.DefaultCellStyle.Font = moFnt
        ' A 5-pixel header row with resizing disabled keeps the column headers nearly invisible.
        Grid.ColumnHeadersHeight = 5
        Dim n As Integer = 0
        Grid.Columns(n).Width = 76
        n = n + 1
        Grid.Columns(n).Width = 76
        n = n + 1
        Grid.Columns(n).Width = 76
        n = n + 1
        Grid.Columns(n).Width = 76
        n = n + 1
        Grid.Columns(n).Width = 76
        n = n + 1
        Grid.Columns(n).Width = 76

        '行数
        Grid.RowCount = 15

        Dim x As Long
        Dim y As Long
        Dim i As Integer
        Dim j As Integer
        For i = 0 To Grid.RowCount - 1
            Grid.Rows(i).Height = 21
        Next
        Grid.RowHeadersWidth = 49
        '初期値としてのX,Yの値を設定
        x = Grid.RowHeadersWidth
        y = Grid.ColumnHeadersHeight

        ' Columns 4 and 5 hold kda and kdp in the data methods; they stay hidden but are still
        ' filled and read back.
        Grid.Columns(4).Visible = False
        Grid.Columns(5).Visible = False

        Pnl_gm(6).Visible = False
        Pnl_gm(7).Visible = False

        For j = 0 To Grid.ColumnCount - 1
            If Grid.Columns(j).Visible = True Then
                x = x + Grid.Columns(j).Width
            End If
        Next
        ' Example: x = 49 header pixels + 4 visible columns × 76 = 353, and y = 5 + 15 × 21 = 320.
        ' Changing a width, the row count or the hidden columns changes these totals.
        y = y + Grid.Rows(0).Height * 15

        Grid.BorderStyle = BorderStyle.None
        Grid.Width = x
        Grid.Height = y

        ' These display formats match the Format strings that Set_Grid_DList_Data uses for the
        ' same columns.
        Grid.Set_KetaMoji(0, "#0.00", True)
        Grid.Set_KetaMoji(1, "#0.00", True)
        Grid.Set_KetaMoji(2, "#0.000", True)
        Grid.Set_KetaMoji(3, "#0.000", True)
        Grid.Set_KetaMoji(4, "#0.0", True)
        Grid.Set_KetaMoji(5, "#0.0", True)

        Grid.GARDENIA_LineNoFlag = True
        Grid.GARDENIA_EnterFlg = True
        Grid.GARDENIA_Cell_EditFlg = True
    End Sub
    ''' <summary>
    ''' 検討条件・設計断面リスト
    ''' </summary>
    ''' <param name="l">モデルケース記号</param>
    ''' <param name="m">設計ケース記号</param>
    ''' <param name="n">荷重ケース記号</param>
    Public Sub Set_Grid_DList_Data(ByVal Grid As GARDENIA_GRID, l As Integer, m As Integer, n As Integer)
        Dim i As Integer
        Dim j As Integer
        ' Blanks every header and cell first, so rows from a previous record do not remain when
        ' the new record has fewer rows.
        For i = 0 To Grid.Rows.Count - 1
            Grid.Rows(i).HeaderCell.Value = ""
            For j = 0 To Grid.Columns.Count - 1
                Grid.Rows(i).Cells(j).Value = ""
            Next
        Next
        ' Precondition: count must not exceed the grid's 15 rows, or Rows(i) is out of range; with
        ' count 0 the grid stays blank.
        For i = 0 To WTN.NDs(l).NLt(m).Dkt(n).count - 1
            Grid.Rows(i).HeaderCell.Value = (i + 1).ToString
            Grid.Rows(i).Cells(0).Value = Format(WTN.NDs(l).NLt(m).Dkt(n).lvu(i), "#0.00")
            Grid.Rows(i).Cells(1).Value = Format(WTN.NDs(l).NLt(m).Dkt(n).lvd(i), "#0.00")
            Grid.Rows(i).Cells(2).Value = Format(WTN.NDs(l).NLt(m).Dkt(n).Psu(i), "#0.000")
            Grid.Rows(i).Cells(3).Value = Format(WTN.NDs(l).NLt(m).Dkt(n).Psd(i), "#0.000")
            Grid.Rows(i).Cells(4).Value = Format(WTN.NDs(l).NLt(m).Dkt(n).kda(i), "#0.0")
            Grid.Rows(i).Cells(5).Value = Format(WTN.NDs(l).NLt(m).Dkt(n).kdp(i), "#0.0")
        Next
        Grid.GARDENIA_RowCount = WTN.NDs(l).NLt(m).Dkt(n).count
        Grid.Set_GridofCellEditData()
    End Sub
    ''' <summary>
    ''' 検討条件・設計断面リスト
    ''' </summary>
    ''' <param name="l">モデルケース記号</param>
    ''' <param name="m">設計ケース記号</param>
    ''' <param name="n">荷重ケース記号</param>
    Public Sub Get_Grid_DList_Data(ByVal Grid As GARDENIA_GRID, l As Integer, m As Integer, n As Integer)
        Dim rowi As Integer
        Dim i As Integer

        ' The count is the run of consecutive rows from the top whose first two cells are both
        ' non-blank, and the first row that fails ends it. For example, filled rows 1 to 3, a
        ' blank row 4 and a filled row 5 give count 3, and row 5 is dropped.
        rowi = 0
        For i = 0 To Grid.Rows.Count - 1
            If Grid.Rows(i).Cells(0).Value <> "" And Grid.Rows(i).Cells(1).Value <> "" Then
            Else
                Exit For
            End If
            rowi = rowi + 1
        Next

        ' Only the first count slots of each array are overwritten; values stored beyond them stay
        ' in the arrays.
        WTN.NDs(l).NLt(m).Dkt(n).count = rowi

        For i = 0 To WTN.NDs(l).NLt(m).Dkt(n).count - 1
            ' Val reads the leading number of the cell text and gives 0 when there is none, so a
            ' cell holding empty text is stored as 0.
            WTN.NDs(l).NLt(m).Dkt(n).lvu(i) = Val(Grid.Rows(i).Cells(0).Value)
            WTN.NDs(l).NLt(m).Dkt(n).lvd(i) = Val(Grid.Rows(i).Cells(1).Value)
            WTN.NDs(l).NLt(m).Dkt(n).Psu(i) = Val(Grid.Rows(i).Cells(2).Value)
            WTN.NDs(l).NLt(m).Dkt(n).Psd(i) = Val(Grid.Rows(i).Cells(3).Value)
            WTN.NDs(l).NLt(m).Dkt(n).kda(i) = Val(Grid.Rows(i).Cells(4).Value)
            WTN.NDs(l).NLt(m).Dkt(n).kdp(i) = Val(Grid.Rows(i).Cells(5).Value)
        Next
    End Sub

    Public Sub Set_PageName(ByVal p As Integer)
        ' D_Index chooses the case, and p chooses between the two wordings for cases 0 and 1. Case
        ' 2 ignores p, and any other D_Index leaves the caption unchanged.
        Select Case D_Index
            Case 0
                If p = 0 Then
                    Tab_P00.Text = "永続状態"
                Else
                    Tab_P00.Text = "常時"
                End If
            Case 1
                If p = 0 Then
                    Tab_P00.Text = "L1地震動"
                Else
                    Tab_P00.Text = "地震時"
                End If
            Case 2
                Tab_P00.Text = "津波引波時"
            Case Else
                Exit Sub
        End Select
    End Sub

    Public Sub SetTabData()
        ' Any nonzero NDsw selects Opt_gm051, and GetTabData then writes it back as 1.
        If WTN.NDs(K_Index).NLt(P_Index).Dkt(D_Index).NDsw = 0 Then
            Opt_gm050.Checked = True
        Else
            Opt_gm051.Checked = True
        End If
        ' Called directly because setting Checked on a button that is already checked raises no
        ' CheckedChanged, which would leave the panel, grid and picture in their previous state.
        Opt_Checke_Control(Opt_gm051.Checked)

        ' Filling the grid can trigger its CellValueChanged redraw; the explicit Draw_NinDos
        ' afterwards draws from the complete list.
        Me.Set_Grid_DList_Data(GridofDList, K_Index, P_Index, D_Index)
        Call Draw_NinDos()
    End Sub

    Public Sub GetTabData()
        If Opt_gm050.Checked Then
            WTN.NDs(K_Index).NLt(P_Index).Dkt(D_Index).NDsw = 0
        Else
            WTN.NDs(K_Index).NLt(P_Index).Dkt(D_Index).NDsw = 1
        End If
        Me.Get_Grid_DList_Data(GridofDList, K_Index, P_Index, D_Index)
    End Sub
    Private Sub Draw_NinDos()

        ' Clears the whole bitmap, then takes the X range from the grid and builds the X scale,
        ' then the Y range and scale. The two drawing calls come only after the scales.
        Pic_bm.Clear(Color.Black)

        Pg.Mk_MIN_MAX_X(GridofDList)
        Pg.MK_Scl_X()
        Pg.Mk_MIN_MAX_Y()
        Pg.MK_Scl_Y()


        Pg.Draw_Kozo(Pic_bm)
        Pg.Draw_Kju(Pic_bm, GridofDList, P_Index, K_Index)


        ' Drawing into the bitmap behind Image does not repaint the box, so Invalidate is needed
        ' to show the new picture.
        Pic_gm.Invalidate()

    End Sub

    Private Sub Opt_gm050_CheckedChanged(sender As Object, e As EventArgs) Handles Opt_gm051.CheckedChanged, Opt_gm050.CheckedChanged
        ' Both radio buttons share this handler; the grid, Panel15 and the picture are usable only
        ' while Opt_gm051 is checked.
        Opt_Checke_Control(Opt_gm051.Checked)
    End Sub

    Private Sub Opt_Checke_Control(ByVal b As Boolean)
        Panel15.Enabled = b
        GridofDList.Enabled = b
        Pic_gm0500.Visible = b
    End Sub

    Private Sub GridofDList_CellEndEdit(sender As Object, e As DataGridViewCellEventArgs) Handles GridofDList.CellEndEdit
        Call Draw_NinDos()
    End Sub

    Private Sub GridofDList_CellValueChanged(sender As Object, e As DataGridViewCellEventArgs) Handles GridofDList.CellValueChanged
        Try
            ' Skips the redraw when there is no current cell, or while that cell still holds an
            ' uncommitted edit. Any exception raised by the redraw is caught and discarded.
            If IsNothing(GridofDList.CurrentCell) Then
                Exit Sub
            End If
            If GridofDList.IsCurrentCellDirty Then
                Exit Sub
            End If
            Call Draw_NinDos()
        Catch ex As Exception
        End Try
    End Sub

    Private Sub Btn_gm0400_Click(sender As Object, e As EventArgs) Handles Btn_gm0400.Click
        ' Fills grid columns 0 and 1 with consecutive level ranges. The first row starts at a
        ' level from WTN.jk, later rows start at levels from WTN.sds or WTN.jds, each row ends at
        ' the next level, and the last row ends at WTN.jk.kagen.
        Dim ci As Integer
        Dim i As Integer
        Dim j As Integer
        Select Case K_Index
            Case 0 '地震時
                Select Case P_Index
                    Case 0
                        ' ci comes from the first level not above tn_tei: an exact match within
                        ' 0.001 starts at that level, otherwise at the one before it. Example with
                        ' lv = {5.0, 3.0, 1.0}: tn_tei = 4.0 gives ci = 0 and rows 4.00–3.00,
                        ' 3.00–1.00, 1.00–kagen; tn_tei = 3.0 gives ci = 1 and rows 3.00–1.00,
                        ' 1.00–kagen; tn_tei = 6.0 gives ci = -1 and a first row of 6.00–5.00.
                        For i = 0 To WTN.sds.count - 1
                            If WTN.jk.tn_tei >= WTN.sds.lv(i) Then
                                If Math.Abs(WTN.jk.tn_tei - WTN.sds.lv(i)) < 0.001 Then
                                    ci = i
                                    Exit For
                                Else
                                    ci = i - 1
                                    Exit For
                                End If
                            End If
                        Next
                        ' This loop writes count − ci rows, which must fit within the grid's 15
                        ' rows.
                        j = 0
                        For i = ci To WTN.sds.count - 1
                            If i = ci Then
                                GridofDList.Rows(j).Cells(0).Value = Format(WTN.jk.tn_tei, "#0.00")
                            Else
                                GridofDList.Rows(j).Cells(0).Value = Format(WTN.sds.lv(i), "#0.00")
                            End If
                            ' The last level has no next entry, so its row ends at WTN.jk.kagen.
                            If i = WTN.sds.count - 1 Then
                                GridofDList.Rows(j).Cells(1).Value = Format(WTN.jk.kagen, "#0.00")
                            Else
                                GridofDList.Rows(j).Cells(1).Value = Format(WTN.sds.lv(i + 1), "#0.00")
                            End If
                            j = j + 1
                        Next
                    Case 1
                        ' Same search and fill as above, but over WTN.jds, starting from
                        ' WTN.jk.kt_lvl.
                        For i = 0 To WTN.jds.count - 1
                            If WTN.jk.kt_lvl >= WTN.jds.lv(i) Then
                                If Math.Abs(WTN.jk.kt_lvl - WTN.jds.lv(i)) < 0.001 Then
                                    ci = i
                                    Exit For
                                Else
                                    ci = i - 1
                                    Exit For
                                End If
                            End If
                        Next
                        j = 0
                        For i = ci To WTN.jds.count - 1
                            If i = ci Then
                                GridofDList.Rows(j).Cells(0).Value = Format(WTN.jk.kt_lvl, "#0.00")
                            Else
                                GridofDList.Rows(j).Cells(0).Value = Format(WTN.jds.lv(i), "#0.00")
                            End If
                            If i = WTN.jds.count - 1 Then
                                GridofDList.Rows(j).Cells(1).Value = Format(WTN.jk.kagen, "#0.00")
                            Else
                                GridofDList.Rows(j).Cells(1).Value = Format(WTN.jds.lv(i + 1), "#0.00")
                            End If
                            j = j + 1
                        Next
                End Select
            Case 1 '津波引き波時
                Select Case P_Index
                    Case 0
                        ' Same search and fill over WTN.sds, starting from WTN.jk.ti_tnb.
                        For i = 0 To WTN.sds.count - 1
                            If WTN.jk.ti_tnb >= WTN.sds.lv(i) Then
                                If Math.Abs(WTN.jk.ti_tnb - WTN.sds.lv(i)) < 0.001 Then
                                    ci = i
                                    Exit For
                                Else
                                    ci = i - 1
                                    Exit For
                                End If
                            End If
                        Next
                        j = 0
                        For i = ci To WTN.sds.count - 1
                            If i = ci Then
                                GridofDList.Rows(j).Cells(0).Value = Format(WTN.jk.ti_tnb, "#0.00")
                            Else
                                GridofDList.Rows(j).Cells(0).Value = Format(WTN.sds.lv(i), "#0.00")
                            End If
                            If i = WTN.sds.count - 1 Then
                                GridofDList.Rows(j).Cells(1).Value = Format(WTN.jk.kagen, "#0.00")
                            Else
                                GridofDList.Rows(j).Cells(1).Value = Format(WTN.sds.lv(i + 1), "#0.00")
                            End If
                            j = j + 1
                        Next
                    Case 1
                        ' Same as the K_Index 0, P_Index 0 branch: WTN.sds starting from
                        ' WTN.jk.tn_tei.
                        For i = 0 To WTN.sds.count - 1
                            If WTN.jk.tn_tei >= WTN.sds.lv(i) Then
                                If Math.Abs(WTN.jk.tn_tei - WTN.sds.lv(i)) < 0.001 Then
                                    ci = i
                                    Exit For
                                Else
                                    ci = i - 1
                                    Exit For
                                End If
                            End If
                        Next
                        j = 0
                        For i = ci To WTN.sds.count - 1
                            If i = ci Then
                                GridofDList.Rows(j).Cells(0).Value = Format(WTN.jk.tn_tei, "#0.00")
                            Else
                                GridofDList.Rows(j).Cells(0).Value = Format(WTN.sds.lv(i), "#0.00")
                            End If
                            If i = WTN.sds.count - 1 Then
                                GridofDList.Rows(j).Cells(1).Value = Format(WTN.jk.kagen, "#0.00")
                            Else
                                GridofDList.Rows(j).Cells(1).Value = Format(WTN.sds.lv(i + 1), "#0.00")
                            End If
                            j = j + 1
                        Next
                End Select
        End Select
        ' Clears columns 0 and 1 of the remaining rows so that old ranges do not extend the new
        ' list; the other columns keep their values. When no branch matches, j stays 0 and nothing
        ' is written or cleared.
        If j > 0 Then
            For i = j To GridofDList.Rows.Count - 1
                GridofDList.Rows(i).Cells(0).Value = ""
                GridofDList.Rows(i).Cells(1).Value = ""
            Next
        End If

    End Sub
End Class
