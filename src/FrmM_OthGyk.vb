' Lets the user view and edit the external loads and related settings held in WTN: seven text
' boxes, one check box, and a nine-row grid with one combo box beside each row. Set_Control_Hkg
' must run first. It fills the Txt_gm08 and Cmb_gm08 arrays and sizes the grid, because every
' later method indexes those arrays. SetTabData_Hkg copies WTN.jk, WTN.eg and WTN.gjd into the
' controls and lays them out. GetTabData_Hkg writes the edited values back into WTN.eg and
' WTN.gjd. Option Compare Text makes string comparisons here, such as the empty-name test on grid
' cells, case-insensitive.
Option Compare Text
Imports SOLLAZA.include
Public Class FrmM_OthGyk
    ''' <summary>
    ''' Index 0 holds the josai_X(0) box; indexes 1-3 and 4-6 hold josai_kju(0..2,0) and
    ''' josai_kju(0..2,1).
    ''' </summary>
    Dim Txt_gm08() As TextBox
    Dim Cmb_gm08() As ComboBox
    ''' <summary>
    ''' Must be assigned by the owner before SetTabData_Hkg or any text box Enter event, since both
    ''' write its Text.
    ''' </summary>
    Public stb1 As ToolStripStatusLabel
    Public stb2 As ToolStripStatusLabel
    Private Sub FrmM_OthGyk_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load

    End Sub
    ''' <summary>
    ''' Index k of each array is the control whose name ends in the two digits 0k, so Cmb_gm08(k)
    ''' sits beside grid row k.
    ''' </summary>
    Public Sub Set_Control_Hkg()
        ReDim Txt_gm08(6)
        Txt_gm08(0) = Txt_gm0800
        Txt_gm08(1) = Txt_gm0801
        Txt_gm08(2) = Txt_gm0802
        Txt_gm08(3) = Txt_gm0803
        Txt_gm08(4) = Txt_gm0804
        Txt_gm08(5) = Txt_gm0805
        Txt_gm08(6) = Txt_gm0806

        ReDim Cmb_gm08(8)
        Cmb_gm08(0) = Cmb_gm0800
        Cmb_gm08(1) = Cmb_gm0801
        Cmb_gm08(2) = Cmb_gm0802
        Cmb_gm08(3) = Cmb_gm0803
        Cmb_gm08(4) = Cmb_gm0804
        Cmb_gm08(5) = Cmb_gm0805
        Cmb_gm08(6) = Cmb_gm0806
        Cmb_gm08(7) = Cmb_gm0807
        Cmb_gm08(8) = Cmb_gm0808

        Set_Grid_Hkg(GridofHkg)
    End Sub
    Public Sub SetTabData_Hkg()
        ' The labels and panel visibility are set before the data, so the row visibility chosen
        ' next matches the shown layout.
        SetTabDsp(WTN.jk)
        SetTabData_Hkg(WTN.jk, WTN.eg, WTN.gjd)
    End Sub
    ''' <summary>
    ''' skijun 3 selects the alternative state labels, and any other value selects the default pair;
    ''' ktcase decides whether the per-row combo boxes or Panel90 are shown.
    ''' </summary>
    Private Sub SetTabDsp(ByVal jk As Kihon_Joken)
        If jk.skijun = 3 Then
            Lbl_gm0000_Jousai.Text = "永続状態"
            Lbl_gm0001_Jousai.Text = "L1地震動"
            Lbl_gm0800_Hkg.Text = "永続状態"
            Lbl_gm0801_Hkg.Text = "L1地震動"
        Else
            Lbl_gm0000_Jousai.Text = "常時"
            Lbl_gm0001_Jousai.Text = "地震時"
            Lbl_gm0800_Hkg.Text = "常時"
            Lbl_gm0801_Hkg.Text = "地震時"
        End If

        ' In case 1 all nine combo boxes are hidden, even though Set_Grid_Gairyoku_Data still sets
        ' their indexes and GetTabData_Hkg still reads them back.
        If jk.ktcase = 1 Then
            Pnl_gm0811.Visible = False
            Cmb_gm0800.Visible = False
            Cmb_gm0801.Visible = False
            Cmb_gm0802.Visible = False
            Cmb_gm0803.Visible = False
            Cmb_gm0804.Visible = False
            Cmb_gm0805.Visible = False
            Cmb_gm0806.Visible = False
            Cmb_gm0807.Visible = False
            Cmb_gm0808.Visible = False
            Panel90.Visible = True
            ' Txt_gm0803 and Txt_gm0806 (josai_kju(2,0) and josai_kju(2,1)) are editable only when
            ' skijun is 2.
            If jk.skijun = 2 Then
                Lbl_gm0002_Jousai.Enabled = True
                Txt_gm0803.Enabled = True
                Txt_gm0806.Enabled = True
            Else
                Lbl_gm0002_Jousai.Enabled = False
                Txt_gm0803.Enabled = False
                Txt_gm0806.Enabled = False
            End If
        Else
            Pnl_gm0811.Visible = True
            Cmb_gm0800.Visible = True
            Cmb_gm0801.Visible = True
            Cmb_gm0802.Visible = True
            Cmb_gm0803.Visible = True
            Cmb_gm0804.Visible = True
            Cmb_gm0805.Visible = True
            ' Combos 6-8 are hidden in every case except ktcase 1, just like grid rows 6-8, which
            ' Set_Grid_Hkg_Row_Visible hides whenever ktcase is not 1.
            Cmb_gm0806.Visible = False
            Cmb_gm0807.Visible = False
            Cmb_gm0808.Visible = False
            Panel90.Visible = False

        End If
    End Sub
    Private Sub SetTabData_Hkg(ByRef jk As Kihon_Joken, ByRef eg As Etc_Gairyoku, ByRef gjd As Genkai_Data)
        Dim i As Integer
        Dim gx1, gy1, gx2, gy2 As Integer
        stb1.Text = ""
        stb2.Text = ""

        ' Values are shown with two decimals; Text_Leave000 keeps that same format after each
        ' edit.
        Txt_gm08(0).Text = Format(eg.josai_X(0), "0.00")
        Select Case eg.sw_kui_josai
            Case 1
                Chk_gm0800.Checked = True
            Case Else
                Chk_gm0800.Checked = False
        End Select
        Txt_gm08(1).Text = Format(eg.josai_kju(0, 0), "0.00")
        Txt_gm08(2).Text = Format(eg.josai_kju(1, 0), "0.00")
        Txt_gm08(3).Text = Format(eg.josai_kju(2, 0), "0.00")
        Txt_gm08(4).Text = Format(eg.josai_kju(0, 1), "0.00")
        Txt_gm08(5).Text = Format(eg.josai_kju(1, 1), "0.00")
        Txt_gm08(6).Text = Format(eg.josai_kju(2, 1), "0.00")

        '会話実行タイプ表示
        Set_Grid_Hkg_Row_Visible(GridofHkg, jk.ktcase - 1)
        ' ktcase-1 is passed as the switch, so ktcase 1 gives 0 and keeps all nine rows, while any
        ' other case hides rows 6-8.
        Set_Grid_Gairyoku_Data(GridofHkg, eg, gjd)

        ' gx1 is the grid's left edge minus one and gy2 the panel height minus one; together with
        ' gx2 they place the panel and combos right against the grid.
        gx1 = GridofHkg.Location.X - 1
        gy1 = Pnl_gm0811.Location.Y
        gy2 = Pnl_gm0811.Height - 1

        ' 645 is 803 minus the two 79-pixel moment columns. Set_Grid_Hkg sums 74 + 255 + 6×79 =
        ' 803, so the width cuts off exactly columns 5 and 6 when they are hidden.
        If sw_Mnt_SNT = 0 Then
            gx2 = 645
            GridofHkg.Columns(5).Visible = False
            GridofHkg.Columns(6).Visible = False
            Pnl_gm0808.Visible = False
            Pnl_gm0809.Visible = False
            Pnl_gm0810.Visible = False
            Label99.Visible = False
        Else
            GridofHkg.Columns(5).Visible = True
            GridofHkg.Columns(6).Visible = True
            Pnl_gm0808.Visible = True
            Pnl_gm0809.Visible = True
            Pnl_gm0810.Visible = True
            Label99.Visible = True
            gx2 = 803
        End If
        GridofHkg.Width = gx2
        ' The panel starts at the grid's right edge, for example at gx1+645 when moments are
        ' hidden.
        Pnl_gm0811.Location = New Point(gx2 + gx1, gy1)

        ' Combos are stacked 22 pixels apart to match the 22-pixel grid rows; combo 2, for
        ' instance, sits at gy1+gy2+44.
        For i = 0 To 8
            Cmb_gm08(i).Location = New Point(gx2 + gx1, gy1 + gy2 + i * 22)
        Next
    End Sub
    Public Sub GetTabData_Hkg()
        GetTabData_Hkg(WTN.eg, WTN.gjd)
    End Sub
    Private Sub GetTabData_Hkg(ByRef eg As Etc_Gairyoku, ByRef gjd As Genkai_Data)
        Dim sel As Boolean = True

        ' Val reads only the leading number, so text such as "abc" is stored as 0.
        eg.josai_X(0) = Val(Txt_gm08(0).Text)
        ' A checked box stores 1 and an unchecked box stores 0, the reverse of the mapping in
        ' SetTabData_Hkg.
        Select Case Chk_gm0800.Checked
            Case True
                If Chk_gm0800.Checked = sel Then
                    eg.sw_kui_josai = 1
                End If
            Case Else
                eg.sw_kui_josai = 0
        End Select

        eg.josai_kju(0, 0) = Val(Txt_gm08(1).Text)
        eg.josai_kju(1, 0) = Val(Txt_gm08(2).Text)
        eg.josai_kju(2, 0) = Val(Txt_gm08(3).Text)
        eg.josai_kju(0, 1) = Val(Txt_gm08(4).Text)
        eg.josai_kju(1, 1) = Val(Txt_gm08(5).Text)
        eg.josai_kju(2, 1) = Val(Txt_gm08(6).Text)

        ' The grid is read last, and it may also lower or raise eg.gcnt.
        Get_Grid_Gairyoku_Data(GridofHkg, eg, gjd)

    End Sub
    ''' <summary>
    ''' Sets up a 9-row, 7-column grid whose three-row blocks each hold one load group.
    ''' </summary>
    Private Sub Set_Grid_Hkg(ByVal Grid As GARDENIA_GRID)
        Grid.BorderStyle = BorderStyle.None
        Grid.GARDENIA_LineMenuFlag = False
        Grid.Set_GridofRowCount_TxtAll(7)
        Grid.RowCount = 9
        '行列追加・移動禁止
        Grid.AllowUserToAddRows = False
        Grid.AllowUserToDeleteRows = False
        Grid.AllowUserToResizeRows = False
        Grid.AllowUserToResizeColumns = False
        Grid.ColumnHeadersHeightSizeMode = DataGridViewColumnHeadersHeightSizeMode.DisableResizing
        Grid.RowHeadersDefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter
        Grid.ColumnHeadersDefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter
        Grid.ColumnHeadersHeight = 56
        Grid.RowHeadersWidth = 74
        Dim i As Integer
        Dim grid_hgt, grid_wdh As Single
        grid_hgt = Grid.ColumnHeadersHeight
        grid_wdh = Grid.RowHeadersWidth

        ' The widths add up with the 74-pixel row header to 803, the value SetTabData_Hkg uses
        ' when the moment columns are shown.
        Grid.Columns(0).Width = 325 - 70   '外力の名称
        Grid.Columns(1).Width = 79   '鉛直に作用する外力V
        Grid.Columns(2).Width = 79   '鉛直に作用する外力の作用位置
        Grid.Columns(3).Width = 79   '水平に作用する外力H
        Grid.Columns(4).Width = 79   '水平に作用する外力の作用位置
        Grid.Columns(5).Width = 79   'モーメント
        Grid.Columns(6).Width = 79   'モーメント作用位置


        For i = 0 To Grid.Columns.Count - 1
            grid_wdh = grid_wdh + Grid.Columns(i).Width
        Next
        For i = 0 To Grid.Rows.Count - 1
            Grid.Rows(i).Height = 22
            grid_hgt = grid_hgt + Grid.Rows(i).Height
        Next
        Grid.GARDENIA_HelpMsgTxt(0, 0) = "外力の名称を入力します"
        Grid.GARDENIA_HelpMsgTxt(1, 0) = "鉛直に作用する外力Vを入力します"
        Grid.GARDENIA_HelpMsgTxt(2, 0) = "鉛直に作用する外力の作用位置(標高)を入力します"
        Grid.GARDENIA_HelpMsgTxt(3, 0) = "水平に作用する外力Hを入力します"
        Grid.GARDENIA_HelpMsgTxt(4, 0) = "水平に作用する外力の作用位置(標高)を入力します"
        Grid.GARDENIA_HelpMsgTxt(5, 0) = "作用するモーメントを入力します"
        Grid.GARDENIA_HelpMsgTxt(6, 0) = "モーメントの作用位置(標高)を入力します"
        ' The height is 56 + 9×22 = 254 at this point; Set_Grid_Hkg_Row_Visible recomputes it
        ' later from the visible rows only.
        Grid.Width = grid_wdh
        Grid.Height = grid_hgt
        ' セルの文字配置
        Grid.Columns(0).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleLeft

        Grid.Columns(0).HeaderCell.Value = "外力名称"
        Grid.Columns(1).HeaderCell.Value = "鉛直力V"
        Grid.Columns(2).HeaderCell.Value = "鉛直力作用位置"
        Grid.Columns(3).HeaderCell.Value = "水平力H"
        Grid.Columns(4).HeaderCell.Value = "水平力作用位置"
        Grid.Columns(5).HeaderCell.Value = "モーメント"
        Grid.Columns(6).HeaderCell.Value = "モーメント作用位置"

        ' Columns 1-6 get the same three-decimal format that Set_Grid_Gairyoku_Data uses when it
        ' writes values.
        Grid.Set_KetaMoji(1, "#0.000", True)
        Grid.Set_KetaMoji(2, "#0.000", True)
        Grid.Set_KetaMoji(3, "#0.000", True)
        Grid.Set_KetaMoji(4, "#0.000", True)
        Grid.Set_KetaMoji(5, "#0.000", True)
        Grid.Set_KetaMoji(6, "#0.000", True)

        ' ｶﾚﾝﾄｾﾙの設定
        Try
            ' Any exception while setting the current cell is ignored, so a failure here leaves
            ' the grid without a cleared selection.
            Grid.CurrentCell = Grid(0, 0)
            Grid.CurrentCell.Selected = False
            Grid.CurrentRow.Selected = False
        Catch ex As Exception
        End Try
    End Sub
    '実行ケースタイプ
    'ｗｔｎ->.ktcase 1：最終基礎の選定検討
    'ｗｔｎ->.ktcase 2：施工中の安定検討
    'ｗｔｎ->.ktcase 3：根入れ長の検討（地層変化点指定型)
    'ｗｔｎ->.ktcase 4：根入れ長の検討（単一深度指定型)
    Private Sub Set_Grid_Hkg_Row_Visible(ByVal Grid As GARDENIA_GRID, ByVal sw As Integer)
        Dim gyo As Integer
        Dim i As Integer
        Dim grid_hgt As Single
        For gyo = 0 To Grid.RowCount - 1
            Grid.Rows(gyo).Visible = True
        Next
        ' Rows 6-8 form the third load group. Hiding them leaves the grid height at 56 + 6×22 =
        ' 188.
        If sw <> 0 Then
            gyo = 6
            Grid.Rows(gyo).Visible = False
            gyo = 7
            Grid.Rows(gyo).Visible = False
            gyo = 8
            Grid.Rows(gyo).Visible = False
        End If

        grid_hgt = Grid.ColumnHeadersHeight
        For i = 0 To Grid.Rows.Count - 1
            If Grid.Rows(i).Visible = True Then
                grid_hgt = grid_hgt + Grid.Rows(i).Height
            End If
        Next
        Grid.Height = grid_hgt

    End Sub
    ''' <summary>
    ''' Group i of eg fills rows i*3 to i*3+gcnt(i)-1, so gcnt(1)=2 writes rows 3 and 4. The other
    ''' rows stay blank.
    ''' </summary>
    Private Sub Set_Grid_Gairyoku_Data(ByVal Grid As GARDENIA_GRID, ByVal eg As Etc_Gairyoku, ByVal gjd As Genkai_Data)
        Dim i, j As Integer
        ' Clears every row and resets each combo to index 0. This needs Cmb_gm08 to have at least
        ' RowCount (9) entries.
        For i = 0 To Grid.RowCount - 1
            Cmb_gm08(i).SelectedIndex = 0
            For j = 0 To Grid.ColumnCount - 1
                Grid.Rows(i).Cells(j).Value = ""
                Grid.Rows(i).HeaderCell.Value = ""
            Next
        Next
        For i = 0 To 2
            For j = 0 To eg.gcnt(i) - 1
                Grid.Rows(i * 3 + j).Cells(0).Value = RTrim(eg.gname(i, j))
                Grid.Rows(i * 3 + j).Cells(1).Value = Format(eg.gv(i, j), "#0.000")
                Grid.Rows(i * 3 + j).Cells(2).Value = Format(eg.Gx(i, j), "#0.000")
                Grid.Rows(i * 3 + j).Cells(3).Value = Format(eg.gh(i, j), "#0.000")
                Grid.Rows(i * 3 + j).Cells(4).Value = Format(eg.Gy(i, j), "#0.000")
                Grid.Rows(i * 3 + j).Cells(5).Value = Format(eg.mx(i, j), "#0.000")
                Grid.Rows(i * 3 + j).Cells(6).Value = Format(eg.my(i, j), "#0.000")
                ' e_kju values 1-3 map to combo indexes 0-2; any other value keeps the index 0
                ' from the reset above.
                Select Case gjd.e_kju(i, j)
                    Case 1
                        Cmb_gm08(i * 3 + j).SelectedIndex = 0
                    Case 2
                        Cmb_gm08(i * 3 + j).SelectedIndex = 1
                    Case 3
                        Cmb_gm08(i * 3 + j).SelectedIndex = 2
                End Select
            Next
        Next
        Grid.Set_GridofCellEditData()
        ''デフォルトプロパティー設定
        Try
            Grid.CurrentCell = Grid(0, 0)
            Grid.CurrentCell.Selected = False
            Grid.CurrentRow.Selected = False
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' Rebuilds eg.gcnt from the grid before copying values, so the later loop reads exactly the
    ''' rows that are now counted.
    ''' </summary>
    Private Sub Get_Grid_Gairyoku_Data(ByVal Grid As GARDENIA_GRID, ByRef eg As Etc_Gairyoku, ByRef gjd As Genkai_Data)
        ' Commits any cell still being edited, so its typed value is included in the read.
        Grid.EndEdit()
        Dim i, j As Integer
        Dim cnt As Integer
        For i = 0 To 2
            cnt = 0
            ' Counts only leading non-empty names in the block. Names in rows 3 and 5 with row 4
            ' empty give gcnt(1)=1, and row 5 is dropped.
            For j = 0 To 2
                If Grid.Rows(i * 3 + j).Cells(0).Value <> "" Then
                    cnt += 1
                Else
                    Exit For
                End If
            Next
            If eg.gcnt(i) <> cnt Then
                eg.gcnt(i) = cnt
            End If
        Next

        ' Rows are read whether or not they are visible, so hidden rows 6-8 still update group 2
        ' if they have names.
        For i = 0 To 2
            For j = 0 To eg.gcnt(i) - 1
                eg.gname(i, j) = Grid.Rows(i * 3 + j).Cells(0).Value
                eg.gv(i, j) = Val(Grid.Rows(i * 3 + j).Cells(1).Value)
                eg.Gx(i, j) = Val(Grid.Rows(i * 3 + j).Cells(2).Value)
                eg.gh(i, j) = Val(Grid.Rows(i * 3 + j).Cells(3).Value)
                eg.Gy(i, j) = Val(Grid.Rows(i * 3 + j).Cells(4).Value)
                eg.mx(i, j) = Val(Grid.Rows(i * 3 + j).Cells(5).Value)
                eg.my(i, j) = Val(Grid.Rows(i * 3 + j).Cells(6).Value)
                ' Combo indexes 0-2 map back to e_kju 1-3; with no selection (-1) the stored value
                ' stays unchanged.
                Select Case Cmb_gm08(i * 3 + j).SelectedIndex
                    Case 0
                        gjd.e_kju(i, j) = 1
                    Case 1
                        gjd.e_kju(i, j) = 2
                    Case 2
                        gjd.e_kju(i, j) = 3
                End Select
            Next
        Next
    End Sub

    Private Sub Text_Leave000(ByVal sender As Object, ByVal e As System.EventArgs) _
                    Handles Txt_gm0800.Leave, Txt_gm0801.Leave, Txt_gm0802.Leave, _
                            Txt_gm0803.Leave, Txt_gm0804.Leave, Txt_gm0805.Leave, Txt_gm0806.Leave
        Dim tmp As TextBox = sender
        ' Reformats the box to two decimals when focus leaves it; non-numeric input becomes
        ' "0.00".
        tmp.Text = Format(Val(tmp.Text), "0.00")
    End Sub

    Private Sub Txt_MouseDown(ByVal sender As Object, ByVal e As System.EventArgs) _
        Handles Txt_gm0800.MouseDown, Txt_gm0801.MouseDown, Txt_gm0802.MouseDown, _
                Txt_gm0803.MouseDown, Txt_gm0804.MouseDown, Txt_gm0805.MouseDown, Txt_gm0806.MouseDown
        Dim tmp As TextBox = sender
        ' Enter clears the flag, so clicks after entering alternate: the first selects all the
        ' text and the next leaves the caret where clicked.
        If MD_TXT_SEL_FLG = False Then
            MD_TXT_SEL_FLG = True
        Else
            MD_TXT_SEL_FLG = False
        End If
        If MD_TXT_SEL_FLG = True Then
            tmp.SelectAll()
        End If
    End Sub
    Private Sub Txt_gm_Enter(ByVal sender As Object, ByVal e As System.EventArgs) _
        Handles Txt_gm0800.Enter, Txt_gm0801.Enter, Txt_gm0802.Enter, _
                        Txt_gm0803.Enter, Txt_gm0804.Enter, Txt_gm0805.Enter, Txt_gm0806.Enter
        Dim txt_wk As TextBox = sender
        Dim ln_no As Integer = Val(Mid(txt_wk.Name, 7, 2))
        Dim cl_no As Integer = Val(Mid(txt_wk.Name, 9, 2))

        MD_TXT_SEL_FLG = False
        stb1.Text = Dsp_Msg.Disp_Msg(sender, ln_no, cl_no)
    End Sub
    Private Sub Bt_Help000_Click(ByVal sender As Object, ByVal e As System.EventArgs) _
            Handles Bt_Help080.Click
        Dim lngCnt1 As Integer
        Dim lngCnt2 As Integer
        Dim tmp As Button = sender
        ' Mid(…,8,2) and Mid(…,10,1) take the digits of Bt_Help080, giving 8 and 0, which select
        ' the help topic passed to the help program.
        lngCnt1 = Val(Mid(tmp.Name, 8, 2))
        lngCnt2 = Val(Mid(tmp.Name, 10, 1))
        System.Diagnostics.Process.Start(Msg_List.HlpEXE, Msg_List.HlpNm(lngCnt1, lngCnt2))
    End Sub
End Class
