' Lays out and fills input screens on the main form. Two routines configure AEC_GRID tables, one
' for pile-head data and one for pile data. A layout switch picks each grid's column headers,
' widths, help texts, number formats and drop-down lists, and the grid is then sized to show its
' header plus seven rows. SetTabData sends a tab index to the loader for that tab, and handles
' index 0 here through SetTabData_Khn. SetTabData_Khn copies the basic-condition record into text
' boxes, check boxes and radio buttons, then fills the SFE and BKS panels. The grid routines read
' no model data, so they can run before or after any loader.
Partial Public Class frmMain
    Inherits Form

    ''' <summary>
    ''' Configures a pile-head grid, with SW picking the layout. SW = 2 gives 11 columns: embedment,
    ''' push and pull effective thickness, the two Pw averages, rebar ratio, effective depth, shear
    ''' area, rib count and plate size. SW = 0 gives only the three length columns. Any other value
    ''' gives five columns: the three lengths plus the two Pw averages. The chosen layout indexes
    ''' columns up to 10, 2 or 4, so the grid must have at least 11, 3 or 5 columns once
    ''' Set_GridofRowCount_TxtAll(ColNum) has run.
    ''' </summary>
    Private Sub Set_Grid_Kuitou(ByVal Grid As AEC_GRID, ByVal ColNum As Integer, ByVal SW As Integer)

        Dim w_Col As Integer
        Dim w_Row As Integer
        Dim GridLeftWidth As Single
        Dim GridTopHeight As Single

        Grid.BorderStyle = BorderStyle.None                            ' 枠なし
        ' Unlike Set_Grid_Kui, this grid keeps the range-selection menu off and turns CTRL+Del
        ' clearing on.
        Grid.AEC_LineMenuFlag = False                                       ' 範囲選択メニュー表示Flag
        Grid.AEC_KeyCmdDelFlg = True                                         ' CTRL+Delキークリア可否Flag

        Grid.Set_GridofRowCount_TxtAll(ColNum)
        ' Thirty data rows exist, though the sizing at the end makes only the first seven visible.
        Grid.RowCount = 30
        Grid.AllowUserToAddRows = False                                 ' 行追加を不可にする
        Grid.AllowUserToDeleteRows = False                              'ユーザーによる行の削除を不可にする
        Grid.AllowUserToResizeRows = False                              '行のサイズ変更を不可にする
        Grid.AllowUserToResizeColumns = False                              '列のサイズ変更を不可にする

        Grid.ColumnHeadersHeightSizeMode = DataGridViewColumnHeadersHeightSizeMode.DisableResizing  'コラム見出し行サイズ変更を不可に

        Grid.RowHeadersDefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter
        Grid.ColumnHeadersDefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter

        Grid.ColumnHeadersHeight = 67
        Grid.RowHeadersWidth = 50
        ' These values seed the running totals used at the end: height starts at the 67 header
        ' height, and width starts at 50 + 17 = 67.
        GridTopHeight = Grid.ColumnHeadersHeight : GridLeftWidth = Grid.RowHeadersWidth : GridLeftWidth += 17

        If SW = 2 Then
            Grid.Columns(0).HeaderCell.Value = "埋込長 l (m)"
            Grid.Columns(1).HeaderCell.Value = "押込有効厚h (m)"
            Grid.Columns(2).HeaderCell.Value = "二方向の鉄筋に対する平均値 Pw"
            Grid.Columns(3).HeaderCell.Value = "引抜有効厚ht (m)"
            Grid.Columns(4).HeaderCell.Value = "二方向の鉄筋に対する平均値 Pw'"
            Grid.Columns(5).HeaderCell.Value = "鉄筋比"
            Grid.Columns(6).HeaderCell.Value = "有効高さ(m)"
            Grid.Columns(7).HeaderCell.Value = "せん断抵抗面積(m2)"
            Grid.Columns(8).HeaderCell.Value = "縦リブ枚数"
            Grid.Columns(9).HeaderCell.Value = "プレート長(mm)"
            Grid.Columns(10).HeaderCell.Value = "プレート幅(mm)"

            Grid.Columns(0).Width = 75
            Grid.Columns(1).Width = 75
            Grid.Columns(2).Width = 75
            Grid.Columns(3).Width = 75
            Grid.Columns(4).Width = 75
            Grid.Columns(5).Width = 75
            Grid.Columns(6).Width = 75
            Grid.Columns(7).Width = 75
            Grid.Columns(8).Width = 75
            Grid.Columns(9).Width = 75
            Grid.Columns(10).Width = 75

            Grid.AEC_HelpMsgTxt(0, 0) = "埋込長を入力します"                            ' ヘルプメッセージ書き込み
            Grid.AEC_HelpMsgTxt(1, 0) = "杭頭から上部工天端高までの距離を入力します。"
            Grid.AEC_HelpMsgTxt(2, 0) = "上部工上側の鉄筋比を入力します。"              ' ヘルプメッセージ書き込み 
            Grid.AEC_HelpMsgTxt(3, 0) = "最下でのずれ止め位置から上部工下端までの距離を入力します"                            ' ヘルプメッセージ書き込み
            Grid.AEC_HelpMsgTxt(4, 0) = "上部工下側の鉄筋比を入力します。"              ' ヘルプメッセージ書き込み        
            Grid.AEC_HelpMsgTxt(5, 0) = "上部工の鉄筋比を入力します"                            ' ヘルプメッセージ書き込み
            Grid.AEC_HelpMsgTxt(6, 0) = "上部工の有効高さを入力します"
            Grid.AEC_HelpMsgTxt(7, 0) = "杭頭部のせん断抵抗面積を入力します"
            Grid.AEC_HelpMsgTxt(8, 0) = "杭頭部に設置する縦リブの枚数を入力します"
            Grid.AEC_HelpMsgTxt(9, 0) = "杭頭部に設置する縦リブのプレート長を入力します"
            Grid.AEC_HelpMsgTxt(10, 0) = "杭頭部に設置する縦リブのプレート幅を入力します"

            ' Ratio columns get six decimals, metre lengths two, depth and shear area three, plate
            ' sizes in mm one and the rib count none; True is passed the same way for every
            ' column.
            Grid.Set_KetaMoji(0, "#0.00", True)
            Grid.Set_KetaMoji(1, "#0.00", True)
            Grid.Set_KetaMoji(2, "#0.000000", True)
            Grid.Set_KetaMoji(3, "#0.00", True)
            Grid.Set_KetaMoji(4, "#0.000000", True)
            Grid.Set_KetaMoji(5, "#0.000000", True)
            Grid.Set_KetaMoji(6, "#0.000", True)
            Grid.Set_KetaMoji(7, "#0.000", True)
            Grid.Set_KetaMoji(8, "#0", True)
            Grid.Set_KetaMoji(9, "#0.0", True)
            Grid.Set_KetaMoji(10, "#0.0", True)
        ElseIf SW = 0 Then
            Grid.Columns(0).HeaderCell.Value = "埋込長 l (m)"
            Grid.Columns(1).HeaderCell.Value = "押込有効厚h (m)"
            Grid.Columns(2).HeaderCell.Value = "引抜有効厚ht (m)"

            Grid.Columns(0).Width = 75
            Grid.Columns(1).Width = 75
            Grid.Columns(2).Width = 75

            Grid.AEC_HelpMsgTxt(0, 0) = "埋込長を入力します"                            ' ヘルプメッセージ書き込み
            Grid.AEC_HelpMsgTxt(1, 0) = "杭頭から上部工天端高までの距離を入力します。"
            Grid.AEC_HelpMsgTxt(2, 0) = "最下でのずれ止め位置から上部工下端までの距離を入力します"                            ' ヘルプメッセージ書き込み

            Grid.Set_KetaMoji(0, "#0.00", True)
            Grid.Set_KetaMoji(1, "#0.00", True)
            Grid.Set_KetaMoji(2, "#0.00", True)
        Else
            Grid.Columns(0).HeaderCell.Value = "埋込長 l (m)"
            Grid.Columns(1).HeaderCell.Value = "押込有効厚h (m)"
            Grid.Columns(2).HeaderCell.Value = "二方向の鉄筋に対する平均値 Pw"
            Grid.Columns(3).HeaderCell.Value = "引抜有効厚ht (m)"
            Grid.Columns(4).HeaderCell.Value = "二方向の鉄筋に対する平均値 Pw'"

            Grid.Columns(0).Width = 75
            Grid.Columns(1).Width = 75
            Grid.Columns(2).Width = 75
            Grid.Columns(3).Width = 75
            Grid.Columns(4).Width = 75

            Grid.AEC_HelpMsgTxt(0, 0) = "埋込長を入力します"                            ' ヘルプメッセージ書き込み
            Grid.AEC_HelpMsgTxt(1, 0) = "杭頭から上部工天端高までの距離を入力します。"
            Grid.AEC_HelpMsgTxt(2, 0) = "上部工上側の鉄筋比を入力します。"              ' ヘルプメッセージ書き込み 
            Grid.AEC_HelpMsgTxt(3, 0) = "最下でのずれ止め位置から上部工下端までの距離を入力します"                            ' ヘルプメッセージ書き込み
            Grid.AEC_HelpMsgTxt(4, 0) = "上部工下側の鉄筋比を入力します。"              ' ヘルプメッセージ書き込み        

            Grid.Set_KetaMoji(0, "#0.00", True)
            Grid.Set_KetaMoji(1, "#0.00", True)
            Grid.Set_KetaMoji(2, "#0.000000", True)
            Grid.Set_KetaMoji(3, "#0.00", True)
            Grid.Set_KetaMoji(4, "#0.000000", True)
        End If

        ' Width sums every column the grid has, not only those given a width above, so extra
        ' columns created from ColNum widen it. Example for SW = 0 with exactly 3 columns: 67 + 3
        ' × 75 = 292.
        For w_Col = 0 To Grid.Columns.Count - 1
            GridLeftWidth += Grid.Columns(w_Col).Width
        Next

        ' Only the first seven rows are set to height 21 and counted, giving a height of 67 + 7 ×
        ' 21 = 214. The remaining 23 rows lie below the visible area.
        For w_Row = 0 To 6
            Grid.Rows(w_Row).Height = 21 : GridTopHeight += Grid.Rows(w_Row).Height
        Next
        Grid.Width = GridLeftWidth
        Grid.Height = GridTopHeight
        Grid.AEC_LineNoFlag = True
        Grid.AEC_EnterFlg = True

        ' Makes (0,0) the current cell, then clears both its cell and row selection, so the grid
        ' opens positioned but with nothing highlighted. Any exception here is discarded and setup
        ' still completes.
        Try
            Grid.CurrentCell = Grid(0, 0)
            Grid.CurrentCell.Selected = False
            Grid.CurrentRow.Selected = False
        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' Configures a pile grid, with SW picking the layout. SW 0 is a pipe pile with one section (6
    ''' columns). SW 1 is a pipe pile with a thickness change, a second material, inclination and
    ''' pile count (11 columns). SW 2 is an H-section pile (8 columns), and any other value is an
    ''' H-section pile with inclination and pile count (10 columns). Material columns become
    ''' drop-downs and so get no Set_KetaMoji format.
    ''' </summary>
    Private Sub Set_Grid_Kui(ByVal Grid As AEC_GRID, ByVal ColNum As Integer, ByVal SW As Integer)
        Dim w_Col As Integer
        Dim w_Row As Integer
        Dim GridLeftWidth As Single = 0
        Dim GridTopHeight As Single = 0
        Grid.BorderStyle = BorderStyle.None                            ' 枠なし
        ' Here the range-selection menu is on and CTRL+Del clearing is left unset, the reverse of
        ' the pile-head grid.
        Grid.AEC_LineMenuFlag = True                                       ' 範囲選択メニュー表示Flag
        Grid.Set_GridofRowCount_TxtAll(ColNum)
        Grid.RowCount = 30
        Grid.AllowUserToAddRows = False                                 ' 行追加を不可にする
        Grid.AllowUserToDeleteRows = False                              'ユーザーによる行の削除を不可にする
        Grid.AllowUserToResizeRows = False                              '行のサイズ変更を不可にする
        Grid.AllowUserToResizeColumns = False                              '列のサイズ変更を不可にする

        Grid.ColumnHeadersHeightSizeMode = DataGridViewColumnHeadersHeightSizeMode.DisableResizing  'コラム見出し行サイズ変更を不可に

        Grid.RowHeadersDefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter
        Grid.ColumnHeadersDefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter
        If SW = 0 Then
            ' Column 4, the material, becomes a drop-down of four pipe grades separated by '|'. It
            ' is given width 90, against 75 for the numeric columns.
            Grid.Set_GridofCol_ComboBox(4, "SKK400|SKK490|SM490Y相当|SM570相当", 0)
            Grid.Columns(0).Width = 75
            Grid.Columns(1).Width = 75
            Grid.Columns(2).Width = 75
            Grid.Columns(3).Width = 75
            Grid.Columns(4).Width = 90
            Grid.Columns(5).Width = 75
            Grid.AEC_HelpMsgTxt(0, 0) = "棚前面からの距離を入力します"                            ' ヘルプメッセージ書き込み
            Grid.AEC_HelpMsgTxt(1, 0) = "棚底面からの杭の長さを入力します"                            ' ヘルプメッセージ書き込み
            Grid.AEC_HelpMsgTxt(2, 0) = "杭径を入力します"                            ' ヘルプメッセージ書き込み
            Grid.AEC_HelpMsgTxt(3, 0) = "杭厚さを入力します"                            ' ヘルプメッセージ書き込み
            Grid.AEC_HelpMsgTxt(4, 0) = "杭の材質の種類を選択します"                            ' ヘルプメッセージ書き込み
            Grid.AEC_HelpMsgTxt(5, 0) = "杭の腐食速度を入力します。その他の腐食条件はタブ「腐食」より設定します"                            ' ヘルプメッセージ書き込み
            Grid.Columns(0).HeaderCell.Value = "距離(m)"
            Grid.Columns(1).HeaderCell.Value = "杭長(m)"
            Grid.Columns(2).HeaderCell.Value = "杭径(mm)"
            Grid.Columns(3).HeaderCell.Value = "厚さ(mm)"
            Grid.Columns(4).HeaderCell.Value = "材質"
            Grid.Columns(5).HeaderCell.Value = "腐食速度(mm/年)"

            Grid.Set_KetaMoji(0, "#0.00", True)
            Grid.Set_KetaMoji(1, "#0.00", True)
            Grid.Set_KetaMoji(2, "#0.0", True)
            Grid.Set_KetaMoji(3, "#0.0", True)
            ' Column 4 is skipped in this format list because it holds a drop-down rather than a
            ' number.
            Grid.Set_KetaMoji(5, "#0.000", True)
        ElseIf SW = 1 Then
            ' Both material columns, before and after the thickness change, offer the same
            ' four-grade list, in columns 4 and 6.
            Grid.Set_GridofCol_ComboBox(4, "SKK400|SKK490|SM490Y相当|SM570相当", 0)
            Grid.Set_GridofCol_ComboBox(6, "SKK400|SKK490|SM490Y相当|SM570相当", 0)
            Grid.Columns(0).Width = 75
            Grid.Columns(1).Width = 75
            Grid.Columns(2).Width = 75
            Grid.Columns(3).Width = 75
            Grid.Columns(4).Width = 90
            Grid.Columns(5).Width = 75
            Grid.Columns(6).Width = 90
            Grid.Columns(7).Width = 75
            Grid.Columns(8).Width = 75
            Grid.Columns(9).Width = 75
            Grid.Columns(10).Width = 75

            Grid.AEC_HelpMsgTxt(0, 0) = "棚前面からの距離を入力します"                            ' ヘルプメッセージ書き込み
            Grid.AEC_HelpMsgTxt(1, 0) = "棚底面からの杭の長さを入力します"                            ' ヘルプメッセージ書き込み
            Grid.AEC_HelpMsgTxt(2, 0) = "杭径を入力します"                            ' ヘルプメッセージ書き込み
            Grid.AEC_HelpMsgTxt(3, 0) = "杭厚さを入力します"                            ' ヘルプメッセージ書き込み
            Grid.AEC_HelpMsgTxt(4, 0) = "杭の材質の種類を選択します"                            ' ヘルプメッセージ書き込み
            Grid.AEC_HelpMsgTxt(5, 0) = "杭厚さ変化位置以降の杭厚さを入力します"                            ' ヘルプメッセージ書き込み
            Grid.AEC_HelpMsgTxt(6, 0) = "杭厚さ変化位置以降の杭の材質の種類を選択します"                            ' ヘルプメッセージ書き込み
            Grid.AEC_HelpMsgTxt(7, 0) = "杭厚さ変化位置を入力します"                            ' ヘルプメッセージ書き込み
            Grid.AEC_HelpMsgTxt(8, 0) = "杭の傾斜角を入力します"                            ' ヘルプメッセージ書き込み
            Grid.AEC_HelpMsgTxt(9, 0) = "杭の腐食速度を入力します。その他の腐食条件はタブ「腐食」より設定します"                            ' ヘルプメッセージ書き込み
            Grid.AEC_HelpMsgTxt(10, 0) = ""                            ' ヘルプメッセージ書き込み
            Grid.Columns(0).HeaderCell.Value = "距離(m)"
            Grid.Columns(1).HeaderCell.Value = "杭長(m)"
            Grid.Columns(2).HeaderCell.Value = "杭径(mm)"
            Grid.Columns(3).HeaderCell.Value = "厚さ1(mm)"
            Grid.Columns(4).HeaderCell.Value = "材質1"
            Grid.Columns(5).HeaderCell.Value = "厚さ2(mm)"
            Grid.Columns(6).HeaderCell.Value = "材質2"
            Grid.Columns(7).HeaderCell.Value = "杭厚さ変化位置(m)"
            Grid.Columns(8).HeaderCell.Value = "傾斜角(度)"
            Grid.Columns(9).HeaderCell.Value = "腐食速度(mm/年)"
            Grid.Columns(10).HeaderCell.Value = "杭本数(本)"

            ' Columns 4 and 6 are skipped because they are drop-downs; every other column gets a
            ' numeric format.
            Grid.Set_KetaMoji(0, "#0.00", True)
            Grid.Set_KetaMoji(1, "#0.00", True)
            Grid.Set_KetaMoji(2, "#0.0", True)
            Grid.Set_KetaMoji(3, "#0.0", True)
            Grid.Set_KetaMoji(5, "#0.0", True)
            Grid.Set_KetaMoji(7, "#0.00", True)
            Grid.Set_KetaMoji(8, "#0.0", True)
            Grid.Set_KetaMoji(9, "#0.000", True)
            Grid.Set_KetaMoji(10, "#0.000", True)
        ElseIf SW = 2 Then
            ' Both H-section layouts put a two-grade list in column 6, while columns 0 to 5 are
            ' all numeric.
            Grid.Set_GridofCol_ComboBox(6, "SHK400M|SHK490M", 0)
            Grid.Columns(0).Width = 75
            Grid.Columns(1).Width = 75
            Grid.Columns(2).Width = 75
            Grid.Columns(3).Width = 75
            Grid.Columns(4).Width = 75
            Grid.Columns(5).Width = 75
            Grid.Columns(6).Width = 90
            Grid.Columns(7).Width = 75

            Grid.AEC_HelpMsgTxt(0, 0) = "棚前面からの距離を入力します"                            ' ヘルプメッセージ書き込み
            Grid.AEC_HelpMsgTxt(1, 0) = "棚底面からの杭の長さを入力します"                            ' ヘルプメッセージ書き込み
            Grid.AEC_HelpMsgTxt(2, 0) = "H形鋼杭の幅を入力します"                            ' ヘルプメッセージ書き込み
            Grid.AEC_HelpMsgTxt(3, 0) = "H形鋼杭の高さを入力します"                            ' ヘルプメッセージ書き込み
            Grid.AEC_HelpMsgTxt(4, 0) = "H形鋼杭のウェブを入力します"                            ' ヘルプメッセージ書き込み
            Grid.AEC_HelpMsgTxt(5, 0) = "H形鋼杭のフランジを入力します"                            ' ヘルプメッセージ書き込み
            Grid.AEC_HelpMsgTxt(6, 0) = "H形鋼杭の材質の種類を入力します"                            ' ヘルプメッセージ書き込み
            Grid.AEC_HelpMsgTxt(7, 0) = "H形鋼杭の腐食速度を入力します"                            ' ヘルプメッセージ書き込み
            Grid.Columns(0).HeaderCell.Value = "距離(m)"
            Grid.Columns(1).HeaderCell.Value = "杭長(m)"
            Grid.Columns(2).HeaderCell.Value = "幅(mm)"
            Grid.Columns(3).HeaderCell.Value = "高さ(mm)"
            Grid.Columns(4).HeaderCell.Value = "ウェブ(mm)"
            Grid.Columns(5).HeaderCell.Value = "フランジ(mm)"
            Grid.Columns(6).HeaderCell.Value = "材質"
            Grid.Columns(7).HeaderCell.Value = "腐食速度(mm/年)"
            Grid.Set_KetaMoji(0, "#0.00", True)
            Grid.Set_KetaMoji(1, "#0.00", True)
            Grid.Set_KetaMoji(2, "#0.0", True)
            Grid.Set_KetaMoji(3, "#0.0", True)
            Grid.Set_KetaMoji(4, "#0.0", True)
            Grid.Set_KetaMoji(5, "#0.0", True)
            Grid.Set_KetaMoji(7, "#0.000", True)

        Else
            ' Same as SW = 2, except that inclination is inserted at column 7. That moves
            ' corrosion rate to column 8 and adds pile count at column 9.
            Grid.Set_GridofCol_ComboBox(6, "SHK400M|SHK490M", 0)
            Grid.Columns(0).Width = 75
            Grid.Columns(1).Width = 75
            Grid.Columns(2).Width = 75
            Grid.Columns(3).Width = 75
            Grid.Columns(4).Width = 75
            Grid.Columns(5).Width = 75
            Grid.Columns(6).Width = 90
            Grid.Columns(7).Width = 75
            Grid.Columns(8).Width = 75
            Grid.Columns(9).Width = 75

            Grid.AEC_HelpMsgTxt(0, 0) = "棚前面からの距離を入力します"                            ' ヘルプメッセージ書き込み
            Grid.AEC_HelpMsgTxt(1, 0) = "棚底面からの杭の長さを入力します"                            ' ヘルプメッセージ書き込み
            Grid.AEC_HelpMsgTxt(2, 0) = "H形鋼杭の幅を入力します"                            ' ヘルプメッセージ書き込み
            Grid.AEC_HelpMsgTxt(3, 0) = "H形鋼杭の高さを入力します"                            ' ヘルプメッセージ書き込み
            Grid.AEC_HelpMsgTxt(4, 0) = "H形鋼杭のウェブを入力します"                            ' ヘルプメッセージ書き込み
            Grid.AEC_HelpMsgTxt(5, 0) = "H形鋼杭のフランジを入力します"                            ' ヘルプメッセージ書き込み
            Grid.AEC_HelpMsgTxt(6, 0) = "H形鋼杭の材質の種類を入力します"                            ' ヘルプメッセージ書き込み
            Grid.AEC_HelpMsgTxt(7, 0) = "H形鋼杭の傾斜角を入力します"                            ' ヘルプメッセージ書き込み
            Grid.AEC_HelpMsgTxt(8, 0) = "H形鋼杭の腐食速度を入力します"                            ' ヘルプメッセージ書き込み
            Grid.AEC_HelpMsgTxt(9, 0) = ""                            ' ヘルプメッセージ書き込み
            Grid.Columns(0).HeaderCell.Value = "距離(m)"
            Grid.Columns(1).HeaderCell.Value = "杭長(m)"
            Grid.Columns(2).HeaderCell.Value = "幅(mm)"
            Grid.Columns(3).HeaderCell.Value = "高さ(mm)"
            Grid.Columns(4).HeaderCell.Value = "ウェブ(mm)"
            Grid.Columns(5).HeaderCell.Value = "フランジ(mm)"
            Grid.Columns(6).HeaderCell.Value = "材質"
            Grid.Columns(7).HeaderCell.Value = "傾斜角(度)"
            Grid.Columns(8).HeaderCell.Value = "腐食速度(mm/年)"
            Grid.Columns(9).HeaderCell.Value = "杭本数(本)"
            Grid.Set_KetaMoji(0, "#0.00", True)
            Grid.Set_KetaMoji(1, "#0.00", True)
            Grid.Set_KetaMoji(2, "#0.0", True)
            Grid.Set_KetaMoji(3, "#0.0", True)
            Grid.Set_KetaMoji(4, "#0.0", True)
            Grid.Set_KetaMoji(5, "#0.0", True)
            Grid.Set_KetaMoji(7, "#0.0", True)
            Grid.Set_KetaMoji(8, "#0.000", True)
            Grid.Set_KetaMoji(9, "#0.000", True)
        End If
        ' Unlike Set_Grid_Kuitou, header height and row-header width are set after the layout
        ' branch, but still before the totals that read them. Example for SW = 0 with 6 columns:
        ' width 67 + 5 × 75 + 90 = 532, height 51 + 7 × 21 = 198.
        Grid.ColumnHeadersHeight = 51
        Grid.RowHeadersWidth = 50
        GridTopHeight = Grid.ColumnHeadersHeight : GridLeftWidth = Grid.RowHeadersWidth : GridLeftWidth += 17
        For w_Col = 0 To Grid.Columns.Count - 1
            GridLeftWidth += Grid.Columns(w_Col).Width
        Next
        For w_Row = 0 To 6


            Grid.Rows(w_Row).Height = 21 : GridTopHeight += Grid.Rows(w_Row).Height
        Next
        Grid.Width = GridLeftWidth
        Grid.Height = GridTopHeight
        Grid.AEC_LineNoFlag = True
        Grid.AEC_EnterFlg = True

        Try
            Grid.CurrentCell = Grid(0, 0)
            Grid.CurrentCell.Selected = False
            Grid.CurrentRow.Selected = False
        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' Loads one tab's controls from the current data. Index 0 fills this form's basic-condition
    ''' page from include.WTN, and 1 to 11 each call a sub-form's own loader. Any other index does
    ''' nothing.
    ''' </summary>
    Private Sub SetTabData(ByVal Index As Integer)
        Select Case Index
            Case 0  '基本条件データセット
                SetTabData_Khn(include.WTN.jk, include.WTN.SFE, include.WTN.BKS)                           ' 基本条件
            Case 1      '載荷荷重
                FrmM_CalJkn.SetTabData_Cal()
            Case 2  '準拠基準
                FrmM_JbkDat.SetTabData_Jbk()                           ' 準拠基準
            Case 3  '鋼材仕様　一覧
                FrmM_YitSgn.SetTabData_Yit()
            Case 4  '鋼材形状　一覧
                FrmM_TziSgn.SetTabData_Tzi()
            Case 5  '杭仕様　一覧
                FrmM_KuiSun.SetTabData_Kui()
            Case 6  '腐食仕様　一覧
                FrmM_FskSgn.SetTabData_Fsk()
            Case 7  '土質条件
                FrmM_DosJkn.SetTabData_Dos()
            Case 8  'その他入力
                FrmM_OthGyk.SetTabData_Hkg()                           ' その他入力
            Case 9  '安定計算条件
                FrmM_GnkJkn.SetTabData_Gnk()
            Case 10  '荷重データ
                FrmM_MskDat.SetTabData_Msk()
            Case 11  '任意方向断面力
                FrmM_NinDos.SetTabData_NDs()

        End Select
    End Sub
    'データバインディング

    Private Sub RegisterBindings()

    End Sub


    ''' <summary>
    ''' Copies the basic-condition record into this form's controls, then fills the SFE and BKS
    ''' panels. Several selections have no Case Else, so a code outside the listed ones leaves those
    ''' radio buttons as they were.
    ''' </summary>
    Private Sub SetTabData_Khn(ByRef jk As include.Kihon_Joken, ByRef SFE As include.SFE_LST_Data, ByRef BKS As include.BKS_Data)
        Dim Idx As Integer

        ' Both status texts are cleared before loading, so nothing from an earlier load stays
        ' shown.
        stb1.Text = ""
        stb2.Text = ""
        '基本入力条件
        Txt_gm00(0).Text = jk.gname               ' 工事名
        '安定計算照査順番
        Select Case jk.skijun
            ' Code 1 checks button 1 and code 3 checks button 0. Every other code, 0 and 2
            ' included, falls to button 2.
            Case 1
                Rbt_gm00(1).Checked = True
            Case 3
                Rbt_gm00(0).Checked = True
            Case Else
                Rbt_gm00(2).Checked = True
        End Select

        ' c_case holds three flags, and any non-zero value ticks the matching check box.
        For Idx = 0 To 2
            If jk.c_case(Idx) = 0 Then
                Chk_gm00(Idx).Checked = False
            Else
                Chk_gm00(Idx).Checked = True
            End If
        Next
        '2015/06/14  計算モードを「自立可」のみとする
        jk.sw_tnm = 0
        ' Only codes 1 and 2 are handled, so any other value leaves buttons 3 and 4 unchanged.
        Select Case jk.ktcase
            Case 1  '矩形断面
                Rbt_gm00(3).Checked = True
            Case 2  '慣用式円形(I型)
                Rbt_gm00(4).Checked = True
        End Select
        ' Only 0 and 1 select a button; other values leave buttons 5 and 6 as they were.
        Select Case jk.mMrm_Flag
            Case 0  '補鉄筋なし
                Rbt_gm00(5).Checked = True
            Case 1  '補鉄筋あり
                Rbt_gm00(6).Checked = True
        End Select
        ' Format pads and rounds to two decimals, for example 2.5 shows as 2.50 and 12.346 as
        ' 12.35. Only the angle in box 7 uses one decimal.
        Txt_gm00(1).Text = Format(jk.ti_tnb, "0.00")    '杭頭位置
        Txt_gm00(2).Text = Format(jk.yt_tnb, "0.00")    '杭頭から上部工天端高
        Txt_gm00(3).Text = Format(jk.tn_tnb, "0.00")    '上部工下端
        Txt_gm00(4).Text = Format(jk.tn_tei, "0.00")    '上部工幅(杭軸直角方向)
        Txt_gm00(5).Text = Format(jk.tn_haba, "0.00")   '上部工幅(杭軸方向)
        Txt_gm00(6).Text = Format(jk.kt_lvl, "0.00")    '棚上面高さ(杭頭～GL間)
        Txt_gm00(7).Text = Format(jk.kt_beta, "0.0")    '棚上面傾斜角 βj
        Txt_gm00(8).Text = Format(jk.ydist, "0.00")     'ずれ止め位置
        Txt_gm00(9).Text = Format(jk.kagen, "0.00")     '棚下面から杭頭まで(m)


        ' The button index is computed rather than chosen by Select Case. A value of 0 checks
        ' Rbt_gm00(7) and 1 checks Rbt_gm00(8), so the field must hold one of those two offsets.
        Rbt_gm00(jk.sw_Tz_hs + 7).Checked = True        '圧縮時杭内面図形(True:鋼管,False:鋼管プレート付)
        Txt_gm00(10).Text = Format(jk.hwl, "0.00")      '杭の高さ（杭軸方向）
        Txt_gm00(11).Text = Format(jk.lwl, "0.00")      '杭の幅　（杭軸直角方向）
        ' Code 1 checks button 9, 2 checks 10 and 0 checks 11. Any other code checks none of them.
        Select Case jk.rwl_sw
            Case 1  '曲面
                Rbt_gm00(9).Checked = True
            Case 2  'I形
                Rbt_gm00(10).Checked = True
            Case 0
                Rbt_gm00(11).Checked = True
        End Select

        Txt_gm00(12).Text = Format(jk.rwl, "0.00")      '杭の半径
        Txt_gm00(13).Text = Format(jk.rwl_fr, "0.00")   '杭の半径（棚前面)
        Txt_gm00(14).Text = Format(jk.rwl_bk, "0.00")   '杭の半径（棚後面)
        Txt_gm00(15).Text = Format(jk.w_gnm, "0.00")    '杭の板厚
        Txt_gm00(16).Text = Format(jk.sig28, "0.00")    'コンクリートの弾性係数

        ' The SFE and BKS panels are filled after the basic fields, each from its own record
        ' handed on by SetTabData.
        Call SetSFEData(SFE)
        Call SetBKSData(BKS)


    End Sub
    ''' <summary>
    ''' fsw 1 or 2 picks one of two radio buttons, and other values change neither. Then two
    ''' coefficient arrays fill four text boxes with one decimal each.
    ''' </summary>
    Private Sub SetSFEData(ByRef SFE As include.SFE_LST_Data)
        Select Case SFE.fsw
            Case 1  '自由な入力とする
                Rbt_sf0000.Checked = True
            Case 2  '特定の杭内面形状を使用可とする
                Rbt_sf0001.Checked = True
        End Select
        ' Elements 0 and 1 of FreeNeireKeisu go to boxes 0 and 1, and those of TawamiNeireKeisu go
        ' to boxes 2 and 3, so each array needs at least two elements.
        Txt_sf00(0).Text = Format(SFE.FreeNeireKeisu(0), "0.0")
        Txt_sf00(1).Text = Format(SFE.FreeNeireKeisu(1), "0.0")
        Txt_sf00(2).Text = Format(SFE.TawamiNeireKeisu(0), "0.0")
        Txt_sf00(3).Text = Format(SFE.TawamiNeireKeisu(1), "0.0")
    End Sub

End Class
